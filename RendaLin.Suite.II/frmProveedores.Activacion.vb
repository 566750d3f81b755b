' Declares this supplier form's editor controls and handles its activation and closing. On each
' activation the search box gets focus. Unless modInicio.bNoActivatedForm is set, the code
' continues only in "CONSULTAS" mode, where a shared code in
' Funciones.clsFunciones.sItemBuscarKeyDown is pushed into txtCodigo. A usable code then switches
' to page 1 and calls CargarDocumento. Closing is vetoed through objFunciones.ControlForm.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtExtension As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Private WithEvents txtPorIrpf As DevExpress.XtraEditors.TextEdit

    Dim lSql As String = ""

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' The form starts in "CONSULTAS" mode, which the Activated handler needs before it will
        ' load anything.
        CtlBarraMto.ModoBarra = "CONSULTAS"
    End Sub

    Private Sub frmProveedores_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CtlBusquedas1.scBuscar.Focus()

        If modInicio.bNoActivatedForm = True Then Exit Sub
        ' The shared code is put into txtCodigo only while viewing, so a supplier being added or
        ' edited keeps its own code.
        If CtlBarraMto.ModoBarra = "CONSULTAS" AndAlso Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then txtCodigo.EditValue = Funciones.clsFunciones.sItemBuscarKeyDown

        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then Exit Sub

        ' For example, a code of "25" converts to 25, is stored back as "25" in the shared value,
        ' and switches to page 1 before loading.
        If CInt(txtCodigo.EditValue) <> 0 Then
            Funciones.clsFunciones.sItemBuscarKeyDown = CStr(txtCodigo.EditValue)
            Me.NavigationMAIN.SelectedPageIndex = 1
            CargarDocumento()
        Else
            ' A non-empty shared value was already copied into txtCodigo above, so this branch
            ' runs only when that value converts to 0.
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                CargarDocumento()
            Else
                If Me.NavigationMAIN.SelectedPageIndex = 0 Then
                    'Cuando vengo de un formulario para volver a la búsqueda de presupuestos
                    CtlBusquedas1.scBuscar.Focus()
                Else
                    txtCodigo.Focus()
                End If
            End If

        End If
    End Sub

    Private Sub frmProveedores_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is cancelled whenever ControlForm returns True for DxValidationProvider1.
        e.Cancel = objFunciones.ControlForm(DxValidationProvider1)
    End Sub

End Class
