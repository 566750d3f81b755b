' Sets the colours of the mode caption, switches a loaded supplier order into duplicate mode, and
' adds packs to the current order and then recomputes its line prices. The caption of nbModoBarra
' is the shared state: it picks the colours, and duplicating is allowed only while it reads
' CONSULTAS. Both duplicating and adding packs identify the order by txtNumeroDoc. Duplicating
' sets txtNumero to zero so that a later save is treated as a new header and new lines.
Imports Auxiliares
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.Charts.Model
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The disabled appearance is coloured by mode, and several editing-type modes share gold. A
    ''' caption not listed leaves the current colours as they are.
    ''' </summary>
    Private Sub ControlInfoModo()
        Select Case nbModoBarra.Caption
            Case "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White
            Case "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
                nbModoBarra.AppearanceDisabled.ForeColor = Color.Black
            Case "ALTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Red
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White
            Case "ELIMINAR"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Black
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White
        End Select
    End Sub

    Private Sub nbDuplicarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDuplicarDoc.ElementClick
        ' Users with a non-zero assigned client leave here silently, with no message.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Pedido en MODO CONSULTAS.")
        Else
            If CInt(txtCodigo.EditValue) = 0 Then
                objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar")
                txtCodigo.Focus()
                Exit Sub
            End If

            ' The reply is converted with CByte into a MsgBoxResult. Only No cancels; any other
            ' reply goes on.
            Dim RtaDup As MsgBoxResult = CByte(objMsgBoxVoz.Show("¿Desea Duplicar este Pedido?", False, True))
            If RtaDup = MsgBoxResult.No Then Exit Sub
            ' Yes keeps the year taken from the document number, and any other reply uses the
            ' current year.
            RtaDup = CByte(objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Pedido?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede Cambiar el Año, la Serie, Cliente, Forma de Pago, etc..."))

            BloquearControlesCONSULTA(True)
            If RtaDup = MsgBoxResult.Yes Then
                ' Mid takes four characters starting at position 2, so a number such as
                ' "P2023/0001" gives "2023".
                txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            Else
                txtAño.EditValue = Format(Now, "yyyy")
            End If

            bMoverLineasActivado = True
            RenumerarLineas(False) 'Renumera las lineas del grid (hay que ponerlas en orden para poder subirlas o bajarlas sin que dé fallos)

            ' The source order's number, supplier name and date are captured before any field is
            ' changed in duplicate mode.
            sCambiosAntiguos = txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

            CtlBarraMtoGestion1.ControlModo("DUPLICAR")
            nbModoBarra.Caption = "DUPLICAR"

            ' Record navigation and invoicing are hidden while the duplicate is pending.
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            cmdFacturarDoc.Visible = False

            txtHora.Text = ""
            txtNumero.EditValue = 0 'Poner a cero para que si graba en este nuevo modo DUPLICAR lo interprete como un alta de registro de cabecera y detalles
            txtNumero.Enabled = False
            GridDetalles.Enabled = False
            txtNumero.Focus()
        End If
    End Sub

    Private Sub cmdAddPack_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim frm As New frmAñadirPacks
        Dim ElNumeroDoc As String
        Dim miSql As String

        ' When the order has no number yet, its lines are keyed by the user number returned by
        ' objFunciones.UsuarioNum.
        If txtNumeroDoc.Text <> "" Then
            ElNumeroDoc = txtNumeroDoc.Text
        Else
            ElNumeroDoc = objFunciones.UsuarioNum
        End If

        frm.sTablaCon = "ConPedProveedores"
        frm.sNombreCampoDoc = "strNumPedido"
        frm.sIdLineaCon = "nIdConPedProve"
        frm.sNumero = ElNumeroDoc
        frm.sRegimen = cboRegiIva.Text
        frm.nAlma = slueAlmacen.EditValue
        frm.bAlquiler = chkAlquiler.Checked
        ' Rental days are counted inclusively, so a start on the 1st and a return on the 3rd gives
        ' DateDiff 2 + 1 = 3. The same count becomes the coefficient passed to the dialog. If
        ' either date is missing, both values fall back to 1.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            frm.numDiasAlq = (DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1)
            slueCoeficientes.EditValue = (DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1)
        Else
            frm.numDiasAlq = 1
            slueCoeficientes.EditValue = 1
        End If
        frm.numCoeficiente = slueCoeficientes.EditValue
        frm.fecFechaInicio = dtFechaInicio.EditValue
        frm.fecFechaFin = dtFechaDevol.EditValue
        frm.sModo = CtlBarraMtoGestion1.ModoBarra
        frm.ShowDialog()

        ' The key is read again after the modal dialog closes, using the same fallback, so the
        ' query and the recalculation target the current document.
        If txtNumeroDoc.Text <> "" Then
            ElNumeroDoc = txtNumeroDoc.Text
        Else
            ElNumeroDoc = objFunciones.UsuarioNum
        End If
        ' Single quotes are doubled so the number stays inside the SQL string literal.
        miSql = "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & Replace(ElNumeroDoc, "'", "''") & "'"
        'Recalcular los precios
        RecalcularPrecios(miSql, "strNumPedido", "nIdConPedProve", ElNumeroDoc, "ConPedProveedores", chkAlquiler.EditValue, "numCoste", False)
        ' The grid is reloaded so it shows the added packs with their recalculated prices.
        MostrarDetalles()
    End Sub

    ''' <summary>
    ''' Per-article values for stock, packaging, minimum purchase and sale quantities with their
    ''' on/off flags, weight, real price and discount, and flags for coefficient, availability and
    ''' discount handling.
    ''' </summary>
    Private Structure struControlArt
        Public nStock As Single
        Public nBultosPalets As Single
        Public nMinimoCompra As Single
        Public bMinCompra As Boolean
        Public nMinimoVenta As Single
        Public bMinVenta As Boolean
        Public numUniCaja As Single
        Public numPeso As Single
        Public nPrecioReal As Single
        Public nDtoReal As Single
        Public bNoAplicarCoef As Boolean
        Public bCoeficientePorUno As Boolean
        Public bNoControlDispo As Boolean
        Public bSinDto As Boolean
    End Structure
End Class
