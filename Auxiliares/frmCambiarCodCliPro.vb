''' <summary>
''' Merges two customer or supplier records into one. The user picks a table with one of two
''' navigation buttons, then chooses a record to eliminate and a record to keep in two lookup
''' editors. The navigation handlers fill both lookups from the same table and store the table name
''' in sTabla, which Fusionar later reads to choose a branch. Fusionar validates the choices, asks
''' for confirmation, then runs CambioCli or CambioPro. Those routines delete the eliminated record
''' and its subaccount, move its references in the listed tables to the kept code, and move its
''' accounting rows to the kept account.
''' </summary>
Public Class frmCambiarCodCliPro
    ''' <summary>
    ''' Holds "Clientes" or "Proveedores" once a navigation button has been clicked. Before that it
    ''' is Nothing, so Fusionar's messages use the supplier wording and its Select Case runs neither
    ''' merge.
    ''' </summary>
    Public sTabla As String

    Private Sub frmCambiarCodCliPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub Fusionar()
        Dim Resp As MsgBoxResult, sTexto As String
        ' Any value other than "Clientes", including Nothing, produces the supplier wording.
        If sTabla = "Clientes" Then sTexto = "Cliente" Else sTexto = "Proveedor"
        If slueNombreEliminar.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un " & sTexto & " a Eliminar", False, False, False, "", "")
            slueNombreEliminar.ShowPopup()
            Exit Sub
        End If
        If slueNombre.Text = "" Then
            objMsgBoxVoz.Show("Seleccione el " & sTexto & " que Permanecerá", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If
        ' Object.Equals compares the key values themselves, so picking the same record in both
        ' editors is caught even though both texts are filled. The keep editor is then reopened
        ' for a new choice.
        If Object.Equals(slueNombreEliminar.EditValue, slueNombre.EditValue) Then
            objMsgBoxVoz.Show("Seleccione un " & sTexto & " distinto al que se Eliminará", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If
        Resp = objMsgBoxVoz.Show("¿Desea Realizar el Cambio?", False, True, False, "", "")
        ' Only a vbYes answer goes ahead; any other answer leaves the form open with nothing
        ' changed.
        If Resp = vbYes Then
            Select Case sTabla
                Case "Clientes"
                    CambioCli()
                Case "Proveedores"
                    CambioPro()
            End Select
            ' The form closes after a confirmed merge whatever sTabla held, so the same selections
            ' cannot be run a second time.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Works in three phases: read the kept client's account, NIF and name plus the eliminated
    ''' client's account, delete the eliminated client and its subaccount, then rewrite each listed
    ''' table that refers to the eliminated code. Each statement goes through ExecuteSql on its own,
    ''' one after another.
    ''' </summary>
    Private Sub CambioCli()
        Dim sCta As String, sSubCtaE As String, sNombre As String, sNifCif As String
        Dim lClienteG As Long, lClienteE As Long
        Dim oRow As Object

        ' The lookup row is found from the editor's key value, and its first column is taken as
        ' the client code. The CStr result is converted back to Long when it is assigned.
        oRow = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        lClienteG = CStr(DirectCast(oRow, DataRowView).Row.ItemArray(0))
        oRow = slueNombreEliminar.Properties.GetRowByKeyValue(slueNombreEliminar.EditValue)
        lClienteE = CStr(DirectCast(oRow, DataRowView).Row.ItemArray(0))

        ' These four reads must run before the DELETE below, because the eliminated client's
        ' account can no longer be looked up once its row is gone. Doubling single quotes lets
        ' each value sit inside the quoted SQL literals built later, so a value with one
        ' apostrophe is written as two and stored as one.
        sCta = Replace(CStr(objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", lClienteG, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")
        sSubCtaE = Replace(CStr(objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", lClienteE, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")
        sNifCif = Replace(CStr(objFunciones.Vinculo("Clientes", "strNif", "numCdCliente", lClienteG, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")
        sNombre = Replace(CStr(objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", lClienteG, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")

        objFunciones.ExecuteSql("DELETE FROM Clientes WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & sSubCtaE & "'")

        objFunciones.ExecuteSql("UPDATE CRM_Eventos Set nCdCliente=" & lClienteG & " WHERE nCdCliente=" & lClienteE)
        ' These four document tables also receive the kept client's name and NIF, so their stored
        ' header text matches the new owner and not the deleted record.
        objFunciones.ExecuteSql("UPDATE PreClientes Set numCdCliente=" & lClienteG & ",strNomCliente='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE PedClientes SET numCdCliente=" & lClienteG & ",strNomCliente='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE AlbClientes SET numCdCliente=" & lClienteG & ",strNomCliente='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE FacClientes SET numCdCliente=" & lClienteG & ",strNomCliente='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdCliente=" & lClienteE)
        ' The following tables hold rows for both sides, so each update is narrowed to customer
        ' rows. The filters are document type here, strTipo or sTipo in later statements, and the
        ' bolCobro flag in CajaMovi.
        objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & lClienteG & " WHERE numCodCliPro=" & lClienteE & " AND (strTipoDocu='Ped_Venta' OR strTipoDocu='Pre_Venta')")
        objFunciones.ExecuteSql("UPDATE BancosClientes SET numCPRTA=" & lClienteG & " WHERE numCPRTA=" & lClienteE & " AND strTipo='Cliente'")
        objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & lClienteG & " WHERE numCodigo=" & lClienteE & " AND strTipo='Cobro'")
        ' Cash movements also take the kept client's account code, so they stay consistent with
        ' the account rewrite at the end.
        objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & lClienteG & ", strCuentaConta='" & sCta & "' WHERE numCodigo=" & lClienteE & " AND bolCobro=1")
        objFunciones.ExecuteSql("UPDATE ConCliente SET numCdCliente=" & lClienteG & " WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET numIdCliente=" & lClienteG & " WHERE numIdCliente=" & lClienteE)
        objFunciones.ExecuteSql("DELETE FROM DomEnvioClien WHERE numIdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & lClienteG & " WHERE numCodigo=" & lClienteE & " AND sTipo='Cliente'")
        objFunciones.ExecuteSql("UPDATE etiquetas SET numCdCliente=" & lClienteG & " WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE EtiTranspo SET numCdCliente=" & lClienteG & " WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & lClienteG & " WHERE numCodigo=" & lClienteE & " AND strTipo='Cliente'")
        objFunciones.ExecuteSql("UPDATE RemCliPagare SET numCdCliente=" & lClienteG & " WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE RemesasCli SET numCdCliente=" & lClienteG & " WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE Ventas_Clientes SET numCdCliente=" & lClienteG & " WHERE numCdCliente=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE VtosAgruCli SET numCodigo=" & lClienteG & " WHERE numCodigo=" & lClienteE)
        objFunciones.ExecuteSql("UPDATE VtosClientes SET numCdCliente=" & lClienteG & " WHERE numCdCliente=" & lClienteE)

        ' Accounting rows are matched by the eliminated client's account code, not by client
        ' number. The subcta and contra columns are updated in separate statements, so a row
        ' holding the old code in either column is moved, and a row holding it in both is changed
        ' twice.
        objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & sCta & "' WHERE subcta='" & sSubCtaE & "'")
        objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & sCta & "' WHERE contra='" & sSubCtaE & "'")
        objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & sCta & "' WHERE cod='" & sSubCtaE & "'")

        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Mirrors CambioCli for suppliers and adds supplier-only tables such as Arti_Prove, Articulos
    ''' and Marcas. The four lookups still run first, but here the Proveedores and SubCuentas
    ''' deletes come after most of the updates.
    ''' </summary>
    Private Sub CambioPro()
        Dim sCta As String, sSubCtaE As String, sNombre As String, sNifCif As String
        Dim lProveG As Long, lProveE As Long, oRow As Object

        oRow = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        lProveG = CStr(DirectCast(oRow, DataRowView).Row.ItemArray(0))
        oRow = slueNombreEliminar.Properties.GetRowByKeyValue(slueNombreEliminar.EditValue)
        lProveE = CStr(DirectCast(oRow, DataRowView).Row.ItemArray(0))

        sCta = Replace(CStr(objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", lProveG, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")
        sSubCtaE = Replace(CStr(objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", lProveE, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")
        sNifCif = Replace(CStr(objFunciones.Vinculo("Proveedores", "strNif", "numCdProveedor", lProveG, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")
        sNombre = Replace(CStr(objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", lProveG, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")), "'", "''")

        objFunciones.ExecuteSql("UPDATE AlbProveedores SET numCdProvedor=" & lProveG & ",strNomProve='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdProvedor=" & lProveE)
        ' Supplier rows in shared tables are chosen with the purchase document types, strTipo
        ' 'Proveedor' or 'Pago', sTipo 'Proveedor', and the bolPago flag.
        objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & lProveG & " WHERE numCodCliPro=" & lProveE & " AND (strTipoDocu='Ped_Compra' OR strTipoDocu='Pre_Compra')")
        objFunciones.ExecuteSql("UPDATE Arti_Prove SET numCdProve=" & lProveG & " WHERE numCdProve=" & lProveE)
        ' numCdFabricante is set to the kept supplier only on articles whose manufacturer was the
        ' eliminated supplier.
        objFunciones.ExecuteSql("UPDATE Articulos SET numCdProveedor=" & lProveG & " WHERE numCdProveedor=" & lProveE)
        ' Unlike the other statements, this one passes both codes as SqlParameter values through
        ' clsAuxiliares.Ejecutar instead of building them into the SQL text.
        clsAuxiliares.Ejecutar("UPDATE Articulos SET numCdFabricante=@nGuardado WHERE numCdFabricante=@nEliminado", New System.Data.SqlClient.SqlParameter("@nGuardado", lProveG), New System.Data.SqlClient.SqlParameter("@nEliminado", lProveE))
        objFunciones.ExecuteSql("UPDATE BancosProveedores SET numCPRTA=" & lProveG & " WHERE numCPRTA=" & lProveE & " AND strTipo='Proveedor'")
        objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & lProveG & " WHERE numCodigo=" & lProveE & " AND strTipo='Pago'")
        objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & lProveG & ", strCuentaConta='" & sCta & "' WHERE numCodigo=" & lProveE & " AND bolPago=1")
        objFunciones.ExecuteSql("UPDATE ConProve SET numCdProve=" & lProveG & " WHERE numCdProve=" & lProveE)
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET numIdProve=" & lProveG & " WHERE numIdProve=" & lProveE)
        objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & lProveG & " WHERE numCodigo=" & lProveE & " AND sTipo='Proveedor'")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET numCdProvedor=" & lProveG & ",strNomProve='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdProvedor=" & lProveE)
        objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & lProveG & " WHERE numCodigo=" & lProveE & " AND strTipo='Proveedor'")
        objFunciones.ExecuteSql("UPDATE Marcas SET numCdProveedor=" & lProveG & " WHERE numCdProveedor=" & lProveE)
        objFunciones.ExecuteSql("UPDATE PedProveedores SET numCdProvedor=" & lProveG & ",strNomProve='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdProvedor=" & lProveE)
        objFunciones.ExecuteSql("UPDATE PreProveedores SET numCdProvedor=" & lProveG & ",strNomProve='" & sNombre & "', strNifCif='" & sNifCif & "' WHERE numCdProvedor=" & lProveE)
        objFunciones.ExecuteSql("DELETE FROM Proveedores WHERE numCdProveedor=" & lProveE)
        objFunciones.ExecuteSql("DELETE FROM DomRecoProv WHERE numIdProve=" & lProveE)
        objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & sSubCtaE & "'")
        objFunciones.ExecuteSql("UPDATE Compras_Proveedores SET numCdProvedor=" & lProveG & " WHERE numCdProvedor=" & lProveE)
        objFunciones.ExecuteSql("UPDATE VtosAgruPro SET numCodigo=" & lProveG & " WHERE numCodigo=" & lProveE)
        ' Due-date rows take only the kept supplier's name; no NIF column is written here.
        objFunciones.ExecuteSql("UPDATE VtosProveedores SET numCdProveedor=" & lProveG & ",strNombre='" & sNombre & "' WHERE numCdProveedor=" & lProveE)

        ' Ends by moving accounting rows from the eliminated supplier's account code to the kept
        ' one, then reports success without checking how many rows changed.
        objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & sCta & "' WHERE subcta='" & sSubCtaE & "'")
        objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & sCta & "' WHERE contra='" & sSubCtaE & "'")
        objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & sCta & "' WHERE cod='" & sSubCtaE & "'")

        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Switches the form to client mode. Both lookups are reloaded from Clientes keyed on
    ''' numCdCliente and cleared, so a selection from the other mode cannot carry into a merge.
    ''' </summary>
    Private Sub nbCliente_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCliente.ElementClick
        objSlueGrid.CargarCliPro(slueViewNombreEliminar, slueNombreEliminar, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        slueNombreEliminar.Text = ""
        slueNombre.Text = ""
        sTabla = "Clientes"
        ' The other button is reset only under the Calmness and Sharpness palettes, with a text
        ' color chosen for each palette. Under any other palette it keeps whatever colors it had.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbProveedor.Appearance.BackColor = Color.Transparent
            nbProveedor.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbProveedor.Appearance.BackColor = Color.Transparent
            nbProveedor.Appearance.ForeColor = Color.White
        End If
        nbCliente.Appearance.BackColor = Color.LimeGreen
        nbCliente.Appearance.ForeColor = Color.White
        ' The panel with the two editors becomes visible only after a mode is chosen.
        PanelControl1.Visible = True
        lbl1.Text = "Seleccione un CLIENTE para Fusionar  (La ficha se eliminará)"
        lbl2.Text = "Seleccione el CLIENTE que Permanecerá"
    End Sub

    ''' <summary>
    ''' Supplier counterpart of nbCliente_ElementClick; it sets sTabla to the value Fusionar matches
    ''' to run CambioPro.
    ''' </summary>
    Private Sub nbProveedores_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbProveedor.ElementClick
        objSlueGrid.CargarCliPro(slueViewNombreEliminar, slueNombreEliminar, "Proveedores", "numCdProveedor", False)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        slueNombreEliminar.Text = ""
        slueNombre.Text = ""
        sTabla = "Proveedores"
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCliente.Appearance.BackColor = Color.Transparent
            nbCliente.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCliente.Appearance.BackColor = Color.Transparent
            nbCliente.Appearance.ForeColor = Color.White
        End If
        nbProveedor.Appearance.BackColor = Color.LimeGreen
        nbProveedor.Appearance.ForeColor = Color.White
        PanelControl1.Visible = True
        lbl1.Text = "Seleccione un PROVEEDOR para Fusionar  (La ficha se eliminará)"
        lbl2.Text = "Seleccione el PROVEEDOR que Permanecerá"
    End Sub

    Private Sub nbFusionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbFusionar.Click
        ' All validation happens in Fusionar, so a click with empty editors only shows a message
        ' and opens a lookup.
        Fusionar()
    End Sub
End Class
