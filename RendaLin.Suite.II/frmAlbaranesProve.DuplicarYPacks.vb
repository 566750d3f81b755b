' Handles toolbar actions on a supplier delivery note form: setting a discount formula on the
' focused detail line, colouring the mode caption, switching the form into DUPLICAR mode, and
' adding packs of lines. The discount handler writes the formula straight to ConAlbProveedores and
' then copies it into the grid row. The pack handler opens a dialog that works on the current
' document number, or on objFunciones.UsuarioNum when there is none yet. It then recalculates
' prices for every line with that number and reloads the details. Duplicating is allowed only from
' CONSULTAS mode and ends with the caption set to DUPLICAR, which ControlInfoModo paints gold.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports GridView = DevExpress.XtraGrid.Views.Grid.GridView
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data
Imports Funciones

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdDescuentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDescuentos.Click

        Dim nFilaActual As Integer
        Dim nIdAlbaran As Integer
        Dim bSinDto As Boolean
        Dim frmDescuentos As Auxiliares.frmFormulaDto


        ' Reads bolSinDto from Articulos for the focused line's strReferencia. When it is true the
        ' handler stops before the dialog opens, so no formula is stored.
        bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", GridDetallesView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.cadena, NumTipoDato.booleano, "")

        If bSinDto = True Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")
            Exit Sub
        End If

        ' Keeps the focused row handle so focus can be put back after the cell values are set
        ' below.
        nFilaActual = GridDetallesView.FocusedRowHandle

        nIdAlbaran = GridDetallesView.GetFocusedRowCellValue("nIdConAlbProve")

        frmDescuentos = New Auxiliares.frmFormulaDto()
        frmDescuentos.ShowDialog()

        ' ShowDialog is modal, so this runs after the discount dialog closes. Single quotes in the
        ' formula are doubled so they stay literal inside the SQL string.
        objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET strFormulaDto='" & Replace(frmDescuentos.txtFormula.Text, "'", "''") & "' WHERE nIdConAlbProve=" & nIdAlbaran)

        ' The row gets the resolved percentage from txtDtoReal and the formula text, so the grid
        ' matches the database without a reload.
        GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "numDto", frmDescuentos.txtDtoReal.EditValue)
        GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "strFormulaDto", frmDescuentos.txtFormula.Text)
        frmDescuentos.Dispose()

        GridDetallesView.FocusedRowHandle = nFilaActual

    End Sub

    Private Sub ControlInfoModo()

        Dim sModo As String = nbModoBarra.Caption

        ' Colours are set on the disabled appearance. Captions not listed here leave the current
        ' colours unchanged.
        Select Case sModo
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

    Private Sub nbDuplicarDoc_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarDoc.ElementClick

        Dim MBRES As MsgBoxResult


        ' Returns silently when the user's configuration has a non-zero ClienteAsignado.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Albarán en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor para Duplicar", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        MBRES = objMsgBoxVoz.Show("¿Desea Duplicar este Albarán?", False, True, False, "", "")
        If MBRES = MsgBoxResult.No Then Exit Sub

        ' Yes keeps the year taken from the document number; any other answer uses the current
        ' year.
        MBRES = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Albarán?" & vbCrLf & vbCrLf & "NOTA:", False, True, False, "Cuando se Active el MODO DUPLICAR", "Antes de Validar puede Cambiar el Año, la Serie, Cliente, Forma de Pago, etc...")

        BloquearControlesCONSULTA(True)

        If MBRES = MsgBoxResult.Yes Then
            ' Mid is 1-based, so this takes characters 2 to 5 of the document number, which is
            ' read as the year after a one-character prefix.
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If

        bMoverLineasActivado = True

        RenumerarLineas(False)

        ' Captures the source document's number, name and date before the fields are cleared
        ' below.
        sCambiosAntiguos = txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"

        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        cmdFacturarDoc.Visible = False

        'LIMPIAMOS CONTROLES A RELLENAR
        txtHora.Text = ""
        ' The number is reset to 0 and, together with the detail grid, disabled while in DUPLICAR
        ' mode.
        txtNumero.EditValue = 0

        txtNumero.Enabled = False
        GridDetalles.Enabled = False

        txtNumero.Focus()

    End Sub

    Private Sub cmdAddPack_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddPack.ElementClick


        Dim frmAddPack As New frmAñadirPacks
        Dim sNumero As String
        Dim sSql As String

        ' Lines are keyed by the document number, or by the user number while the document has no
        ' number yet.
        If txtNumeroDoc.Text <> "" Then
            sNumero = txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If

        frmAddPack.sTablaCon = "ConAlbProveedores"
        frmAddPack.sNombreCampoDoc = "strNumAlbaran"
        frmAddPack.sIdLineaCon = "nIdConAlbProve"

        frmAddPack.sNumero = sNumero
        frmAddPack.sRegimen = cboRegiIva.Text
        frmAddPack.nAlma = slueAlmacen.EditValue

        frmAddPack.bAlquiler = chkAlquiler.Checked
        ' Rental days count both ends: start and return on consecutive days give DateDiff 1, plus
        ' 1 gives 2. If either date is not valid, both the days and the coefficient selector fall
        ' back to 1.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            frmAddPack.numDiasAlq = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1

            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        Else
            frmAddPack.numDiasAlq = 1
            slueCoeficientes.EditValue = 1
        End If
        ' The coefficient is read back from slueCoeficientes, which was just set to the day count.
        frmAddPack.numCoeficiente = slueCoeficientes.EditValue

        frmAddPack.fecFechaInicio = dtFechaInicio.EditValue
        frmAddPack.fecFechaFin = dtFechaDevol.EditValue

        frmAddPack.sModo = CtlBarraMtoGestion1.ModoBarra

        frmAddPack.ShowDialog()


        ' The number is resolved again after the dialog closes. All ConAlbProveedores lines with
        ' that number are then passed to RecalcularPrecios with the rental flag and numCoste, and
        ' MostrarDetalles refreshes the grid.
        If txtNumeroDoc.Text <> "" Then
            sNumero = txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If

        sSql = "SELECT * FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(sNumero, "'", "''") & "'"

        Call ModCalculos.RecalcularPrecios(sSql, "strNumAlbaran", "nIdConAlbProve", sNumero, "ConAlbProveedores", chkAlquiler.EditValue, "numCoste", False)

        MostrarDetalles()

    End Sub

    ''' <summary>
    ''' Per-article control values: stock, packaging, minimum purchase and sale quantities with
    ''' their flags, real price and discount, and flags for coefficient use, availability control
    ''' and discounts.
    ''' </summary>
    Private Structure struControlArt

        Dim nStock As Single
        Dim nBultosPalets As Single
        Dim nMinimoCompra As Single
        Dim bMinCompra As Boolean
        Dim nMinimoVenta As Single
        Dim bMinVenta As Boolean
        Dim numUniCaja As Single
        Dim numPeso As Single
        Dim nPrecioReal As Single
        Dim nDtoReal As Single
        Dim bNoAplicarCoef As Boolean
        Dim bCoeficientePorUno As Boolean
        Dim bNoControlDispo As Boolean
        Dim bSinDto As Boolean


    End Structure


End Class
