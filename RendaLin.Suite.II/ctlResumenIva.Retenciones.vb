' Clears the VAT summary panel, fills a searchable list of document references, and turns activity
' on the withholding, IRPF and financing-surcharge percentage editors into parameterless events
' for whoever hosts the control. Borrar resets all figures to zero before a document is reused.
' MostrarRef binds the lookup for one document number. The key and focus handlers only raise
' events and never compute anything themselves, so subscribers must read the editors' current
' values when notified.
Imports DevExpress.XtraEditors

Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' These delegates take no arguments. A handler learns nothing from the event beyond which
    ''' field and which kind of action triggered it.
    ''' </summary>
    Delegate Sub RetencionEventoLostFocusEventHandler()

    Delegate Sub RetencionEventoKeyDownEventHandler()

    Delegate Sub RetencionEventoTextChangedEventHandler()

    Delegate Sub IrpfEventoLostFocusEventHandler()

    Delegate Sub IrpfEventoKeyDownEventHandler()

    Delegate Sub RecargoFinanEventoLostFocusEventHandler()

    Delegate Sub RecargoFinanEventoKeyDownEventHandler()

    ''' <summary>
    ''' Lists the VAT and RE rate and amount rows of sTablaCon whose sNomCampo column equals
    ''' sNumDoc. Single quotes in the number are doubled so the literal stays closed: a value O'B
    ''' becomes 'O''B' in the query.
    ''' </summary>
    Private Sub MostrarRef(ByVal sNumDoc As String, ByVal sTabla As String, sTablaCon As String, ByVal sNomCampo As String)

        Dim sSelect As String = ""

        Dim objDesignerGrid As New Funciones.DiseñoGrid

        sSelect = "SELECT numTipoIVA, numIva, numTipoRE, numRE, strReferencia, strDescripcion FROM " & sTablaCon & " WHERE " & sNomCampo & "='" & Replace(sNumDoc, "'", "''") & "'"

        ' Each row gives caption, source column, width and display kind. Both amount columns share
        ' the caption "Importe", so only their position tells VAT from RE.
        objDesignerGrid.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
                                          {"Descripción", "strDescripcion", "300", "Texto"},
                                          {"% IVA", "numTipoIVA", "60", "Porcentaje"},
                                          {"Importe", "numIva", "95", "Importe"},
                                          {"% RE", "numTipoRE", "60", "Porcentaje"},
                                          {"Importe", "numRE", "95", "Importe"}}

        With modInicio.objDesignerGridBand
            ' Hands the column layout, the grid view, the lookup editor, the query, sTabla, a
            ' title and two sizes to the shared designer, which fills slueReferencias.
            .EnviarDiseñorComboSearch(objDesignerGrid,
                                      slueViewReferencias,
                                      slueReferencias,
                                      sSelect,
                                      sTabla,
                                      "Listado de Referencias",
                                      1000,
                                      300)

        End With

        ' Display and value members are the same column, so the lookup's EditValue is the
        ' reference text itself, not a separate key.
        slueReferencias.Properties.DisplayMember = "strReferencia"
        slueReferencias.Properties.ValueMember = "strReferencia"

    End Sub

    ''' <summary>
    ''' Resets every amount and percentage editor to 0.0. This covers the four VAT lines, shipping
    ''' costs, column totals, commercial discount, handling costs, IRPF, withholding and financing
    ''' surcharge. Some editors are assigned more than once, which leaves the same result.
    ''' </summary>
    Public Sub Borrar()
        Me.txtImporteBruto1.EditValue = 0.0
        Me.txtBaseImponible1.EditValue = 0.0
        Me.txtPorIva1.EditValue = 0.0
        Me.txtImporteIva1.EditValue = 0.0
        Me.txtPorRe1.EditValue = 0.0
        Me.txtImporteRe1.EditValue = 0.0
        Me.txtImporteDto1.EditValue = 0.0
        Me.txtImporteTotal1.EditValue = 0.0

        Me.txtImporteBruto2.EditValue = 0.0
        Me.txtBaseImponible2.EditValue = 0.0
        Me.txtPorIva2.EditValue = 0.0
        Me.txtImporteIva2.EditValue = 0.0
        Me.txtPorRe2.EditValue = 0.0
        Me.txtImporteRe2.EditValue = 0.0
        Me.txtImporteDto2.EditValue = 0.0
        Me.txtImporteTotal2.EditValue = 0.0

        Me.txtImporteBruto3.EditValue = 0.0
        Me.txtBaseImponible3.EditValue = 0.0
        Me.txtPorIva3.EditValue = 0.0
        Me.txtImporteIva3.EditValue = 0.0
        Me.txtPorRe3.EditValue = 0.0
        Me.txtImporteRe3.EditValue = 0.0
        Me.txtImporteDto3.EditValue = 0.0
        Me.txtImporteTotal3.EditValue = 0.0

        Me.txtImporteBruto4.EditValue = 0.0
        Me.txtBaseImponible4.EditValue = 0.0
        Me.txtPorIva4.EditValue = 0.0
        Me.txtImporteIva4.EditValue = 0.0
        Me.txtPorRe4.EditValue = 0.0
        Me.txtImporteRe4.EditValue = 0.0
        Me.txtImporteDto4.EditValue = 0.0
        Me.txtImporteTotal4.EditValue = 0.0

        Me.txtBaseImponiblePortes.EditValue = 0.0
        Me.txtPorIvaPortes.EditValue = 0.0
        Me.txtImporteTotalPortes.EditValue = 0.0
        Me.txtImporteIvaPortes.EditValue = 0.0

        Me.txtTotalBruto.EditValue = 0.0
        Me.txtTotalDto.EditValue = 0.0
        Me.txtTotalBI.EditValue = 0.0
        Me.txtTotalIVA.EditValue = 0.0
        Me.txtTotalRE.EditValue = 0.0
        Me.txtTotalImporte.EditValue = 0.0

        Me.txtPorRecargoFin.EditValue = 0.0
        Me.txtImpRecargoFin.EditValue = 0.0
        Me.txtPorRetencion.EditValue = 0.0
        Me.txtImpRetencion.EditValue = 0.0
        Me.txtPorDtoComer.EditValue = 0.0
        Me.txtImpDtoComer.EditValue = 0.0

        Me.txtGastosGestion.EditValue = 0.0
        Me.txtPorGastosGestion.EditValue = 0.0
        Me.txtGastosGestion.EditValue = 0.0

        Me.txtTotalDoc.EditValue = 0.0

        Me.txtImporteDtoComer1.EditValue = 0.0
        Me.txtImporteDtoComer2.EditValue = 0.0
        Me.txtImporteDtoComer3.EditValue = 0.0
        Me.txtImporteDtoComer4.EditValue = 0.0
        Me.txtImpDtoComer.EditValue = 0.0

        Me.txtPorIrpf.EditValue = 0.0
        Me.txtImporteIrpf.EditValue = 0.0

        Me.txtPorRetencion.EditValue = 0.0
        Me.txtImpRetencion.EditValue = 0.0
        Me.txtImpRecargoFin.EditValue = 0.0
        Me.txtPorRecargoFin.EditValue = 0.0

        ' The lookup is set to Nothing rather than 0.0, so it shows no selected reference after a
        ' reset.
        Me.slueReferencias.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Only Enter raises the event. Every other key reaches the editor untouched.
    ''' </summary>
    Private Sub txtPorRetencion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorRetencion.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent RetencionEventoKeyDown()
        End If
    End Sub

    ''' <summary>
    ''' This fires on every loss of focus, whether or not the value changed. Pressing Enter and then
    ''' leaving the field raises both the key event and this one.
    ''' </summary>
    Private Sub txtPorRetencion_LostFocus(sender As Object, e As EventArgs) Handles txtPorRetencion.LostFocus
        RaiseEvent RetencionEventoLostFocus()
    End Sub

    Private Sub txtPorIrpf_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorIrpf.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent IrpfEventoKeyDown()
        End If
    End Sub

    Private Sub txtPorIrpf_LostFocus(sender As Object, e As EventArgs) Handles txtPorIrpf.LostFocus
        RaiseEvent IrpfEventoLostFocus()
    End Sub

    Private Sub txtPorRecargoFin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorRecargoFin.KeyDown
        If e.KeyCode = Keys.Enter Then
            RaiseEvent RecargoFinanEventoKeyDown()
        End If
    End Sub

    Private Sub txtPorRecargoFin_LostFocus(sender As Object, e As EventArgs) Handles txtPorRecargoFin.LostFocus
        RaiseEvent RecargoFinanEventoLostFocus()
    End Sub

    ''' <summary>
    ''' Only the withholding field also reports text changes, so its subscribers are notified on
    ''' each edit as well as on Enter and focus loss.
    ''' </summary>
    Private Sub txtPorRetencion_TextChanged(sender As Object, e As EventArgs) Handles txtPorRetencion.TextChanged
        RaiseEvent RetencionEventoTextChanged()
    End Sub
End Class
