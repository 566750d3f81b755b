''' <summary>
''' Formulario para crear Seguimientos/Conversaciones de Oportunidades con Proveedores/Clientes
''' </summary>
Public Class frmSeguimiento

#Region "Declaraciones"
    ''' <summary>
    ''' sNumDoc and sTipo are the key of the document whose conversations are listed. Every query on
    ''' this form filters or writes by them, so MostrarSeguimiento must set them before rows are
    ''' loaded or added.
    ''' </summary>
    Public sNumDoc As String
    Public sTipo As String
    ''' <summary>
    ''' Set to True only by cmdActu_Click, just before the form closes, after the CRM contact dates
    ''' have been written.
    ''' </summary>
    Public bRefrescar As Boolean
    ''' <summary>
    ''' Becomes True after any conversation is inserted or deleted. It is never reset to False here.
    ''' </summary>
    Public bHayCambios As Boolean
#End Region

#Region "New"
    ''' <summary>
    ''' Crear nueva Conversación
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        AddHandler grdConversacionesView.ItemCustomize, AddressOf OnTileViewItemCustomize
    End Sub

    ''' <summary>
    ''' Runs for each tile the view draws. It looks up the element with id "container" in the tile's
    ''' HTML template and recolours its background for two palettes. With any other palette the
    ''' template's own colour stays.
    ''' </summary>
    Private Sub OnTileViewItemCustomize(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)
        Dim container As DevExpress.Utils.Html.DxHtmlElement
        container = TryCast(e.HtmlElement, DevExpress.Utils.Html.DxHtmlElement)?.FindElementById("container")
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            container.Style.SetBackgroundColor(Color.WhiteSmoke)
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            container.Style.SetBackgroundColor(Color.Black)
        End If
    End Sub

#End Region

#Region "Eventos"
    ''' <summary>
    ''' Inicializa form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmSeguimiento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        ' Only CRM documents show the next-contact controls and get a default next-contact date.
        ' For other types these controls are not made visible here.
        If sTipo = "CRM" Then
            dtFechaProxAviso.Visible = True
            rgAvisos.Visible = True
            lblAvisos.Visible = True
            cmdActu.Visible = True
            lblFecha.Visible = True

            ' Fills dtFechaProxAviso from whatever option rgAvisos has selected when the form
            ' loads.
            CalcularFecha()
        End If

        txtConversacion.Focus()

    End Sub

    ''' <summary>
    ''' Mostrar Conversación/Seguimiento de un Documento 
    ''' </summary>
    ''' <param name="NumDoc">Número de Documento</param>
    ''' <param name="Tipo">Tipo de Documento</param>
    Public Sub MostrarSeguimiento(ByVal NumDoc As String, ByVal Tipo As String)

        ' The key is stored before loading, so CargarSeguimientos can filter by it.
        sNumDoc = NumDoc
        sTipo = Tipo

        CargarSeguimientos()

    End Sub

    ''' <summary>
    ''' Comprueba TextoConversación & Crea Conversación
    ''' </summary>
    Private Sub Validar()
        Dim sSQL As String
        Dim sCampos As String, sValores As String, sTabla As String
        ' Only an exactly empty text is rejected. Text made only of spaces passes.
        If txtConversacion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Conversación.", False, False, False, "", "")
            txtConversacion.Focus()
            Exit Sub
        End If

        sTabla = "Documentos_Seg"
        sCampos = "numID"
        ' The new numId comes from ContadorPorMaximo over the table's numId column. It is turned
        ' into a Long and back to a string, so it goes into the SQL as an unquoted number.
        sValores = CStr(CLng(objFunciones.ContadorPorMaximo(sTabla, "numId")))

        'Crear Sql para el Seguimiento
        sCampos += ",Hora"
        ' Time and date are stored as formatted text, not as typed values. A note added at five
        ' past two in the afternoon stores '14:05' in Hora.
        sValores += ",'" & Format(Now, "HH:mm") & "'"

        sCampos += ",fecFechaSeg"
        sValores += ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sCampos += ",strComentariosSeg"
        ' Single quotes are doubled so the text stays inside its SQL literal: It's is written as
        ' 'It''s'.
        sValores += ",'" & Replace(objFunciones.QuitarNulo(txtConversacion.Text), "'", "''") & "'"

        sCampos += ",strNumDocumento"
        sValores += ",'" & Replace(sNumDoc, "'", "''") & "'"

        sCampos += ",strTipoDoc"
        sValores += ",'" & Replace(sTipo, "'", "''") & "'"

        sCampos += ",strUsuario"
        sValores += ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        ' Names and values were appended in the same order, so the nth field in sCampos takes the
        ' nth value in sValores.
        sSQL = "INSERT INTO " & sTabla & " (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSQL)

        'Actualizar fechaUltConversación si el documento es un Evento CRM
        If sTipo = "CRM" Then
            ' sNumDoc goes into this statement unquoted, so for CRM documents it has to be the
            ' numeric numID of the event.
            objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fUltContacto='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID=" & sNumDoc)
        End If

        bHayCambios = True

        'Recargar grid de conversaciones
        CargarSeguimientos()

    End Sub

    ''' <summary>
    ''' Recarga & Muestra Seguimientos/Conversaciones
    ''' </summary>
    Private Sub CargarSeguimientos()
        Dim sSQL As String
        Dim Dg As Funciones.DiseñoGrid
        Dg = Nothing

        ' The input box is cleared on every reload, so after a successful insert it is empty and
        ' ready for the next entry.
        txtConversacion.Text = ""

        'Query
        sSQL = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario " _
                & "FROM Documentos_Seg " _
                & "WHERE strNumDocumento='" & Replace(sNumDoc, "'", "''") & "' AND strTipoDoc='" & Replace(sTipo, "'", "''") & "' " _
                & "ORDER BY fecFechaSeg DESC"

        Dg.sDatosGridView = {{"ID", "numId", "95", "Entero"},
                            {"Fecha", "fecFechaSeg", "95", "Fecha"},
                             {"Hora", "Hora", "80", "Hora"},
                             {"Conversación", "strComentariosSeg", "560", "Memo"},
                              {"Usuario", "strUsuario", "120", "Texto"}}
        ' Tiles are grouped by date with the newest day first. The query orders only by date, so
        ' it sets no order among entries from the same day.
        grdConversacionesView.ColumnSet.GroupColumn = grdConversacionesView.Columns("fecFechaSeg")
        grdConversacionesView.ColumnSet.GroupColumn.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        grdConversacionesView.ColumnSet.GroupColumn.AppearanceCell.FontSizeDelta = 8

        'Volcar a Grid
        grdConversaciones.DataSource = objFunciones.LlenarDataTable(sSQL)

        txtConversacion.Focus()

    End Sub

    Private Sub sbAñadir_Click(sender As Object, e As EventArgs) Handles sbAñadir.Click
        'Valida Conversación e inserta Conversación
        Validar()
    End Sub

    Private Sub grdConversacionesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdConversacionesView.KeyDown
        If e.KeyCode = Keys.Delete Then 'borrar registro
            ' With no rows there is nothing to delete, so no confirmation is asked for.
            If grdConversacionesView.RowCount = 0 Then Exit Sub

            Dim vbResp As MsgBoxResult
            vbResp = objMsgBoxVoz.Show("¿Desea eliminar el Registro seleccionado?", False, True, False, "", "")
            ' Any answer other than Yes cancels the delete.
            If vbResp <> MsgBoxResult.Yes Then Exit Sub

            Dim sSql As String

            'Eliminar Seguimiento
            sSql = "DELETE FROM Documentos_Seg WHERE numId=" & grdConversacionesView.GetFocusedRowCellValue("numId")
            objFunciones.ExecuteSql(sSql)

            'Eliminar de datagrid
            grdConversacionesView.DeleteSelectedRows()
            grdConversacionesView.UpdateCurrentRow()

            bHayCambios = True

        End If
    End Sub

    Private Sub rgAvisos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgAvisos.SelectedIndexChanged
        CalcularFecha()
    End Sub

    Private Sub cmdActu_Click(sender As Object, e As EventArgs) Handles cmdActu.Click

        ' Writes today as the last-contact date and the chosen date as the next contact. It then
        ' flags bRefrescar and closes the form.
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fUltContacto='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID=" & sNumDoc)
        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fProxContacto='" & Format(dtFechaProxAviso.EditValue, "dd/MM/yyyy") & "' WHERE numID=" & sNumDoc)
        bRefrescar = True

        Close()

    End Sub

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Calcular Fecha Próximo Contacto
    ''' </summary>
    Private Sub CalcularFecha()
        Dim Fecha As Date
        Fecha = Now

        ' Options 0, 1 and 2 add 7, 15 and 30 days. Any other index, such as -1 when nothing is
        ' selected, leaves today. The current time of day is kept in the result.
        Select Case rgAvisos.SelectedIndex
            Case 0
                Fecha = Fecha.AddDays(7)
            Case 1
                Fecha = Fecha.AddDays(15)
            Case 2
                Fecha = Fecha.AddDays(30)
        End Select

        dtFechaProxAviso.EditValue = Fecha

    End Sub

#End Region

End Class
