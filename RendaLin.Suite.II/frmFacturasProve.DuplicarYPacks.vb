' Implements two actions of the supplier-invoice form: entering duplicate mode for the displayed
' invoice, and adding packs of lines to it. The duplicate handler needs the mode caption to read
' CONSULTAS and a supplier to be selected, and it asks the user twice before acting. It then sets
' the year, renumbers lines and switches the toolbar and caption to DUPLICAR. ControlInfoModo
' colors the mode indicator from that same caption text. The pack handler passes document,
' warehouse and rental data to a modal dialog, then reprices and redisplays the invoice lines.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.Win32
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraExport
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Groups one article's stock, packaging, minimum purchase and sale amounts, weight, real price
    ''' and discount, with flags for coefficient, availability and discount handling.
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

    ''' <summary>
    ''' The color comes only from the caption text, so a caption not listed here leaves the
    ''' indicator's disabled colors as they were.
    ''' </summary>
    Private Sub ControlInfoModo()
        Dim sCaptionModo As String = nbModoBarra.Caption
        Select Case sCaptionModo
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
        ' Users with an assigned customer leave here silently, with no message.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado Then Exit Sub

        Dim sCaptionModo As String = nbModoBarra.Caption
        If sCaptionModo <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar una Factura en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        ' A code of zero is treated as no supplier selected.
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar la Factura", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        Dim resp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Duplicar esta Factura?", False, True, False, "", "")
        If resp = MsgBoxResult.No Then Exit Sub

        ' Yes keeps the year taken from the invoice number; any other answer uses the current
        ' year.
        resp = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual de la Factura?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR Antes de Validar puede Cambiar el Año, la Serie, Cliente, Forma de Pago, etc...")

        BloquearControlesCONSULTA(True)

        If resp = MsgBoxResult.Yes Then
            ' Mid is 1-based, so this takes four characters starting at the second character of
            ' the document number.
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        bMoverLineasActivado = True
        RenumerarLineas(False)
        ' The old number, supplier and date are captured before the mode switch and the field
        ' resets below.
        sCambiosAntiguos = txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"
        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        txtHora.Text = ""
        ' The number is zeroed and locked, and the detail grid is disabled, while in duplicate
        ' mode.
        txtNumero.EditValue = 0
        txtNumero.Enabled = False
        GridDetalles.Enabled = False
        txtNumero.Focus()

    End Sub

    Private Sub cmdAddPack_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim fCon As New frmAñadirPacks
        Dim numDocu As String
        Dim sSQL As String

        ' Without a document number, UsuarioNum serves as the document key for the dialog.
        If txtNumeroDoc.Text <> "" Then
            numDocu = txtNumeroDoc.Text
        Else
            numDocu = objFunciones.UsuarioNum
        End If

        fCon.sTablaCon = "ConFacProveedores"
        fCon.sNombreCampoDoc = "strNumFactura"
        fCon.sIdLineaCon = "nIdConFacProve"
        fCon.sNumero = numDocu
        fCon.sRegimen = cboRegiIva.Text
        fCon.nAlma = slueAlmacen.EditValue
        fCon.bAlquiler = chkAlquiler.Checked
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' The day count is inclusive: a start on the 1st and a return on the 3rd gives a
            ' difference of 2, plus 1, so 3 days. The same count is written to the coefficient
            ' editor.
            fCon.numDiasAlq = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1

            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        Else
            fCon.numDiasAlq = 1
            slueCoeficientes.EditValue = 1
        End If


        ' This reads the coefficient after it was just set to the day count, or to 1 when either
        ' date is missing.
        fCon.numCoeficiente = slueCoeficientes.EditValue
        fCon.fecFechaInicio = dtFechaInicio.EditValue
        fCon.fecFechaFin = dtFechaDevol.EditValue
        fCon.sModo = CtlBarraMtoGestion1.ModoBarra

        ' ShowDialog is modal, so the repricing below runs only after the dialog closes.
        fCon.ShowDialog()

        ' The key is worked out again by the same rule once the dialog has closed.
        If txtNumeroDoc.Text <> "" Then
            numDocu = txtNumeroDoc.Text
        Else
            numDocu = objFunciones.UsuarioNum
        End If
        ' Single quotes are doubled so the key stays inside the SQL string literal.
        sSQL = "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & numDocu.Replace("'", "''") & "'"
        ' All lines of the document, including any the dialog added, are repriced before
        ' MostrarDetalles refreshes the grid.
        RecalcularPrecios(sSQL, "strNumFactura", "nIdConFacProve", numDocu, "ConFacProveedores", chkAlquiler.EditValue, "numCoste", False)

        MostrarDetalles()

    End Sub


End Class
