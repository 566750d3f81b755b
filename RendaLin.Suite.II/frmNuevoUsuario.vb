''' <summary>
''' Collects and saves a new user record in ConfiguracionUsuarios. On load the form fills the
''' delegation lookup and the department and category lists, and shows a proposed id. On save it
''' checks the required fields in order and takes a fresh id. It then builds one INSERT from the
''' typed values plus fixed defaults, runs it, and closes. A separate password box (txtClaveAdmin)
''' unlocks the form: Enter checks the text against the stored passwords of ADMINISTRADOR users and
''' hides pcClaveAdmi on a match.
''' </summary>
Public Class frmNuevoUsuario

    Private Sub frmNuevoUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        Call LlenarCombos()

        'Buscamos el siguiente número id de la tabla ConfiguracionUsuarios
        txtCodigo.Text = objFunciones.ContadorPorMaximo("ConfiguracionUsuarios", "numIdUsuario")
        ' The id shown here is only a preview; the save routine reads it again, so another user
        ' saved in between changes the number actually stored.
        txtUsuario.Focus()
    End Sub

    Sub LlenarCombos()
        'DEPARTAMENTO DE USUARIO
        cboDepartamento.Properties.Items.Clear()
        cboDepartamento.Properties.Items.Add("ADMINISTRACIÓN")
        cboDepartamento.Properties.Items.Add("ALMACEN")
        cboDepartamento.Properties.Items.Add("ALQUILER")
        cboDepartamento.Properties.Items.Add("COMERCIAL")
        cboDepartamento.Properties.Items.Add("COMPRAS")
        cboDepartamento.Properties.Items.Add("CONTABILIDAD")
        cboDepartamento.Properties.Items.Add("GERENCIA")
        cboDepartamento.Properties.Items.Add("GESTIÓN")
        cboDepartamento.Properties.Items.Add("IMPORTACIÓN")
        cboDepartamento.Properties.Items.Add("PRODUCCIÓN")
        cboDepartamento.Properties.Items.Add("S.A.T.")
        cboDepartamento.Properties.Items.Add("T.P.V.")
        cboDepartamento.Properties.Items.Add("VENTAS")
        ' Both lists are cleared before filling, so calling this again does not duplicate items,
        ' and index 0 preselects ADMINISTRACIÓN and USUARIO.
        cboDepartamento.SelectedIndex = 0

        'CATEGORIA DE USUARIO
        cboCategoria.Properties.Items.Clear()
        cboCategoria.Properties.Items.Add("USUARIO")
        cboCategoria.Properties.Items.Add("SUPERVISOR")
        cboCategoria.Properties.Items.Add("ADMINISTRADOR")
        cboCategoria.Properties.Items.Add("INVITADO")
        cboCategoria.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first empty field, showing its message and moving focus
    ''' or opening that field's popup, so nothing is inserted until all five are filled.
    ''' </summary>
    Private Sub nbGuardar_Click(sender As Object, e As EventArgs) Handles nbGuardar.Click
        'Comprobamos los datos del usuario
        If txtUsuario.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre de Usuario", False, False, False, "", "")
            txtUsuario.Focus()
            Exit Sub
        End If
        If slueAlmacen.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Delegación", False, False, False, "", "")
            slueAlmacen.ShowPopup()
            Exit Sub
        End If
        If cboDepartamento.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Departamento", False, False, False, "", "")
            cboDepartamento.ShowPopup()
            Exit Sub
        End If
        If cboCategoria.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Categoría", False, False, False, "", "")
            cboCategoria.ShowPopup()
            Exit Sub
        End If
        If txtContraUsu.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Contraseña", False, False, False, "", "")
            txtContraUsu.Focus()
            Exit Sub
        End If

        'Volvemos a buscar el siguiente número id justo antes de guardar
        txtCodigo.Text = objFunciones.ContadorPorMaximo("ConfiguracionUsuarios", "numIdUsuario")

        'Preparamos el sql de INSERT
        Dim Campos = "numIdUsuario" : Dim Valores = txtCodigo.Text
        ' Campos and Valores grow in step, one column and one value per line. Each text value is
        ' wrapped in single quotes with inner quotes doubled, so O'Neil is written as 'O''Neil'.
        ' The id is appended unquoted as a number.
        Campos &= ",strUsuario" : Valores &= ",'" & Replace(objFunciones.QuitarNulo(txtUsuario.Text), "'", "''") & "'"
        Campos &= ",strDepartamento" : Valores &= ",'" & Replace(objFunciones.QuitarNulo(cboDepartamento.Text), "'", "''") & "'"
        Campos &= ",strCategoria" : Valores &= ",'" & Replace(objFunciones.QuitarNulo(cboCategoria.Text), "'", "''") & "'"
        Campos &= ",strClave" : Valores &= ",'" & Replace(objFunciones.QuitarNulo(txtContraUsu.Text), "'", "''") & "'"
        ' The delegation stored is the lookup's EditValue, the selected key, rather than its
        ' displayed Text; the earlier check tested only Text.
        Campos &= ",numAlmaPredetV" : Valores &= ",'" & Replace(objFunciones.QuitarNulo(slueAlmacen.EditValue), "'", "''") & "'"
        ' From here on the values are fixed defaults for every new user rather than form input.
        Campos &= ",bMostrarSTGrid" : Valores &= ",1"
        Campos &= ",bOCIgualarAlPedido" : Valores &= ",1"
        Campos &= ",sOrdenDocuRejilla" : Valores &= ",'Número Documento'"
        Campos &= ",numCdCaja" : Valores &= ",1"
        Campos &= ",sRutaPDF" : Valores &= ",'C:\Temp'"
        Campos &= ",sOrdenDetailDoc" : Valores &= ",'Renumeración'"
        Campos &= ",strFuenteRejilla" : Valores &= ",'Segoe UI'"
        Campos &= ",numFuenteSizeRejilla" : Valores &= ",9"

        ' Every menu tab flag starts at 1, and bolConectado starts at 0.
        Campos &= ",bolTabFicheros" : Valores &= ",1"
        Campos &= ",bolTabAlmacen" : Valores &= ",1"
        Campos &= ",bolTabFacturacion" : Valores &= ",1"
        Campos &= ",bolTabContabilidad" : Valores &= ",1"
        Campos &= ",bolTabEstadisticas" : Valores &= ",1"
        Campos &= ",bolTabUtilidades" : Valores &= ",1"
        Campos &= ",bolTabHerramientas" : Valores &= ",1"
        Campos &= ",bolTabCalendarios" : Valores &= ",1"
        Campos &= ",bolTabGPS" : Valores &= ",1"
        Campos &= ",bolTabCRM" : Valores &= ",1"
        Campos &= ",bolTabInformes" : Valores &= ",1"
        Campos &= ",bolConectado" : Valores &= ",0"

        ' The column list and value list must keep the same count and order; adding a column on
        ' one side only breaks the INSERT.
        Dim Sql = "INSERT INTO ConfiguracionUsuarios (" & Campos & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(Sql)

        'Cerramos el form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only Enter triggers the check; other keys just type into the box.
    ''' </summary>
    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim ResultadoClaveAdmi = ControlClaveAdmin()
            'En caso de ser Contraseña correcta, cierro el control
            If ResultadoClaveAdmi = True Then
                ' A correct administrator password hides pcClaveAdmi; a wrong one leaves it shown
                ' with the box already cleared by ControlClaveAdmin.
                pcClaveAdmi.Visible = False
            Else
                txtClaveAdmin.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when at least one ADMINISTRADOR row has exactly the typed password. With an
    ''' empty box nothing is queried or shown and the function returns the Boolean default, False.
    ''' </summary>
    Function ControlClaveAdmin() As Boolean
        If txtClaveAdmin.Text <> "" Then
            ' The typed password has its single quotes doubled before it goes into the WHERE
            ' clause, matching how the save routine writes strClave.
            Dim sSQL = "SELECT strClave FROM ConfiguracionUsuarios" &
                " WHERE strCategoria='ADMINISTRADOR' AND strClave='" & Replace(txtClaveAdmin.Text, "'", "''") & "'"
            Dim Dr = objFunciones.LlenarDataTable(sSQL)
            If Dr.Rows.Count > 0 Then
                ControlClaveAdmin = True
            Else
                objMsgBoxVoz.Show("Clave Incorrecta.", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                txtClaveAdmin.Focus()
                ControlClaveAdmin = False
            End If
        End If
    End Function

End Class
