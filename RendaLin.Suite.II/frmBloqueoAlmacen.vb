''' <summary>
''' Records items taken from a warehouse by barcode into the ArtiBloqueoAlmacen table, shows them in
''' a grid, and keeps the form open until the user's unlock password is typed. Scanning a barcode
''' with Enter, once a name and a place are filled in, inserts a row with quantity 1. If the article
''' asks for quantity confirmation, a quantity box appears instead, and its own Enter does the
''' insert. Every insert reloads the grid through CargarRegistros. A timer keeps blanking the name
''' and place fields. The same password either allows the form to close, clearing the user's lock
''' flag, or deletes every logged row.
''' </summary>
Public Class frmBloqueoAlmacen


    ''' <summary>
    ''' bPrimeraVez stays False until the first grid build and is then passed to CrearColumnasGrid
    ''' on later reloads; bSalir is the only thing that lets Closing go through.
    ''' </summary>
    Dim bPrimeraVez As Boolean, bSalir As Boolean

    Private Sub frmBloqueoAlmacen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        objBuscarGrid.InicializaControlBuscar(Me.GridDetalles, Me.GridDetallesView, Me.Name, Me.CtlBuscarGrid1, True)

        objSlueGrid.CargarAlmacen(Me.slueAlmaDelegacionView, Me.slueAlmaDelegacion, "")

        Me.slueAlmaDelegacion.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        ' A default warehouse of 0 falls back to warehouse 1.
        If Me.slueAlmaDelegacion.EditValue = 0 Then Me.slueAlmaDelegacion.EditValue = 1

        clsColorearRejilla = New clsEventosBANDEDGRID(Me.GridDetallesView, False)
        ' From here on, every tick of Timer1 clears the name and place, so each person has to
        ' enter them again.
        Me.Timer1.Enabled = True
        CargarRegistros()
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An empty scan only puts the focus back; nothing is checked or inserted.
            If Me.txtCodBarras.Text = "" Then
                Me.txtCodBarras.Focus()
                Return
            End If

            If Me.txtNombre.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
                Me.txtNombre.Focus()

                Exit Sub
            End If
            If Me.txtLugar.Text = "" Then
                objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
                Me.txtLugar.Focus()

                Exit Sub
            End If
            ' The barcode is mapped to a reference through Articulos_Ean, and that reference
            ' selects the article's bolConfirCantLaser flag.
            Dim sReferencia As String = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", Me.txtCodBarras.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
            Dim bConfirCant As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "")
            ' The insert is put off until txtCantidad_KeyDown, which reads the barcode still left
            ' in txtCodBarras, so the barcode text must not be cleared here.
            If bConfirCant Then
                lblAvisoRef.Visible = True
                txtCantidad.Visible = True
                lblCantidad.Visible = True
                cmdCancel.Visible = True
                txtCantidad.Focus()

                Exit Sub
            Else
                InsertarLinea(Me.txtCodBarras.Text, 1)
            End If

        End If
        ' These lines run for every key press, not only for Enter.
        Me.txtCodBarras.Visible = True
        Me.txtCodBarras.Focus()

    End Sub

    Private Sub InsertarLinea(ByVal sEan As String, ByVal nCanti As Integer)
        Dim sCmd As String, sQuery As String, sVal As String

        ' The description is found in two steps, barcode to reference and then reference to
        ' description.
        Dim sRef As String = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", sEan, NumTipoDato.Texto, NumTipoDato.Texto, "")
        Dim sDescri As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto, "")

        ' Column names and values are built as two parallel lists, so each column added to sQuery
        ' needs its value added to sVal in the same order.
        sQuery &= "numID"
        Dim nID As Long = objFunciones.Contador("ArtiBloqueoAlmacen", "A")
        sVal = nID

        sQuery &= ",fecFecha"
        ' The date is stored as dd/MM/yyyy text and the time as HH:mm, for example 09:05.
        sVal &= ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sQuery &= ",Hora"
        sVal &= ",'" & Format(Now, "HH:mm") & "'"
        sQuery &= ",strEan"
        ' Single quotes are doubled so that a quote in the barcode stays inside the SQL string
        ' literal.
        sVal &= ",'" & Replace(sEan, "'", "''") & "'"
        sQuery &= ",sRef"
        sVal &= ",'" & objFunciones.QuitarNulo(sRef) & "'"

        sQuery &= ",sDescri"
        sVal &= ",'" & objFunciones.CaracterNoValido(sDescri) & "'"
        sQuery &= ",nCanti"
        ' The quantity is written as a quoted literal, for example '3'.
        sVal &= ",'" & nCanti & "'"

        sQuery &= ",strNombre"
        sVal &= ",'" & objFunciones.CaracterNoValido(Me.txtNombre.Text) & "'"
        sQuery &= ",sLugar"
        sVal &= ",'" & objFunciones.CaracterNoValido(Me.txtLugar.Text) & "'"

        sCmd = "INSERT INTO ArtiBloqueoAlmacen (" & sQuery & ") VALUES (" & sVal & ")"

        objFunciones.ExecuteSql(sCmd)
        ' The barcode is cleared only after the insert, and the grid is rebuilt so the new row
        ' appears.
        Me.txtCodBarras.Text = ""
        CargarRegistros()
    End Sub

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The barcode from the earlier scan and the typed quantity are inserted, then the
            ' prompt controls are hidden again.
            InsertarLinea(Me.txtCodBarras.Text, Me.txtCantidad.EditValue)

            lblAvisoRef.Visible = False
            txtCantidad.Visible = False
            lblCantidad.Visible = False
            cmdCancel.Visible = False

            Me.txtCodBarras.Focus()


        End If
    End Sub

    Private Sub CargarRegistros()
        Dim sSelect As String, diseño As New DiseñoGrid

        ' Every row in the table is loaded, with no filter.
        sSelect = "SELECT numID, fecFecha, strEan, sRef, sDescri, nCanti, strNombre, sLugar, Hora " &
                    "FROM ArtiBloqueoAlmacen  "

        ' Each entry holds a caption, a source field, a width and a type for one grid column.
        diseño.sDatosGridView = {{"Fecha", "fecFecha", "90", "Fecha"},
                                     {"Hora", "Hora", "90", "Hora"},
                                    {"Código de Barras", "strEan", "100", "Texto"},
                                     {"Referencia", "sRef", "100", "Texto"},
                                      {"Descripción", "sDescri", "300", "Texto"},
                                      {"Cantidad", "nCanti", "90", "Entero"},
                                       {"Nombre", "strNombre", "300", "Texto"},
                                       {"Lugar", "sLugar", "300", "Texto"}}
        Me.GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridDetalles, Me.GridDetallesView, "Listado de Material", diseño.sDatosGridView,
                                                "Listado de Material", "ArtiBloqueoAlmacen", sSelect, False, bPrimeraVez, False, False, False, Nothing)

        ' Set only after the first CrearColumnasGrid call, so only that first call gets False.
        bPrimeraVez = True

        Me.GridDetallesView.OptionsView.ShowViewCaption = False

        Me.GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.GridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridDetallesView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
        Me.GridDetalles.Visible = True

        Me.txtCodBarras.Focus()

    End Sub

    Private Sub frmBloqueoAlmacen_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed

    End Sub

    Private Sub frmBloqueoAlmacen_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Any attempt to close is cancelled until the password check sets bSalir.
        If Not bSalir Then
            e.Cancel = True
        End If
    End Sub

    Private Sub txtDesbloqueo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDesbloqueo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The expected password is read from the current user's row in ConfiguracionUsuarios.
            Dim sClave As String = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Entero, NumTipoDato.Texto, "")

            If sClave = Me.txtDesbloqueo.Text Then
                ' bSalir has to be set before Close so that the Closing handler does not cancel
                ' it. The update also clears the user's bBlocSalidasAlma flag.
                bSalir = True
                objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bBlocSalidasAlma=0 WHERE numIdUsuario=" & objFunciones.UsuarioNum)
                Me.Close()
            End If

        End If
    End Sub

    Private Sub cmdCargarTodo_Click(sender As Object, e As EventArgs) Handles cmdCargarTodo.Click

        Dim sClave As String = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Entero, NumTipoDato.Texto, "")

        ' The same per-user password guards the deletion of every logged row; if it doesn't match,
        ' the user is prompted instead.
        If sClave = Me.txtDesbloqueo.Text Then
            objFunciones.ExecuteSql("DELETE FROM ArtiBloqueoAlmacen")
            CargarRegistros()
        Else
            objMsgBoxVoz.Show("Introduzca la Contraseña", False, False, False, "", "")
            Me.txtDesbloqueo.Focus()

        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.txtNombre.Text = ""
        Me.txtLugar.Text = ""
        Me.txtNombre.Focus()
    End Sub

    Private Sub frmBloqueoAlmacen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.txtNombre.Focus()
    End Sub
End Class
