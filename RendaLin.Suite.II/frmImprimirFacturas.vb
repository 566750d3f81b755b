' Lists sales invoices, quotes or delivery notes between two dates, optionally limited to a range
' of customer codes, in a grid with check marks. It then prints each checked document, exports it
' to PDF, or exports it and emails it. A set of fields names the table, number column, total
' column, report group and document name. RadioGroup1 switches that set, and LLenarGrid, every
' action handler and Body read it. Each action checks that a format is chosen and that some row
' has bolSelected true. It then loops the rows and passes objInformes a WHERE on the document
' number, with single quotes doubled. For email, Body writes the subject into Asunto and the
' message into richEditMensaje, and Enviar sends them.
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit
Imports Informes
Imports Funciones
Imports Informes.clsInformes

Public Class frmImprimirFacturas
#Region "Variables"
    ''' <summary>
    ''' These start at the invoice values, the same ones Case 0 of RadioGroup1_SelectedIndexChanged
    ''' sets, so the form works on FacClientes until the document type is changed.
    ''' </summary>
    Private sNomTabla As String = "FacClientes"
    Private sNomCampoTabla As String = "strNumFactura"
    Private sNomCampoTotal As String = "numTotalFactura"

    Private sTipoDocs As String = "Facturas"
    Private sFormato As String = "strFormatoFactu"
    Private sGrupoDoc As String = "Factura de Ventas"
    Private sNombreDoc As String = "Factura"

    ''' <summary>
    ''' Starts False for the first fill and is set True after every fill; it is passed to
    ''' CrearColumnasGrid on each call.
    ''' </summary>
    Private bPrimeraVez As Boolean

    ''' <summary>
    ''' Mail subject shared between Body, which appends the document number, and Enviar, which
    ''' prefixes it and then clears it; the email handler also resets it before each document.
    ''' </summary>
    Private Asunto As String

    ''' <summary>
    ''' Only its Text is used, as the mail body: Body writes it and Enviar passes it to EnvioEmails.
    ''' </summary>
    Private richEditMensaje As New RichEditControl
#End Region

#Region "Llenar Grid"

    ''' <summary>
    ''' Checks run in order: start date, end date, date order, then customer range. Any failure
    ''' shows a message, often opens the offending popup, and leaves without filling the grid. The
    ''' return value is never assigned and the caller ignores it.
    ''' </summary>
    Private Function LLenarGrid() As DataTable
        Dim sSql As String

        If IsDate(dtDeFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha Inicial", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Function
        End If

        If IsDate(dtAFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Function
        End If

        ' Both dates are valid here, so only a start later than the end is rejected; equal dates
        ' pass and select a single day.
        If IsDate(dtDeFecha.EditValue) = True And IsDate(dtAFecha.EditValue) = True Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Function
            End If
        End If

        ' The customer range must be given on both sides or on neither; one side alone is
        ' rejected.
        If slueDeCliente.Text <> "" And slueACliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Final", False, False, False, "", "")
            slueACliente.ShowPopup()
            Exit Function
        ElseIf slueACliente.Text <> "" And slueDeCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Inicial", False, False, False, "", "")
            slueDeCliente.ShowPopup()
            Exit Function
        End If

        ' Both bounds are inclusive and are written as text literals in dd/MM/yyyy form, so the
        ' comparison relies on how the database reads that format.
        Dim sWhere = " WHERE " & sNomTabla & ".fecFecha>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sNomTabla & ".fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' "

        If slueACliente.Text <> "" And slueDeCliente.Text <> "" Then
            ' The bounds come from the numCdCliente of the focused row in each lookup view, not
            ' from the text shown; choosing customers 10 and 20 gives numCdCliente>=10 AND
            ' numCdCliente<=20.
            sWhere = sWhere & " AND " & sNomTabla & ".numCdCliente>=" & slueDeClienteView.GetFocusedRowCellValue("numCdCliente") &
                                " AND " & sNomTabla & ".numCdCliente<=" & slueAClienteView.GetFocusedRowCellValue("numCdCliente")
        End If

        ' Index 2 is delivery notes, and only those with bolFacturado=1 are listed.
        If RadioGroup1.SelectedIndex = 2 Then
            sWhere = sWhere & " AND " & sNomTabla & ".bolFacturado=1 "
        End If

        ' The number and total columns change with the document type, while the other columns are
        ' assumed to exist under the same names in all three tables.
        sSql = "SELECT " & sNomCampoTabla & ", strSerie, bolEnviado, numCdCliente, strNomCliente,fecFecha,fecFechaSolicitud, fecFechaEntrega, " &
                " numTotalImporte,numTotalIva,numTotalRe," & sNomCampoTotal & ",numCdFormaPago,strObserva,memNotas,bolAlquiler FROM " & sNomTabla & " " & sWhere

        ' Each row gives the caption, field, width in pixels and column kind that
        ' CrearColumnasGrid uses to build one grid column.
        Dim sMatrizCabecera(,) As String = {{"Nº " & sNombreDoc, sNomCampoTabla, "130", "Texto"}, {"Serie", "strSerie", "80", "Texto"},
                                            {"Alquiler", "bolAlquiler", "80", "CheckBox"}, {"E-mail", "bolEnviado", "100", "CheckBox"},
                                            {"Codigo", "numCdCliente", "80", "Entero"}, {"Nombre", "strNomCliente", "250", "Texto"},
                                            {"Fecha", "fecFecha", "90", "Fecha"},
                                            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                                            {"F. Fin", "fecFechaEntrega", "90", "Fecha"},
                                            {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                            {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                                            {"Importe Total", sNomCampoTotal, "120", "Importe"},
                                            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                            {"Evento", "strObserva", "250", "Memo"},
                                            {"Notas", "memNotas", "300", "Memo"}}


        grdFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFacturas, grdFacturasView, sTipoDocs, sMatrizCabecera, sTipoDocs, sNomTabla, sSql, bPrimeraVez, False, False, False, False, Nothing)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Turns the numCdFormaPago column into a lookup that shows strNombre from FormasPago.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacturasView, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ' Adds the check-mark selection; the action handlers read each row's bolSelected cell to
        ' find what is checked.
        Dim CheckMarks As New GridCheckMarksSelection(grdFacturasView)

        bPrimeraVez = True

    End Function


#End Region

    ''' <summary>
    ''' Order matters: the form is initialised first, then search, formats, and both customer
    ''' lookups are loaded, and grid colouring is attached last. The grid stays empty until Filtrar
    ''' is pressed.
    ''' </summary>
    Private Sub frmImprimirFacturas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        '
        objBuscarGrid.InicializaControlBuscar(grdFacturas, grdFacturasView, Me.Name, ctlBuscar, True)
        '
        LlenarFormatos()
        '
        objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarCliPro(slueAClienteView, slueACliente, "Clientes", "numCdCliente", False)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdFacturasView, True)
    End Sub

    ''' <summary>
    ''' Loads the report formats flagged bFormato=1 for the current sGrupoDoc. Because display and
    ''' value member are both sNombreReport, slueFormatoFac.Text is the report name that the
    ''' handlers pass to objInformes.
    ''' </summary>
    Public Sub LlenarFormatos()
        Dim sSQl As String
        Dim DiseñoGrid As New DiseñoGrid
        ' sGrupoDoc is always one of the three fixed group names set in this form, and it is
        ' written into the SQL text.
        sSQl = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='" & sGrupoDoc & "'"
        DiseñoGrid.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(DiseñoGrid, slueViewFormatoFac, slueFormatoFac, sSQl, "InformesNew", "Listado de Formatos de Documentos", 600, 300)
        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        LLenarGrid()
    End Sub

    Public Event EventoImpreso(e As Integer)


    ''' <summary>
    ''' Prints each checked document with the chosen format, after checking the format, the
    ''' selection and a Yes confirmation, in that order.
    ''' </summary>
    Private Sub nbImprimir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImprimir.ElementClick

        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        Dim bSelect As Boolean
        ' Only sets bSelect; the loop does not stop at the first checked row, and no row is
        ' printed here.
        For i = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                bSelect = True
            End If
        Next

        If bSelect = False Then
            objMsgBoxVoz.Show("Seleccione al menos un documento", False, False, False, "", "")
            Exit Sub
        End If

        Dim msgRes As MsgBoxResult = objMsgBoxVoz.Show("¿Desea imprimir los Documentos Seleccionados?", False, True, False, "", "")

        If msgRes <> vbYes Then
            Exit Sub
        End If

        Dim sNomFormato As String
        Dim nCodCli As Long
        For i = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then

                If slueFormatoFac.Text = "" Then
                    nCodCli = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                    sNomFormato = objFunciones.Vinculo("Clientes", sNomFormato, "numCdCliente", nCodCli, NumTipoDato.NUMERO, NumTipoDato.TEXTO, "")
                Else
                    sNomFormato = slueFormatoFac.Text
                End If

                ' One MuestraFormatos call per checked row, filtered on its number; a number such
                ' as A'1 becomes 'A''1' in the WHERE.
                objInformes.MuestraFormatos(sNomFormato, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & Convert.ToString(grdFacturasView.GetRowCellValue(i, sNomCampoTabla)).Replace("'", "''") & "'", True, "")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Unlike printing, this asks for confirmation before checking the format and the selection.
    ''' Then, per checked row, it builds the report, writes the subject and body, exports the PDF,
    ''' attaches it and sends it.
    ''' </summary>
    Private Sub nbPDFemail_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPDFemail.ElementClick
        Dim msgRes As MsgBoxResult
        Dim sNumDoc As String
        Dim nCodCli As Long
        Dim rptReport As New DevExpress.XtraReports.UI.XtraReport
        msgRes = objMsgBoxVoz.Show("¿Desea Enviar Documentos Seleccionados por Correo Electrónico en Formato PDF?", False, True, False, "", "")

        If msgRes <> vbYes Then
            Exit Sub
        End If
        Dim sNomFormato As String
        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        Dim bSelect As Boolean
        For i = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                bSelect = True
            End If
        Next

        If bSelect = False Then
            objMsgBoxVoz.Show("Seleccione al menos un documento", False, False, False, "", "")
            Exit Sub
        End If

        ' The wait form stays open for the whole loop and is closed when the loop ends.
        AbrirFrmEspere()
        Try
        For i = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                ' Kept for Enviar, which looks up the customer's email address with it.
                nCodCli = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                If slueFormatoFac.Text = "" Then
                    sNomFormato = objFunciones.Vinculo("Clientes", sNomFormato, "numCdCliente", nCodCli, NumTipoDato.NUMERO, NumTipoDato.TEXTO, "")
                Else
                    sNomFormato = slueFormatoFac.Text
                End If
                sNumDoc = grdFacturasView.GetRowCellValue(i, sNomCampoTabla)
                ' Builds the report for this document only, without showing it, so it can be
                ' exported.
                rptReport = objInformes.DameRpt(sNomFormato, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & sNumDoc.Replace("'", "''") & "'", True)
                ' The row's customer, number, table and rental flag are stored in
                ' struDatosEnvioEmail and then passed back into Body.
                objInformes.struDatosEnvioEmail.nCodigoCliPro = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                objInformes.struDatosEnvioEmail.sNumDoc = grdFacturasView.GetRowCellValue(i, sNomCampoTabla)
                objInformes.struDatosEnvioEmail.sTablaDoc = sNomTabla
                objInformes.struDatosEnvioEmail.bAlquiler = objFunciones.Vinculo(sNomTabla, "bolAlquiler", sNomCampoTabla, grdFacturasView.GetRowCellValue(i, sNomCampoTabla), NumTipoDato.TEXTO, NumTipoDato.BOOLEANO, "")
                ' Cleared so Body appends only this document's number; otherwise the subjects
                ' would pile up across rows.
                Asunto = ""
                Body(objInformes.struDatosEnvioEmail.sTablaDoc, objInformes.struDatosEnvioEmail.nCodigoCliPro,
                     objInformes.struDatosEnvioEmail.sNumDoc, objInformes.struDatosEnvioEmail.bAlquiler)
                ' The file is named after the document number inside the user's configured PDF
                ' folder, e.g. number F001 gives RutaPDF\F001.pdf.
                Dim sRuta As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & sNumDoc & ".pdf"
                rptReport.ExportToPdf(sRuta)
                ' The PDF is attached before Enviar runs, so the send includes it.
                objEnviarEmails.AdjuntarArchivo(sRuta)
                ' bolEnviado is set only when Enviar returns True. A missing address or a failed
                ' send leaves the row unmarked and the loop goes on.
                If Enviar(nCodCli) Then objFunciones.ExecuteSql("UPDATE " & sNomTabla & " SET bolEnviado=1 WHERE " & sNomCampoTabla & "='" & sNumDoc.Replace("'", "''") & "'")
            End If
        Next
        Finally
            ' Closes the wait form even if an exception escapes the loop; in that case the success
            ' message below is not shown.
            CerrarFrmEspere()
        End Try
        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' The customer's strEmail is read for each document. An empty address shows a message and
    ''' nothing is sent. True when the mail went out.
    ''' </summary>
    Private Function Enviar(nCodCli As Long) As Boolean

        ' For a Long, Nothing is 0, so customer code 0 returns False without a message.
        If nCodCli = Nothing Then
            Return False
        End If

        Try
            Dim bEnviado As Boolean
            ' An address that is empty after the lookup stops the send with a message.
            Dim sDireccion As String = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", nCodCli, NumTipoDato.NUMERO, NumTipoDato.TEXTO, "")
            If sDireccion = "" Then
                objMsgBoxVoz.Show("No se Puede Enviar por E-mail, debido a que la cuenta de correo no existe en la ficha", False, False, False, "", "")
                Return False
            End If
            ' After Body, a document F001 gives the subject "Documentos:  Nº F001 ".
            Asunto = "Documentos: " & Asunto
            bEnviado = objEnviarEmails.EnvioEmails(sDireccion, Asunto, richEditMensaje.Text, Nothing, Nothing, False, False)
            ' A False result from EnvioEmails shows an alert naming the address, and that False is
            ' what the caller gets.
            If bEnviado = False Then
                objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sDireccion, Nothing)
            End If
            Asunto = ""
            Return bEnviado
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Builds the message text from the current user's ConfiguracionUsuarios rows. Any of its
    ''' wording fields that is empty falls back to a fixed Spanish default. Each row found appends
    ''' to Asunto and overwrites the message, so with several rows the text comes from the last one.
    ''' </summary>
    Sub Body(ByVal sTipoDoc As String, ByVal numCodigo As Long, ByVal sNumDoc As String, ByVal bAlquiler As Boolean)
        Dim sSQl = "SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
        Dim dtFacFac As DataTable = objFunciones.LlenarDataTable(sSQl)
        Dim dtRw As DataRow
        Dim sNombreCliente As String

        For Each dtRw In dtFacFac.Rows
            If bAlquiler = True Then
                sTipoDoc = objFunciones.QuitarNulo(dtRw("str" & sNombreDoc)) & " " & objFunciones.QuitarNulo(dtRw("strDeAlquiler"))
                If sTipoDoc = " " Then
                    sTipoDoc = sNombreDoc & " Alquiler"
                End If
            Else
                sTipoDoc = objFunciones.QuitarNulo(dtRw("str" & sNombreDoc)) & " " & objFunciones.QuitarNulo(dtRw("strDeVenta"))
                If sTipoDoc = " " Then
                    sTipoDoc = sNombreDoc & " Venta"
                End If
            End If
            ' The customer name is read from the document itself by its number, not from the
            ' customer code passed in.
            sNombreCliente = objFunciones.Vinculo(sNomTabla, "strNomCliente", sNomCampoTabla, sNumDoc, NumTipoDato.TEXTO, NumTipoDato.TEXTO, "")
            objInformes.struDatosEnvioEmail.sTablaDoc = sNomTabla
            ' With one configuration row, number F001 adds " Nº F001 " to the subject; Enviar then
            ' prefixes "Documentos:".
            Asunto = Asunto & " Nº " & sNumDoc & " "
            Dim sSinOtroParti = objFunciones.QuitarNulo(dtRw("strSinOtroParti"))
            If sSinOtroParti = "" Then
                sSinOtroParti = "Sin Otro Particular"
            End If
            Dim LeAdjuntamos = objFunciones.QuitarNulo(dtRw("strLeAdjuntamos"))
            If LeAdjuntamos = "" Then
                LeAdjuntamos = "Le adjuntamos"
            End If
            Dim AtencionDe = objFunciones.QuitarNulo(dtRw("strAlaAtencion"))
            If AtencionDe = "" Then
                AtencionDe = "A la atención de: "
            End If
            Dim Departamento = objFunciones.QuitarNulo(dtRw("strDepaComercial"))
            If Departamento = "" Then
                Departamento = "Departamento comercial."
            End If

            ' For a company user the text has a blank line after the customer name and adds the
            ' user's name above the department line.
            If objConfiguracion.struConfiUsuarios.UsuarioEmpresa = True Then
                richEditMensaje.Text = AtencionDe & vbCrLf & sNombreCliente & vbCrLf & vbCrLf & LeAdjuntamos & vbCrLf & " Documentos: " & Asunto & vbCrLf & vbCrLf & sSinOtroParti & vbCrLf &
                                        objFunciones.Usuario & vbCrLf & Departamento & vbCrLf & objConfiguracion.struConfiGeneral.NombreEmpresa
            Else
                richEditMensaje.Text = AtencionDe & vbCrLf & sNombreCliente & vbCrLf & LeAdjuntamos & vbCrLf & " Documentos: " & Asunto & vbCrLf & vbCrLf & sSinOtroParti & vbCrLf &
                                            Departamento & vbCrLf & objConfiguracion.struConfiGeneral.NombreEmpresa
            End If
        Next


    End Sub

    ''' <summary>
    ''' Exports each checked document to PDF. Checks run for format, selection, a Yes confirmation,
    ''' then the choice of folder: Yes picks a new one and anything else uses the configured
    ''' RutaPDF.
    ''' </summary>
    Private Sub nbPDF_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPDF.ElementClick
        Dim rptReport As New DevExpress.XtraReports.UI.XtraReport
        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        Dim bSelect As Boolean
        For i = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                bSelect = True
            End If
        Next

        If bSelect = False Then
            objMsgBoxVoz.Show("Seleccione al menos un documento", False, False, False, "", "")
            Exit Sub
        End If

        Dim msgRes As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Convertir los Documentos a Formato PDF?", False, True, False, "", "")

        If msgRes <> vbYes Then
            Exit Sub
        End If

        msgRes = objMsgBoxVoz.Show("Los Ficheros PDF se gurdarán en la siguiente Ruta: (" & objConfiguracion.struConfiUsuarios.RutaPDF & ")." & vbCrLf & "Si Desea Guardarlos en otra Ruta pulse el botón SI", False, True, False, "", "")

        Dim sRutaPDF As String
        If msgRes = vbYes Then
            ' A cancelled folder dialog leaves DameRuta as Nothing, which VB treats as equal to
            ' "", so the export stops.
            sRutaPDF = DameRuta()
            If sRutaPDF = "" Then Exit Sub
        Else
            sRutaPDF = objConfiguracion.struConfiUsuarios.RutaPDF
        End If

        Dim sNomFormato As String
        Dim nCodCli As Long

        AbrirFrmEspere()
        For i = 0 To grdFacturasView.RowCount
            If grdFacturasView.GetRowCellValue(i, "bolSelected") = True Then
                If slueFormatoFac.Text = "" Then
                    nCodCli = grdFacturasView.GetRowCellValue(i, "numCdCliente")
                    sNomFormato = objFunciones.Vinculo("Clientes", sNomFormato, "numCdCliente", nCodCli, NumTipoDato.NUMERO, NumTipoDato.TEXTO, "")
                Else
                    sNomFormato = slueFormatoFac.Text
                End If

                ' Each document has its own Try, so one that fails shows its number and the rest
                ' are still exported.
                Try

                    ' For quotes and invoices the file is number.pdf. For delivery notes the name
                    ' gets a prefix looked up in ConFacClientes, giving "value - number.pdf".
                    Select Case RadioGroup1.SelectedIndex
                        Case 0, 1
                            rptReport = objInformes.DameRpt(sNomFormato, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & Convert.ToString(grdFacturasView.GetRowCellValue(i, sNomCampoTabla)).Replace("'", "''") & "'", True)
                            rptReport.ExportToPdf(sRutaPDF & "\" & grdFacturasView.GetRowCellValue(i, sNomCampoTabla) & ".pdf")
                        Case 2
                            Dim sNumAlbaran As String = objFunciones.Vinculo("ConFacClientes", "strNumFactura", "sNumAlbaran", grdFacturasView.GetRowCellValue(i, sNomCampoTabla), NumTipoDato.TEXTO, NumTipoDato.TEXTO, "")
                            rptReport = objInformes.DameRpt(sNomFormato, sGrupoDoc, " WHERE " & sNomTabla & "." & sNomCampoTabla & "='" & Convert.ToString(grdFacturasView.GetRowCellValue(i, sNomCampoTabla)).Replace("'", "''") & "'", True)
                            rptReport.ExportToPdf(sRutaPDF & "\" & sNumAlbaran & " - " & grdFacturasView.GetRowCellValue(i, sNomCampoTabla) & ".pdf")
                    End Select
                Catch ex As Exception
                    objMsgBoxVoz.Show("Problemas al convenrtir el Documento Nº: " & grdFacturasView.GetRowCellValue(i, sNomCampoTabla), False, False, False, "", "")
                End Try
            End If
        Next
        ' Closes the wait form opened before the loop.
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Returns the folder chosen in the dialog. On cancel nothing is assigned, so the result is
    ''' Nothing.
    ''' </summary>
    Private Function DameRuta() As String
        Dim Folder As New FolderBrowserDialog
        If Folder.ShowDialog = Windows.Forms.DialogResult.OK Then
            DameRuta = Folder.SelectedPath
        Else

        End If
    End Function

    ''' <summary>
    ''' Switches all shared names to the chosen type and reloads the formats for its group. The grid
    ''' keeps its old rows and columns until Filtrar is pressed again.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Select Case RadioGroup1.SelectedIndex
            Case 0
                sNomTabla = "FacClientes"
                sNomCampoTabla = "strNumFactura"
                sNomCampoTotal = "numTotalFactura"

                sTipoDocs = "Facturas"
                sFormato = "strFormatoFactu"
                sGrupoDoc = "Factura de Ventas"
                sNombreDoc = "Factura"
            Case 1
                sNomTabla = "PreClientes"
                sNomCampoTabla = "strNumPresupuesto"
                sNomCampoTotal = "numTotalPresupuesto"

                sTipoDocs = "Presupuestos"
                sFormato = "strFormatoPresu"
                sGrupoDoc = "Presupuesto de Ventas"
                sNombreDoc = "Presupuesto"
            Case 2
                ' Delivery notes use AlbClientes, which LLenarGrid also filters by bolFacturado=1
                ' and nbPDF_ElementClick names with a prefix.
                sNomTabla = "AlbClientes"
                sNomCampoTabla = "strNumAlbaran"
                sNomCampoTotal = "numTotalAlbaran"

                sTipoDocs = "Albaranes"
                sFormato = "strFormatoPresu"
                sGrupoDoc = "Albarán de Ventas"
                sNombreDoc = "Albarán"
        End Select

        LlenarFormatos()
    End Sub
End Class
