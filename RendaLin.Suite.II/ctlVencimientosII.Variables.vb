' Declares the banded grid, search box, label and navigation buttons of a user control, plus the
' routine that configures it after construction. Callers pass CargarVariablesPublicas a set of
' table and field names. It stores them in the class's fields, tags the grid view with the first
' table name, picks the cash button's caption from the party type, and then calls
' CompruebaDocSelec(False).
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports System.Drawing
Imports RendaLin.Informes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraPrintingLinks

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Declared WithEvents so handlers can attach to them with Handles clauses, and Public so code
    ''' outside the control can reach them.
    ''' </summary>
    Public WithEvents GridTesoreria As DevExpress.XtraGrid.GridControl
    Public WithEvents GridVtosViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents btnAgruVtosFactura As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents btnAgruVtosCliPro As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbTodos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPendientes As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbRemesados As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAgrupados As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbDevueltos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbCobrosPagos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAgrupaciones As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbDocumentos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbEstado As DevExpress.XtraBars.Navigation.NavButton

    Private bCanceloCambio As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs here, before any call to CargarVariablesPublicas, which reads
    ''' GridVtosViewT and nbCobrosPagos.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


#Region "Des/Inicializar matrices y valores"
    ''' <summary>
    ''' Copies each argument into its matching field, with no checks on empty or Nothing values. A
    ''' second call overwrites every stored value and the view's Tag.
    ''' </summary>
    Public Sub CargarVariablesPublicas(ByVal sTablaVtos1 As String, _
                                        ByVal sNombreCdCliPro1 As String, _
                                        ByVal sNomTablaBanco1 As String, _
                                        ByVal sNombreCliPro1 As String, _
                                        ByVal sTablaFac1 As String, _
                                        ByVal sTipoCliPro1 As String, _
                                        ByVal sTablaAgruVtos1 As String, _
                                        ByVal sNomVentana As String, _
                                        ByVal sTablaCliPro1 As String, _
                                        Optional ByVal bSoloPendientes As Boolean = False)

        sTablaVtos = sTablaVtos1
        ' La rejilla de vencimientos se reconoce por su tabla (clsEventosBANDEDGRID lee el Tag de la vista).
        GridVtosViewT.Tag = sTablaVtos
        sNombreCdCliPro = sNombreCdCliPro1
        sNomTablaBanco = sNomTablaBanco1

        sNombreCliPro = sNombreCliPro1
        sTablaFac = sTablaFac1
        sTipoCliPro = sTipoCliPro1

        sTablaCliPro = sTablaCliPro1
        sTablaAgruVtos = sTablaAgruVtos1
        sNombreVentana = sNomVentana

        ' Only the exact values "Cliente" and "Representante" give "Cobros Caja". Any other value
        ' gets "Pagos Caja", including "Proveedor", an empty string or Nothing.
        If sTipoCliPro = "Cliente" Or sTipoCliPro = "Representante" Then
            nbCobrosPagos.Caption = "Cobros Caja"
        Else
            nbCobrosPagos.Caption = "Pagos Caja"
        End If

        ' Runs last, after every field, the Tag and the caption have been set.
        CompruebaDocSelec(False)

    End Sub


#End Region

End Class
