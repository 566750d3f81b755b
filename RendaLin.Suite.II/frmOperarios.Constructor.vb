Imports DevExpress.Utils.Menu
Imports DevExpress.XtraSpreadsheet.Commands
Imports Funciones

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scCitas As DevExpress.XtraEditors.SearchControl
    Public WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueEtapaInicioCRM As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEtapaInicioView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtDiasVacacion As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView

    Dim lSql As String = ""
    Dim sTabla As String = ""
    Dim bCanceloCambio As Boolean = False
    Dim dtNominaPago As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first, so switching back to this window from another
    ''' one repeats the load or focus logic below.
    ''' </summary>
    Private Sub frmOperarios_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' While this flag is set, activation changes nothing: no record is loaded and focus is not
        ' moved.
        If bNoActivatedForm Then Exit Sub

        If clsFunciones.sItemBuscarKeyDown <> "" Then
            ' The shared search key must hold an integer code, because CInt raises an exception on
            ' non-numeric text. A key of "12" puts 12 in the code field.
            txtCodigo.EditValue = CInt(clsFunciones.sItemBuscarKeyDown)
        End If

        ' Pantalla de consultas
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then

            ' Seleccionado un operario (al buscar en el grid) que nos lo trae al formulario (con su registro nuevo)
            If CInt(txtCodigo.EditValue) Then
                ' Mantenemos el ID seleccionado en el grid de busqueda
                clsFunciones.sItemBuscarKeyDown = CStr(txtCodigo.EditValue)

                ' Page 0 holds the search control, so the view moves to page 1 before the record
                ' is loaded.
                NavigationMAIN.SelectedPageIndex = 1
                ' The key was just written back, so every later activation in consultation mode
                ' loads this record again until other code clears the key.
                CargarDocumento()
            Else
                ' Seleccionado un operario (al buscar en el grid) que nos lo trae al formulario
                If clsFunciones.sItemBuscarKeyDown <> "" Then
                    ' This branch runs when the code field converts to zero while the key is still
                    ' set, for example a key of "0". Here the selected page is left as it is.
                    CargarDocumento()
                Else
                    ' Devolvemos el foco al campo buscar del formulario en el menu Inicio
                    If Me.NavigationMAIN.SelectedPageIndex = 0 Then
                        ' With no code and no key, activation only places the cursor, in the
                        ' search box on page 0 or in the code field on any other page.
                        Me.CtlBusquedas1.scBuscar.Focus()
                    Else
                        Me.txtCodigo.Focus()
                    End If

                End If
            End If
        End If

    End Sub


End Class
