' Manages files attached to an event. A chosen file is inserted as a row in CRM_Eventos_Adjuntos,
' its bytes are uploaded by a second update keyed by the new numID, and CargarAdjuntos reloads the
' grid. Double-clicking a row opens it through objSuite.CargarPDF. CargarPdfEventoss lists the
' event's PDFs from Docu_Fotos in a second grid and adds its row count to the badge that
' CargarAdjuntos set, so it must run after it. Both grids filter on the shared nIdEvento, and
' edits and deletions are written back per row by numID.
Imports System.Data.SqlClient
Imports DevExpress.Pdf
Imports Funciones
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Sparkline.Core
Imports DevExpress.Utils

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ClickSalirEventHandler()

#Region "Adjuntos"
    ''' <summary>
    ''' Stores the attachment in two steps on separate connections: first the metadata row with a
    ''' new ID, then the file bytes into memFichero of that row. The button is disabled during the
    ''' work so a second click cannot create another ID. The ID comes from objFunciones.Contador
    ''' with a key made of ADJUNTOSEVENTO and the current year.
    ''' </summary>
    Private Sub cmdAceptarAdjunto_Click(sender As Object, e As EventArgs) Handles cmdAceptarAdjunto.Click

        Dim nIdAdjunto As Long
        Dim sCommand As String

        If txtArchivoAdjunto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Documento", False, False, False, "", "")
            txtArchivoAdjunto.Focus()
            Exit Sub
        End If

        cmdAceptarAdjunto.Enabled = False
        nIdAdjunto = CLng(objFunciones.Contador("ADJUNTOSEVENTO" & Year(Now()), "A"))

        sCommand = "INSERT INTO CRM_Eventos_Adjuntos (numID,numIdEvento,numIdProyecto,strNombreArchivo,strObservaciones,strExt) VALUES (@numID,@numIdEvento,@numIdProyecto,@strNombreArchivo,@strObservaciones,@strExt)"
        Using sqlConInsert As New SqlConnection(sConexionString)
            Using sqlCmdInsert As New SqlCommand(sCommand, sqlConInsert)
                With sqlCmdInsert
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@numID", nIdAdjunto)
                    .Parameters.AddWithValue("@numIdEvento", nIdEvento)
                    ' An empty project is stored as NULL, which is the case CargarAdjuntos matches
                    ' with numIdProyecto IS NULL.
                    .Parameters.AddWithValue("@numIdProyecto", If(txtIdProyecto.EditValue, DBNull.Value))
                    ' The full path chosen in the dialog is saved as the file name, and the
                    ' double-click handler later passes it to CargarPDF.
                    .Parameters.AddWithValue("@strNombreArchivo", txtArchivoAdjunto.Text)
                    .Parameters.AddWithValue("@strObservaciones", txtNotasAdjunto.Text)
                    ' txtExtension comes from Path.GetExtension and so keeps its dot, for example
                    ' ".pdf". The double-click handler upper-cases it and compares it against
                    ' ".PDF".
                    .Parameters.AddWithValue("@strExt", txtExtension.Text)
                    sqlConInsert.Open()
                    .ExecuteNonQuery()
                End With
            End Using
        End Using

        'Enviamos la imagen al la base de datos
        Dim nFoto As New SqlParameter("@imgFichero", SqlDbType.Image)

        ' The file is read from the path in the text box at this point, so it must still exist
        ' there. The bytes go into the row inserted above, which is found by nIdAdjunto.
        nFoto.Value = objFunciones.ArchivoABytes(txtArchivoAdjunto.Text)

        Using sqlCon As New SqlConnection(sConexionString)
            Using sqlCmd As New SqlCommand("UPDATE CRM_Eventos_Adjuntos SET memFichero = @imgFichero WHERE numID = @nCtoID", sqlCon)
                With sqlCmd
                    .CommandType = CommandType.Text
                    .Parameters.Add("@imgFichero", SqlDbType.Binary).Value = nFoto.Value
                    .Parameters.Add("@nCtoID", SqlDbType.NVarChar).Value = nIdAdjunto
                    sqlCon.Open()
                    .ExecuteNonQuery()
                End With
            End Using
        End Using


        ' Reloading before the inputs are cleared refreshes the grid and its badge with the new
        ' row. The panel stays hidden until the next PDF is chosen.
        CargarAdjuntos()
        cmdAceptarAdjunto.Enabled = True
        txtArchivoAdjunto.Text = ""
        txtNotasAdjunto.Text = ""
        txtExtension.Text = ""
        PanelAdjuntos.Visible = False

    End Sub

    Private Sub CargarAdjuntos()


        Dim sDatos As String
        Dim Gv As New DiseñoGrid
        Dim dTbl As DataTable


        ' Attachments are filtered by event and by the selected project. With no project, only
        ' rows whose numIdProyecto is NULL appear, so attachments of different projects of the
        ' same event stay apart.
        sDatos = "SELECT  numID, strNombreArchivo, strObservaciones, strExt FROM CRM_Eventos_Adjuntos WHERE numIdEvento=" & nIdEvento & If(txtIdProyecto.EditValue Is Nothing OrElse IsDBNull(txtIdProyecto.EditValue), " AND numIdProyecto IS NULL", " AND numIdProyecto=" & txtIdProyecto.EditValue)

        ' Each entry gives the caption, field, width and data kind for one grid column, in display
        ' order.
        Gv.sDatosGridView = {{"Archivo", "strNombreArchivo", "350", "Texto"},
                             {"Observaciones", "strObservaciones", "500", "Texto"},
                             {"Extensión", "strExt", "100", "Texto"},
                             {"ID", "numID", "60", "Entero"}}

        dTbl = objDesignerGridBand.CrearColumnasGrid(grdAdjuntos, grdAdjuntosView, "Archivos Adjuntos", Gv.sDatosGridView, "ARCHIVOS ADJUNTOS AL PROYECTO: " & txtProyectoSeleccionado.Text, "CRM_Eventos_Adjuntos", sDatos, False, bRejillaPrimeraVez, False, False, False, Nothing)

        grdAdjuntos.DataSource = dTbl


        grdAdjuntosView.OptionsView.ShowViewCaption = False


        ' numID stays in the data source though hidden, because deletion, cell updates and
        ' double-click all read it from the row.
        grdAdjuntosView.Columns.Item("numID").Visible = False

        grdAdjuntosView.OptionsBehavior.Editable = True

        ' Only Observaciones is opened for editing, and CellValueChanged writes text changes
        ' straight to the table.
        grdAdjuntosView.Columns.Item("strObservaciones").OptionsColumn.AllowEdit = True

        If Not bRejillaPrimeraVez Then
            GridCheckGroup = New GridCheckMarksSelection(grdAdjuntosView)
        End If
        grdAdjuntosView.OptionsView.ShowViewCaption = True

        ' The badge shows the attachment count and is hidden when there are none.
        ' CargarPdfEventoss later adds its own count to this text.
        If grdAdjuntosView.RowCount = 0 Then
            BadgeAdjuntos.Visible = False
        Else
            BadgeAdjuntos.Visible = True
        End If
        BadgeAdjuntos.Properties.Text = grdAdjuntosView.RowCount

    End Sub
    ''' <summary>
    ''' Lists PDFs from Docu_Fotos whose strNumDoc is the event ID as text and whose type is
    ''' Eventos_CRM. Its extension values are filtered as 'pdf' with no dot, so its double-click
    ''' handler matches "PDF".
    ''' </summary>
    Private Sub CargarPdfEventoss()

        Dim Gv As New DiseñoGrid
        Dim dTbl As DataTable
        Dim nTotalFiles As Integer

        Dim sDatos As String = "SELECT strNombreArchivo, strComentarios, strEXT, numID FROM Docu_Fotos WHERE strNumDoc='" & nIdEvento & "' AND strTipoDoc='Eventos_CRM' AND strEXT='pdf'"
        Gv.sDatosGridView = {{"Archivo", "strNombreArchivo", "350", "Texto"},
                             {"Observaciones", "strComentarios", "500", "Texto"},
                             {"Extensión", "strEXT", "100", "Texto"},
                             {"ID", "numID", "60", "Entero"}}

        dTbl = objDesignerGridBand.CrearColumnasGrid(grdPdfEvento, grdPdfEventoView, "Archivos Adjuntos", Gv.sDatosGridView, "ARCHIVOS ADJUNTOS AL EVENTO: " & lblEvento.Text, "Docu_Fotos", sDatos, False, bRejillaPrimeraVez, False, False, False, Nothing)
        grdPdfEvento.DataSource = dTbl
        grdPdfEventoView.OptionsView.ShowViewCaption = False
        grdPdfEventoView.Columns.Item("numID").Visible = False
        grdPdfEventoView.Columns.Item("numID").Visible = False
        If Not bRejillaPrimeraVez Then
            GridCheckGroup = New GridCheckMarksSelection(grdPdfEventoView)
        End If
        grdPdfEventoView.OptionsView.ShowViewCaption = True
        ' This only ever shows the badge, so a badge hidden by CargarAdjuntos stays hidden when no
        ' PDFs exist.
        If grdPdfEventoView.RowCount > 0 Then
            BadgeAdjuntos.Visible = True
        End If

        ' The badge text must already hold a number, so this must follow a CargarAdjuntos call.
        ' For example, with 3 attachments and 2 PDFs the text goes from 3 to 5.
        nTotalFiles = CInt(BadgeAdjuntos.Properties.Text)
        BadgeAdjuntos.Properties.Text = grdPdfEventoView.RowCount + nTotalFiles
    End Sub


    ''' <summary>
    ''' Delete asks for confirmation, deletes the focused row's record by numID, removes it from the
    ''' view and reloads the grid so the badge count follows.
    ''' </summary>
    Private Sub grdAdjuntosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAdjuntosView.KeyDown
        Dim nRespuesta As Microsoft.VisualBasic.MsgBoxResult
        Dim sSql As String = ""

        If e.KeyCode = Keys.Delete Then
            nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar el Archivo?", False, True, False, "", "")
            If nRespuesta = vbYes Then
                sSql = "DELETE FROM CRM_Eventos_Adjuntos WHERE numID=" & grdAdjuntosView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)

                grdAdjuntosView.DeleteSelectedRows()
                grdAdjuntosView.UpdateCurrentRow()
                CargarAdjuntos()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only string columns are saved. Single quotes are doubled before the value is placed in the
    ''' UPDATE, and the row is found by its hidden numID.
    ''' </summary>
    Private Sub grdAdjuntosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAdjuntosView.CellValueChanged

        Dim sSql As String
        Dim nType As Type = e.Column.ColumnType
        If nType = Type.GetType("System.String") Then
            sSql = "UPDATE CRM_Eventos_Adjuntos SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdAdjuntosView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sSql)
        End If
    End Sub

    ''' <summary>
    ''' Opens the focused attachment. The default name is the row's file name under the user's PDF
    ''' folder, and the name stored with the record replaces it once the record is read. Only
    ''' extensions that upper-case to ".PDF" are opened, through objSuite.CargarPDF; other types do
    ''' nothing.
    ''' </summary>
    Private Sub grdAdjuntosView_DoubleClick(sender As Object, e As EventArgs) Handles grdAdjuntosView.DoubleClick
        Dim sExtensionAdjunto As String
        Dim nIDAdjunto As Long
        Dim sNombreArchivo As String
        Dim bArchivo() As Byte
        Dim sSql As String
        Dim dTbl As DataTable
        Dim dRow As DataRow
        Dim sExiste As String

        sExtensionAdjunto = objFunciones.QuitarNulo(grdAdjuntosView.GetFocusedDataRow()("strEXT"))
        nIDAdjunto = objFunciones.QuitarNulo(grdAdjuntosView.GetFocusedDataRow()("numID"))
        sNombreArchivo = objFunciones.QuitarNulo(grdAdjuntosView.GetFocusedDataRow()("strNombreArchivo"))
        sNombreArchivo = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & sNombreArchivo

        sSql = "SELECT memFichero, strNombreArchivo FROM CRM_Eventos_Adjuntos WHERE numID=" & grdAdjuntosView.GetFocusedRowCellValue("numID")

        dTbl = objFunciones.LlenarDataTable(sSql)
        If dTbl.Rows.Count > 0 Then
            dRow = dTbl.Rows(0)
            If IsDBNull(dRow("memFichero")) Then 'Si el campo memFicheo esta vacio
                'comprobamos si está guardada la Ruta
                If dRow.Table.Columns.Contains("strRutaImagen") AndAlso objFunciones.QuitarNulo(dRow("strRutaImagen")) <> "" Then
                    sNombreArchivo = dRow("strRutaImagen")
                    sExiste = IO.File.Exists(sNombreArchivo)
                    If Not CBool(sExiste) Then
                        objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                        Exit Sub
                    End If
                End If
            Else 'Si tiene Imagen
                bArchivo = dRow("memFichero")
                If objFunciones.QuitarNulo(dRow("strNombreArchivo")) <> "" Then
                    sNombreArchivo = dRow("strNombreArchivo")
                End If
            End If
        Else 'Si no tiene Imagen ni Archivo en la Ruta
            sExiste = IO.File.Exists(grdAdjuntosView.GetFocusedRowCellValue("numID"))

            If sExiste Then
                objFunciones.GuardarArchivo(grdAdjuntosView.GetFocusedRowCellValue("numID"), sNombreArchivo)
            Else
                objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                Exit Sub
            End If

            sSql = "SELECT memFichero FROM CRM_Eventos_Adjuntos WHERE numID=" & grdAdjuntosView.GetFocusedRowCellValue("numID")
            dTbl = objFunciones.LlenarDataTable(sSql)
            If dTbl.Rows.Count > 0 Then
                dRow = dTbl.Rows(0)
                bArchivo = dRow("memFichero")
            End If
        End If

        ' The stored name takes precedence over the folder-based name built above, so the full
        ' path saved at insertion is what reaches CargarPDF.
        If objFunciones.QuitarNulo(dRow("strNombreArchivo")) <> "" Then
            sNombreArchivo = objFunciones.QuitarNulo(dRow("strNombreArchivo"))
        End If

        Select Case UCase(sExtensionAdjunto)

            Case ".PDF"
                objSuite.CargarPDF(sNombreArchivo)

        End Select

    End Sub

#End Region


    ''' <summary>
    ''' Follows the same flow as the attachment double-click, but against Docu_Fotos. When the
    ''' record has no bytes and has a saved path in strRutaImagen, that path is used and a missing
    ''' file stops with a message. Otherwise the file name under the user's PDF folder is opened.
    ''' </summary>
    Private Sub grdPdfEventoView_DoubleClick(sender As Object, e As EventArgs) Handles grdPdfEventoView.DoubleClick

        Dim sExtensionAdjunto As String = objFunciones.QuitarNulo(grdPdfEventoView.GetFocusedDataRow()("strEXT"))
        Dim nIDAdjunto As Long = objFunciones.QuitarNulo(grdPdfEventoView.GetFocusedDataRow()("numID"))
        Dim sNombreArchivo As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & objFunciones.QuitarNulo(grdPdfEventoView.GetFocusedDataRow()("strNombreArchivo"))
        Dim bArchivo() As Byte
        Dim sSql As String
        Dim dTbl As DataTable
        Dim dRow As DataRow
        Dim sExiste As String

        sSql = "SELECT memFichero, strNombreArchivo, strRutaImagen FROM Docu_Fotos WHERE numID=" & grdPdfEventoView.GetFocusedRowCellValue("numID")

        dTbl = objFunciones.LlenarDataTable(sSql)
        If dTbl.Rows.Count > 0 Then
            dRow = dTbl.Rows(0)
            If IsDBNull(dRow("memFichero")) Then 'Si el campo memFicheo esta vacio
                'comprobamos si está guardada la Ruta
                If objFunciones.QuitarNulo(dRow("strRutaImagen")) <> "" Then
                    sNombreArchivo = dRow("strRutaImagen")
                    sExiste = IO.File.Exists(sNombreArchivo)
                    If Not CBool(sExiste) Then
                        objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                        Exit Sub
                    End If
                End If
            Else 'Si tiene Imagen
                bArchivo = dRow("memFichero")
            End If
        Else 'Si no tiene Imagen ni Archivo en la Ruta
            sExiste = IO.File.Exists(grdPdfEventoView.GetFocusedRowCellValue("numID"))

            If sExiste Then
                objFunciones.GuardarArchivo(grdPdfEventoView.GetFocusedRowCellValue("numID"), sNombreArchivo)
            Else
                objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
                Exit Sub
            End If

            sSql = "SELECT memFichero FROM Docu_Fotos WHERE numID=" & grdPdfEventoView.GetFocusedRowCellValue("numID")
            dTbl = objFunciones.LlenarDataTable(sSql)
            If dTbl.Rows.Count > 0 Then
                dRow = dTbl.Rows(0)
                bArchivo = dRow("memFichero")
            End If
        End If

        ' Docu_Fotos extensions have no dot, so the match is on "PDF" rather than ".PDF".
        Select Case UCase(sExtensionAdjunto)
            Case "PDF"
                objSuite.CargarPDF(sNombreArchivo)
        End Select
    End Sub
End Class
