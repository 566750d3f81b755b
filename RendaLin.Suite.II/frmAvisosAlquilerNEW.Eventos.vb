' Declares, inside the form's partial class, a nested class that only holds auto-implemented
' Boolean flags and one text property, with no logic of its own.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.VisualEffects

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    Partial Public Class cEventos
        ''' <summary>
        ''' Each Boolean auto-property here starts as False, so a new instance reports every flag as
        ''' unset until it is assigned.
        ''' </summary>
        Public Property bDocModificado As Boolean

        Public Property bAnotaciones As Boolean
        Public Property bAsistencia As Boolean
        Public Property bFaltanLeer As Boolean
        ''' <summary>
        ''' The only non-Boolean member; it stays Nothing, not an empty string, until assigned.
        ''' </summary>
        Public Property sTextoLeido As String
        Public Property bPresuConfirmados As Boolean
        Public Property bSalidasPend As Boolean
        Public Property bRecogidasPend As Boolean
        Public Property bEntregasPend As Boolean
        Public Property bFecDevRecoPend As Boolean
        Public Property bFaltaStock As Boolean
        Public Property bLeidos As Boolean
        Public Property bDevolPend As Boolean
    End Class
End Class
