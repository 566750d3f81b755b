' Handles the caja screen's manual entries and exits, document-backed collections and payments,
' and the list of predefined concepts, writing each operation to the database as concatenated SQL
' through objFunciones. Entrada and Salida share one path: validate the form, insert a CajaMovi
' row, take a journal entry number, write two lines through insertaLineaAsi with the amount on
' opposite sides for the caja account and the chosen account, then stamp that number back on the
' movement, log an audit note and recompute totals. AsientoPagoRecibo builds a similar two-line
' entry from an existing CajaMovi row. CobrarPagarConDocumento stores a pending Caja_Docu row for
' the focused due-date row. The event handlers route the accept button by the header label, show
' or hide the document tab by form of payment, and maintain the Conceptos table.
#Region "Imports"

Imports System.IO.Compression
Imports DevExpress.Tutorials
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
#End Region

Partial Public Class frmGestionCajas
    Inherits XtraForm

    #Region "Declaraciones"

    #End Region
#Region "Funciones"

    ''' <summary>
    ''' Builds a two-line journal entry for the CajaMovi row whose numID is nIdMovCaja and returns
    ''' the entry number used. Both lines take the row's numImporte. The first puts it in
    ''' insertaLineaAsi's second amount argument on the document account. The second puts it in the
    ''' first amount argument on sCtaContableCliPro. Example: numImporte 150 gives (0,150) and then
    ''' (150,0) under one number.
    ''' </summary>
    Private Function AsientoPagoRecibo(ByVal sNumDoc As String,
                                       ByVal Clave As String,
                                       ByVal nIdMovCaja As Long,
                                       ByVal sFecha As Date) As Long
        '---------------------------------------------------------------------------------------
        ' Procedure : AsientoPagoRecibo
        ' DateTime  : 25/06/2019 13:44
        ' Purpose   : Realizar Apunte de Pago o Recibo
        ' Inputs    : (byVal sNumDoc As String, ByVal Clave As String, ByVal nIdMovCaja As Long, ByVal sFecha As Date),
        '---------------------------------------------------------------------------------------

        Dim nAsiento As Long
        Dim sSql As String
        Dim myRows As DataRow()
        Dim rowAnti As DataRow
        Dim dr As DataTable

        Dim nImporteD As Decimal
        Dim nImporteH As Decimal
        Dim sSubCta As String
        Dim sTitulo As String
        Dim sConcepto As String
        Dim sNombre As String

        Dim lTop As Long

        ' The number from ContadorPorMaximo is shared by both lines and is what the function
        ' returns, even when no row is found and no line is written.
        lTop = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        nAsiento = lTop

        'Forma de pago del cobro/pago
        sSql = "SELECT  CajaMovi.*, Cajas.strNombre AS sNomCaja " & _
               "FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja = Cajas.numCodigo " & _
               "WHERE numID=" & nIdMovCaja

        ' Only the first row is read below, so numID is expected to identify a single movement.
        dr = objFunciones.LlenarDataTable(sSql)

        'empresa
        sNombre = objFunciones.Vinculo("FacProveedores", "strSuDocumento", "strNumFactura", Strings.Left(sNumDoc, 11))

        If dr.Rows.Count > 0 Then

            rowAnti = dr.Rows(0)

            ' nImporteD is still zero here, so this first line carries the amount only in the
            ' second amount argument.
            nImporteH = rowAnti("numImporte")
            If nImporteH <> 0 Then
                ' A document account chosen on the form takes priority over the caja account
                ' stored on the movement.
                If slueCtaDoc.Text = "" Then
                    sSubCta = rowAnti("strCuentaCaja")
                Else
                    sSubCta = slueCtaDoc.Text
                End If
                
                sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sSubCta)

                sConcepto = sNombre & " - " & rowAnti("strFormaPago") & " (" & rowAnti("strNombre") & ")"

                ' The series argument is the first character of sNumDoc, and the origin is tagged
                ' as CajaMovi.
                objFunciones.insertaLineaAsi(nImporteD, nImporteH, sFecha, _
                                             lTop, sNombre, sSubCta, sConcepto, sTitulo, _
                                             "CajaMovi", Strings.Left(sNumDoc, 1))
            End If

            ' Resetting nImporteH is what keeps the second line from repeating the amount in both
            ' positions.
            nImporteD = 0
            nImporteH = 0
            nImporteD = rowAnti("numImporte")
            If nImporteD <> 0 Then

                ' The concept of this counterpart line also includes the due date currently shown
                ' in fecVtoDoc.
                sSubCta = sCtaContableCliPro
                sTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", sSubCta)
                sConcepto = sNombre & " Pago " & rowAnti("strFormaPago") & " " & fecVtoDoc.EditValue & " " & "(" & rowAnti("strNombre") & ")"
                objFunciones.insertaLineaAsi(nImporteD, nImporteH, sFecha, _
                                                lTop, sNombre, sSubCta, sConcepto, sTitulo, _
                                                "CajaMovi", Strings.Left(sNumDoc, 1))
            End If

        End If

        AsientoPagoRecibo = nAsiento

    End Function
    ''' <summary>
    ''' Records a document for the due-date row focused in CtlVencimientosII1 as a pending
    ''' (bolPendiente = 1) Caja_Docu row tied to the open caja. It does nothing when nNumeroCaja is
    ''' 0. Columns and values are appended pairwise to sCampos and sValores, so each new field must
    ''' add its value in the same step to keep both lists aligned.
    ''' </summary>
    Private Sub CobrarPagarConDocumento()
        If nNumeroCaja = 0 Then Exit Sub
        Dim sSql As String
        Dim sValores As String
        Dim sCampos As String
        Dim sFechaFactura As String

        Dim sNumTalon As Long
        Dim Msg As Integer
        Dim sNumFac As String

        Dim sNumDoc As String

        ' Vinculo returns the matching strNumTalon, so a non-empty result means the number is
        ' already stored. A duplicate is inserted only when the user answers Yes.
        sNumDoc = objFunciones.Vinculo("Caja_Docu", "strNumTalon", "strNumTalon", txtNumDoc.Text)
        If sNumDoc <> "" Then
            Msg = objMsgBoxVoz.Show("El Número de Documento ya existe." & vbNewLine & _
                        "¿Desea Continuar?", False, True)

            If Msg <> vbYes Then Exit Sub
        End If

        sCampos = "strTipoDoc"
        sValores = "'" & objFunciones.CaracterNoValido(cboFormaPago.Text) & "'"

        ' numIDTalon comes from a counter whose name is the table name followed by the year of
        ' Now(). It therefore follows the machine clock, not the document dates.
        sNumTalon = CLng(objFunciones.Contador("Caja_Docu" & Year(Now()), "A"))

        sCampos = sCampos & ",numIDTalon"
        sValores = sValores & "," & objFunciones.QuitarNuloN(sNumTalon)

        sCampos = sCampos & ",strNumTalon"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNumDoc.Text)) & "'"

        ' Each date column is written only when its editor holds a valid date; otherwise the
        ' column is left out of the insert altogether.
        If IsDate(fecEmisionDoc.EditValue) Then
            sCampos = sCampos & ",fecFechaDoc"
            sValores = sValores & ",'" & Format(fecEmisionDoc.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(fecVtoDoc.EditValue) Then
            sCampos = sCampos & ",fecFechaVtoDoc"
            sValores = sValores & ",'" & Format(fecVtoDoc.EditValue, "dd/MM/yyyy") & "'"
        End If

        sCampos = sCampos & ",numImporteDoc"
        ' The document amount is the focused row's numPendienteVto, not a value typed on the form.
        sValores = sValores & "," & objFunciones.PuntosXComas(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), False)

        sCampos = sCampos & ",numCodigo"
        sValores = sValores & "," & objFunciones.QuitarNuloN(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente"))

        sCampos = sCampos & ",strNombre"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre"))) & "'"

        sCampos = sCampos & ",strEntidad"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtEntidad.Text)) & "'"

        sCampos = sCampos & ",strSucursal"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtSucursal.Text)) & "'"

        sCampos = sCampos & ",strDC"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtDc.Text)) & "'"

        sCampos = sCampos & ",strCtaBanc"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCuenta.Text)) & "'"

        sCampos = sCampos & ",strCuentaDoc"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueCtaDoc.Text)) & "'"

        sCampos = sCampos & ",strTipo"
        ' Only the exact label COBROS CAJA yields Cobro; any other label text yields Pago.
        If lblInfoSeleccion.Text = "COBROS CAJA" Then
            sValores = sValores & ",'Cobro'"
        Else
            sValores = sValores & ",'Pago'"
        End If

        sCampos = sCampos & ",numIdCaja"
        sValores = sValores & "," & objFunciones.QuitarNuloN(nNumeroCaja)

        sCampos = sCampos & ",bolPendiente"
        sValores = sValores & ",1"

        'Número de Recibo
        sCampos = sCampos & ",strNumRecibo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"))) & "'"

        sSql = "INSERT INTO Caja_Docu (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Efectivo, Compensación and Giro hide the document tab; every other form of payment shows it.
    ''' The match is on exact text.
    ''' </summary>
    Private Sub cboFormaPago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFormaPago.SelectedIndexChanged
        If cboFormaPago.Text = "Efectivo" Or cboFormaPago.Text = "Compensación" Or cboFormaPago.Text = "Giro" Then
            TabTalon.Visible = False
        Else
            TabTalon.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Expands every group only while the grid's find-panel text is non-empty, so rows matching a
    ''' search are not left inside collapsed groups. With no search text, the grouping is left as it
    ''' is.
    ''' </summary>
    Private Sub OnGridViewRowCountChanged(sender As Object, e As EventArgs)
        Dim gv As GridView = CtlVencimientosII1.GridVtosViewT
        If String.IsNullOrEmpty(gv.FindFilterText) Then
            Return
        End If
        gv.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Enter on the movements grid only shows the collect/pay panel; nothing here hides it.
    ''' </summary>
    Private Sub grdMovimientosView_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles grdMovimientosView.KeyDown
        If e.KeyCode = Keys.Enter Then
            PanelCobroPago.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Adds the typed text as a new predefined concept and rejects an empty box. It then clears the
    ''' box and reloads the list through CargarConceptosPre.
    ''' </summary>
    Private Sub cmdAceptarConcepto_Click(sender As Object, e As EventArgs) Handles cmdAceptarConcepto.Click
        If txtConceptoPre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Concepto Predefinido")
            txtConceptoPre.Focus()
            Exit Sub
        End If

        Dim sSql As String
        Dim sValores As String
        Dim sCampos As String
        Dim nId As Long
        sCampos = "numID"
        nId = objFunciones.ContadorPorMaximo("Conceptos", "numID")
        ' sValores starts as the new numID converted to text; the concept follows as a quoted
        ' string.
        sValores = nId

        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtConceptoPre.Text) & "'"

        sSql = "INSERT INTO Conceptos (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        txtConceptoPre.Text = ""
        CargarConceptosPre()

    End Sub
    ''' <summary>
    ''' Double-clicking copies the focused concept into the concept box used by Entrada and Salida.
    ''' An empty grid is ignored.
    ''' </summary>
    Private Sub grdConceptosView_DoubleClick(sender As Object, e As EventArgs) Handles grdConceptosView.DoubleClick
        If grdConceptosView.RowCount = 0 Then Exit Sub
        txtConcepGasto.Text = grdConceptosView.GetFocusedRowCellValue("strConcepto")
    End Sub
    Private Sub grdConceptosView_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles grdConceptosView.KeyDown
        Dim Msg As Integer

        If grdConceptosView.RowCount = 0 Then Exit Sub

        ' Delete removes the focused concept by numID after a Yes confirmation and reloads the
        ' list. Other keys do nothing.
        If e.KeyCode = Keys.Delete Then

            Msg = objMsgBoxVoz.Show("Desea Eliminar el Concepto?", False, True)

            If Msg = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Conceptos WHERE numID=" & grdConceptosView.GetFocusedRowCellValue("numID"))
                CargarConceptosPre()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The header label selects the direction: only ENTRADAS CAJA runs Entrada, and any other text
    ''' runs Salida.
    ''' </summary>
    Private Sub cmdAcepGasto_Click(sender As Object, e As EventArgs) Handles cmdAcepGasto.Click
        If lblInfoSeleccion.Text = "ENTRADAS CAJA" Then
            Entrada()
        Else
            Salida()
        End If
    End Sub

    ''' <summary>
    ''' Records a caja exit. It first checks for an account, a non-zero amount and a document
    ''' number, in that order. It then inserts a CajaMovi row flagged bolPago, with the amount in
    ''' numEfectivo, numImporte and numImportePagos, writes a two-line entry and links it back.
    ''' Example: 40 gives (0,40) on lblCtaCaja, then (40,0) on slueCtaGastos, which is the mirror of
    ''' Entrada.
    ''' </summary>
    Private Sub Salida()
        Dim sSql As String
        Dim sValores As String
        Dim sCampos As String
        Dim nId As Long
        Dim sCuenta As String
        Dim nAsiento As Long

        Dim nImporteD As Decimal
        Dim nImporteH As Decimal

        If slueCtaGastos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Cuenta Contable")
            slueCtaGastos.Focus()
            Exit Sub
        End If

        If txtImpGasto.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe")
            txtImpGasto.Focus()
            Exit Sub
        End If

        If txtNumDocGasto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Número de Documento")
            txtNumDocGasto.Focus()
            Exit Sub
        End If

        sCampos = "numIdCaja"
        ' txtIdCaja.Text and nNumeroCaja are inserted unquoted, so both must hold numeric values.
        sValores = txtIdCaja.Text

        sCampos = sCampos & ",numID"
        nId = objFunciones.ContadorPorMaximo("CajaMovi", "numID")
        sValores = sValores & "," & nId

        sCampos = sCampos & ",strCdCaja"
        sValores = sValores & "," & nNumeroCaja

        sCampos = sCampos & ",strNumRecibo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNumDocGasto.Text)) & "'"

        sCampos = sCampos & ",fecFechaCaja"
        ' The single form date serves as both the caja date and the document date.
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",fecFechaDoc"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",numCodigo"
        ' Manual movements store 0 as numCodigo and the account description as strNombre.
        sValores = sValores & ",0"

        sCampos = sCampos & ",strNombre"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtDescriCtaGastos.Text)) & "'"

        sCampos = sCampos & ",strOperario"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

        sCampos = sCampos & ",numEfectivo"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDec(txtImpGasto.EditValue), False)

        sCampos = sCampos & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDec(txtImpGasto.EditValue), False)

        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtConcepGasto.Text)) & "'"

        sCampos = sCampos & ",strFormaPago"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboFormaPago1.Text)) & "'"

        sCampos = sCampos & ",bolPago"
        sValores = sValores & ",1"

        ' The on-screen total is lowered here, while the SQL is still being built and before the
        ' insert runs.
        txtImporteTotalCaja.EditValue = txtImporteTotalCaja.EditValue - txtImpGasto.EditValue

        sCampos = sCampos & ",strCuentaCaja"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(lblCtaCaja.Text)) & "'"

        sCampos = sCampos & ",strCuentaConta"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueCtaGastos.Text)) & "'"

        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(slueSerieES.Text) & "'"

        sCampos = sCampos & ",strNotas"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNotas.Text)) & "'"

        sCampos = sCampos & ",numImportePagos"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDec(txtImpGasto.EditValue), False)

        sSql = "INSERT INTO CajaMovi (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        Dim sTituloOperacion As String

        ' The entry number is taken after the movement insert and is shared by both lines.
        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        nImporteD = CDec(txtImpGasto.EditValue)
        If nImporteD <> 0 Then
            sCuenta = lblCtaCaja.Text
            sTituloOperacion = txtDescriCtaGastos.Text
            ' nImporteH is still zero, so with the arguments in this order the caja line gets the
            ' amount in the second position.
            objFunciones.insertaLineaAsi(nImporteH, nImporteD, _
                                         dtFecha.EditValue, _
                                         nAsiento, txtNumDocGasto.Text, sCuenta, _
                                         txtConcepGasto.Text, _
                                         sTituloOperacion, _
                                         "CajaMovi", slueSerieES.Text)
        End If

        ' For the second line the amount moves to nImporteH, which is passed first, so the chosen
        ' account gets it in the first position.
        nImporteD = 0
        nImporteH = CDec(txtImpGasto.EditValue)
        If nImporteH <> 0 Then
            sCuenta = slueCtaGastos.Text
            sTituloOperacion = txtDescriCtaGastos.Text
            objFunciones.insertaLineaAsi(nImporteH, nImporteD, dtFecha.EditValue, _
                                         nAsiento, txtNumDocGasto.Text, _
                                         sCuenta, txtConcepGasto.Text, _
                                         sTituloOperacion, _
                                         "CajaMovi", slueSerieES.Text)
        End If
        ' The movement is saved before its entry number exists. This update is what ties
        ' CajaMovi.numAsiento to the journal lines; without it the movement stays unlinked.
        sSql = "UPDATE CajaMovi SET numAsiento=" & nAsiento & _
               " WHERE numID=" & nId
        objFunciones.ExecuteSql(sSql)

        Dim sPistas As String


        ' The audit note is built from the form values before they are cleared below, and it is
        ' filed under CAJA followed by the caja id.
        sPistas = lblInfoSeleccion.Text & ": " & _
                  "Cuenta:" & slueCtaGastos.Text & " Importe: " & txtImpGasto.EditValue & _
                  " Forma de Pago: " & cboFormaPago1.Text & _
                  " Concepto: " & txtConcepGasto.Text
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, , sPistas)

        ' Totals are recomputed before the inputs are cleared. Series, form of payment and notes
        ' are not cleared, so they carry over to the next movement.
        CalcularTotales()

        txtNumDocGasto.Text = ""
        txtImpGasto.EditValue = 0.0
        txtConcepGasto.Text = ""
        slueCtaGastos.Text = ""
        txtDescriCtaGastos.Text = ""
    End Sub
    ''' <summary>
    ''' Records a caja entry along the same steps as Salida. It differs in the bolCobro flag, in
    ''' using numImporteCobros, in adding the amount to the on-screen total, and in the side of each
    ''' journal line. Example: 40 gives (40,0) on lblCtaCaja, then (0,40) on slueCtaGastos.
    ''' </summary>
    Private Sub Entrada()
        Dim sSql As String
        Dim sValores As String
        Dim sCampos As String
        Dim nId As Long
        Dim sCuenta As String
        Dim nAsiento As Long

        Dim nImporteD As Decimal
        Dim nImporteH As Decimal

        If slueCtaGastos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Cuenta Contable")
            slueCtaGastos.Focus()
            Exit Sub
        End If

        If txtImpGasto.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe")
            txtImpGasto.Focus()
            Exit Sub
        End If

        If txtNumDocGasto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Número de Documento")
            txtNumDocGasto.Focus()
            Exit Sub
        End If

        sCampos = "numIdCaja"
        sValores = txtIdCaja.Text

        sCampos = sCampos & ",numID"
        nId = objFunciones.ContadorPorMaximo("CajaMovi", "numID")
        sValores = sValores & "," & nId

        sCampos = sCampos & ",strCdCaja"
        sValores = sValores & "," & nNumeroCaja

        sCampos = sCampos & ",strNumRecibo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNumDocGasto.Text)) & "'"

        sCampos = sCampos & ",fecFechaCaja"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",fecFechaDoc"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",numCodigo"
        sValores = sValores & ",0"

        sCampos = sCampos & ",strNombre"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtDescriCtaGastos.Text)) & "'"

        sCampos = sCampos & ",strOperario"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

        sCampos = sCampos & ",numEfectivo"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDec(txtImpGasto.EditValue), False)

        sCampos = sCampos & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDec(txtImpGasto.EditValue), False)

        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtConcepGasto.Text)) & "'"

        sCampos = sCampos & ",strFormaPago"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboFormaPago1.Text)) & "'"

        sCampos = sCampos & ",bolCobro"
        sValores = sValores & ",1"

        ' The on-screen total rises by the amount before the insert runs; CalcularTotales is still
        ' called afterwards.
        txtImporteTotalCaja.EditValue = txtImporteTotalCaja.EditValue + txtImpGasto.EditValue

        sCampos = sCampos & ",strCuentaCaja"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(lblCtaCaja.Text)) & "'"

        sCampos = sCampos & ",strCuentaConta"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueCtaGastos.Text)) & "'"

        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(slueSerieES.Text) & "'"

        sCampos = sCampos & ",strNotas"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNotas.Text)) & "'"

        sCampos = sCampos & ",numImporteCobros"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDec(txtImpGasto.EditValue), False)

        sSql = "INSERT INTO CajaMovi (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        Dim sTituloOperacion As String

        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        nImporteD = 0
        ' Because nImporteH is passed first, this caja line carries the amount in the first
        ' position.
        nImporteH = CDec(txtImpGasto.EditValue)
        If nImporteH <> 0 Then
            sCuenta = lblCtaCaja.Text
            sTituloOperacion = txtDescriCtaGastos.Text
            objFunciones.insertaLineaAsi(nImporteH, nImporteD, _
                                         dtFecha.EditValue, _
                                         nAsiento, txtNumDocGasto.Text, sCuenta, _
                                         txtConcepGasto.Text, _
                                         sTituloOperacion, _
                                         "CajaMovi", slueSerieES.Text)
        End If

        nImporteH = 0
        nImporteD = CDec(txtImpGasto.EditValue)
        ' The chosen account's line carries the amount in the second position, opposite to the
        ' caja line.
        If nImporteD <> 0 Then
            sCuenta = slueCtaGastos.Text
            sTituloOperacion = txtDescriCtaGastos.Text
            objFunciones.insertaLineaAsi(nImporteH, nImporteD, dtFecha.EditValue, _
                                         nAsiento, txtNumDocGasto.Text, _
                                         sCuenta, txtConcepGasto.Text, _
                                         sTituloOperacion, _
                                         "CajaMovi", slueSerieES.Text)
        End If
        ' Links the new movement to its journal lines, as Salida does.
        sSql = "UPDATE CajaMovi SET numAsiento=" & nAsiento & _
               " WHERE numID=" & nId
        objFunciones.ExecuteSql(sSql)

        Dim sPistas As String


        sPistas = lblInfoSeleccion.Text & ": " & _
                  "Cuenta:" & slueCtaGastos.Text & " Importe: " & txtImpGasto.EditValue & _
                  " Forma de Pago: " & cboFormaPago1.Text & _
                  " Concepto: " & txtConcepGasto.Text
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, , sPistas)

        CalcularTotales()

        ' Only the per-movement inputs are reset; series, form of payment and notes stay for the
        ' next entry.
        txtNumDocGasto.Text = ""
        txtImpGasto.EditValue = 0.0
        txtConcepGasto.Text = ""
        slueCtaGastos.Text = ""
        txtDescriCtaGastos.Text = ""
    End Sub

#End Region
End Class
