' Renames an article reference across the database. The user picks the old reference in the
' slueReferencia lookup, which also fills the supplier reference and description boxes, then types
' the new code. ComprobarCodigo looks the new code up in Articulos and writes a status text into
' txtMensaje. Renombrar uses that exact text as its gate, logs the change, then runs
' RenombrarReferencia, which rewrites the code in every listed table and clears the form. The old
' code is read from slueReferencia.Text and the new one from txtNuevaRef.Text throughout.
Imports DevExpress.Spreadsheet
Imports Funciones
Public Class frmRenomRef
    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

#Region " Declaraciones "
#End Region

#Region " Mantenimiento "
    ''' <summary>
    ''' Looks up the typed code in Articulos.strReferencia through objFunciones.Vinculo; an empty
    ''' result counts as free. The outcome is kept only as text in txtMensaje, and Renombrar
    ''' compares those two strings literally, so any change to them here must be made there too.
    ''' </summary>
    Private Sub ComprobarCodigo()
        Dim strCodigo As String

        strCodigo = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtNuevaRef.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        If strCodigo = "" Then
            txtMensaje.Text = "*** CÓDIGO LIBRE ***"
        Else
            txtMensaje.Text = "¡¡¡ EL CÓDIGO YA EXISTE ¡¡¡"
        End If
    End Sub
    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil. Every value concatenated into the statements below goes through it.
    ''' </summary>
    Private Function TextoSql(ByVal strValor As String) As String
        Return Replace(strValor, "'", "''")
    End Function
#End Region

#Region " Eventos Formulario "
    ''' <summary>
    ''' Opens the lookup popup each time the form is activated, so the user starts by choosing the
    ''' old reference.
    ''' </summary>
    Private Sub frmRenomRef_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        slueReferencia.ShowPopup()
    End Sub
    ''' <summary>
    ''' The first load uses CargarReferenciasCustom, but after a rename the lookup is reloaded with
    ''' CargarReferencias.
    ''' </summary>
    Private Sub frmRenomRef_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarReferenciasCustom(slueViewReferencia, slueReferencia)
    End Sub
    ''' <summary>
    ''' Runs the rename only after a fresh check has found the new code free, and only when both the
    ''' old and new codes are filled in.
    ''' </summary>
    Private Sub Renombrar()
        ' Re-checks a code already marked free, so an edit to txtNuevaRef after the last check, or
        ' a code taken since then, is still caught. After this line txtMensaje holds one of the
        ' two check texts unless no check was ever made.
        If txtMensaje.Text = "*** CÓDIGO LIBRE ***" Then ComprobarCodigo()
        If txtMensaje.Text = "¡¡¡ EL CÓDIGO YA EXISTE ¡¡¡" Then
            Exit Sub
        End If

        ' Any other text, such as the empty message at start or after a previous rename, means no
        ' check has been made, so the user is prompted and sent to the check button.
        If txtMensaje.Text <> "*** CÓDIGO LIBRE ***" Then
            objMsgBoxVoz.Show("Compruebe antes el Código", False, False, False, "", "")
            cmdComprobarCod.Focus()
            Exit Sub
        End If

        ' The empty-field tests come after the check, so an empty code can still be checked, but
        ' nothing is renamed with an empty old or new code.
        If txtNuevaRef.Text = "" Then Exit Sub
        If slueReferencia.Text = "" Then Exit Sub
        ' gc1 and gc2 are disabled while the statements run and enabled again when
        ' RenombrarReferencia returns.
        gc1.Enabled = False
        gc2.Enabled = False

        Dim strTextoCC As String
        strTextoCC = "Se Renombró la Referencia " & slueReferencia.Text & " por " & txtNuevaRef.Text
        ' The change log entry is written before RenombrarReferencia starts its transaction, under
        ' the new code and the key "ARTICULO".
        objControlCambios.IncidenciaDirecta(objFunciones.Usuario, UCase("Articulo"), txtNuevaRef.Text, strTextoCC)

        RenombrarReferencia()
        gc1.Enabled = True
        gc2.Enabled = True

        ' Reloads the lookup with an empty filter so it lists the new code instead of the old one.
        objSlueGrid.CargarReferencias(slueViewReferencia, slueReferencia, "")
    End Sub
    ''' <summary>
    ''' Every WHERE reads the old code from slueReferencia.Text, so that text must not change until
    ''' the last statement; the fields are cleared only at the end. The statements run in one
    ''' transaction, rolled back if any of them fails.
    ''' </summary>
    Private Sub RenombrarReferencia()
        Dim dtsAlm As DataTable
        Dim dtrAlm As DataRow
        Dim strSql As String
        ' Snapshot of the shared SQL error counter. At the end, any rise means at least one
        ' statement failed. For example, a count of 3 here and 4 at the end leads to ROLLBACK.
        Dim nErrores As Integer = clsFunciones.ErroresSql
        objFunciones.ExecuteSql("BEGIN TRANSACTION")

        ' The article row gets the new code and a note naming the old code. Its description is
        ' replaced by txtDescripcion, which QueryCloseUp filled from the lookup row and which the
        ' user may have edited.
        strSql = "UPDATE Articulos SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strNotas='Se Renombro la Referencia " & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & " por la Referencia Actual',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE AliasRef SET sReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE sReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        ' Each warehouse has its own stock table named "Almacen" plus its numCdAlmacen value; a
        ' warehouse numbered 2 gives Almacen2. These tables key the article by idArticulo rather
        ' than strReferencia.
        strSql = "SELECT numCdAlmacen FROM Almacenes"
        dtsAlm = objFunciones.LlenarDataTable(strSql)

        ' With no rows in Almacenes the loop is skipped and no warehouse table is touched.
        If dtsAlm.Rows.Count > 0 Then
            For Each dtrAlm In dtsAlm.Rows
                strSql = "UPDATE Almacen" & dtrAlm.Item("numCdAlmacen") & " SET idArticulo='" & TextoSql(txtNuevaRef.Text) & "' WHERE idArticulo='" & TextoSql(slueReferencia.Text) & "'"
                objFunciones.ExecuteSql(strSql)
            Next
        End If

        ' This statement and the eight after it, through ConPreClientes_Versiones, follow one
        ' pattern: new code in strReferencia, the old code kept in strRefFabricante, and the
        ' description replaced.
        strSql = "UPDATE ConPreProveedores SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConPedProveedores SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConAlbProveedores SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConFacProveedores SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConPedClientes SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConAlbClientes SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConFacClientes SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConPreClientes SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConPreClientes_Versiones SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strRefFabricante='" & TextoSql(objFunciones.QuitarNulo(slueReferencia.Text)) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        ' From here on no strRefFabricante is set; each table gets only the new code, plus the
        ' description where it has a strDescripcion column.
        strSql = "UPDATE DtosEspeciales SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "',strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Lotes SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        ' Lotes is updated a second time, matching rows whose strLote equals the old code and
        ' renaming the lot code and its description. It uses a different column from the previous
        ' statement, so the two do not affect each other's WHERE.
        strSql = "UPDATE Lotes SET strLote='" & TextoSql(txtNuevaRef.Text) & "',strDescriLote='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strLote='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE OrdenReparacion SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConAlbClientes_Dev SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Alma_Regula SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Articulos_Ean SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ControlDisponibles SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Lotes_Eans_Relacion SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE MaterialPedido_tmp SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE MaterialPedidoDocs_tmp SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Operarios_Material SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Repre_Muestras SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE SAT_Clientes_MatUtil SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Arti_Prove SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ArticulosImagen SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConAlbClientes_Seg SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConAlbProveedores_Dev SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE ConAlbProveedores_Seg SET strReferencia='" & TextoSql(txtNuevaRef.Text) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        ' The last three statements also pass the new code through QuitarNulo before quoting it.
        strSql = "UPDATE OrdenesCargaEAN SET strReferencia='" & TextoSql(objFunciones.QuitarNulo(txtNuevaRef.Text)) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE CRM_Material SET strReferencia='" & TextoSql(objFunciones.QuitarNulo(txtNuevaRef.Text)) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE Disponibilidad_Incid SET strReferencia='" & TextoSql(objFunciones.QuitarNulo(txtNuevaRef.Text)) & "' ,strDescripcion='" & TextoSql(objFunciones.QuitarNulo(txtDescripcion.Text)) & "' WHERE strReferencia='" & TextoSql(slueReferencia.Text) & "'"
        objFunciones.ExecuteSql(strSql)
        ' Commits only if the error counter is unchanged since the snapshot. Otherwise every
        ' update since BEGIN TRANSACTION is rolled back.
        objFunciones.ExecuteSql(If(clsFunciones.ErroresSql = nErrores, "COMMIT TRANSACTION", "ROLLBACK TRANSACTION"))

        ' The fields are cleared whether the transaction committed or rolled back. Clearing
        ' txtMensaje means the next rename has to pass a new check.
        txtNuevaRef.Text = ""
        slueReferencia.Text = ""
        txtDescripcion.Text = ""
        txtMensaje.Text = ""
    End Sub
    ''' <summary>
    ''' Popup handling is passed to the shared objFunciones.sluePopupIntro helper with the same
    ''' sender and arguments.
    ''' </summary>
    Private Sub slueReferencia_Popup(sender As Object, e As EventArgs) Handles slueReferencia.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' When the popup is about to close, copies strRefProve and strDescripcion from the focused
    ''' lookup row into the form. The description copied here is later written into most of the
    ''' renamed tables. Focus then moves to the new code box.
    ''' </summary>
    Private Sub slueReferencia_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueReferencia.QueryCloseUp
        txtRefProv.Text = objFunciones.QuitarNulo(slueViewReferencia.GetFocusedRowCellValue("strRefProve"))
        txtDescripcion.Text = objFunciones.QuitarNulo(slueViewReferencia.GetFocusedRowCellValue("strDescripcion"))
        txtNuevaRef.Focus()
    End Sub
    ''' <summary>
    ''' Pressing Enter in the new code box runs the same check as the check button.
    ''' </summary>
    Private Sub txtNuevaRef_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNuevaRef.KeyDown
        If e.KeyCode = Keys.Enter Then
            ComprobarCodigo()
        End If
    End Sub
    Private Sub cmdComprobarCod_Click(sender As Object, e As EventArgs) Handles cmdComprobarCod.Click
        ComprobarCodigo()
    End Sub
    ''' <summary>
    ''' The rename button only calls Renombrar, which makes all the checks before anything is
    ''' changed.
    ''' </summary>
    Private Sub nbRenombrar_Click(sender As Object, e As EventArgs) Handles nbRenombrar.Click
        Renombrar()
    End Sub
#End Region

End Class
