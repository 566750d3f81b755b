''' <summary>
''' Lists CRM events that have a reminder date in a DevExpress banded grid. The user can clear a
''' reminder with Delete, or double-click a row to open that event in the CRM and close this form.
''' Load sets up the form and links the search control. CargarAvisosEvento, which callers run,
''' builds the query, defines the columns and fills the lookup editors. bPrimeraVezAvisos makes the
''' saved column layout load only on the first call. Rows whose reminder text equals today's date as
''' dd/MM/yyyy are highlighted, and clearing a reminder blanks fecFechaAviso in the database and
''' drops the row from the view without a reload.
''' </summary>
Public Class frmCRM_Avisos
    ''' <summary>
    ''' Starts False and is set True at the end of the first CargarAvisosEvento run, so later
    ''' reloads pass True to CrearColumnasGrid and skip restoring column positions.
    ''' </summary>
    Dim bPrimeraVezAvisos As Boolean
    Private Sub frmCRM_Avisos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        objBuscarGrid.InicializaControlBuscar(GridAvisos, GridAvisosView, Me.Name, ctlBuscar, True)
    End Sub

    ''' <summary>
    ''' With False it loads every event whose reminder date is non-blank; with True it loads only
    ''' those whose reminder text equals today's date formatted dd/MM/yyyy.
    ''' </summary>
    Public Sub CargarAvisosEvento(bMostrarPendientes As Boolean)
        Dim UsuSelec As String
        Dim sConsulta As String
        Dim DG As Funciones.DiseñoGrid
        DG = Nothing

        ' In multi-user CRM mode the filter numIdUsuario<>0 takes the events of every assigned
        ' user; otherwise only events assigned to the current user number are shown.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            UsuSelec = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            UsuSelec = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If
        ' The two queries differ only in their last condition, blank-check versus an exact text
        ' match on today, so the pending view depends on fecFechaAviso being stored in the same
        ' dd/MM/yyyy text form. Both sort by event date.
        If bMostrarPendientes = False Then
            sConsulta = "SELECT CRM_Eventos.bolAdjuntos, CRM_Eventos.fecFechaAviso, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, " _
                     & "CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.strNombreCliente, " _
                     & "CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, " _
                     & "CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.sLugar, CRM.sNombreEtapa, " _
                     & "Clientes.strNombre, Eventos.nCdEvento " _
                     & "FROM CRM LEFT OUTER JOIN " _
                     & "CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN " _
                     & "Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN " _
                     & "Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " _
                     & UsuSelec & " AND CRM_Eventos.fecFechaAviso<>'' ORDER BY CRM_Eventos.fFechaEvento"
        Else
            sConsulta = "SELECT CRM_Eventos.bolAdjuntos, CRM_Eventos.fecFechaAviso, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, " _
                     & "CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.strNombreCliente, " _
                     & "CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, " _
                     & "CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.sLugar, CRM.sNombreEtapa, " _
                     & "Clientes.strNombre, Eventos.nCdEvento " _
                     & "FROM CRM LEFT OUTER JOIN " _
                     & "CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN " _
                     & "Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN " _
                     & "Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " _
                     & UsuSelec & " AND CRM_Eventos.fecFechaAviso='" & Format(Now, "dd/MM/yyyy") & "' ORDER BY CRM_Eventos.fFechaEvento"
        End If

        ' Column table of 9 rows (indices 0 to 8) by 4 fields: caption, bound field name, width
        ' and a type keyword read by CrearColumnasGrid.
        ReDim DG.sDatosGridView(8, 3)
        DG.sDatosGridView(0, 0) = "ID" : DG.sDatosGridView(0, 1) = "numID" : DG.sDatosGridView(0, 2) = "30" : DG.sDatosGridView(0, 3) = "Entero"
        DG.sDatosGridView(1, 0) = "Avisar el..." : DG.sDatosGridView(1, 1) = "fecFechaAviso" : DG.sDatosGridView(1, 2) = "95" : DG.sDatosGridView(1, 3) = "FechaLetras"
        DG.sDatosGridView(2, 0) = "Nombre" : DG.sDatosGridView(2, 1) = "strNombreCliente" : DG.sDatosGridView(2, 2) = "200" : DG.sDatosGridView(2, 3) = "Memo"
        DG.sDatosGridView(3, 0) = "Tipo Evento" : DG.sDatosGridView(3, 1) = "nCdEvento" : DG.sDatosGridView(3, 2) = "95" : DG.sDatosGridView(3, 3) = "Texto"
        DG.sDatosGridView(4, 0) = "Fecha Evento" : DG.sDatosGridView(4, 1) = "fFechaEvento" : DG.sDatosGridView(4, 2) = "95" : DG.sDatosGridView(4, 3) = "FechaLetras"
        DG.sDatosGridView(5, 0) = "Asignado al Usuario" : DG.sDatosGridView(5, 1) = "numIdUsuario" : DG.sDatosGridView(5, 2) = "100" : DG.sDatosGridView(5, 3) = "Entero"
        DG.sDatosGridView(6, 0) = "Lugar" : DG.sDatosGridView(6, 1) = "sLugar" : DG.sDatosGridView(6, 2) = "200" : DG.sDatosGridView(6, 3) = "Memo"
        DG.sDatosGridView(7, 0) = "Teléfono" : DG.sDatosGridView(7, 1) = "sTelefono1" : DG.sDatosGridView(7, 2) = "110" : DG.sDatosGridView(7, 3) = "Texto"
        DG.sDatosGridView(8, 0) = "Observaciones" : DG.sDatosGridView(8, 1) = "strObserva" : DG.sDatosGridView(8, 2) = "800" : DG.sDatosGridView(8, 3) = "Memo"

        GridAvisos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAvisos, GridAvisosView, "Eventos", DG.sDatosGridView, "Listado de Eventos", "CRM_Eventos", sConsulta, False, bPrimeraVezAvisos, False, False, False, Nothing)
        ' numID stays in the data source although hidden, because the Delete and double-click
        ' handlers read it from the focused row.
        GridAvisosView.Columns("numID").Visible = False

        ' Both lookups show a name in place of a code: nCdEvento shows the event name from
        ' Eventos, and numIdUsuario shows the user name from ConfiguracionUsuarios.
        sConsulta = "SELECT nCdEvento, sNombreEvento FROM Eventos"
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridAvisosView, "nCdEvento", "Código", 80, "sNombreEvento", "Evento", 150, "nCdEvento", False, False, False, "", "", 0, False, Nothing)
        sConsulta = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridAvisosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        ' The saved column layout is restored only on the first load, so a later reload keeps any
        ' changes the user made during this session.
        If bPrimeraVezAvisos = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(GridAvisos, GridAvisosView)
        End If
        bPrimeraVezAvisos = True
    End Sub


    Private Sub GridAvisosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridAvisosView.RowCellStyle
        Dim GridAvisosvview = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' The cell value is compared as text with today's dd/MM/yyyy string. The event fires for
        ' every cell, so every cell of a matching row turns green.
        If GridAvisosvview.GetRowCellValue(e.RowHandle, "fecFechaAviso") = Format(Now, "dd/MM/yyyy") Then
            e.Appearance.ForeColor = Color.Black : e.Appearance.BackColor = Color.PaleGreen
        End If
    End Sub

    Private Sub GridAvisosView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridAvisosView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim Resp As MsgBoxResult
            ' An empty grid exits before the prompt, so no focused numID is read when there is no
            ' row.
            If GridAvisosView.RowCount = 0 Then Exit Sub
            Resp = objMsgBoxVoz.Show("¿Desea Anular el Aviso para este Evento?", False, True, False, "", "")
            If Resp = MsgBoxResult.Yes Then
                ' A blank fecFechaAviso fails the condition of both queries, so the event drops
                ' out of every later load.
                objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fecFechaAviso='' WHERE numID=" & GridAvisosView.GetFocusedRowCellValue("numID"))
                ' The row is removed only from the view instead of being reloaded, which keeps the
                ' other rows and their current order.
                GridAvisosView.DeleteSelectedRows()
                GridAvisosView.UpdateCurrentRow()
            End If
        End If
    End Sub

    Private Sub GridAvisosView_DoubleClick(sender As Object, e As EventArgs) Handles GridAvisosView.DoubleClick
        ' Opens the CRM for the focused event's numID, then closes this reminder list.
        AbrirCRM(CLng(GridAvisosView.GetFocusedRowCellValue("numID")))
        Me.Close()
    End Sub
End Class
