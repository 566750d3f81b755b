' Keeps the per-project event sheet for the event in nIdEvento, with the project picked by
' txtIdProyecto. It creates new projects, loads and saves the project's info fields, records
' artist vehicles per event day, and merges the printed route sheet with selected PDF attachments.
' Nearly every query is keyed by nIdEvento and txtIdProyecto.EditValue, so both must hold numbers
' before these methods run. The order matters: NuevoProyecto saves through Guardar before it moves
' txtIdProyecto to the next number, and InfoEvento calls NuevoProyecto when the current project
' has no info row.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO



Partial Public Class ctlInfoEvento

  Inherits DevExpress.XtraEditors.XtraUserControl

#Region "NUEVO PROYECTO"
  Private Sub NuevoProyecto()
    Dim sSql As String

    Dim sCampos As String
    Dim sValores As String
    Dim nIdInfo As Long


    ' Saving first stores the edits under the project still selected, before txtIdProyecto is
    ' moved to the new number below.
    Guardar()

    ' An aggregate with no GROUP BY returns one row even when the event has no projects yet, so
    ' the branch below runs in every case. For example, if the highest project is 3, the new
    ' project becomes 4.
    sSql = "SELECT max(numIdProyecto) AS nProyectos FROM CRM_Eventos_Info WHERE numIdEvento =" & nIdEvento
    Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)
    If dtDatos.Rows.Count > 0 Then
      Dim drDatos As DataRow = dtDatos.Rows(0)
      txtIdProyecto.EditValue = objFunciones.QuitarNuloN(drDatos("nProyectos")) + 1
      txtProyectoSeleccionado.Text = "Proyecto Nº " & txtIdProyecto.EditValue
    End If

    'INSERTAMOS LOS DATOS DEL EVENTO
    sCampos = "numID"
    ' The row id comes from the shared counter, not from the project number computed above.
    nIdInfo = objFunciones.Contador("CRM_Eventos_Info", "A")
    sValores = nIdInfo

    sCampos += ",numIdEvento"
    sValores += "," & nIdEvento

    sCampos += ",strEvento"
    ' Each apostrophe in the label is doubled so the SQL literal stays closed.
    sValores += ",'" & Replace(lblEvento.Text & "", "'", "''") & "'"

    sCampos += ",numIdProyecto"
    ' From here on the insert copies the texts currently on screen, so the new project starts with
    ' the same address, stage and notes as the one just saved.
    sValores += "," & txtIdProyecto.EditValue

    sCampos += ",sDescriProyecto"
    sValores += ",'PROYECTO Nº " & txtIdProyecto.EditValue & "'"

    sCampos += ",fFechaInicio"
    sValores += ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

    sCampos += ",fFechaFin"
    sValores += ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"

    sCampos += ",memDireccion"
    sValores += ",'" & objFunciones.CaracterNoValido(memDireccion.Text) & "'"

    sCampos += ",strGoogleMaps"
    sValores += ",'" & objFunciones.CaracterNoValido(memGoogleMaps.Text) & "'"

    sCampos += ",memLugarDescarga"
    sValores += ",'" & objFunciones.CaracterNoValido(memLugarDescarga.Text) & "'"

    sCampos += ",memEscenario"
    sValores += ",'" & objFunciones.CaracterNoValido(memEscenario.Text) & "'"

    sCampos += ",memCorriente"
    sValores += ",'" & objFunciones.CaracterNoValido(memCorriente.Text) & "'"

    sCampos += ",memPersonCarga"
    sValores += ",'" & objFunciones.CaracterNoValido(memPersonCarga.Text) & "'"

    sCampos += ",memObservacionesEvento"
    sValores += ",'" & objFunciones.CaracterNoValido(memObservacionesEvento.Text) & "'"

    sCampos += ",strParkingCamion"
    sValores += ",'" & objFunciones.CaracterNoValido(txtParkingCamion.Text) & "'"

    sCampos += ",strAccesoVehiculos"
    sValores += ",'" & objFunciones.CaracterNoValido(txtAccesoVehiculos.Text) & "'"

    sSql = "INSERT INTO CRM_Eventos_Info (" & sCampos & ") VALUES (" & sValores & ")"
    objFunciones.ExecuteSql(sSql)


    ' Reloading the projects makes the new one appear in the list.
    CargarProyectos()

  End Sub
  Private Sub cmdNuevoProyecto_Click(sender As Object, e As EventArgs) Handles cmdNuevoProyecto.Click
    NuevoProyecto()
  End Sub
#End Region

#Region "IMPRIMIR"
  Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click

    ' A format is required because both the merged PDF and the report preview are built from it.
    If slueFormatos.Text = "" Then
      objMsgBoxVoz.Show("Seleccione un Formato de Hoja de ruta", False, False, False, "", "")
      slueFormatos.ShowPopup()
      Exit Sub
    End If

    ' The merged PDF is built first. ProccessPdf returns without producing a file when no
    ' attachment is selected, and the report preview below opens in every case.
    ProccessPdf(slueFormatos.Text)

    objInformes.MuestraFormatos(slueFormatos.Text, "Hojas de Ruta", " WHERE CRM_Eventos_Info.numIdEvento=" & nIdEvento & " AND CRM_Eventos_Info.numIdProyecto=" & txtIdProyecto.EditValue, False, "")


  End Sub
  Private Sub ProccessPdf(ByVal sFormatoHojaRuta As String)
    Dim sElementosPDF As String
    Dim dtElementosPDF As New DataTable
    Dim drElementosPDF As DataRow
    Dim bytePDF As Byte()
    Dim sArchivoPdf As String

    Dim nAdjuntos As Integer
    Dim nPdfEvento As Integer

    Dim bhayseleccionados As Boolean
    ' Both grids are scanned. A single checked row in either one is enough to build the merged
    ' file.
    For nAdjuntos = 0 To grdAdjuntosView.RowCount
      If grdAdjuntosView.GetRowCellValue(nAdjuntos, "bolSelected") = True Then bhayseleccionados = True
    Next
    For nPdfEvento = 0 To grdPdfEventoView.RowCount
      If grdPdfEventoView.GetRowCellValue(nPdfEvento, "bolSelected") = True Then bhayseleccionados = True
    Next
    If bhayseleccionados = False Then Exit Sub


    Dim CarpetaPDF As String
    Dim Document As iTextSharp.text.Document
    Dim PdfWriter As iTextSharp.text.pdf.PdfWriter

    ' The merged file is named after the chosen format, so printing with the same format again
    ' replaces the previous output.
    CarpetaPDF = "C:\Temp\" & sFormatoHojaRuta & ".pdf"
    Try
      ' A leftover file that can't be deleted is ignored here. FileMode.Create below overwrites
      ' it.
      File.Delete(CarpetaPDF)
    Catch ex As Exception
    End Try

    'CREA EL PDF DE LA HOJA DE RUTA
    Dim doc As New XtraReport
    doc = objInformes.DameRpt(sFormatoHojaRuta, "Hojas de Ruta CRM", " WHERE CRM_Eventos_Info.numIdEvento=" & nIdEvento & " AND CRM_Eventos_Info.numIdProyecto=" & txtIdProyecto.EditValue, True)
    ' The route sheet is exported to its own temporary file so it can be appended as the first
    ' pages of the merged document.
    doc.ExportToPdf("C:\Temp\100.pdf")

    Document = New iTextSharp.text.Document
    Dim fsPdf As New FileStream(CarpetaPDF, FileMode.Create)
    Try
    PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(Document, fsPdf)
    Document.Open()

    'INSERTAMOS EN PRIMER LUGAR EL PDF DE LA HOJA DE RUTA
    AddPdf("C:\Temp\100.pdf", Document, PdfWriter)

    'EXPORTAR PDFS ADJUNTOS
    Dim nPdf As Integer
    For nPdf = 0 To grdAdjuntosView.RowCount
      If grdAdjuntosView.GetRowCellValue(nPdf, "bolSelected") = True Then
        ' Attachment extensions here include the dot (".pdf"), while the event PDF grid below
        ' compares strEXT with "pdf" and no dot. Only rows that match are appended.
        If grdAdjuntosView.GetRowCellValue(nPdf, "strExt") = ".pdf" Then

          sElementosPDF = "SELECT strNombreArchivo, memFichero FROM CRM_Eventos_Adjuntos WHERE numID=" & grdAdjuntosView.GetRowCellValue(nPdf, "numID")
          dtElementosPDF = objFunciones.LlenarDataTable(sElementosPDF)

          If dtElementosPDF.Rows.Count > 0 Then
            drElementosPDF = dtElementosPDF.Rows(0)

            Try
              File.Delete("C:\Temp\" & nPdf & ".pdf")
            Catch ex As Exception
            End Try

            bytePDF = drElementosPDF("memFichero")
            ' Each temporary file is named by its grid row, so row 2 is written as C:\Temp\2.pdf.
            ' The cleanup loop after the Finally block rebuilds the same names.
            sArchivoPdf = "C:\Temp\" & nPdf & ".pdf"
            objFunciones.AbrirArchivo(sArchivoPdf, bytePDF)

            AddPdf(sArchivoPdf, Document, PdfWriter)
          End If

        End If
      End If
    Next

    For nPdfEvento = 0 To grdPdfEventoView.RowCount
      If grdPdfEventoView.GetRowCellValue(nPdfEvento, "bolSelected") = True Then
        If grdPdfEventoView.GetRowCellValue(nPdfEvento, "strEXT") = "pdf" Then

          sElementosPDF = "SELECT strNombreArchivo, memFichero FROM Docu_Fotos WHERE numID=" & grdPdfEventoView.GetRowCellValue(nPdfEvento, "numID")
          dtElementosPDF = objFunciones.LlenarDataTable(sElementosPDF)

          If dtElementosPDF.Rows.Count > 0 Then
            drElementosPDF = dtElementosPDF.Rows(0)

            Try
              File.Delete("C:\Temp\" & nPdfEvento + 1000 & ".pdf")
            Catch ex As Exception
            End Try

            bytePDF = drElementosPDF("memFichero")
            ' Event PDFs get 1000 added to the row, so row 2 becomes C:\Temp\1002.pdf. This keeps
            ' them apart from the attachment files.
            sArchivoPdf = "C:\Temp\" & nPdfEvento + 1000 & ".pdf"
            objFunciones.AbrirArchivo(sArchivoPdf, bytePDF)

            AddPdf(sArchivoPdf, Document, PdfWriter)
          End If

        End If
      End If
    Next

    Finally
      ' The nested Try makes sure the file stream is disposed even if closing the document or the
      ' writer throws.
      Try
        Document.Close()
        If PdfWriter IsNot Nothing Then PdfWriter.Close()
      Finally
        fsPdf.Dispose()
      End Try
    End Try

    ' Selected rows that were not PDFs never got a temporary file. File.Delete does not throw for
    ' a missing file.
    For nPdf = 0 To grdAdjuntosView.RowCount
      If grdAdjuntosView.GetRowCellValue(nPdf, "bolSelected") = True Then
        sArchivoPdf = "C:\Temp\" & nPdf & ".pdf"
        File.Delete(sArchivoPdf)
      End If
    Next
    For nPdfEvento = 0 To grdPdfEventoView.RowCount
      If grdPdfEventoView.GetRowCellValue(nPdfEvento, "bolSelected") = True Then
        sArchivoPdf = "C:\Temp\" & nPdfEvento + 1000 & ".pdf"
        File.Delete(sArchivoPdf)
      End If
    Next
    File.Delete("C:\Temp\100.pdf")

    ' The merged file is opened only once the stream is closed and the pieces are removed.
    objSuite.CargarPDF(CarpetaPDF)
  End Sub

#End Region

#Region "HORARIOS"
  Private Function ControlSelecciondia() As Boolean
    Dim nRow As Integer
    Dim bselected As Boolean

    ' Only the bolSelected flag is read. The first checked day is enough to return True.
    For nRow = 0 To grdDiasEventoView.RowCount
      If grdDiasEventoView.GetRowCellValue(nRow, "bolSelected") = True Then bselected = True
    Next

    If bselected = False Then
      objMsgBoxVoz.Show("Seleccione un Día", False, False, False, "", "")
      Return False
    Else
      Return True
    End If
  End Function
#End Region

#Region "APARCAMIENTOS"
  Private Sub cmdAceptarApto_Click(sender As Object, e As EventArgs) Handles cmdAceptarApto.Click
    ' Artist and plate are required. The vehicle description may stay empty.
    If txtArtistaApto.Text = "" Then
      objMsgBoxVoz.Show("Introduzca un Artista", False, False, False, "", "")
      txtArtistaApto.Focus()
      Exit Sub
    End If
    If txtMatriculaApto.Text = "" Then
      objMsgBoxVoz.Show("Introduzca una Matrícula", False, False, False, "", "")
      txtMatriculaApto.Focus()
      Exit Sub
    End If

    Dim bselected As Boolean

    Dim sCampos As String
    Dim sValores As String
    Dim sSql As String

    Dim nIdApto As Long

    bselected = ControlSelecciondia()

    ' With no day checked, the day panel is shown so the user can pick days and then accept again.
    If bselected = False Then
      PanelSeleccionDias.Visible = True
      Exit Sub
    End If


    ' One parking row is inserted for each checked day, and each row gets its own counter id. For
    ' example, three checked days give three rows with the same artist and plate.
    For nRow As Integer = 0 To grdDiasEventoView.RowCount
      If grdDiasEventoView.GetRowCellValue(nRow, "bolSelected") = True Then

        sCampos = "numID"
        ' The id is taken from the counter named CRM_Eventos_Contactos, even though the row goes
        ' into CRM_Eventos_Aparcamientos.
        nIdApto = objFunciones.Contador("CRM_Eventos_Contactos", "A")
        sValores = nIdApto


        sCampos += ",numIdEvento"
        sValores += "," & nIdEvento

        sCampos += ",numIdProyecto"
        sValores += "," & txtIdProyecto.EditValue

        sCampos += ",fDiaEvento"
        sValores += ",'" & Format(grdDiasEventoView.GetRowCellValue(nRow, "fecDiaEvento"), "dd/MM/yyyy") & "'"

        sCampos += ",strArtista"
        sValores += ",'" & objFunciones.CaracterNoValido(txtArtistaApto.Text) & "'"

        sCampos += ",strVehiculo"
        sValores += ",'" & objFunciones.CaracterNoValido(txtVehiculoApto.Text) & "'"

        sCampos += ",strMatricula"
        sValores += ",'" & objFunciones.CaracterNoValido(txtMatriculaApto.Text) & "'"

        sSql = "INSERT INTO CRM_Eventos_Aparcamientos (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

      End If
    Next

    ' The grid is reloaded before the inputs are cleared, so the new rows appear grouped under
    ' their days.
    CargaAparcamientos()

    txtArtistaApto.Text = ""
    txtVehiculoApto.Text = ""
    txtMatriculaApto.Text = ""
  End Sub
  Private Sub CargaAparcamientos()
    Dim sSql As String

    Dim objDisenyoGrid As New Funciones.DiseñoGrid

    ' The old day grouping is removed before the columns are rebuilt, and it is applied again at
    ' the end.
    objFunciones.EliminarGrupoGRID(grdApto, grdAptoView)

    sSql = "SELECT  numID, numIdEvento, fDiaEvento, strArtista, strVehiculo, strMatricula FROM CRM_Eventos_Aparcamientos WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue

    objDisenyoGrid.sDatosGridView = {
                                  {"ID", "numID", "40", "Entero"},
                                   {"Día", "fDiaEvento", "110", "Fecha"},
                                   {"Artista", "strArtista", "200", "Texto"},
                                   {"Vehículo", "strVehiculo", "200", "Texto"},
                                   {"Matrícula", "strMatricula", "100", "Texto"}
                                   }

    grdApto.DataSource = objDesignerGridBand.CrearColumnasGrid(grdApto, grdAptoView, "Operarios", objDisenyoGrid.sDatosGridView, "VEHICULOS DE LOS ARTISTAS", "CRM_Eventos_Aparcamientos", sSql, False, bRejillaPrimeraVez, False, False, False, Nothing)


    grdAptoView.OptionsView.ShowViewCaption = True
    ' numID stays in the data source while hidden, because the cell update and delete handlers
    ' locate the table row by it.
    grdAptoView.Columns("numID").Visible = False
    grdAptoView.OptionsBehavior.Editable = True

    ' Only these three text columns can be edited. The day is fixed once the row has been
    ' inserted.
    grdAptoView.Columns("strArtista").OptionsColumn.AllowEdit = True
    grdAptoView.Columns("strVehiculo").OptionsColumn.AllowEdit = True
    grdAptoView.Columns("strMatricula").OptionsColumn.AllowEdit = True

    objFunciones.CrearGrupoGRID(grdApto, grdAptoView, "fDiaEvento", False, 1)
    grdAptoView.ExpandAllGroups()
  End Sub
  Private Sub grdAptoView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAptoView.CellValueChanged
    Dim sSql As String

    ' Only string columns are written back. Each edited cell is saved at once, using the grid
    ' field name as the table column, so field names must match the table.
    Select Case e.Column.ColumnType
      Case GetType(String)
        sSql = "UPDATE CRM_Eventos_Aparcamientos SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdAptoView.GetRowCellValue(e.RowHandle, "numID")
        objFunciones.ExecuteSql(sSql)

    End Select

  End Sub
  Private Sub grdAptoView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAptoView.KeyDown

    If e.KeyCode = Keys.Delete Then
      ' Group rows have no numID, so Delete is ignored while a day header is focused.
      If grdAptoView.IsGroupRow(grdAptoView.FocusedRowHandle) Then Exit Sub

      Dim sSql As String
      Dim miResultado As Microsoft.VisualBasic.MsgBoxResult

      miResultado = objMsgBoxVoz.Show("¿Desea Eliminar este Vehículo?", False, True, False, "", "")
      If miResultado = vbYes Then
        ' The database row is deleted first. The grid row is then removed and the grid reloaded so
        ' the display matches the table.
        sSql = "DELETE FROM CRM_Eventos_Aparcamientos WHERE numID=" & grdAptoView.GetFocusedRowCellValue("numID")
        objFunciones.ExecuteSql(sSql)

        grdAptoView.DeleteSelectedRows()
        grdAptoView.UpdateCurrentRow()

        CargaAparcamientos()
      End If

    End If

  End Sub
#End Region

#Region "GUARDAR"

  Private Sub aceEvento_Click(sender As Object, e As EventArgs) Handles aceEvento.Click

    NavigationFrame1.SelectedPageIndex = 1
    NavigationCamerinos.SelectedPageIndex = 0

    lblInfoGeneral.Text = "INFORMACIÓN GENERAL:"

    PanelSeleccionDias.Visible = False

    ' The dressing-room button is shown only when bNoUsarArtistasHR is False. It is never hidden
    ' here.
    If bNoUsarArtistasHR = False Then btnCamerinos.Visible = True


    'GRABAMOS LOS DATOS
    Guardar()
  End Sub
  Public Sub Guardar()

    Dim sSql As String
    ' The existence of an info row for this event and project decides whether the record is edited
    ' or added.
    sSql = "SELECT numIdEvento FROM CRM_Eventos_Info WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue
    Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql)
    If dtDatos.Rows.Count > 0 Then
      Editar()
    Else
      Alta()
    End If
  End Sub
  Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
    Guardar()
  End Sub
#End Region

#Region "DATOS"
  Private Sub InfoEvento()
    Dim sSql As String
    Dim dtDatosEvento As DataTable
    Dim drDatosEvento As DataRow


    ' The technician lookup is filled before the event data is loaded.
    objSlueGrid.CargarTecnicos(slueViewTecnicos, slueTecnicos)

    ' Only the first matching row is read. Empty database values are turned into text through
    ' QuitarNulo before filling the fields.
    sSql = "SELECT numID, numIdProyecto, sDescriProyecto, numIdEvento, strEvento, fFechaInicio, fFechaFin, memDireccion, strGoogleMaps, memLugarDescarga, memCitacionEmpresas, memObservacionesEvento, strParkingCamion, strAccesoVehiculos, memEscenario, memCorriente, memPersonCarga, memCamerinos, memObservacionesHorarios, memObservacionesTransporte, memObservacionesContactos, memObservacionesHosp, memAlojaObser, memObservacionesApto FROM CRM_Eventos_Info WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue
    dtDatosEvento = objFunciones.LlenarDataTable(sSql)
    If dtDatosEvento.Rows.Count > 0 Then
      drDatosEvento = dtDatosEvento.Rows(0)

      memDireccion.Text = objFunciones.QuitarNulo(drDatosEvento("memDireccion"))
      memObservacionesEvento.Text = objFunciones.QuitarNulo(drDatosEvento("memObservacionesEvento"))
      memGoogleMaps.Text = objFunciones.QuitarNulo(drDatosEvento("strGoogleMaps"))
      memLugarDescarga.Text = objFunciones.QuitarNulo(drDatosEvento("memLugarDescarga"))
      memCitacionEmpresas.Text = objFunciones.QuitarNulo(drDatosEvento("memCitacionEmpresas"))


      txtParkingCamion.Text = objFunciones.QuitarNulo(drDatosEvento("strParkingCamion"))
      txtAccesoVehiculos.Text = objFunciones.QuitarNulo(drDatosEvento("strAccesoVehiculos"))

      'NUEVOS CAMPOS
      memObservacionesHorarios.Text = objFunciones.QuitarNulo(drDatosEvento("memObservacionesHorarios"))
      memObservacionesTransporte.Text = objFunciones.QuitarNulo(drDatosEvento("memObservacionesTransporte"))
      memObservacionesContactos.Text = objFunciones.QuitarNulo(drDatosEvento("memObservacionesContactos"))
      memObservacionesHosp.Text = objFunciones.QuitarNulo(drDatosEvento("memObservacionesHosp"))
      memAlojaObser.Text = objFunciones.QuitarNulo(drDatosEvento("memAlojaObser"))
      memObservacionesApto.Text = objFunciones.QuitarNulo(drDatosEvento("memObservacionesApto"))

      memEscenario.Text = objFunciones.QuitarNulo(drDatosEvento("memEscenario"))
      memCorriente.Text = objFunciones.QuitarNulo(drDatosEvento("memCorriente"))
      memPersonCarga.Text = objFunciones.QuitarNulo(drDatosEvento("memPersonCarga"))

      memCamerinos.Text = objFunciones.QuitarNulo(drDatosEvento("memCamerinos"))

      'ELEGIMOS EL PRIMER PROYECTO QUE TENGAMOS
      If txtIdProyecto.EditValue = 0 Then txtIdProyecto.EditValue = objFunciones.QuitarNuloN(drDatosEvento("numIdProyecto"))
      If txtProyectoSeleccionado.Text = "" Then txtProyectoSeleccionado.Text = objFunciones.QuitarNulo(drDatosEvento("sDescriProyecto"))

    Else

      ' With no info row, every field is cleared before NuevoProyecto runs. NuevoProyecto first
      ' saves through Guardar and then inserts the next project number using these emptied texts.
      memDireccion.Text = ""
      memGoogleMaps.Text = ""
      memLugarDescarga.Text = ""
      memCitacionEmpresas.Text = ""
      memObservacionesEvento.Text = ""

      txtParkingCamion.Text = ""
      txtAccesoVehiculos.Text = ""

      'NUEVOS CAMPOS
      memObservacionesHorarios.Text = ""
      memObservacionesTransporte.Text = ""
      memObservacionesContactos.Text = ""
      memObservacionesHosp.Text = ""
      memAlojaObser.Text = ""
      memObservacionesApto.Text = ""

      memEscenario.Text = ""
      memCorriente.Text = ""
      memPersonCarga.Text = ""

      memCamerinos.Text = ""

      NuevoProyecto()
    End If



  End Sub

#End Region


End Class
