' Form for registering a new client. cmdCrear_Click checks the required fields, then Crear assigns
' the next client code and runs several steps in a fixed order. It logs the new entry, creates the
' client's ledger subaccount, inserts the Clientes row from the form, adds a default shipping
' address, and finally overwrites billing and document settings with the values in
' ValoresPorDefecto. The last two steps update the Clientes row by the code held in txtCodigo, so
' they depend on that row already being written.
Imports Funciones

Public Class frmDarAltaCliente
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs every time the window becomes active, not only the first time, so returning to the form
    ''' always puts the cursor back on the name field.
    ''' </summary>
    Private Sub frmDarAltaCliente_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtNombre.Focus()
    End Sub

    Private Sub frmDarAltaCliente_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")

    End Sub

    Private Sub Crear()
        Dim strSql As String
        ' The new code is stored in txtCodigo first because every later step reads it back from
        ' there: the log entry, the subaccount, the inserted row, the address link and the
        ' default-value update.
        txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Clientes", "numCdCliente")

        strSql = "ALTA" & vbNewLine & txtCodigo.EditValue & " " & txtNombre.Text & "     Fecha: " & Now()
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", CStr(txtCodigo.EditValue), strSql)

        ' The subaccount is built before Crear_Registro, so txtCtaContable already holds the new
        ' account code when the form's fields are written.
        AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)

        objFunciones.Crear_Registro(Me, "Clientes")

        ' This and AsignaValoresDefecto issue UPDATEs keyed on numCdCliente. If run before
        ' Crear_Registro, they would match no row and change nothing.
        AltaDomicilio()

        AsignaValoresDefecto()
    End Sub

    Private Sub AsignaValoresDefecto()
        Dim ds As DataTable
        Dim aL As DataRow
        Dim strSql As String
        Dim strCampos As String = ""
        Dim Valor As String

        strSql = "SELECT * FROM ValoresPorDefecto"
        ds = objFunciones.LlenarDataTable(strSql)
        ' With no rows in ValoresPorDefecto, nothing is updated. Only the first row is read if
        ' there are several.
        If ds.Rows.Count > 0 Then
            aL = ds.Rows(0)

            ' Each text default goes through QuitarNulo and then CaracterNoValido before being
            ' placed between quotes. Source and target column names differ in several pairs, for
            ' example strFormatoPre goes to strFormatoPresu.
            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strRegiIvaC")))
            strCampos = "strRegiIva='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strFormatoPre")))
            strCampos = strCampos & ", strFormatoPresu='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strFormatoPed")))
            strCampos = strCampos & ", strFormatoPedi='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strFormatoAlb")))
            strCampos = strCampos & ", strFormatoAlba='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strFormatoFac")))
            strCampos = strCampos & ", strFormatoFactu='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strSeriePre")))
            strCampos = strCampos & ", strSeriePre='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strSeriePed")))
            strCampos = strCampos & ", strSeriePed='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strSerieAlb")))
            strCampos = strCampos & ", strSerieAlb='" & Valor & "'"

            Valor = objFunciones.CaracterNoValido(objFunciones.QuitarNulo(aL("strSerieFac")))
            strCampos = strCampos & ", strSerieFac='" & Valor & "'"

            ' Numeric defaults go through QuitarNuloN and are written without quotes.
            strCampos = strCampos & ", numCdFormaPago=" & objFunciones.QuitarNuloN(aL("numFormaPagoC"))
            strCampos = strCampos & ", numCdRepresentante=" & objFunciones.QuitarNuloN(aL("numRepresentanteC"))
            strCampos = strCampos & ", numCdTransportista=" & objFunciones.QuitarNuloN(aL("numTransportistaC"))
            strCampos = strCampos & ", numTipoIva=" & objFunciones.QuitarNuloN(aL("numTipoIvaC"))

            strCampos = strCampos & ", numCdAlmacen=" & objFunciones.QuitarNuloN(aL("numAlmacenC"))
            strCampos = strCampos & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(aL("numBancoC"))

            strCampos = strCampos & ", numTarifa=" & objFunciones.QuitarNuloN(aL("numTarifa"))
            strSql = "UPDATE Clientes SET " & strCampos & " WHERE numCdCliente=" & txtCodigo.EditValue
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        ' An empty postal code skips the lookup, so whatever the user typed in the three location
        ' boxes is kept.
        If txtCodPos.Text = "" Then Exit Sub

        ' The column read from CodPos for each box comes from that box's Tag, and the match is on
        ' strCodigo equal to the typed code.
        txtPoblacion.Text = objFunciones.Vinculo("CodPos", txtPoblacion.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.TextoCorto, NumTipoDato.TextoCorto, "")
        txtProvincia.Text = objFunciones.Vinculo("Codpos", txtProvincia.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.TextoCorto, NumTipoDato.TextoCorto, "")
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.TextoCorto, NumTipoDato.TextoCorto, "")

        ' The three checks run one after another, so the country check decides where focus ends.
        ' For example, an empty population with a found country still finishes on txtEmail.
        If Not txtPoblacion.Text = "" Then
            txtEmail.Focus()
        Else
            txtPoblacion.Focus()
        End If
        If Not txtProvincia.Text = "" Then
            txtEmail.Focus()
        Else
            txtProvincia.Focus()
        End If
        If Not txtPais.Text = "" Then
            txtEmail.Focus()
        Else
            txtPais.Focus()
        End If
    End Sub

    Private Sub AltaSubCuenta(ByVal Codigo As String, ByVal Titulo As String)
        ' The box is cleared first because PadRight is applied to its own text, which makes the
        ' padding all zeros. For example, with DigitosConta = 10 and Codigo "57", the width is
        ' 10-2-2 = 6, giving "43" & "000000" & "57" = "4300000057". A code longer than
        ' DigitosConta-2 gives a negative width, and PadRight throws.
        txtCtaContable.Text = ""
        txtCtaContable.Text = "43" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0") & Codigo

        Dim strSql As String
        ' Any existing subaccount with the same code is deleted before the insert, so creating a
        ' client over an old code replaces its title rather than duplicating the row.
        strSql = "DELETE FROM SubCuentas WHERE strCodigo='" & txtCtaContable.Text & "'"
        objFunciones.ExecuteSql(strSql)
        ' strEpigrafe receives the first two characters of the account code, which is always the
        ' "43" prefix built above.
        strSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & txtCtaContable.Text & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Strings.Left(txtCtaContable.Text, 2) & "')"
        objFunciones.ExecuteSql(strSql)
    End Sub


    Private Sub AltaDomicilio()
        Dim strSql As String
        strSql = "SELECT * FROM DomEnvioClien WHERE numIdCliente=" & CInt(txtCodigo.EditValue)
        Dim dt As DataTable
        dt = objFunciones.LlenarDataTable(strSql)
        ' An address is created only when the client has none, so calling this again for the same
        ' code adds nothing.
        If dt.Rows.Count = 0 Then
            ' The address id comes from ContadorPorMaximo on DomEnvioClien, which is separate from
            ' the client counter.
            Dim Contador As Object = objFunciones.ContadorPorMaximo("DomEnvioClien", "numIdDomEnvio")
            Dim strCampos As String
            Dim strValores As String

            strCampos = "numIdDomEnvio"
            strValores = Contador
            strCampos = strCampos & ",numIdCliente"
            strValores = strValores & "," & CInt(txtCodigo.EditValue)
            strCampos = strCampos & ",strNombre"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNombre.Text)) & "'"
            strCampos = strCampos & ",strNif"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCif.Text)) & "'"
            strCampos = strCampos & ",strDomici"
            ' Address, population, province and country skip QuitarNulo because cmdCrear_Click has
            ' already rejected empty values for them.
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtDomicilio.Text) & "'"
            strCampos = strCampos & ",strCodPos"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtCodPos.Text)) & "'"
            strCampos = strCampos & ",strPoblaci"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtPoblacion.Text) & "'"
            strCampos = strCampos & ",strProvinc"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtProvincia.Text) & "'"
            strCampos = strCampos & ",strPais"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtPais.Text) & "'"
            strCampos = strCampos & ",strTelefo"
            strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtTel.Text)) & "'"

            strSql = "INSERT INTO DomEnvioClien (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql)

            ' Links the client to the new address so it becomes the client's shipping address.
            strSql = "UPDATE Clientes SET numCdDomiEnvio=" & CInt(Contador) & " WHERE numCdCliente=" & CInt(txtCodigo.EditValue)
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click
        ' The checks run in field order, and the first empty one shows its message, focuses that
        ' field and stops. Crear only runs once all of them pass.
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub
        End If
        If txtDomicilio.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Domicilio", False, False, False, "", "")
            txtDomicilio.Focus()
            Exit Sub
        End If
        If txtCif.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el C.I.F.", False, False, False, "", "")
            txtCif.Focus()
            Exit Sub
        Else
            ' Vinculo returns the strNif of a client whose strNif equals the entered value. A
            ' non-empty result means that CIF is already registered.
            Dim Valor As String = objFunciones.Vinculo("Clientes", "strNif", "strNif", txtCif.Text, NumTipoDato.TextoCorto, NumTipoDato.TextoCorto, "")
            If Not Valor = "" Then
                objMsgBoxVoz.Show("El C.I.F. ya existe, Introduzca otro", False, False, False, "", "")
                txtCif.Focus()
                Exit Sub
            End If
        End If
        If txtCodPos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Código Postal", False, False, False, "", "")
            txtCodPos.Focus()
            Exit Sub
        End If
        If txtPoblacion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Población", False, False, False, "", "")
            txtPoblacion.Focus()
            Exit Sub
        End If
        If txtProvincia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Provincia", False, False, False, "", "")
            txtProvincia.Focus()
            Exit Sub
        End If
        If txtPais.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el País", False, False, False, "", "")
            txtPais.Focus()
            Exit Sub
        End If

        Crear()

        ' The form closes only after Crear has finished all of its database steps.
        Me.Close()
    End Sub

End Class
