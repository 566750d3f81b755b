''' <summary>
''' Renumbers supplier codes in the database, either all suppliers in one pass from a chosen start
''' code or one selected supplier to a free code, depending on the tab page selected when the button
''' is clicked. Each renumbering rewrites the supplier code in the listed document, bank, cash,
''' due-date and discount tables. It also builds a new ledger subaccount string, "40" for ordinary
''' suppliers or "41" for creditors, zero-padded to the configured account length. The journal and
''' subaccount records are then moved from the old account to the new one. The highest existing code
''' is shown on load and refreshed after each run, and every statement is built by string
''' concatenation and run one at a time through objFunciones.ExecuteSql.
''' </summary>
Public Class RenumerarProveedores

    Private Sub Cambiar()
        ' Requiring the start code to be at least the current highest code puts every new code
        ' (start + 1, start + 2, ...) above all existing codes, so no renumbered supplier can
        ' collide with one not yet processed. An equal value passes this check.
        If txtCodigo.EditValue < txtCodigoMasAlto.EditValue Then
            objMsgBoxVoz.Show("El Código Inicial Debe ser Mayor que el Código Más Alto", False, False, False, "", "")
            txtCodigo.Focus()
        Else
            CambiaTodosLosCodigos()
            ' Re-read so the display shows the new highest code, which is the start code plus the
            ' number of suppliers.
            txtCodigoMasAlto.EditValue = objFunciones.LlenarDataTable("SELECT MAX(numCdProveedor) AS nCodigo FROM Proveedores").Rows(0)("nCodigo")
        End If
    End Sub

    Private Sub CambiaTodosLosCodigos()
        Dim strAux As String
        Dim nNuevoCodigo As Long
        Dim nCdViejo As Long
        Dim nCuantos As Long
        Dim sSql As String
        Dim dtVentas As DataTable
        Dim drow As DataRow
        Dim editSubcta As New DevExpress.XtraEditors.TextEdit

        ' Rows are read once up front in code order, so drow keeps each supplier's old code and
        ' old account even after its Proveedores row is rewritten below.
        sSql = "SELECT bolAcreedor, numCdProveedor, strCtaContable, strNif, strNombre FROM Proveedores ORDER BY numCdProveedor"
        dtVentas = objFunciones.LlenarDataTable(sSql)
        If dtVentas.Rows.Count > 0 Then
            drow = dtVentas.Rows(0)
            For Each drow In dtVentas.Rows
                ' nCuantos runs 1..N, so with txtCodigo = 500 and suppliers 3, 7 and 12, they
                ' become 501, 502 and 503 in that order.
                nCuantos = nCuantos + 1
                lblInfo1.Text = "Renumerando Proveedor " & nCuantos & " de " & dtVentas.Rows.Count
                ' Lets the progress label repaint while the loop keeps the UI thread busy.
                Application.DoEvents()
                nCdViejo = drow("numCdProveedor")
                nNuevoCodigo = txtCodigo.EditValue + nCuantos

                editSubcta.Text = ""
                ' Str of a positive number includes a leading space, hence the extra -1. With
                ' DigitosConta = 8 and code 501, Len(Str(501)) is 4, the padding is 8 - 1 - 4 = 3
                ' zeros, and the result is "41000501" for a creditor or "40000501" otherwise,
                ' exactly 8 characters.
                If drow("bolAcreedor") = True Then
                    editSubcta.Text = ("41" + editSubcta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(nNuevoCodigo)), "0"c) & nNuevoCodigo)
                Else
                    editSubcta.Text = ("40" + editSubcta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(nNuevoCodigo)), "0"c) & nNuevoCodigo)
                End If
                strAux = editSubcta.Text
                editSubcta.Text = ""

                'Actualización de Albaranes
                objFunciones.ExecuteSql("UPDATE AlbProveedores SET numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
                ' Each statement matches rows by the old code, and because all new codes exceed
                ' all old ones, rows already moved to a new code are never matched again by a
                ' later supplier's old code. The strTipo, sTipo and strTipoDocu filters limit
                ' shared tables to supplier rows.
                objFunciones.ExecuteSql("UPDATE BancosProveedores SET numCPRTA=" & nNuevoCodigo & " WHERE numCPRTA=" & nCdViejo & " AND strTipo='Proveedor'")
                objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Pago'")
                ' Cash payment rows and the Proveedores row take the new account string as well as
                ' the new code.
                objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & nNuevoCodigo & ", strCuentaConta='" & strAux & "' WHERE numCodigo=" & nCdViejo & " AND bolPago=1")
                objFunciones.ExecuteSql("UPDATE Proveedores SET numCdProveedor=" & nNuevoCodigo & ", strCtaContable='" & strAux & "' WHERE numCdProveedor=" & nCdViejo)
                objFunciones.ExecuteSql("UPDATE ConProve SET numCdProve=" & nNuevoCodigo & " WHERE numCdProve=" & nCdViejo)
                objFunciones.ExecuteSql("UPDATE PreProveedores Set numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
                objFunciones.ExecuteSql("UPDATE PedProveedores SET numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
                objFunciones.ExecuteSql("UPDATE FacProveedores SET numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
                objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & nNuevoCodigo & " WHERE numCodCliPro=" & nCdViejo & " AND (strTipoDocu='Ped_Compra' OR strTipoDocu='Pre_Compra')")
                objFunciones.ExecuteSql("UPDATE DomRecoProv SET numIdProve=" & nNuevoCodigo & " WHERE numIdProve=" & nCdViejo)
                objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo & " AND sTipo='Proveedor'")
                objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Proveedor'")
                objFunciones.ExecuteSql("UPDATE VtosAgruPro SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo)
                objFunciones.ExecuteSql("UPDATE VtosProveedores SET numCdProveedor=" & nNuevoCodigo & " WHERE numCdProveedor=" & nCdViejo)

                'Cambio el codigo en el Diario Historico
                objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & strAux & "' WHERE subcta='" & drow("strCtaContable") & "'")
                ' Journal entries are matched on the old account as text, both as the main
                ' subaccount (subcta, previous statement) and as the counterpart (contra).
                objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & strAux & "' WHERE contra='" & drow("strCtaContable") & "'")
                objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & strAux & "' WHERE cod='" & drow("strCtaContable") & "'")

                'Sustituyo la Subcuenta por la Nueva
                objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & drow("strCtaContable") & "'")
                ' The old subaccount row was deleted just before, and a fresh one is inserted for
                ' the new code with the supplier's name, so no other column of the old SubCuentas
                ' row is carried over.
                Call AltaSubCuentaProveedor(nNuevoCodigo, drow("strNombre"), drow("bolAcreedor"))
            Next
        End If
        ' Shown even when there were no suppliers to renumber.
        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Builds the account number arithmetically rather than by string padding. With DigitosConta =
    ''' 8 the base is "41000000" (or "40000000"), converted to 41000000, and adding Codigo "501"
    ''' gives 41000501, matching the string built in CambiaTodosLosCodigos for the same code. Codigo
    ''' arrives as a String and is converted implicitly in the addition. The epigraph is the first
    ''' two digits, "41" or "40", and bolNoEditar is stored as 1.
    ''' </summary>
    Public Sub AltaSubCuentaProveedor(ByVal Codigo As String, ByVal Titulo As String, ByVal bAcreedor As Boolean)
        Dim strSql As String
        Dim editSubcta As New DevExpress.XtraEditors.TextEdit

        editSubcta.Text = ""
        If bAcreedor = True Then
            editSubcta.Text = ("41" + editSubcta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2, "0"c))
        Else
            editSubcta.Text = ("40" + editSubcta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2, "0"c))
        End If

        Dim nAux As Long = editSubcta.Text
        nAux = nAux + Codigo
        strSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & nAux & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Microsoft.VisualBasic.Left(CStr(nAux), 2) & "')"
        objFunciones.ExecuteSql(strSql)

    End Sub

    ''' <summary>
    ''' Fills the supplier lookup keyed on numCdProveedor and shows the current highest code for the
    ''' bulk start-code check.
    ''' </summary>
    Private Sub RenumerarProveedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        Dim strSql As String
        Dim dtVentas As DataTable
        Dim drow As DataRow

        objSlueGrid.CargarCliPro(slueDeProveedorView, slueDeProveedor, "Proveedores", "numCdProveedor", False)
        strSql = "SELECT MAX(numCdProveedor) AS nCodigo FROM Proveedores"
        dtVentas = objFunciones.LlenarDataTable(strSql)
        If dtVentas.Rows.Count > 0 Then
            drow = dtVentas.Rows(0)
            txtCodigoMasAlto.EditValue = drow("nCodigo")
        End If
    End Sub

    ''' <summary>
    ''' Renumbers only the supplier picked in the lookup to the code in txtCodigoNuevo. It first
    ''' checks that a supplier is selected, that the new code is nonzero, and that
    ''' objFunciones.Vinculo returns 0 for that code in Proveedores.numCdProveedor, since a nonzero
    ''' result is treated as the code being taken.
    ''' </summary>
    Private Sub Renumerar()
        Dim nNuevoCodigo As Long
        Dim numCodigoViejo As Long
        Dim filaElemento As Object
        Dim reg As DataRowView

        If slueDeProveedor.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
            slueDeProveedor.ShowPopup()
            Exit Sub
        End If

        If txtCodigoNuevo.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Código Nuevo", False, False, False, "", "")
            txtCodigoNuevo.Focus()
            Exit Sub
        Else
            nNuevoCodigo = objFunciones.Vinculo("Proveedores", "numCdProveedor", "numCdProveedor", txtCodigoNuevo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
            If nNuevoCodigo <> 0 Then
                objMsgBoxVoz.Show("El Código NO está Libre", False, False, False, "", "")
                txtCodigoNuevo.EditValue = 0
                txtCodigoNuevo.Focus()
                Exit Sub
            End If
        End If

        filaElemento = slueDeProveedor.Properties.GetRowByKeyValue(slueDeProveedor.EditValue)
        reg = filaElemento
        ' The old code is read from the first column of the lookup's underlying row rather than
        ' from EditValue.
        numCodigoViejo = CStr(reg.Row.ItemArray(0))
        Call CambiarCodigoProveedor(numCodigoViejo)
        ' The lookup is reloaded and reopened so the next supplier can be picked, and the new-code
        ' box is reset to 0 so it must be entered again.
        txtCodigoMasAlto.EditValue = objFunciones.LlenarDataTable("SELECT MAX(numCdProveedor) AS nCodigo FROM Proveedores").Rows(0)("nCodigo")
        txtCodigoNuevo.EditValue = 0
        objSlueGrid.CargarCliPro(slueDeProveedorView, slueDeProveedor, "Proveedores", "numCdProveedor", False)
        slueDeProveedor.ShowPopup()

    End Sub

    ''' <summary>
    ''' Runs the same updates as one iteration of CambiaTodosLosCodigos, but with the code from
    ''' txtCodigoNuevo, and does nothing if no supplier has nCdViejo. Unlike the bulk path, the new
    ''' code may be lower than other codes; only Renumerar's check against Proveedores guards
    ''' against a clash.
    ''' </summary>
    Private Sub CambiarCodigoProveedor(ByVal nCdViejo As Long)
        Dim strAux As String
        Dim nNuevoCodigo As Long
        Dim strSql As String
        Dim dtVentas As DataTable
        Dim drow As DataRow
        Dim editSubcta As New DevExpress.XtraEditors.TextEdit

        strSql = "SELECT bolAcreedor, numCdProveedor, strCtaContable, strNif, strNombre FROM Proveedores WHERE numCdProveedor=" & nCdViejo

        dtVentas = objFunciones.LlenarDataTable(strSql)
        If dtVentas.Rows.Count > 0 Then
            drow = dtVentas.Rows(0)
            nNuevoCodigo = txtCodigoNuevo.EditValue
            nCdViejo = drow("numCdProveedor")

            editSubcta.Text = ""
            ' Same padding rule as the bulk path: code 25 with DigitosConta = 8 gives 8 - 1 - 3 =
            ' 4 zeros, so "40000025" or "41000025".
            If drow("bolAcreedor") = True Then
                editSubcta.Text = ("41" + editSubcta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(nNuevoCodigo)), "0"c) & nNuevoCodigo)
            Else
                editSubcta.Text = ("40" + editSubcta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(nNuevoCodigo)), "0"c) & nNuevoCodigo)
            End If
            strAux = editSubcta.Text

            'Actualización de Albaranes
            objFunciones.ExecuteSql("UPDATE AlbProveedores SET numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE BancosProveedores SET numCPRTA=" & nNuevoCodigo & " WHERE numCPRTA=" & nCdViejo & " AND strTipo='Proveedor'")
            objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Pago'")
            objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & nNuevoCodigo & ", strCuentaConta='" & strAux & "' WHERE numCodigo=" & nCdViejo & " AND bolPago=1")
            objFunciones.ExecuteSql("UPDATE Proveedores SET numCdProveedor=" & nNuevoCodigo & ", strCtaContable='" & strAux & "' WHERE numCdProveedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE ConProve SET numCdProve=" & nNuevoCodigo & " WHERE numCdProve=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PreProveedores Set numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PedProveedores SET numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE FacProveedores SET numCdProvedor=" & nNuevoCodigo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & nNuevoCodigo & " WHERE numCodCliPro=" & nCdViejo & " AND (strTipoDocu='Ped_Compra' OR strTipoDocu='Pre_Compra')")
            objFunciones.ExecuteSql("UPDATE DomRecoProv SET numIdProve=" & nNuevoCodigo & " WHERE numIdProve=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo & " AND sTipo='Proveedor'")
            objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Proveedor'")
            objFunciones.ExecuteSql("UPDATE VtosAgruPro SET numCodigo=" & nNuevoCodigo & " WHERE numCodigo=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE VtosProveedores SET numCdProveedor=" & nNuevoCodigo & " WHERE numCdProveedor=" & nCdViejo)

            'Cambio el codigo en el Diario Historico
            objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & strAux & "' WHERE subcta='" & drow("strCtaContable") & "'")
            objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & strAux & "' WHERE contra='" & drow("strCtaContable") & "'")
            ' XSUBCTA is rekeyed here, and the SubCuentas row after it is renamed in place with
            ' UPDATE rather than deleted and reinserted as in the bulk path, so its title and
            ' other columns are kept.
            objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & strAux & "' WHERE cod='" & drow("strCtaContable") & "'")

            'Sustituyo la Subcuenta por la Nueva
            objFunciones.ExecuteSql("UPDATE SubCuentas SET strCodigo='" & strAux & "' WHERE strCodigo='" & drow("strCtaContable") & "'")
        End If
    End Sub

    Private Sub nbRenumerar_Click(sender As Object, e As EventArgs) Handles nbRenumerar.Click
        ' Page 0 runs the bulk renumbering from txtCodigo, and any other page renumbers the single
        ' selected supplier.
        If TabPane.SelectedPageIndex = 0 Then
            Call Cambiar()
        Else
            Call Renumerar()
        End If
    End Sub
End Class
