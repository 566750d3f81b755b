''' <summary>
''' Renumbers customer codes in the database: either every customer in sequence above a chosen start
''' code, or one selected customer to a new free code, depending on the tab shown when the button is
''' pressed. Both paths write the new numCdCliente on the Clientes row and rebuild its ledger
''' account as "43" plus zero padding plus the code. They then issue one UPDATE per dependent table
''' so that documents, cash movements, bank details, due dates and journal entries follow the new
''' code and account. The bulk path replaces the customer's SubCuentas row by deleting it and
''' inserting a new one through AltaSubCuenta, while the single path renames that row in place.
''' After either path the highest-code box is refreshed from MAX(numCdCliente).
''' </summary>
Public Class frmRenumerarClientes

    ''' <summary>
    ''' Guards the bulk renumbering by requiring a start code no lower than the current highest
    ''' code. Every new code (start plus 1, 2, ...) then lies above all existing codes, so an UPDATE
    ''' keyed on an old code can never hit a row already moved to its new code. A start equal to the
    ''' highest is accepted, because the first new code is then the highest plus 1.
    ''' </summary>
    Private Sub Cambiar()
        If txtCodigo.EditValue < txtCodigoMasAlto.EditValue Then
            objMsgBoxVoz.Show("El Código Inicial Debe ser Mayor que el Código Más Alto", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        RenumerarClientes()

        ' MAX returns one row even when the table is empty, so Rows(0) exists. After a run this
        ' shows the start code plus the number of customers.
        txtCodigoMasAlto.EditValue = objFunciones.LlenarDataTable("SELECT MAX(numCdCliente) AS nCodigo FROM Clientes").Rows(0)("nCodigo")
    End Sub

    ''' <summary>
    ''' Walks every customer in ascending code order and gives the n-th one the code start plus n,
    ''' so the original order is kept. For example, start 1000 with three customers gives 1001, 1002
    ''' and 1003. The Clientes row and all dependent tables are updated for one customer before the
    ''' loop moves to the next.
    ''' </summary>
    Private Sub RenumerarClientes()
        Dim strSQL As String
        Dim tblTablas As DataTable
        Dim NvoDR As DataRow
        Dim Codigo As Long
        Dim lCodigoActualizar As Long
        Dim contador As Long
        Dim strCodigo As String


        Dim txtCtaCorta As New DevExpress.XtraEditors.TextEdit

        strSQL = "SELECT numCdCliente, strCtaContable, strNif, strNombre FROM Clientes ORDER BY numCdCliente"
        tblTablas = objFunciones.LlenarDataTable(strSQL)
        If tblTablas.Rows.Count > 0 Then
            NvoDR = tblTablas.Rows(0)

            For Each NvoDR In tblTablas.Rows
                contador += 1
                lblInfo1.Text = "Renumerando Cliente " & contador & " de " & tblTablas.Rows.Count
                ' DoEvents lets the progress label repaint between customers, since the whole loop
                ' runs inside the button's click handler.
                Application.DoEvents()

                Codigo = NvoDR("numCdCliente")
                lCodigoActualizar = (txtCodigo.EditValue) + contador

                txtCtaCorta.Text = ""
                ' Str puts a leading space before a positive number, so Len counts one extra
                ' character, which makes up for the two characters of "43" against the single 1
                ' subtracted. With DigitosConta 8 and code 501 the padding is 8-1-4 = 3 zeros,
                ' giving "43000501". If the code is longer than the width allows, the count goes
                ' negative and PadRight throws ArgumentOutOfRangeException.
                txtCtaCorta.Text = "43" & txtCtaCorta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(lCodigoActualizar)), "0") & lCodigoActualizar
                strCodigo = txtCtaCorta.Text
                ' The customer row gets the new code and the rebuilt account in one statement.
                ' NvoDR still holds the old account string, which is used further down to find
                ' journal and subaccount rows.
                objFunciones.ExecuteSql("UPDATE Clientes SET numCdCliente=" & lCodigoActualizar & ", strCtaContable='" & strCodigo & "' WHERE numCdCliente=" & Codigo)

                ' Each statement from here moves one table's references from the old code to the
                ' new one. Tables that also hold other kinds of record are restricted by their
                ' type column (strTipo, sTipo, strTipoDocu, bolCobro), so only customer rows
                ' change.
                objFunciones.ExecuteSql("UPDATE CRM_Eventos Set nCdCliente=" & lCodigoActualizar & " WHERE nCdCliente=" & Codigo)

                objFunciones.ExecuteSql("UPDATE PreClientes Set numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)

                objFunciones.ExecuteSql("UPDATE PedClientes SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)

                objFunciones.ExecuteSql("UPDATE AlbClientes SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)

                objFunciones.ExecuteSql("UPDATE FacClientes SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)

                objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & lCodigoActualizar & " WHERE numCodCliPro=" & Codigo & " AND (strTipoDocu='Ped_Venta' OR strTipoDocu='Pre_Venta')")
                objFunciones.ExecuteSql("UPDATE BancosClientes SET numCPRTA=" & lCodigoActualizar & " WHERE numCPRTA=" & Codigo & " AND strTipo='Cliente'")
                objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & lCodigoActualizar & " WHERE numCodigo=" & Codigo & " AND strTipo='Cobro'")
                ' Cash movements carry the account as well as the code, so both are rewritten
                ' together.
                objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & lCodigoActualizar & ", strCuentaConta='" & strCodigo & "' WHERE numCodigo=" & Codigo & " AND bolCobro=1")
                objFunciones.ExecuteSql("UPDATE ConCliente SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE DomEnvioClien SET numIdCliente=" & lCodigoActualizar & " WHERE numIdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & lCodigoActualizar & " WHERE numCodigo=" & Codigo & " AND sTipo='Cliente'")
                objFunciones.ExecuteSql("UPDATE etiquetas SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE EtiTranspo SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & lCodigoActualizar & " WHERE numCodigo=" & Codigo & " AND strTipo='Cliente'")
                objFunciones.ExecuteSql("UPDATE RemCliPagare SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE RemesasCli SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE Ventas_Clientes SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE VtosAgruCli SET numCodigo=" & lCodigoActualizar & " WHERE numCodigo=" & Codigo)
                objFunciones.ExecuteSql("UPDATE VtosClientes SET numCdCliente=" & lCodigoActualizar & " WHERE numCdCliente=" & Codigo)
                ' Journal entries are matched by the old account string, not by code, in both the
                ' subaccount column and the counterpart column.
                objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & strCodigo & "' WHERE subcta='" & NvoDR("strCtaContable") & "'")
                objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & strCodigo & "' WHERE contra='" & NvoDR("strCtaContable") & "'")
                objFunciones.ExecuteSql("UPDATE ClientesArticulos SET numCdCliente='" & lCodigoActualizar & "' WHERE numCdCliente=" & Codigo)
                objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & strCodigo & "' WHERE cod='" & NvoDR("strCtaContable") & "'")
                ' The old subaccount is deleted and a fresh one is inserted under the new code
                ' with the customer's name as title. Columns of the old SubCuentas row other than
                ' these are therefore not carried over.
                objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & NvoDR("strCtaContable") & "'")

                AltaSubCuenta(CStr(lCodigoActualizar), NvoDR("strNombre"))


            Next
        End If

        ' The message appears even when there were no customers to renumber.
        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")

    End Sub
    ''' <summary>
    ''' Inserts one SubCuentas row, marked bolNoEditar=1, for a customer code passed as text. Codigo
    ''' must be numeric, because CDbl raises InvalidCastException on any other text.
    ''' </summary>
    Public Sub AltaSubCuenta(ByVal Codigo As String, ByVal Titulo As String)
        Dim strSQL As String
        Dim txtCtaCorta As New DevExpress.XtraEditors.TextEdit
        Dim lCodigo As Long

        txtCtaCorta.Text = ""
        ' The base account is built from a code of 0, and Codigo is then added to it as a
        ' number. With DigitosConta 8, Str(0) is " 0", giving "43000000",
        ' and code 501 then gives 43000501.
        txtCtaCorta.Text = "43" & txtCtaCorta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(0)), "0") & 0

        lCodigo = CLng(txtCtaCorta.Text)
        ' The Double sum is converted back to Long on assignment. The result matches the account
        ' string that RenumerarClientes builds for the same code.
        lCodigo = lCodigo + CDbl(Codigo)
        ' The epigraph is the first two characters of the account.
        strSQL = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & lCodigo & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Microsoft.VisualBasic.Left(CStr(lCodigo), 2) & "')"
        objFunciones.ExecuteSql(strSQL)
    End Sub

    ''' <summary>
    ''' Prepares the form and loads the customer lookup keyed on numCdCliente, which the
    ''' single-customer change uses. It also shows the current highest code, which Cambiar uses as
    ''' the lower bound for the bulk start code.
    ''' </summary>
    Private Sub frmRenumerarClientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim strSQL As String

        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Clientes", "numCdCliente", False)

        strSQL = "SELECT MAX(numCdCliente) AS nCodigo FROM Clientes"

        Dim tblAlmacen As DataTable
        Dim NvoDR As DataRow
        tblAlmacen = objFunciones.LlenarDataTable(strSQL)
        If tblAlmacen.Rows.Count > 0 Then
            NvoDR = tblAlmacen.Rows(0)
            txtCodigoMasAlto.EditValue = NvoDR("nCodigo")

        End If

    End Sub

    ''' <summary>
    ''' Moves one selected customer to a new code after three checks: a customer is chosen, the new
    ''' code is non-zero, and no Clientes row already uses it. Any non-zero result from
    ''' objFunciones.Vinculo counts as the code being taken.
    ''' </summary>
    Private Sub Renumerar()
        Dim Codigo As Long
        Dim fila As DataRowView

        If slueDeCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueDeCliente.ShowPopup()
            Exit Sub
        End If

        If txtCodigoNuevo.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Código Nuevo", False, False, False, "", "")
            txtCodigoNuevo.Focus()
            Exit Sub
        End If

        Dim lngCodigo As Long
        lngCodigo = objFunciones.Vinculo("Clientes", "numCdCliente", "numCdCliente", txtCodigoNuevo.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
        If lngCodigo <> 0 Then
            objMsgBoxVoz.Show("El Código NO está Libre", False, False, False, "", "")
            txtCodigoNuevo.EditValue = 0
            txtCodigoNuevo.Focus()
            Exit Sub
        End If

        fila = slueDeCliente.Properties.GetRowByKeyValue(slueDeCliente.EditValue)
        ' The old code is read from the first column of the selected lookup row and converted to
        ' Long on assignment.
        Codigo = CStr(fila.Row.ItemArray(0))

        CambiarCodigoCliente(Codigo)

        ' Afterwards the highest code is refreshed and the new-code box is reset to 0. The lookup
        ' is then reloaded so it lists the changed code before it reopens for the next pick.
        txtCodigoMasAlto.EditValue = objFunciones.LlenarDataTable("SELECT MAX(numCdCliente) AS nCodigo FROM Clientes").Rows(0)("nCodigo")

        txtCodigoNuevo.EditValue = 0
        objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Clientes", "numCdCliente", False)

        slueDeCliente.ShowPopup()


    End Sub

    ''' <summary>
    ''' Runs the same set of table updates as RenumerarClientes, but for a single customer, with the
    ''' target code read from txtCodigoNuevo. Nothing is changed when no customer has code nCdViejo.
    ''' </summary>
    Private Sub CambiarCodigoCliente(ByVal nCdViejo As Long)
        Dim strSQL As String
        Dim tblTablas As DataTable
        Dim NvoDR As DataRow
        Dim lCodigoNuevo As Long
        Dim strCodigo As String
        Dim txtCtaCorta As New DevExpress.XtraEditors.TextEdit

        strSQL = "SELECT numCdCliente, strCtaContable, strNif, strNombre FROM Clientes WHERE numCdCliente=" & nCdViejo
        tblTablas = objFunciones.LlenarDataTable(strSQL)
        If tblTablas.Rows.Count > 0 Then
            NvoDR = tblTablas.Rows(0)

            lCodigoNuevo = txtCodigoNuevo.EditValue
            nCdViejo = NvoDR("numCdCliente")

            txtCtaCorta.Text = ""
            ' The account layout is the same as in RenumerarClientes. With DigitosConta 8 and new
            ' code 77, Str gives " 77", so the padding is 8-1-3 = 4 zeros and the account is
            ' "43000077".
            txtCtaCorta.Text = "43" & txtCtaCorta.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(txtCodigoNuevo.EditValue)), "0") & txtCodigoNuevo.EditValue
            strCodigo = txtCtaCorta.Text

            objFunciones.ExecuteSql("UPDATE Clientes SET numCdCliente=" & lCodigoNuevo & ", strCtaContable='" & strCodigo & "' WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE CRM_Eventos Set nCdCliente=" & lCodigoNuevo & " WHERE nCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PreClientes Set numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PedClientes SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE AlbClientes SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE FacClientes SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & lCodigoNuevo & " WHERE numCodCliPro=" & nCdViejo & " AND (strTipoDocu='Ped_Venta' OR strTipoDocu='Pre_Venta')")
            objFunciones.ExecuteSql("UPDATE BancosClientes SET numCPRTA=" & lCodigoNuevo & " WHERE numCPRTA=" & nCdViejo & " AND strTipo='Cliente'")
            objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & lCodigoNuevo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Cobro'")
            objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & lCodigoNuevo & ", strCuentaConta='" & strCodigo & "' WHERE numCodigo=" & nCdViejo & " AND bolCobro=1")
            objFunciones.ExecuteSql("UPDATE ConCliente SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE DomEnvioClien SET numIdCliente=" & lCodigoNuevo & " WHERE numIdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & lCodigoNuevo & " WHERE numCodigo=" & nCdViejo & " AND sTipo='Cliente'")
            objFunciones.ExecuteSql("UPDATE etiquetas SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE EtiTranspo SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & lCodigoNuevo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Cliente'")
            objFunciones.ExecuteSql("UPDATE RemCliPagare SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE RemesasCli SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE Ventas_Clientes SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE VtosAgruCli SET numCodigo=" & lCodigoNuevo & " WHERE numCodigo=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE VtosClientes SET numCdCliente=" & lCodigoNuevo & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & strCodigo & "' WHERE subcta='" & NvoDR("strCtaContable") & "'")
            objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & strCodigo & "' WHERE contra='" & NvoDR("strCtaContable") & "'")
            objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & strCodigo & "' WHERE cod='" & NvoDR("strCtaContable") & "'")
            objFunciones.ExecuteSql("UPDATE ClientesArticulos SET numCdCliente='" & lCodigoNuevo & "' WHERE numCdCliente=" & nCdViejo)
            ' Unlike the bulk path, the existing SubCuentas row is renamed in place, so its title
            ' and other columns are kept.
            objFunciones.ExecuteSql("UPDATE SubCuentas SET strCodigo='" & strCodigo & "' WHERE strCodigo='" & NvoDR("strCtaContable") & "'")
        End If

    End Sub

    ''' <summary>
    ''' Tab page 0 runs the bulk renumbering; any other page runs the single-customer change.
    ''' </summary>
    Private Sub nbRenumerar_Click(sender As Object, e As EventArgs) Handles nbRenumerar.Click
        If TabPane.SelectedPageIndex = 0 Then
            Cambiar()
        Else
            Renumerar()
        End If
    End Sub

    Private Sub slueDeCliente_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles slueDeCliente.CloseUp

    End Sub

    ''' <summary>
    ''' Once the lookup closes, the chosen customer's current code is shown, taken from the first
    ''' column of its row. The label is left unchanged when no row matches the edit value.
    ''' </summary>
    Private Sub slueDeCliente_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueDeCliente.Closed
        Dim fila As DataRowView
        fila = slueDeCliente.Properties.GetRowByKeyValue(slueDeCliente.EditValue)
        If fila IsNot Nothing Then
            lblCodviejo.Text = fila.Row.ItemArray(0)
        End If

    End Sub
End Class
