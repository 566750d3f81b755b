' Designer-generated half of a DevExpress user control for a VAT summary, declaring its labels, a
' reference search lookup with its grid view, and events for retention, IRPF and
' financing-surcharge input. The constructor runs the designer setup, and Dispose frees the
' designer's component container before the base control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIRPF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueReferencias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewReferencias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Only the retention group exposes TextChanged; the IRPF and financing-surcharge groups have
    ''' just LostFocus and KeyDown.
    ''' </summary>
    Public Event RetencionEventoLostFocus As RetencionEventoLostFocusEventHandler
    Public Event RetencionEventoKeyDown As RetencionEventoKeyDownEventHandler
    Public Event RetencionEventoTextChanged As RetencionEventoTextChangedEventHandler

    Public Event IrpfEventoLostFocus As IrpfEventoLostFocusEventHandler
    Public Event IrpfEventoKeyDown As IrpfEventoKeyDownEventHandler

    Public Event RecargoFinanEventoLostFocus As RecargoFinanEventoLostFocusEventHandler
    Public Event RecargoFinanEventoKeyDown As RecargoFinanEventoKeyDownEventHandler

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()


    End Sub

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, as on a finalizer path, the components container is left alone,
        ' and a Nothing container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, so base cleanup happens even when nothing was disposed above.
        MyBase.Dispose(disposing)
    End Sub

End Class
