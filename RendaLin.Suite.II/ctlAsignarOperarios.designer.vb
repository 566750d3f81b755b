<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdSemanaAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSemanaSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtInfoFecha As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents PanelSeleccEventos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbCerrarPanelEventos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileViewColumn1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn2 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn3 As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents PanelBajo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelOperarios As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDOperarios As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueTecnicos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTecnicos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelOperEvento As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gridOperariosHR As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridOperariosHRView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gridTecnicosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents DDOperariosHR As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAnularDiaCompletado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDiaCompletado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelTrabajos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdTipoProfesion As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdTipoProfesionView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTipoProfesionBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelListadoEventos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelAñadirDia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAceptarDiaTrabajo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkDiaTrabajo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtFechaTrabajo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colfecDiaEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colsTecnicos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sbMostrarPanelEventos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tvnumCodigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumPrecioDia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrApellidos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents PanelFiltro As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtProyectoSeleccionado As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblEvento As DevExpress.XtraEditors.MemoEdit
End Class
