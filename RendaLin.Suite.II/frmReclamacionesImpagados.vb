' Lists customers' overdue, still-pending receipts in a banded grid and sends payment-claim emails
' for the rows the user ticks. Load builds the grid through Vencimientos, and both send buttons
' then read cell values row by row and merge them with two per-user text blocks and the two chosen
' bank lines. nbEnviarEmail_Click sends one email per receipt. nbEnviaEmailAgru_Click sorts by
' customer code and builds up one email per customer in the form-level text fields, handing each
' finished text to Enviar. Editing a text cell can write the new email address back to the
' customer's record.
Imports DevExpress.XtraEditors, DevExpress.Utils, DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns, System.Data.SqlClient, System.IO
Imports DevExpress.Data, Funciones
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit.DocumentLayout
Imports DevExpress.XtraRichEdit
Imports DevExpress.Sparkline
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base

Public Class frmReclamacionesImpagados

    ''' <summary>
    ''' Check-mark selection attached to GridVtosViewT; Vencimientos creates it only while
    ''' bSoloUnaVez is False, so a second call does not attach another one.
    ''' </summary>
    Private GridCheckGroup As GridCheckMarksSelection
    ''' <summary>
    ''' False until Vencimientos has run once. It is also passed to CrearColumnasGrid.
    ''' </summary>
    Dim bSoloUnaVez As Boolean

    ''' <summary>
    ''' Opening text for each grouped email: the first per-user block plus the fixed intro sentence.
    ''' </summary>
    Dim sTextoCabecera As String
    ''' <summary>
    ''' Running list of receipt lines for the current customer in the grouped send. It is emptied
    ''' after each email goes out.
    ''' </summary>
    Dim sTextoDetalle As String
    ''' <summary>
    ''' Closing text shared by all grouped emails: the second per-user block, both bank lines, the
    ''' sign-off, company name and department.
    ''' </summary>
    Dim sTextoPie As String
    ''' <summary>
    ''' The full email body just built, used by both send paths.
    ''' </summary>
    Dim sTexto As String

    ''' <summary>
    ''' Order matters: the grid columns are created inside Vencimientos before the saved
    ''' column-position layout is loaded, so the layout has columns to apply to.
    ''' </summary>
    Private Sub frmReclamacionesImpagados_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' ---------------------------------------------------
        ' Inicializamos Formulario
        ' ---------------------------------------------------
        objFunciones.InicializaForm(Me)

        ' ---------------------------------------------------
        ' Cargamos el Grid de Lupa de Registros
        ' ---------------------------------------------------
        objBuscarGrid.InicializaControlBuscar(GridTesoreria, GridVtosViewT, Me.Name, scBuscar)

        ' ---------------------------------------------------
        ' Cargamos el Search Look up Edit
        ' ---------------------------------------------------
        objSlueGrid.CargarBancoCobroCli(slueBancoCobroView, slueBancoCobro)
        objSlueGrid.CargarBancoCobroCli(slueBancoCobro1View, slueBancoCobro1)

        ' ---------------------------------------------------
        ' Cargamos las Acciones de las Rejillas
        ' ---------------------------------------------------
        For Each gridView As BandedGridView In GridTesoreria.ViewCollection
            ' One event-handler object is created for every banded view in the grid's view
            ' collection.
            clsColorearRejilla = New clsEventosBANDEDGRID(gridView, False)
        Next

        ' ---------------------------------------------------
        ' Cargamos las Facturas Vencidas y a Vencer
        ' ---------------------------------------------------
        Vencimientos()

        ' ---------------------------------------------------
        ' Cargamos la Configuración de la Posición de Rejillas
        ' ---------------------------------------------------
        objBuscarGrid.CargaConfiguracionPosicionColGrid(GridTesoreria, GridVtosViewT)

    End Sub

    ''' <summary>
    ''' Paints the E-mail cell red when the row has no address, so rows that cannot be emailed stand
    ''' out.
    ''' </summary>
    Private Sub GridVtosViewT_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridVtosViewT.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        If (e.Column.FieldName = "strEmail") Then
            ' QuitarNulo is used so a DBNull address counts as empty, the same as "".
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEmail")) = "" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.BackColor2 = Color.Red
            End If
        End If
    End Sub
#Region "PROCESO DE ELECTRONICOS"

    ''' <summary>
    ''' Builds the grid of overdue receipts, adds a payment-method lookup column, turns on
    ''' check-mark selection and editing, and adds total and group sums of the pending amount.
    ''' </summary>
    Private Sub Vencimientos()

        Dim oDis As New DiseñoGrid
        Dim oDataSet As New DataSet

        ' Takes receipts still flagged as pending whose due date is before today, newest due date
        ' first. The LEFT OUTER JOINs keep receipts that have no matching invoice or customer,
        ' leaving notes, event, email and phone empty.
        Dim sSQl As String = "SELECT VtosClientes.numCdCliente, VtosClientes.strNumRecibo, VtosClientes.strNumFactura," _
                             & " VtosClientes.fecFechaFactura, VtosClientes.fecFechaVto, VtosClientes.strNombre," _
                             & " FacClientes.strObserva, VtosClientes.strConcepto," _
                             & " VtosClientes.numPendienteVto, VtosClientes.numCdFormaPago, Clientes.strEmail, FacClientes.memNotas," _
                             & " Clientes.strTelefo, Clientes.strMovil" _
                             & " FROM VtosClientes LEFT OUTER JOIN FacClientes ON VtosClientes.strNumFactura = FacClientes.strNumFactura" _
                             & " LEFT OUTER JOIN Clientes ON VtosClientes.numCdCliente" _
                             & " = Clientes.numCdCliente WHERE VtosClientes.fecFechaVto<'" & Format(Now, "dd/MM/yyyy") & "' AND  VtosClientes.bolPendiente=1" _
                             & " ORDER BY VtosClientes.fecFechaVto DESC"

        ' Each entry gives a column caption, field name, width and data kind for
        ' CrearColumnasGrid.
        oDis.sDatosGridView = New String(,) {{" ", "imgEmail", "25", "Object"},
                                            {"Nº Recibo", "strNumRecibo", "140", "Texto"},
                                            {"Nº Factura", "strNumFactura", "100", "Texto"},
                                            {"F. Factura", "fecFechaFactura", "110", "Fecha"},
                                            {"F. Vto.", "fecFechaVto", "100", "Fecha"},
                                            {"Imp. Pendiente", "numPendienteVto", "120", "Importe"},
                                             {"Código", "numCdCliente", "90", "Entero"},
                                            {"Cliente", "strNombre", "300", "Texto"},
                                            {"E-mail", "strEmail", "200", "100"},
                                            {"Notas", "memNotas", "300", "Memo"},
                                            {"Evento", "strObserva", "300", "Memo"},
                                            {"Teléfono", "strTelefo", "100", "Texto"},
                                            {"Móvil", "strMovil", "100", "Texto"},
                                            {"Concepto", "strConcepto", "250", "Memo"},
                                            {"Forma de Pago", "numCdFormaPago", "300", "Entero"}}

        GridTesoreria.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridTesoreria, GridVtosViewT, "VtosClientes",
                                                                         oDis.sDatosGridView, "Clientes", "VtosClientes", sSQl, False,
                                                                         bSoloUnaVez, False, False, False, Nothing)

        ' Supplies code/name pairs so the numCdFormaPago column shows a lookup of payment-method
        ' names.
        sSQl = "SELECT numCdFormaPago, strNombre FROM FormasPago"

        objDesignerGridBand.LlenarSlueEnGrid(sSQl, GridVtosViewT, "numCdFormaPago", "Forma de Pago", 80, "strNombre",
                                "Nombre", 300, "numCdFormaPago")

        ' Guarded by bSoloUnaVez so only one selection helper is ever attached to the view.
        If bSoloUnaVez = False Then GridCheckGroup = New GridCheckMarksSelection(GridVtosViewT)
        bSoloUnaVez = True

        GridVtosViewT.OptionsBehavior.Editable = True
        ' The email column is explicitly made editable, so a corrected address can trigger
        ' CellValueChanged.
        GridVtosViewT.Columns("strEmail").OptionsColumn.AllowEdit = True


        ' Existing summaries are cleared first so that calling this again does not stack duplicate
        ' totals.
        GridVtosViewT.Columns("numPendienteVto").Summary.Clear()
        GridVtosViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                             {New DevExpress.XtraGrid.GridColumnSummaryItem(SummaryItemType.Sum,
                              "numPendienteVto", "{0:c2}")})

        GridVtosViewT.OptionsView.ShowFooter = True

        ' Adds the same currency sum at group level, so each group row shows its own pending
        ' total.
        objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numPendienteVto", "{0:c2}", SummaryItemType.Sum)

    End Sub

    ''' <summary>
    ''' Sends one claim email per ticked row that has an address, even when one customer has several
    ''' receipts. Nothing is sent until a collection bank is chosen and the user confirms.
    ''' </summary>
    Private Sub nbEnviarEmail_Click(sender As System.Object, e As System.EventArgs) Handles nbEnviarEmail.Click

        Dim oDisDoc As New XtraReport
        Dim bCorrecto As Boolean
        Dim sEmail As String
        Dim msgresultado As Integer


        ' Per-user opening and closing texts are read from ConfiguracionUsuarios using the current
        ' user's number.
        Dim strTexto1 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago1", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Entero)
        Dim strTexto2 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago2", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Entero)

        ' The bank account text goes into every email body, so the send stops here and opens the
        ' lookup when it is empty.
        If slueBancoCobro.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una cuenta de Banco")
            slueBancoCobro.ShowPopup()
            Exit Sub
        End If

        msgresultado = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Clientes Seleccionados?", False, True)
        If msgresultado = MsgBoxResult.Yes Then

            For fila As Integer = 0 To GridVtosViewT.RowCount

                ' A row is used only if its selection flag is True and strEmail is not empty.
                If (GridVtosViewT.GetRowCellValue(fila, "bolSelected") = True And objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strEmail")) <> "") Then

                    ' An address in the sEmail cell takes priority. Otherwise the customer's
                    ' strEmail is used.
                    If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "sEmail")) <> "" Then
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "sEmail"))
                    Else
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strEmail"))
                    End If


                    If sEmail <> "" Then
                        sTexto = strTexto1

                        ' Example: a pending amount of 120.456 is shown as 120.46 €, followed by
                        ' the due date and invoice number as the grid holds them.
                        sTexto = sTexto & vbNewLine & "En nuestros apuntes contables aparece un saldo pendiente por un importe de " &
                                 objFunciones.Redondear(CDbl(objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "numPendienteVto"))), 2) & " € con Fecha de vencimiento " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "fecFechaVto")) &
                                 " Perteneciente a la Factura Nº: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strNumFactura"))

                        ' Event and notes are added only when present, so empty values leave no
                        ' stray labels.
                        If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strObserva")) <> "" Then
                            sTexto = sTexto & " Evento: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strObserva"))
                        End If

                        If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "memNotas")) <> "" Then
                            sTexto = sTexto & " Notas: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "memNotas"))
                        End If

                        sTexto = sTexto & " Empresa: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strNombre"))

                        sTexto = sTexto & vbNewLine & vbNewLine & strTexto2
                        sTexto = sTexto & vbNewLine & vbNewLine & slueBancoCobro.Text
                        sTexto = sTexto & vbNewLine & slueBancoCobro1.Text
                        sTexto = sTexto & vbNewLine & vbNewLine & "En espera de sus gratas noticias, aprovechamos la ocasión para saludarle muy atentamente."
                        sTexto = sTexto & vbNewLine & objConfiguracion.struConfiGeneral.NombreEmpresa
                        sTexto = sTexto & vbNewLine & "Departamento Contabilidad"

                        ' A failed send only raises an alert for that address, and the loop goes
                        ' on to the next rows.
                        bCorrecto = objEnviarEmails.EnvioEmails(sEmail, "Reclamación de Impago", sTexto)

                        If bCorrecto = False Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail)
                        End If
                    End If
                End If

            Next fila
        End If

    End Sub

    ''' <summary>
    ''' Runs when a String-typed column changes. If the user agrees, it stores the new value as the
    ''' email on that receipt's customer record.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanged
        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        Dim sSQL As String
        Dim oCodigo As Long

        Dim msgresultado As Integer

        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String")
                ' Lo de actualizar el email del cliente
                msgresultado = objMsgBoxVoz.Show("¿Desea Actualiza el E-mail en la Ficha del Cliente?", False, True)
                If msgresultado = MsgBoxResult.No Then Exit Sub

                ' The customer code is looked up from VtosClientes using the row's receipt number.
                oCodigo = CLng(objFunciones.Vinculo("VtosClientes", "numCdCliente", "strNumRecibo", View.GetRowCellValue(e.RowHandle, "strNumRecibo"), NumTipoDato.Literal, NumTipoDato.Entero))

                ' Single quotes in the value are doubled so the SQL literal stays intact.
                sSQL = "UPDATE Clientes Set strEmail='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE numCdCliente =" & oCodigo

                objFunciones.ExecuteSql(sSQL)
        End Select
    End Sub


    ''' <summary>
    ''' Sends one email per customer that lists all of that customer's ticked receipts. Grouping is
    ''' cleared and rows are sorted by customer code, so each customer's rows sit next to each other
    ''' and a change of code marks the end of a customer.
    ''' </summary>
    Private Sub nbEnviaEmailAgru_Click(sender As Object, e As EventArgs) Handles nbEnviaEmailAgru.Click

        Dim oDisDoc As New XtraReport
        Dim sEmail As String
        Dim oCodigo As Long
        Dim msgresultado As Integer

        Dim strTexto1 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago1", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Entero)
        Dim strTexto2 As String = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamImpago2", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Entero)

        If slueBancoCobro.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una cuenta de Banco")
            slueBancoCobro.ShowPopup()
            Exit Sub
        End If

        GridVtosViewT.ClearGrouping()
        GridVtosViewT.ClearSorting()
        ' Lo ordenamos por la Clave de Ordenación
        GridVtosViewT.Columns("numCdCliente").SortOrder = ColumnSortOrder.Ascending

        msgresultado = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Clientes Seleccionados?", False, True)
        If msgresultado = MsgBoxResult.Yes Then
            ' The header and footer are the same for every customer, so they are built once before
            ' the loop.
            sTextoCabecera = strTexto1
            sTextoCabecera = sTextoCabecera & vbNewLine & "En nuestros apuntes contables aparece un saldo pendiente que pasamos a detallar:"


            sTextoPie = vbNewLine & strTexto2
            sTextoPie = sTextoPie & vbNewLine & vbNewLine & slueBancoCobro.Text
            sTextoPie = sTextoPie & vbNewLine & slueBancoCobro1.Text
            sTextoPie = sTextoPie & vbNewLine & vbNewLine & "En espera de sus gratas noticias, aprovechamos la ocasión para saludarle muy atentamente."
            sTextoPie = sTextoPie & vbNewLine & objConfiguracion.struConfiGeneral.NombreEmpresa
            sTextoPie = sTextoPie & vbNewLine & "Departamento Contabilidad"

            For fila As Integer = 0 To GridVtosViewT.RowCount

                If (GridVtosViewT.GetRowCellValue(fila, "bolSelected") = True And objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strEmail")) <> "") Then

                    ' Example: ticked rows for customer 5, customer 5, then customer 7. The first
                    ' row sets the code to 5; no address is held yet, so nothing is sent. At the
                    ' third row the code becomes 7 and sEmail still holds customer 5's address, so
                    ' customer 5's two lines go to that address before customer 7's line starts.
                    If oCodigo <> GridVtosViewT.GetRowCellValue(fila, "numCdCliente") Then
                        oCodigo = GridVtosViewT.GetRowCellValue(fila, "numCdCliente")
                        ' sEmail is only set later in the same pass, so at this point it still
                        ' holds the previous customer's address.
                        If sEmail <> "" And oCodigo <> 0 Then

                            sTexto = sTextoCabecera & vbNewLine & sTextoDetalle & vbNewLine & sTextoPie

                            Enviar(sTexto, sEmail)

                            sTextoDetalle = ""

                        End If
                    End If

                    ' The amount is rounded to two decimals, and each receipt adds one line to the
                    ' current customer's detail text.
                    sTextoDetalle = sTextoDetalle & vbNewLine & objFunciones.Redondear(CDbl(objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "numPendienteVto"))), 2) & " € con Fecha de vencimiento " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "fecFechaVto")) &
                                 " Perteneciente a la Factura Nº: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strNumFactura"))

                    If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strObserva")) <> "" Then
                        sTextoDetalle = sTextoDetalle & " Evento: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strObserva"))
                    End If

                    If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "memNotas")) <> "" Then
                        sTextoDetalle = sTextoDetalle & " Notas: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "memNotas"))
                    End If
                    sTextoDetalle = sTextoDetalle & " Empresa: " & objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strNombre"))

                    ' The address is taken after the detail line, so it is ready when the next
                    ' change of customer triggers the send.
                    If objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "sEmail")) <> "" Then
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "sEmail"))
                    Else
                        sEmail = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(fila, "strEmail"))
                    End If

                End If
            Next fila

            ' The last customer has no following change of code, so that email is sent here after
            ' the loop.
            If sEmail <> "" And oCodigo <> 0 Then
                sTexto = sTextoCabecera & vbNewLine & sTextoDetalle & vbNewLine & sTextoPie
                Enviar(sTexto, sEmail)
                sTextoDetalle = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared send step for grouped emails: fixed subject, body as given, and an alert naming the
    ''' address when delivery reports failure.
    ''' </summary>
    Private Sub Enviar(sTexto As String, sEmail As String)
        Dim bCorrecto As Boolean

        bCorrecto = objEnviarEmails.EnvioEmails(sEmail, "Reclamación de Impago", sTexto)

        If bCorrecto = False Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail)
        End If

    End Sub

#End Region


End Class
