' Loads a bank record into the form from an id supplied by the auxiliary grid or a search, and
' also handles the entity lookup, uppercase conversion and a bulk masked-account update. The
' shared sItemBuscarKeyDown value carries the id: ControlVinculo sets it from the grid row and
' CargarDocumento reads it and then clears it. A record is loaded only while the maintenance bar
' is in CONSULTAS mode.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmBancos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CargarDocumento()

        ' A zero id exits before the shared search value is cleared, so it stays set.
        If Me.txtnId.EditValue = 0 Then Exit Sub
        ' Val returns 0 for empty or non-numeric text, which resets the bar to CONSULTAS and
        ' clears the screen; the message appears only when the text was not empty.
        If Val(Funciones.clsFunciones.sItemBuscarKeyDown) = 0 Then
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Código no Existe")
            Me.CtlBarraMto.ControlModo("CANCELAR")
            Me.nbModoBarra.Caption = "CONSULTAS"
            Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
        Else
            Me.txtnId.EditValue = Funciones.clsFunciones.sItemBuscarKeyDown

            If Me.CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew(sNomTabla, Me.txtnId.Tag, Me.txtnId.EditValue)
                If obRegistros.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Código no Existe")
                    Call objFunciones.BorrarPantalla(Me)
                    Me.txtnId.Focus()
                Else
                    ' Row index of the found record within its table, such as 2 for the third row,
                    ' which CargarDatosNew uses to fill the controls.
                    iPos = obRegistros.dsDatos.Tables(sNomTabla).Rows.IndexOf(obRegistros.drFila)
                    Call objFunciones.CargarDatosNew(Me, sNomTabla, obRegistros.dsDatos, iPos)
                    Me.nbModoBarra.Caption = "CONSULTAS"
                    Me.nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                    Me.CtlBarraMto.ControlModo("CONSULTAS")
                End If
            End If
        End If
        ' Cleared so a later call does not reuse the same id.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
        Me.txtNomCliPro.Text = sNombre
        Me.txtCodCliPro.EditValue = nCodigo
    End Sub

    Public Sub ControlVinculo(ByVal Nr As Integer)
        ' The numID column of the given row supplies the id to load.
        Me.txtnId.EditValue = Me.grdAuxiliarView.GetRowCellValue(Nr, "numID")
        Funciones.clsFunciones.sItemBuscarKeyDown = Me.txtnId.EditValue
        CargarDocumento()
    End Sub

    Private Sub grdAuxiliarView_DoubleClick(sender As Object, e As EventArgs) Handles grdAuxiliarView.DoubleClick
        Dim Rn As Integer
        If Me.grdAuxiliarView.RowCount = 0 Then Exit Sub
        Rn = Me.grdAuxiliarView.FocusedRowHandle
        Call ControlVinculo(Rn)
    End Sub

    Private Sub txtEntidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtEntidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Looks up strNomBan where strEntidad equals the typed entity; an empty result keeps
            ' the validation error and the current focus.
            txtNombre.Text = objFunciones.Vinculo(sNomTabla, "strNomBan", "strEntidad", Me.txtEntidad.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)

            If txtNombre.Text <> "" Then
                DxValidationProvider1.RemoveControlError(txtNombre)
                txtSucursal.Focus()
            End If
        End If
    End Sub

    Private Sub frmBancos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Converts the form's text to uppercase on Enter, but only when the general
            ' configuration enables it.
            If objConfiguracion.struConfiGeneral.Mayusculas Then
                objFunciones.ConverMinusMayus(Me)

            End If
        End If
    End Sub

    Private Sub nbAsteriscos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAsteriscos.ElementClick
        ' Updates every row in the table: the masked account is the first 20 characters of strIban
        ' followed by eight asterisks.
        Dim sSql As String = "UPDATE " & sNomTabla & " SET strCtaAsterisco = LEFT(strIban, 20) + '********'"
        objFunciones.ExecuteSql(sSql)

    End Sub
End Class
