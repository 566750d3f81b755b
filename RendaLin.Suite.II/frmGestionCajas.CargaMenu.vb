' Runs a cash-box screen. On load it prepares the movements search, the lookups, the
' payment-method lists, the predefined concepts and grid colouring, then applies the user's stored
' cash box and payment method. The side buttons switch NavigationFrame1 between three pages: page
' 0 is the cash-box sheet, page 1 is receipts or payments shown through CtlVencimientosII1, and
' page 2 is cash entries or exits. Cobros, Pagos, Entradas and Salidas do nothing while
' nNumeroCaja is 0, so a cash box must first be loaded by CargarCrearCaja. CargarCrearCaja runs on
' a valid date change, when the cash-box lookup closes, and from Ficha. Each denomination count
' field turns its count into an amount when it loses focus, then calls TotalizarArqueo.
Imports DevExpress.XtraGrid

Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Search box that is handed to InicializaControlBuscar together with the movements grid and
    ''' its view when the form loads.
    ''' </summary>
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Handles Me.Load despite its name. The lists and lookups are filled first so that the stored
    ''' defaults set at the end can match their items.
    ''' </summary>
    Private Sub frmCaja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me)
        objBuscarGrid.InicializaControlBuscar(Me.grdMovimientos, Me.grdMovimientosView, MyBase.Name, scBuscar)

        objSlueGrid.Cajas(slueViewCajas, slueCajas)
        objSlueGrid.CargarSubCuentas(slueCtaDocView, slueCtaDoc)
        objSlueGrid.CargarSubCuentas(slueCtaGastosView, slueCtaGastos)
        ' Initial series texts. Cobros, Pagos, Entradas and Salidas later reload both series
        ' lookups and set slueSerieES to "A".
        slueSerie.Text = "A"
        slueSerieES.Text = "G"

        cboFormaPago.Properties.Items.Add("Efectivo")
        cboFormaPago.Properties.Items.Add("Tarjeta")
        cboFormaPago.Properties.Items.Add("Pagaré")
        cboFormaPago.Properties.Items.Add("Confirming")
        cboFormaPago.Properties.Items.Add("Talón")
        cboFormaPago.Properties.Items.Add("Transferencia")
        cboFormaPago.Properties.Items.Add("Cheque Ban.")
        cboFormaPago.Properties.Items.Add("Pago Domi.")
        cboFormaPago.Properties.Items.Add("Extracto")
        cboFormaPago.Properties.Items.Add("Compensación")
        cboFormaPago.Properties.Items.Add("Giro")
        cboFormaPago.Properties.Items.Add("TPV")
        cboFormaPago.SelectedIndex = 0

        ' Second payment-method list with 11 entries: the same items as cboFormaPago without
        ' "Extracto".
        cboFormaPago1.Properties.Items.Add("Efectivo")
        cboFormaPago1.Properties.Items.Add("Tarjeta")
        cboFormaPago1.Properties.Items.Add("Pagaré")
        cboFormaPago1.Properties.Items.Add("Confirming")
        cboFormaPago1.Properties.Items.Add("Talón")
        cboFormaPago1.Properties.Items.Add("Transferencia")
        cboFormaPago1.Properties.Items.Add("Cheque Ban.")
        cboFormaPago1.Properties.Items.Add("Pago Domi.")
        cboFormaPago1.Properties.Items.Add("Compensación")
        cboFormaPago1.Properties.Items.Add("Giro")
        cboFormaPago1.Properties.Items.Add("TPV")
        cboFormaPago1.SelectedIndex = 0

        CargarConceptosPre()

        ' Attaches a clsEventosBANDEDGRID to each BandedGridView of the movements grid. The field
        ' keeps only the last instance created, which here is the one for grdConceptosView.
        For Each ViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdMovimientos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(ViewT, False)
        Next

        clsColorearRejilla = New clsEventosBANDEDGRID(grdConceptosView, False)

        ' Passes the configuration table, the column names and the current user number to Vinculo;
        ' the returned value preselects the cash box. Setting EditValue in code does not open or
        ' close the popup, so QueryCloseUp does not fire here.
        slueCajas.EditValue = objFunciones.Vinculo("ConfiguracionUsuarios", "numCdCaja", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Entero)
        cboFormaPago.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strFormaPago", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Entero, Funciones.NumTipoDato.Texto)

        'formato lamina 
        CtlVencimientosII1.lblInfo.Text = "     RECIBOS PENDIENTES DE COBRO"
        CtlVencimientosII1.chkAgrupar.Visible = True
    End Sub

    ''' <summary>
    ''' Opens receipts (bCobro True) or payments with sItem as the receipt reference. sItem is kept
    ''' in strNumReciboOut and then typed into the search box of the due-dates control. If
    ''' nNumeroCaja is 0, Cobros or Pagos exits at once, but the search text is still set. Unlike
    ''' the button handlers, this neither resets bPrimeraVEz nor shows the wait form.
    ''' </summary>
    Public Sub Auto(ByVal sItem As String, ByVal bCobro As Boolean, Optional ByVal strNRecibo As String = "")
        strNumReciboOut = sItem
        If bCobro Then
            Cobros()
        Else
            Pagos()
        End If
        CtlVencimientosII1.scBuscar.Text = sItem

    End Sub

    ''' <summary>
    ''' The date is set to the current time on the first activation only. When the displayed text changes,
    ''' dtFecha_TextChanged loads or creates the cash box for that date.
    ''' </summary>
    Private bFechaInicializada As Boolean

    ''' <summary>
    ''' Setting dtFecha here changes its text, and that reaches CargarCrearCaja through
    ''' dtFecha_TextChanged. The flag keeps later activations, such as returning from another
    ''' window, from resetting a date the user picked.
    ''' </summary>
    Private Sub frmGestionCajas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not bFechaInicializada Then
            bFechaInicializada = True
            dtFecha.EditValue = Now()
        End If
        If bNoActivatedForm Then
        End If
    End Sub

    ''' <summary>
    ''' Each denomination field follows the same pattern: amount = count × face value, then the
    ''' counting total is recomputed. For example, 37 coins of 0.05 give 1.85 in txtImp005. The
    ''' calculation runs only on LostFocus, so a count set in code does not update its amount.
    ''' </summary>
    Private Sub txtCant001_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant001.LostFocus
        txtImp001.EditValue = txtCant001.EditValue * 0.01
        TotalizarArqueo()
    End Sub

    Private Sub txtCant002_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant002.LostFocus
        txtImp002.EditValue = txtCant002.EditValue * 0.02
        TotalizarArqueo()
    End Sub

    Private Sub txtCant005_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant005.LostFocus
        txtImp005.EditValue = txtCant005.EditValue * 0.05
        TotalizarArqueo()
    End Sub

    Private Sub txtCant010_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant010.LostFocus
        txtImp010.EditValue = txtCant010.EditValue * 0.1
        TotalizarArqueo()
    End Sub

    Private Sub txtCant020_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant020.LostFocus
        txtImp020.EditValue = txtCant020.EditValue * 0.2
        TotalizarArqueo()
    End Sub

    Private Sub txtCant050_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant050.LostFocus
        txtImp050.EditValue = txtCant050.EditValue * 0.5
        TotalizarArqueo()
    End Sub

    ''' <summary>
    ''' The handlers from here on are not in ascending face-value order. Each one still pairs its
    ''' txtCantN with its txtImpN and the matching multiplier.
    ''' </summary>
    Private Sub txtCant1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant1.LostFocus
        txtImp1.EditValue = txtCant1.EditValue * 1
        TotalizarArqueo()
    End Sub

    Private Sub txtCant10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant10.LostFocus
        txtImp10.EditValue = txtCant10.EditValue * 10
        TotalizarArqueo()
    End Sub

    Private Sub txtCant100_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant100.LostFocus
        txtImp100.EditValue = txtCant100.EditValue * 100
        TotalizarArqueo()
    End Sub

    Private Sub txtCant2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant2.LostFocus
        txtImp2.EditValue = txtCant2.EditValue * 2
        TotalizarArqueo()
    End Sub

    Private Sub txtCant20_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant20.LostFocus
        txtImp20.EditValue = txtCant20.EditValue * 20
        TotalizarArqueo()
    End Sub

    Private Sub txtCant200_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant200.LostFocus
        txtImp200.EditValue = txtCant200.EditValue * 200
        TotalizarArqueo()
    End Sub

    Private Sub txtCant5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant5.LostFocus
        txtImp5.EditValue = txtCant5.EditValue * 5
        TotalizarArqueo()
    End Sub

    Private Sub txtCant50_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant50.LostFocus
        txtImp50.EditValue = txtCant50.EditValue * 50
        TotalizarArqueo()
    End Sub

    ''' <summary>
    ''' Largest denomination. For example, 3 notes give 1500 in txtImp500.
    ''' </summary>
    Private Sub txtCant500_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCant500.LostFocus
        txtImp500.EditValue = txtCant500.EditValue * 500
        TotalizarArqueo()
    End Sub

    ''' <summary>
    ''' Reloads or creates the cash box whenever the lookup popup is about to close, whether or not
    ''' the selection changed.
    ''' </summary>
    Private Sub slueCajas_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueCajas.QueryCloseUp
        CargarCrearCaja()
    End Sub

    Private Sub slueCajas_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueCajas.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' The wait form covers only Ficha. PanelControl4 is shown only on the sheet page; Cobros,
    ''' Pagos, Entradas and Salidas hide it.
    ''' </summary>
    Private Sub aceCajas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aceCajas.Click
        AbrirFrmEspere()
        Ficha()
        CerrarFrmEspere()
        ColorBoton("Ficha")

        PanelControl4.Visible = True
    End Sub

    ''' <summary>
    ''' Unlike the other page methods, it has no nNumeroCaja guard: it always hides the
    ''' receipt/payment panel, reloads the cash box and goes to page 0.
    ''' </summary>
    Private Sub Ficha()
        lblInfoSeleccion.Text = "CAJA"

        PanelCobroPago.Visible = False
        CargarCrearCaja()
        Me.NavigationFrame1.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Clearing bPrimeraVEz and the search text before Cobros keeps a reference typed by Auto from
    ''' filtering a list opened from the button.
    ''' </summary>
    Private Sub aceCobros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aceCobros.Click
        CtlVencimientosII1.bPrimeraVEz = False
        CtlVencimientosII1.scBuscar.Text = ""
        AbrirFrmEspere()
        Cobros()
        CerrarFrmEspere()
        CtlVencimientosII1.scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Receipts mode. The due-dates control is shared with Pagos, so every setting Pagos changes
    ''' (navigation buttons, info label, data tables, grid tag, series source) is written again
    ''' here.
    ''' </summary>
    Private Sub Cobros()
        If nNumeroCaja = 0 Then Exit Sub

        PanelControl4.Visible = False
        ColorBoton("Cobros")
        lblInfoSeleccion.Text = "COBROS CAJA"

        CtlVencimientosII1.nbTodos.Visible = False
        CtlVencimientosII1.nbPendientes.Visible = False
        CtlVencimientosII1.nbRemesados.Visible = False
        CtlVencimientosII1.nbAgrupados.Visible = False
        CtlVencimientosII1.nbDevueltos.Visible = False
        CtlVencimientosII1.nbCobrosPagos.Visible = False
        CtlVencimientosII1.nbAgrupaciones.Visible = False
        CtlVencimientosII1.nbDocumentos.Visible = False
        CtlVencimientosII1.nbEstado.Visible = False

        Me.NavigationFrame1.SelectedPageIndex = 1
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieES, slueSerieES)

        slueSerieES.Text = "A"

        'formato lamina
        CtlVencimientosII1.lblInfo.Text = "     RECIBOS PENDIENTES DE COBRO"
        CtlVencimientosII1.nbPendientes.Appearance.ForeColor = Color.White
        CtlVencimientosII1.nbPendientes.Appearance.BackColor = Drawing.Color.LimeGreen

        ' Points the shared control at the client due-date, bank, invoice and grouping tables.
        ' Pagos passes the supplier equivalents in the same argument positions.
        CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "GestionCajas", "Clientes", False)

        ' The tag records which mode the grid is in, "CajaCobros" or "CajaPagos". The image column
        ' is renamed to colimgSeleccion in both modes.
        CtlVencimientosII1.GridVtosViewT.Tag = "CajaCobros"
        CtlVencimientosII1.GridVtosViewT.Columns("imgVto").Name = "colimgSeleccion"
    End Sub

    Private Sub acePagos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles acePagos.Click
        CtlVencimientosII1.bPrimeraVEz = False
        CtlVencimientosII1.scBuscar.Text = ""
        AbrirFrmEspere()
        Pagos()
        CerrarFrmEspere()
        CtlVencimientosII1.scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Payments mode. It mirrors Cobros with supplier series and tables and with the "PAGO" label
    ''' text.
    ''' </summary>
    Private Sub Pagos()

        If nNumeroCaja = 0 Then Exit Sub

        PanelControl4.Visible = False
        ColorBoton("Pagos")
        lblInfoSeleccion.Text = "PAGOS CAJA"

        CtlVencimientosII1.nbTodos.Visible = False
        CtlVencimientosII1.nbPendientes.Visible = False
        CtlVencimientosII1.nbRemesados.Visible = False
        CtlVencimientosII1.nbAgrupados.Visible = False
        CtlVencimientosII1.nbDevueltos.Visible = False
        CtlVencimientosII1.nbCobrosPagos.Visible = False
        CtlVencimientosII1.nbAgrupaciones.Visible = False
        CtlVencimientosII1.nbDocumentos.Visible = False
        CtlVencimientosII1.nbEstado.Visible = False

        CtlVencimientosII1.nbPendientes.Appearance.ForeColor = Color.White
        CtlVencimientosII1.nbPendientes.Appearance.BackColor = Drawing.Color.LimeGreen

        Me.NavigationFrame1.SelectedPageIndex = 1
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie)
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieES, slueSerieES)
        slueSerieES.Text = "A"

        CtlVencimientosII1.lblInfo.Text = "     RECIBOS PENDIENTES DE PAGO"

        CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "GestionCajas", "Proveedores", False)

        CtlVencimientosII1.GridVtosViewT.Tag = "CajaPagos"
        CtlVencimientosII1.GridVtosViewT.Columns("imgVto").Name = "colimgSeleccion"
    End Sub

    ''' <summary>
    ''' ColorBoton runs after Entradas even when Entradas exits early because nNumeroCaja is 0, so
    ''' the button is highlighted without a page change. The same applies to aceSalidas_Click.
    ''' </summary>
    Private Sub aceEntradas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aceEntradas.Click
        Entradas()
        ColorBoton("Entradas")
    End Sub

    ''' <summary>
    ''' Entries and exits share page 2. The two methods differ only in the series table loaded
    ''' (client or supplier) and the label text.
    ''' </summary>
    Private Sub Entradas()

        If nNumeroCaja = 0 Then Exit Sub

        PanelControl4.Visible = False
        lblInfoSeleccion.Text = "ENTRADAS CAJA"

        Me.NavigationFrame1.SelectedPageIndex = 2
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieES, slueSerieES)

        slueSerieES.Text = "A"
    End Sub

    Private Sub aceSalidas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aceSalidas.Click
        Salidas()
        ColorBoton("Salidas")
    End Sub

    Private Sub Salidas()

        If nNumeroCaja = 0 Then Exit Sub

        PanelControl4.Visible = False
        lblInfoSeleccion.Text = "SALIDAS CAJA"

        Me.NavigationFrame1.SelectedPageIndex = 2
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie)
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieES, slueSerieES)
        slueSerieES.Text = "A"
    End Sub

    ''' <summary>
    ''' Resets all five buttons to a transparent background, with black text for the "Calmness"
    ''' palette or white text for "Sharpness". Under any other palette there is no reset, so an
    ''' earlier highlight stays. It then paints the button named by sCaption green; an unknown
    ''' caption only resets.
    ''' </summary>
    Private Sub ColorBoton(ByVal sCaption As String)

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            aceCajas.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceCajas.Appearance.Normal.ForeColor = Drawing.Color.Black
            aceCobros.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceCobros.Appearance.Normal.ForeColor = Drawing.Color.Black

            acePagos.Appearance.Normal.BackColor = Drawing.Color.Transparent
            acePagos.Appearance.Normal.ForeColor = Drawing.Color.Black

            aceEntradas.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceEntradas.Appearance.Normal.ForeColor = Drawing.Color.Black
            aceSalidas.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceSalidas.Appearance.Normal.ForeColor = Drawing.Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            aceCajas.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceCajas.Appearance.Normal.ForeColor = Drawing.Color.White
            aceCobros.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceCobros.Appearance.Normal.ForeColor = Drawing.Color.White

            acePagos.Appearance.Normal.BackColor = Drawing.Color.Transparent
            acePagos.Appearance.Normal.ForeColor = Drawing.Color.White

            aceEntradas.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceEntradas.Appearance.Normal.ForeColor = Drawing.Color.White
            aceSalidas.Appearance.Normal.BackColor = Drawing.Color.Transparent
            aceSalidas.Appearance.Normal.ForeColor = Drawing.Color.White
        End If

        Select Case sCaption
            Case "Cobros"
                aceCobros.Appearance.Normal.ForeColor = Drawing.Color.White
                aceCobros.Appearance.Normal.BackColor = Drawing.Color.LimeGreen
            Case "Pagos"
                acePagos.Appearance.Normal.ForeColor = Drawing.Color.White
                acePagos.Appearance.Normal.BackColor = Drawing.Color.LimeGreen
            Case "Entradas"
                aceEntradas.Appearance.Normal.ForeColor = Drawing.Color.White
                aceEntradas.Appearance.Normal.BackColor = Drawing.Color.LimeGreen
            Case "Salidas"
                aceSalidas.Appearance.Normal.ForeColor = Drawing.Color.White
                aceSalidas.Appearance.Normal.BackColor = Drawing.Color.LimeGreen
            Case "Ficha"
                aceCajas.Appearance.Normal.ForeColor = Drawing.Color.White
                aceCajas.Appearance.Normal.BackColor = Drawing.Color.LimeGreen
        End Select
    End Sub

    ''' <summary>
    ''' Opens the report list filtered by the "Informes Caja" group name.
    ''' </summary>
    Private Sub aceInformes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aceInformes.Click
        objInformes.MuestraInformes("Informes Caja")
    End Sub

    ''' <summary>
    ''' Abandons the receipt or payment in progress. It clears the document fields, restores
    ''' "Efectivo", closes the panel and re-enables the due-dates grid. Setting bolSeleccionTMP to 0
    ''' on the focused row unmarks the receipt that was being processed.
    ''' </summary>
    Private Sub cmdCancelaDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelaDoc.Click
        txtConcepto.Text = ""
        txtNumDoc.Text = ""
        cboFormaPago.Text = "Efectivo"
        TabTalon.Visible = False

        PanelCobroPago.Visible = False
        CtlVencimientosII1.GridTesoreria.Enabled = True
        CtlVencimientosII1.GridVtosViewT.SetFocusedRowCellValue("bolSeleccionTMP", 0)
        CtlVencimientosII1.Focus()
        lblInfo.Text = ""
        aceOpciones.Visible = True
    End Sub

    ''' <summary>
    ''' An empty payment method falls back to "Efectivo". The bank account is checked only when a
    ''' control digit was entered: BancoControlDigito must return "Correcto", otherwise the user is
    ''' warned, focus goes to the entity field and CobroPago is skipped.
    ''' </summary>
    Private Sub cmdCobroPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCobroPago.Click

        If cboFormaPago.Text = "" Then cboFormaPago.Text = "Efectivo"

        If txtDc.Text <> "" Then
            Dim sRespuesta As String = objFunciones.BancoControlDigito(txtEntidad.Text, txtSucursal.Text, txtDc.Text, txtCuenta.Text)
            If sRespuesta <> "Correcto" Then
                objMsgBoxVoz.Show("La cuenta es incorrecta, revísela")
                txtEntidad.Focus()
                Exit Sub
            End If
        End If

        CobroPago()

        aceOpciones.Visible = True

    End Sub

    ''' <summary>
    ''' While a date is half-typed the text is not a valid date, so the handler waits. Every change
    ''' that does form a valid date reloads or creates the cash box for that date.
    ''' </summary>
    Private Sub dtFecha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.TextChanged
        If Not (IsDate(dtFecha.EditValue)) Then Exit Sub

        CargarCrearCaja()
    End Sub
    ''' <summary>
    ''' Fills the predefined concepts grid sorted by text. Each row of sDatosGridView holds caption,
    ''' field, width and data type.
    ''' </summary>
    Private Sub CargarConceptosPre()
        Dim dGridView As Funciones.DiseñoGrid
        Dim sSql As String = "SELECT * FROM Conceptos ORDER BY strConcepto"

        dGridView.sDatosGridView = New String(,) {
            {"Conceptos Predefinidos", "strConcepto", "1250", "Texto"},
            {"numId", "numId", "95", "Entero"}}

        grdConceptos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdConceptos, grdConceptosView, "Conceptos", dGridView.sDatosGridView, "Listado de Conceptos Predefinidos", "Conceptos", sSql)
        ' numId is created as a column so each row still carries its id, then hidden. This has to
        ' come after CrearColumnasGrid, because the column does not exist before that call.
        grdConceptosView.Columns("numId").Visible = False
    End Sub
End Class
