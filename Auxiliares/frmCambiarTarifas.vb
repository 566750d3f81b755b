' Windows form for changing article prices in bulk across the five tariff columns of the Articulos
' table (numPVP and numTarifa1 to numTarifa4). The user can raise or lower each tariff by its own
' percentage, or rebuild one tariff from another plus or minus a percentage. Both paths can first
' narrow the rows by family, subfamily and supplier. Before a column is overwritten, its current
' value is copied into the matching "Ultimo" column, and the prices can optionally be rounded
' afterwards. The tariff captions loaded on startup also drive the mapping from the combo text
' back to the column name, so Load must run before either button.
Imports DevExpress.XtraEditors

Public Class frmCambiarTarifas

    ''' <summary>
    ''' Reads the five tariff captions from the ConfiguracionGeneral row with Id 1. Blank captions
    ''' fall back to "Tarifa N". Both combos are filled with these captions in the same order, T0 to
    ''' T4, so the text chosen in a combo can later be matched back to lblT0 to lblT4.
    ''' </summary>
    Private Sub frmCambiarTarifas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        Call objSlueGrid.CargarFamilias(Me.slueViewFamilias, Me.slueFamilias)
        Call objSlueGrid.CargarSubFamilias(Me.slueViewSubFamilias, Me.slueSubFamilias)
        Call objSlueGrid.CargarProveedores(Me.slueViewProveedor, Me.slueProveedor)
        lblT0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, Funciones.NumTipoDato.NumeroN, Funciones.NumTipoDato.TextoT, "")
        lblT1.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, Funciones.NumTipoDato.NumeroN, Funciones.NumTipoDato.TextoT, "")
        lblT2.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, Funciones.NumTipoDato.NumeroN, Funciones.NumTipoDato.TextoT, "")
        lblT3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, Funciones.NumTipoDato.NumeroN, Funciones.NumTipoDato.TextoT, "")
        lblT4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, Funciones.NumTipoDato.NumeroN, Funciones.NumTipoDato.TextoT, "")
        ' The fallbacks keep every caption non-empty, so an empty combo selection never matches a
        ' label in cmdCalcular_Click.
        If lblT0.Text = "" Then lblT0.Text = "Tarifa 0"
        If lblT1.Text = "" Then lblT1.Text = "Tarifa 1"
        If lblT2.Text = "" Then lblT2.Text = "Tarifa 2"
        If lblT3.Text = "" Then lblT3.Text = "Tarifa 3"
        If lblT4.Text = "" Then lblT4.Text = "Tarifa 4"
        cboTarifaBase.Properties.Items.Add(lblT0.Text)
        cboTarifaBase.Properties.Items.Add(lblT1.Text)
        cboTarifaBase.Properties.Items.Add(lblT2.Text)
        cboTarifaBase.Properties.Items.Add(lblT3.Text)
        cboTarifaBase.Properties.Items.Add(lblT4.Text)

        cboTarifaAfectada.Properties.Items.Add(lblT0.Text)
        cboTarifaAfectada.Properties.Items.Add(lblT1.Text)
        cboTarifaAfectada.Properties.Items.Add(lblT2.Text)
        cboTarifaAfectada.Properties.Items.Add(lblT3.Text)
        cboTarifaAfectada.Properties.Items.Add(lblT4.Text)

    End Sub

    ''' <summary>
    ''' Applies each non-zero percentage to its own tariff column, then optionally rounds, then
    ''' closes the form. Every statement goes through ExecuteSql separately, in the order written.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim strSql As String
        Dim intResp As MsgBoxResult
        Dim strFiltros As String

        intResp = objMsgBoxVoz.Show("¿Desea Cambiar las Tarifas?", False, True, False, "", "")
        If intResp = MsgBoxResult.No Then Exit Sub

        ' Builds one shared WHERE clause from whichever filters are set. The first condition
        ' starts it with WHERE and later ones join with AND. For example, family "A" plus supplier
        ' 7 gives " WHERE strCodFamilia='A'  AND numCdProveedor=7". When the box is unchecked,
        ' strFiltros stays Nothing, which concatenates as an empty string, so the updates touch
        ' every article.
        If chkFiltros.Checked Then
            ' Single quotes in the code are doubled so the value stays inside the SQL string
            ' literal.
            If slueFamilias.EditValue <> "" Then strFiltros = " WHERE strCodFamilia='" & Replace(CStr(slueFamilias.EditValue), "'", "''") & "' "
            If slueSubFamilias.EditValue <> "" Then
                If strFiltros = "" Then
                    strFiltros = " WHERE strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                Else
                    strFiltros = strFiltros & " AND strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                End If
            End If
            ' The supplier condition is added only for a positive id after QuitarNuloN.
            If objFunciones.QuitarNuloN(slueProveedor.EditValue) > 0 Then
                If strFiltros = "" Then
                    strFiltros = " WHERE numCdProveedor=" & CLng(slueProveedor.EditValue)
                Else
                    strFiltros = strFiltros & " AND numCdProveedor=" & CLng(slueProveedor.EditValue)
                End If
            End If
        End If

        ' A percentage of zero or less skips this column entirely, so its Ultimo copy is left
        ' unchanged.
        If txtPorPvP.EditValue > 0 Then
            ' The snapshot into numPVPUltimo must run before the price update, so the value held
            ' there is the price before this change.
            strSql = "UPDATE Articulos SET numPVPUltimo=numPVP " & strFiltros
            objFunciones.ExecuteSql(strSql)

            ' Option 0 raises the price and any other option lowers it. For example, numPVP 20 at
            ' 10% becomes 20 + 20*10/100 = 22 when raised, or 18 when lowered. The percentage is
            ' converted to Single and passed through PuntosXComas before being written into the
            ' SQL text.
            If RadioGroup0.SelectedIndex = 0 Then
                strSql = "UPDATE Articulos SET numPVP=numPVP + numPVP*" & objFunciones.PuntosXComas(CSng(txtPorPvP.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            Else
                strSql = "UPDATE Articulos SET numPVP=numPVP - numPVP*" & objFunciones.PuntosXComas(CSng(txtPorPvP.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            End If
        End If

        ' Same snapshot-then-adjust sequence as numPVP, using txtPorTar1 and RadioGroup1.
        If txtPorTar1.EditValue > 0 Then
            strSql = "UPDATE Articulos SET numTarifa1Ultimo=numTarifa1 " & strFiltros
            objFunciones.ExecuteSql(strSql)

            If RadioGroup1.SelectedIndex = 0 Then
                strSql = "UPDATE Articulos SET numTarifa1=numTarifa1 + numTarifa1*" & objFunciones.PuntosXComas(CSng(txtPorTar1.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            Else
                strSql = "UPDATE Articulos SET numTarifa1=numTarifa1 - numTarifa1*" & objFunciones.PuntosXComas(CSng(txtPorTar1.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            End If
        End If

        ' Same sequence for numTarifa2, using txtPorTar2 and RadioGroup2.
        If txtPorTar2.EditValue > 0 Then
            strSql = "UPDATE Articulos SET numTarifa2Ultimo=numTarifa2 " & strFiltros
            objFunciones.ExecuteSql(strSql)

            If RadioGroup2.SelectedIndex = 0 Then
                strSql = "UPDATE Articulos SET numTarifa2=numTarifa2 + numTarifa2*" & objFunciones.PuntosXComas(CSng(txtPorTar2.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            Else
                strSql = "UPDATE Articulos SET numTarifa2=numTarifa2 - numTarifa2*" & objFunciones.PuntosXComas(CSng(txtPorTar2.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            End If
        End If

        ' Same sequence for numTarifa3, using txtPorTar3 and RadioGroup3.
        If txtPorTar3.EditValue > 0 Then
            strSql = "UPDATE Articulos SET numTarifa3Ultimo=numTarifa3 " & strFiltros
            objFunciones.ExecuteSql(strSql)

            If RadioGroup3.SelectedIndex = 0 Then
                strSql = "UPDATE Articulos SET numTarifa3=numTarifa3 + numTarifa3*" & objFunciones.PuntosXComas(CSng(txtPorTar3.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            Else
                strSql = "UPDATE Articulos SET numTarifa3=numTarifa3 - numTarifa3*" & objFunciones.PuntosXComas(CSng(txtPorTar3.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            End If
        End If

        ' Same sequence for numTarifa4, using txtPorTar4 and RadioGroup4.
        If txtPorTar4.EditValue > 0 Then
            strSql = "UPDATE Articulos SET numTarifa4Ultimo=numTarifa4 " & strFiltros
            objFunciones.ExecuteSql(strSql)

            If RadioGroup4.SelectedIndex = 0 Then
                strSql = "UPDATE Articulos SET numTarifa4=numTarifa4 + numTarifa4*" & objFunciones.PuntosXComas(CSng(txtPorTar4.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            Else
                strSql = "UPDATE Articulos SET numTarifa4=numTarifa4 - numTarifa4*" & objFunciones.PuntosXComas(CSng(txtPorTar4.EditValue), False) & "/100 " & strFiltros
                objFunciones.ExecuteSql(strSql)
            End If
        End If

        ' Rounds all five columns to whole units, whether or not their percentage was applied.
        ' Only values strictly greater than txtImporteMinimo are rounded. For example, with a
        ' minimum of 5, 22.4 becomes 22 while 3.6 is left as is.
        If chkRedondear.Checked Then
            ' With no filter the threshold starts its own WHERE clause. Otherwise it is appended
            ' with AND to the existing filter.
            If strFiltros = "" Then
                strSql = "UPDATE Articulos SET numPVP=ROUND(numPVP,0) WHERE numPVP>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            Else
                strSql = "UPDATE Articulos SET numPVP=ROUND(numPVP,0) " & strFiltros & " AND numPVP>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            End If
            objFunciones.ExecuteSql(strSql)

            ' Same threshold rounding for numTarifa1.
            If strFiltros = "" Then
                strSql = "UPDATE Articulos SET numTarifa1=ROUND(numTarifa1,0) WHERE numTarifa1>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            Else
                strSql = "UPDATE Articulos SET numTarifa1=ROUND(numTarifa1,0) " & strFiltros & " AND numTarifa1>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            End If
            objFunciones.ExecuteSql(strSql)

            ' Same threshold rounding for numTarifa2.
            If strFiltros = "" Then
                strSql = "UPDATE Articulos SET numTarifa2=ROUND(numTarifa2,0) WHERE numTarifa2>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            Else
                strSql = "UPDATE Articulos SET numTarifa2=ROUND(numTarifa2,0) " & strFiltros & " AND numTarifa2>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            End If
            objFunciones.ExecuteSql(strSql)

            ' Same threshold rounding for numTarifa3.
            If strFiltros = "" Then
                strSql = "UPDATE Articulos SET numTarifa3=ROUND(numTarifa3,0) WHERE numTarifa3>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            Else
                strSql = "UPDATE Articulos SET numTarifa3=ROUND(numTarifa3,0) " & strFiltros & " AND numTarifa3>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            End If
            objFunciones.ExecuteSql(strSql)

            ' Same threshold rounding for numTarifa4.
            If strFiltros = "" Then
                strSql = "UPDATE Articulos SET numTarifa4=ROUND(numTarifa4,0) WHERE numTarifa4>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            Else
                strSql = "UPDATE Articulos SET numTarifa4=ROUND(numTarifa4,0) " & strFiltros & " AND numTarifa4>" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(txtImporteMinimo.EditValue)), False)
            End If
            objFunciones.ExecuteSql(strSql)
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the affected tariff from the base tariff and then applies one percentage to it. The
    ''' column names are chosen by matching the combo texts against the label captions set in Load.
    ''' </summary>
    Private Sub cmdCalcular_Click(sender As Object, e As EventArgs) Handles cmdCalcular.Click
        Dim intResp As MsgBoxResult
        Dim strTarifa As String
        Dim strSql As String
        Dim strFiltros As String
        Dim strTarifaBase As String
        Dim strTarifaAfectada As String

        intResp = objMsgBoxVoz.Show("¿Desea Cambiar las Tarifas?", False, True, False, "", "")
        If intResp = MsgBoxResult.No Then Exit Sub

        ' Base and affected must differ. Otherwise the affected combo is reopened and nothing is
        ' written.
        If cboTarifaAfectada.Text = cboTarifaBase.Text Then
            objMsgBoxVoz.Show("Debe Seleccionar tarifas Diferentes", False, False, False, "", "")
            cboTarifaAfectada.ShowPopup()
            Exit Sub
        End If

        ' Same filter construction as in cmdAceptar_Click.
        If chkFiltros.Checked Then
            If slueFamilias.EditValue <> "" Then strFiltros = " WHERE strCodFamilia='" & Replace(CStr(slueFamilias.EditValue), "'", "''") & "' "
            If slueSubFamilias.EditValue <> "" Then
                If strFiltros = "" Then
                    strFiltros = " WHERE strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                Else
                    strFiltros = strFiltros & " AND strCodSubFamilia='" & Replace(CStr(slueSubFamilias.EditValue), "'", "''") & "' "
                End If
            End If
            If objFunciones.QuitarNuloN(slueProveedor.EditValue) > 0 Then
                If strFiltros = "" Then
                    strFiltros = " WHERE numCdProveedor=" & CLng(slueProveedor.EditValue)
                Else
                    strFiltros = strFiltros & " AND numCdProveedor=" & CLng(slueProveedor.EditValue)
                End If
            End If
        End If

        strTarifaBase = cboTarifaBase.Text
        ' Select Case takes the first label whose text equals the selection, so two identical
        ' captions would both map to the lower-numbered column. With no match, strTarifa stays
        ' Nothing, which compares equal to "" below.
        Select Case strTarifaBase
            Case lblT0.Text
                strTarifa = "numPVP"
            Case lblT1.Text
                strTarifa = "numTarifa1"
            Case lblT2.Text
                strTarifa = "numTarifa2"
            Case lblT3.Text
                strTarifa = "numTarifa3"
            Case lblT4.Text
                strTarifa = "numTarifa4"
        End Select
        If strTarifa = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar la Tarifa Base", False, False, False, "", "")
            cboTarifaBase.ShowPopup()
            Exit Sub
        End If

        ' The affected text is mapped the same way.
        Select Case cboTarifaAfectada.Text
            Case lblT0.Text
                strTarifaAfectada = "numPVP"
            Case lblT1.Text
                strTarifaAfectada = "numTarifa1"
            Case lblT2.Text
                strTarifaAfectada = "numTarifa2"
            Case lblT3.Text
                strTarifaAfectada = "numTarifa3"
            Case lblT4.Text
                strTarifaAfectada = "numTarifa4"
        End Select

        ' The affected column is snapshotted into its Ultimo column before being overwritten.
        ' strFiltros begins with a space, so it can follow the column name directly.
        strSql = "UPDATE Articulos SET " & strTarifaAfectada & "Ultimo=" & strTarifaAfectada & strFiltros
        objFunciones.ExecuteSql(strSql)

        ' Copies the base value into the affected column. The percentage step below then works on
        ' that copied value.
        strSql = "UPDATE Articulos SET " & strTarifaAfectada & "=" & strTarifa & strFiltros
        objFunciones.ExecuteSql(strSql)

        ' Option 0 adds and any other option subtracts. For example, a base numPVP of 50 with 20%
        ' gives an affected value of 50 + 50*20/100 = 60, or 40 when subtracting.
        If RadioGroup5.SelectedIndex = 0 Then
            strSql = "UPDATE Articulos SET " & strTarifaAfectada & "=" & strTarifaAfectada & " + " & strTarifaAfectada & "*" & objFunciones.PuntosXComas(CSng(txtPorcentaje.EditValue), False) & "/100 " & strFiltros
        Else
            strSql = "UPDATE Articulos SET " & strTarifaAfectada & "=" & strTarifaAfectada & " - " & strTarifaAfectada & "*" & objFunciones.PuntosXComas(CSng(txtPorcentaje.EditValue), False) & "/100 " & strFiltros
        End If
        objFunciones.ExecuteSql(strSql)

        ' Unlike cmdAceptar_Click, this rounds all five columns with no minimum threshold, within
        ' the same filter.
        If chkRedondear.Checked Then
            strSql = "UPDATE Articulos SET numPVP=ROUND(numPVP,0), numTarifa1=ROUND(numTarifa1,0), numTarifa2=ROUND(numTarifa2,0), numTarifa3=ROUND(numTarifa3,0), numTarifa4=ROUND(numTarifa4,0) " & strFiltros
            objFunciones.ExecuteSql(strSql)
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' The filter panel is only usable while filtering is enabled. The button handlers still check
    ''' chkFiltros themselves rather than relying on the panel state.
    ''' </summary>
    Private Sub chkFiltros_CheckedChanged(sender As Object, e As EventArgs) Handles chkFiltros.CheckedChanged
        If chkFiltros.Checked Then
            PanelControl.Enabled = True
        Else
            PanelControl.Enabled = False
        End If
    End Sub
End Class
