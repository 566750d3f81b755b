' Sets up a financial commercial-strategy form and loads its grids for a chosen year. Load binds
' search boxes and row coloring to the grids, fills two lookup editors from the same source and
' sets the year to the current one. The first Activated event, while bPrimeraVez is False, loads
' every grid and then sets the flag. After that, only year edits reload the data.
Imports DevExpress.XtraEditors

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Search boxes bound in Load to the rates, principal and assets grids.
    ''' </summary>
    Public WithEvents scTasas As DevExpress.XtraEditors.SearchControl
    Public WithEvents scPrincipales As DevExpress.XtraEditors.SearchControl
    Public WithEvents scActivos As DevExpress.XtraEditors.SearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmEstratComerFinanciera_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        ' Both lookup editors are filled by the same loader, so they offer the same group list.
        objSlueGrid.CargarGruposCierreGastosMensuales(slueGruposView, slueGrupos)
        objSlueGrid.CargarGruposCierreGastosMensuales(slueActivosView, slueActivos)

        objBuscarGrid.InicializaControlBuscar(grdLineas, grdLineasView, Me.Name, ctlBuscar, False)
        objBuscarGrid.InicializaControlBuscar(grdCliPend, grdCliPendView, Me.Name, scCliPend, False)
        objBuscarGrid.InicializaControlBuscar(grdProPend, grdProPendView, Me.Name, scProPend, False)
        objBuscarGrid.InicializaControlBuscar(grdGarantias, grdGarantiasView, Me.Name, scBuscarGarantia, False)
        objBuscarGrid.InicializaControlBuscar(grdTasas, grdTasasView, Me.Name, scTasas, False)
        objBuscarGrid.InicializaControlBuscar(grdPrincipal, grdPrincipalView, Me.Name, scPrincipales, False)
        objBuscarGrid.InicializaControlBuscar(grdActivos, grdActivosView, Me.Name, scActivos, False)

        ' Row coloring is attached to six grids; grdPrincipalView gets none.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdLineasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCliPendView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdProPendView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdGarantiasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdTasasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdActivosView, False)

        ' Setting the year raises seAño_EditValueChanged, which does nothing while bPrimeraVez is
        ' False.
        seAño.EditValue = Year(Now)
        CtlEstrategiaComercial1.sAñoElegido = CInt(seAño.EditValue)

    End Sub

    Private Sub seAño_EditValueChanged(sender As Object, e As EventArgs) Handles seAño.EditValueChanged

        ' Reloads only once the first activation has run and the year text has exactly four
        ' characters; typing "202" does nothing, while "2025" reloads.
        If bPrimeraVez = True Then

            If Len(seAño.Text) = 4 Then
                ' The year must reach the control before its loaders run.
                CtlEstrategiaComercial1.sAñoElegido = CInt(seAño.EditValue)
                CtlEstrategiaComercial1.CargarResumen()

                CargarRejillaCierreGastos()

                CtlEstrategiaComercial1.CargarRejillaEstrategia()
                CtlEstrategiaComercial1.TabPanel()
                CtlEstrategiaComercial1.RefrescarRepre()

                FacturaV()

                CargarGarantias()
                FacturaC()
                CargarTasas()
                CargarRejillaActivos()
                CargarRejillaPrincipal()
                CargarExcel()

                bPrimeraVez = True
            End If

        End If
    End Sub

    Private Sub frmEstratComerFinanciera_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Runs the full load once; it does not call CargarResumen, and setting the flag stops
        ' later activations from reloading.
        If bPrimeraVez = False Then

            CtlEstrategiaComercial1.CargarRejillaEstrategia()
            CtlEstrategiaComercial1.TabPanel()
            CtlEstrategiaComercial1.RefrescarRepre()
            CargarRejillaCierreGastos()

            FacturaV()
            CargarGarantias()
            FacturaC()
            CargarTasas()
            CargarRejillaActivos()
            CargarRejillaPrincipal()
            CargarExcel()

            bPrimeraVez = True
        End If
    End Sub
End Class
