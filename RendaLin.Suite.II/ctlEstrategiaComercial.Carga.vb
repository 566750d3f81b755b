' Partial user control for a sales-strategy screen that declares a search box and summary text
' editors, then prepares its grids and figures when it loads. The load handler fills the groups
' lookup, attaches search boxes to the strategy and budget grids, and creates one
' clsEventosBANDEDGRID per banded view. It ends by calling CargarResumen, which reads the summary
' row for the year in sAñoElegido into four of the text editors.
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Bound to the grdEstrategia grid by the load handler as its search box.
    ''' </summary>
    Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents txtTotalVentaR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBdiR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpSociedadR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaiR As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Filled by CargarResumen, together with txtBaiR, txtImpSociedadR and txtBdiR.
    ''' </summary>
    Public WithEvents txtGastosDirectos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtMargenBrutoR As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtMensualPC As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtAnualTE As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtAnualPC As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtMensualTE As DevExpress.XtraEditors.TextEdit


    Private Sub ctlEstrategiaComercial_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        objSlueGrid.CargarGruposEstratComer(slueGruposView, slueGrupos)

        ' Both search boxes get the control's Name and False, so the two grids are set up with the
        ' same options.
        Call objBuscarGrid.InicializaControlBuscar(grdEstrategia, grdEstrategiaView, Name, ctlBuscar, False)
        Call objBuscarGrid.InicializaControlBuscar(grdPresupuestos, grdPresupuestosView, Name, scPresupuestos, False)

        '----------------------Objetivos Facturación------------------------------------------
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEstrategiaView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdObjetivosFacView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdFacConseguidaView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdObjFacConseguidosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdFacFaltaConseguirView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdObjFacSuperView, False)
        '----------------------Objetivos Margen Bruto------------------------------------------
        clsColorearRejilla = New clsEventosBANDEDGRID(grdObjetivosMBView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdMBConseguidoView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdObjMBConseguidosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdMBFaltaConseguirView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdObjMBSuperView, False)
        '-------------------------Representantes--------------------------------
        clsColorearRejilla = New clsEventosBANDEDGRID(grdRepresView, False)
        '-------------------------Presupuestos--------------------------------
        clsColorearRejilla = New clsEventosBANDEDGRID(grdPresupuestosView, False)
        ' Runs last, after every grid is prepared; being public, it can be called again to reload
        ' the figures.
        CargarResumen()
    End Sub


    Public Sub CargarResumen()
        Dim sSqlResumen As String
        ' Val reads only the leading digits of sAñoElegido, so "12x" queries numAño=12, and text
        ' with no leading digits queries numAño=0.
        sSqlResumen = "SELECT * FROM EstrategiaComercial_Resumen WHERE numAño=" & CInt(Val(sAñoElegido))

        Dim dtRes As DataTable
        dtRes = objFunciones.LlenarDataTable(sSqlResumen)

        Dim dr1 As DataRow
        ' Only the first returned row is read; with no row for the year, all four editors show 0
        ' instead of staying blank.
        If dtRes.Rows.Count > 0 Then
            dr1 = dtRes.Rows(0)
            txtGastosDirectos.EditValue = objFunciones.QuitarNuloN(dr1("numGastosDirectosR"))
            txtBaiR.EditValue = objFunciones.QuitarNuloN(dr1("numBaiR"))
            txtImpSociedadR.EditValue = objFunciones.QuitarNuloN(dr1("numImpSociedadR"))
            txtBdiR.EditValue = objFunciones.QuitarNuloN(dr1("numBdiR"))
        Else
            txtGastosDirectos.EditValue = 0
            txtBaiR.EditValue = 0
            txtImpSociedadR.EditValue = 0
            txtBdiR.EditValue = 0
        End If
    End Sub

End Class
