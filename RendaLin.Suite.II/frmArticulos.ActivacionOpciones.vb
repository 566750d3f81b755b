' Keeps the article form's option checkboxes consistent, and reloads the article when the form is
' activated in consultation mode. Several handlers set other checkboxes, so changing one box can
' fire the handlers of others in a chain.
Imports Funciones.clsFunciones

Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Activacion Formulario"

    Private Sub frmArticulos_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        ' Focuses the search box on frmBusquedaArti before bNoActivatedForm is checked, so this
        ' happens even when the rest of the reload is suppressed.
        frmBusquedaArti.scBuscar.Focus()

        If (bNoActivatedForm = True) Then

        Else

            If (sItemBuscarKeyDown <> "") Then
                txtReferencia.Text = sItemBuscarKeyDown
            End If

            ' Only consultation mode loads the article; in other modes the pending reference is
            ' copied into the field but nothing is loaded, so the fields being edited stay as they
            ' are.
            If (CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS") Then
                If (txtReferencia.Text <> "") Then
                    ' Stores the reference as the pending search, so later activations copy it
                    ' back at the top of this method and reload the same article.
                    sItemBuscarKeyDown = txtReferencia.Text
                    CargarDocumento()
                Else
                    If (sItemBuscarKeyDown <> "") Then
                        CargarDocumento()
                    Else
                        ' With no reference at all, the form stays empty and the caret goes to the
                        ' reference box.
                        txtReferencia.Focus()
                    End If
                End If
            End If

        End If

    End Sub

#End Region


    Private Sub btnProveedor_Click(sender As Object, e As EventArgs) Handles btnProveedor.Click
        objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)

    End Sub

    ''' <summary>
    ''' The lot and pack options share these lot controls: the controls show when either box is
    ''' checked and hide only when both are clear. For example, unchecking lot while pack is checked
    ''' keeps them visible.
    ''' </summary>
    Private Sub chkLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkLote.CheckedChanged
        If (chkLote.Checked = True) Then
            cmdLote.Visible = True
            chkIncluirPreLote.Visible = True
            chkIncluirPreArtiLote.Visible = True
            chkIncluirTodosPreLote.Visible = True
            slueLotes.Visible = True
        Else
            If (chkPack.Checked = False) Then
                cmdLote.Visible = False
                chkIncluirPreLote.Visible = False
                chkIncluirPreArtiLote.Visible = False
                chkIncluirTodosPreLote.Visible = False
                slueLotes.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors chkLote_CheckedChanged with the two boxes swapped, so both handlers must list the
    ''' same controls.
    ''' </summary>
    Private Sub chkPack_CheckedChanged(sender As Object, e As EventArgs) Handles chkPack.CheckedChanged

        If (chkPack.Checked = True) Then
            cmdLote.Visible = True
            chkIncluirPreLote.Visible = True
            chkIncluirPreArtiLote.Visible = True
            chkIncluirTodosPreLote.Visible = True
            slueLotes.Visible = True
        Else
            If (chkLote.Checked = False) Then
                cmdLote.Visible = False
                chkIncluirPreLote.Visible = False
                chkIncluirPreArtiLote.Visible = False
                chkIncluirTodosPreLote.Visible = False
                slueLotes.Visible = False
            End If
        End If
    End Sub

    Private Sub chkCompraVenta_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCompraVenta.CheckedChanged
        If (chkCompraVenta.Checked = True) Then
            ' Each Checked change fires that box's own handler. Checking chkNoAplicarCoef here
            ' clears chkCoefUno, and the later chkCoefUno = True clears chkNoAplicarCoef again.
            ' The final state is chkCoefUno checked and chkNoAplicarCoef unchecked, with both
            ' disabled.
            chkNoAplicarCoef.Checked = True
            chkNoAplicarCoef.Enabled = False
            chkNoDispo.Enabled = False
            chkRevision.Enabled = False
            chkSubAlquiler.Enabled = False
            chkConfirCantLaser.Enabled = False
            chkConsumibles.Enabled = False
            chkNoDispo.Enabled = False
            chkNoDispo.Checked = True
            chkNoDispo.Checked = False
            chkRevision.Checked = False
            chkSubAlquiler.Checked = False
            chkConfirCantLaser.Checked = False
            chkConsumibles.Checked = False
            ' chkNoDispo ends up checked, so its handler checks chkNoPasarOrdenCarga, which the
            ' next lines also set directly and lock.
            chkNoDispo.Checked = True
            chkNoPasarOrdenCarga.Enabled = False
            chkNoPasarOrdenCarga.Checked = True
            chkCoefUno.Checked = True
            chkCoefUno.Enabled = False
        Else
            chkNoAplicarCoef.Enabled = True
            chkNoDispo.Enabled = True
            chkRevision.Enabled = True
            chkSubAlquiler.Enabled = True
            chkConfirCantLaser.Enabled = True
            chkConsumibles.Enabled = True
            chkNoDispo.Enabled = True
            chkNoDispo.Checked = False
            chkNoAplicarCoef.Checked = False
            chkNoPasarOrdenCarga.Enabled = True
            chkNoPasarOrdenCarga.Checked = False
            chkCoefUno.Checked = False
            chkCoefUno.Enabled = True
            chkConsumibles.Enabled = False
        End If
    End Sub

    Private Sub btnFamilias_Click(sender As System.Object, e As System.EventArgs) Handles btnFamilias.Click

    End Sub

    ''' <summary>
    ''' chkNoPasarOrdenCarga follows this box both when it is checked and when it is cleared.
    ''' </summary>
    Private Sub chkNoDispo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNoDispo.CheckedChanged
        If (chkNoDispo.Checked = True) Then
            chkNoPasarOrdenCarga.Checked = True
        Else
            chkNoPasarOrdenCarga.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Together with chkCoefUno_CheckedChanged, this makes the two coefficient options mutually
    ''' exclusive. Unchecking either one leaves the other unchanged, so both can be clear.
    ''' </summary>
    Private Sub chkNoAplicarCoef_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNoAplicarCoef.CheckedChanged
        If (chkNoAplicarCoef.Checked = True) Then
            chkCoefUno.Checked = False
        End If
    End Sub

    Private Sub chkCoefUno_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCoefUno.CheckedChanged
        If (chkCoefUno.Checked = True) Then
            chkNoAplicarCoef.Checked = False
        End If
    End Sub


End Class
