''' <summary>
''' Keeps a queue of article labels in the Etiquetas table and prints it with a report format chosen
''' from the 'Etiquetas' group of InformesNew. Rows are added either for one picked reference,
''' repeated by the quantity, or for every article of a subfamily. In both cases the price comes
''' from the tariff number in txtTarifa, switching to the VAT-inclusive column when chkMasIva is
''' checked. Each add or empty writes to the database first and then calls CargarRejilla, which
''' rebuilds the grid from a join with Articulos. Deleting selected rows removes them from the table
''' and then from the view without a reload.
''' </summary>
Public Class frmEtiquetas
    Private Sub frmEtiquetas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        Dim Dg As New Funciones.DiseñoGrid
        Dg = Nothing
        Dim Sql As String = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo='Etiquetas'"


        Dg.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"},
                                            {"Descripción", "sDescripcion", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(Dg, slueFormatosView, slueFormatos, Sql, "InformesNew", "Diseños de Etiquetas", 600, 300)

        ' Both members are the report name, so slueFormatos.Text later holds the exact name that
        ' printing passes on.
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"


        ' The reference lookup's focused row supplies the description and price columns read in
        ' slueRef_QueryCloseUp.
        objSlueGrid.CargarReferencias(slueRefView, slueRef, "")
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)

        ' The table is not cleared on load, so labels left in Etiquetas from earlier use appear
        ' straight away.
        CargarRejilla()

    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        ' A zero quantity becomes one label. A negative quantity makes the loop below run zero
        ' times, so nothing is inserted.
        If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1

        Dim NumReg As Integer = txtCantidad.EditValue
        Dim sql As String
        Dim i As Integer
        Dim campos As String
        Dim valores As String
        Dim numId As Long

        ' Each copy is a separate row with numCantidad 1, rather than one row holding the
        ' quantity; a quantity of 3 inserts three rows with three counter values.
        For i = 1 To NumReg

            campos = "numID"
            ' The ID comes from a counter keyed by "Etiquetas" plus the current year. It is
            ' fetched inside the loop so each inserted row gets its own value.
            numId = objFunciones.Contador("Etiquetas" + Format(Now, "yyyy"), "A")
            valores = CStr(numId)
            'Referencia
            campos = campos + ",strReferencia"
            ' Single quotes are doubled so the text can sit inside a SQL string literal; O'Neil is
            ' written as O''Neil.
            valores = valores + ",'" & Replace(slueRef.Text, "'", "''") & "'"
            'Descripcion
            campos = campos + ",strDescripcion"
            valores = valores + ",'" & Replace(objFunciones.QuitarNulo(txtDescripcion.Text), "'", "''") & "'"
            'numCantidad
            campos = campos + ",numCantidad"
            valores = valores + ",1"
            'strEan
            campos = campos + ",strEan"
            valores = valores + ",'" & Replace(txtEan.Text, "'", "''") & "'"
            'numPrecio
            campos = campos + ",numPrecio"
            ' The price goes in unquoted as a number, formatted by objFunciones.PuntosXComas.
            valores = valores + "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)
            'Ubicacion
            campos = campos + ",strUbicacion"
            valores = valores + ",'" & Replace(txtUbicacion.Text, "'", "''") & "'"

            sql = "INSERT INTO Etiquetas (" & campos & ") VALUES (" & valores & ")"
            objFunciones.ExecuteSql(sql)
        Next


        CargarRejilla()

        txtDescripcion.Text = ""
        txtPrecio.EditValue = 0
        txtCantidad.EditValue = 1

        ' The description and price are cleared and the quantity reset before the reference popup
        ' reopens, so the next article can be entered at once.
        slueRef.ShowPopup()

    End Sub

    Private Sub CargarRejilla()

        Dim sql As String

        Dim objDiseñoGrid As New Funciones.DiseñoGrid
        objDiseñoGrid = Nothing


        ' The inner join lists only labels whose strReferencia exists in Articulos; others stay in
        ' the table but are not shown. Description and price come from Etiquetas, while EAN,
        ' family and supplier come from Articulos.
        sql = "SELECT Etiquetas.numID, Etiquetas.strReferencia, Articulos.strUdesMedida, Articulos.strRefProve, Etiquetas.strDescripcion, Etiquetas.numCantidad, Etiquetas.numPrecio, Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.strEan, Articulos.numCdProveedor, Articulos.numPVP, Articulos.numTarifa1, Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4, Articulos.numPVPIvaIclT0 
          FROM Articulos INNER JOIN Etiquetas ON Articulos.strReferencia = Etiquetas.strReferencia"

        ' Each entry is caption, field name, width and column type, in the order the columns are
        ' laid out.
        objDiseñoGrid.sDatosGridView = {{"ID", "numID", "95", "Texto"},
                                        {" ", "imgToolTip", "25", "Object"},
                                        {" ", "imgEvolRefe", "25", "Object"},
                                        {"Referencia", "strReferencia", "95", "Texto"},
                                        {"Referencia Proveedor", "strRefProve", "95", "Texto"},
                                        {"EAN", "strEan", "95", "Texto"},
                                        {"Descripcion", "strDescripcion", "200", "Memo"},
                                        {"Precio", "numPrecio", "90", "Precio"},
                                        {"Precio + IVA", "numPVPIvaIclT0", "90", "Precio"},
                                        {"Familia", "strCodFamilia", "95", "Texto"},
                                        {"SubFamilia", "strCodSubFamilia", "95", "Texto"},
                                        {"Proveedor", "numCdProveedor", "95", "Entero"},
                                        {"Unidad Medida", "strUdesMedida", "95", "Texto"}}

        grdEtiquetas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEtiquetas, grdEtiquetasView, "Etiquetas Articulos", objDiseñoGrid.sDatosGridView, "Listado de Articulos para imprimir Etiquetas", "Etiquetas", sql, False, False, False, False, False, Nothing)

        sql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' Each call attaches a lookup from a master table to the grid column named after the
        ' captions, so codes show with their description.
        objDesignerGridBand.LlenarSlueEnGrid(sql, grdEtiquetasView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)

        sql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sql, grdEtiquetasView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)

        sql = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        objDesignerGridBand.LlenarSlueEnGrid(sql, grdEtiquetasView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor", False, False, False, "", "", 0, False, Nothing)

        sql = "SELECT  strNombre FROM UndMedida"
        objDesignerGridBand.LlenarSlueEnGrid(sql, grdEtiquetasView, "strNombre", "Código", 80, "strNombre", "Unidad Medida", 150, "strUdesMedida", False, False, False, "", "", 0, False, Nothing)

        ' numID is hidden but still loaded, because both delete paths read it from the row.
        grdEtiquetasView.Columns("numID").Visible = False

        ' This check runs only when the grid is rebuilt, so toggling chkMasIva shows or hides the
        ' VAT column only after the next reload.
        If Not chkMasIva.Checked Then grdEtiquetasView.Columns("numPVPIvaIclT0").Visible = False

        txtDescripcion.Text = ""

        grdEtiquetas.Visible = True

    End Sub

    ''' <summary>
    ''' When the reference popup closes, the focused article's description and a price are copied
    ''' in. txtTarifa 0 reads numPVP, and 1 to 4 read numTarifa1 to numTarifa4. With chkMasIva
    ''' checked, the matching numPVPIvaIclT column is read instead; tariff 2 with VAT reads
    ''' numPVPIvaIclT2. Any other tariff value leaves the price unchanged.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp

        txtDescripcion.Text = slueRefView.GetFocusedRowCellValue("strDescripcion")

        Select Case txtTarifa.EditValue
            Case 0
                If chkMasIva.Checked Then
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numPVPIvaIclT0")
                Else
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numPVP")
                End If

            Case 1
                If chkMasIva.Checked Then
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numPVPIvaIclT1")
                Else
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numTarifa1")
                End If

            Case 2
                If chkMasIva.Checked Then
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numPVPIvaIclT2")
                Else
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numTarifa2")
                End If

            Case 3
                If chkMasIva.Checked Then
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numPVPIvaIclT3")
                Else
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numTarifa3")
                End If

            Case 4
                If chkMasIva.Checked Then
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numPVPIvaIclT4")
                Else
                    txtPrecio.EditValue = slueRefView.GetFocusedRowCellValue("numTarifa4")
                End If
        End Select
        txtCantidad.Focus()

    End Sub

    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub



    Private Sub slueFormatos_Popup(sender As Object, e As EventArgs) Handles slueFormatos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub nbImprimir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImprimir.ElementClick
        ' An empty format name stops printing before the grid is checked.
        If slueFormatos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
            Exit Sub
        End If

        ' Printing is refused when the grid shows no rows, which includes labels hidden by the
        ' join with Articulos.
        If grdEtiquetasView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se han Encontrado Articulos", False, False, False, "", "")
            Exit Sub
        Else

            objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " ", False, "")
        End If
    End Sub

    Private Sub grdEtiquetas_KeyDown(sender As Object, e As KeyEventArgs) Handles grdEtiquetas.KeyDown
        If e.KeyCode = Keys.Delete Then
            If grdEtiquetasView.SelectedRowsCount = 0 Then Exit Sub
            ' The selected rows are deleted from the table only after confirmation.
            If grdEtiquetasView.SelectedRowsCount = 1 Then
                ' With one row selected, both the confirmation text and the delete use the focused
                ' row's values.
                Dim resul As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia " & vbCrLf & grdEtiquetasView.GetFocusedRowCellValue("strReferencia") & " " & grdEtiquetasView.GetFocusedRowCellValue("strDescripcion") & ".?", False, True, False, "", "")

                If resul = MsgBoxResult.Yes Then
                    objFunciones.ExecuteSql("DELETE FROM Etiquetas WHERE numID=" & grdEtiquetasView.GetFocusedRowCellValue("numID"))
                Else
                    Exit Sub
                End If
            Else
                Dim resul As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar las " & grdEtiquetasView.SelectedRowsCount & " Referencias seleccionadas.?", False, True, False, "", "")

                If resul = MsgBoxResult.Yes Then
                    ' GetSelectedRows returns row handles. Negative handles are not data rows, so
                    ' they are skipped, and each delete binds numID as a parameter.
                    For Each h As Integer In grdEtiquetasView.GetSelectedRows()
                        If h >= 0 Then
                            clsAuxiliares.Ejecutar("DELETE FROM Etiquetas WHERE numID=@numID", New System.Data.SqlClient.SqlParameter("@numID", grdEtiquetasView.GetRowCellValue(h, "numID")))
                        End If
                    Next
                Else
                    Exit Sub
                End If
            End If


            ' Once the database rows are gone, the same selection is removed from the view instead
            ' of reloading through CargarRejilla.
            If grdEtiquetasView.RowCount = 0 Then Exit Sub
            grdEtiquetasView.DeleteSelectedRows()
            grdEtiquetasView.UpdateCurrentRow()

        End If
    End Sub

    Private Sub nbVaciar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVaciar.ElementClick
        ' Every row in Etiquetas is deleted with no confirmation, and the grid is then reloaded
        ' empty.
        objFunciones.ExecuteSql("DELETE FROM Etiquetas")
        CargarRejilla()
    End Sub

    Private Sub sbAceptar_Click(sender As Object, e As EventArgs) Handles sbAceptar.Click

        ' A missing subfamily does nothing; in VB a Nothing string also compares equal to "".
        Dim strCodSubFamilia As String = slueSubFamilias.EditValue
        If strCodSubFamilia = "" Then Exit Sub

        Dim sql As String
        ' All base and VAT-inclusive price columns are fetched so the loop can pick one per
        ' article from txtTarifa and chkMasIva.
        sql = "SELECT strReferencia,strDescripcion,strEan,numPVP,numTarifa1,numTarifa2,numTarifa3,numTarifa4,numPVPIvaIclT0, numPVPIvaIclT1,                      numPVPIvaIclT2, numPVPIvaIclT3, numPVPIvaIclT4 FROM Articulos WHERE strCodSubFamilia='" & Replace(strCodSubFamilia, "'", "''") & "'"

        Dim dt As DataTable = objFunciones.LlenarDataTable(sql)

        If dt.Rows.Count > 0 Then

            Dim campos As String
            Dim valores As String
            Dim numId As Long
            Dim Precio As Single

            ' One label row with numCantidad 1 is inserted per article, using the same yearly
            ' counter for IDs. strUbicacion is not written on this path.
            For Each dr As DataRow In dt.Rows

                campos = "numID"
                numId = objFunciones.Contador("Etiquetas" + Format(Now, "yyyy"), "A")
                valores = CStr(numId)
                'Referencia
                campos = campos + ",strReferencia"
                valores = valores + ",'" & Replace(dr("strReferencia").ToString(), "'", "''") & "'"
                'Descripcion
                campos = campos + ",strDescripcion"
                valores = valores + ",'" & Replace(objFunciones.QuitarNulo(dr("strDescripcion")), "'", "''") & "'"
                'numCantidad
                campos = campos + ",numCantidad"
                valores = valores + ",1"
                'strEan
                campos = campos + ",strEan"
                valores = valores + ",'" & Replace(dr("strEan").ToString(), "'", "''") & "'"
                'numPrecio
                campos = campos + ",numPrecio"

                ' The mapping matches slueRef_QueryCloseUp, with QuitarNuloN applied to the value.
                ' Precio is declared outside the loop, so a tariff outside 0 to 4 matches no case
                ' and keeps the previous article's price, or 0 for the first article.
                Select Case txtTarifa.EditValue
                    Case 0
                        If chkMasIva.Checked Then
                            Precio = objFunciones.QuitarNuloN(dr("numPVPIvaIclT0"))
                        Else
                            Precio = objFunciones.QuitarNuloN(dr("numPVP"))
                        End If

                    Case 1
                        If chkMasIva.Checked Then
                            Precio = objFunciones.QuitarNuloN(dr("numPVPIvaIclT1"))
                        Else
                            Precio = objFunciones.QuitarNuloN(dr("numTarifa1"))
                        End If

                    Case 2
                        If chkMasIva.Checked Then
                            Precio = objFunciones.QuitarNuloN(dr("numPVPIvaIclT2"))
                        Else
                            Precio = objFunciones.QuitarNuloN(dr("numTarifa2"))
                        End If

                    Case 3
                        If chkMasIva.Checked Then
                            Precio = objFunciones.QuitarNuloN(dr("numPVPIvaIclT3"))
                        Else
                            Precio = objFunciones.QuitarNuloN(dr("numTarifa3"))
                        End If

                    Case 4
                        If chkMasIva.Checked Then
                            Precio = objFunciones.QuitarNuloN(dr("numPVPIvaIclT4"))
                        Else
                            Precio = objFunciones.QuitarNuloN(dr("numTarifa4"))
                        End If
                End Select

                ' The price is held as a Single before formatting, so it carries single precision
                ' into the INSERT text.
                valores = valores & "," & objFunciones.PuntosXComas(Precio, False)

                sql = "INSERT INTO Etiquetas (" & campos & ") VALUES (" & valores & ")"

                objFunciones.ExecuteSql(sql)

            Next
        End If
        CargarRejilla()

    End Sub

    ''' <summary>
    ''' Headers of editable columns in an editable view are painted by hand with a gold border and a
    ''' palette-dependent fill. All other headers get transparent back colours and default painting.
    ''' </summary>
    Private Sub grdEtiquetasView_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdEtiquetasView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return
        If e.Column.OptionsColumn.AllowEdit And grdEtiquetasView.OptionsBehavior.Editable Then

            ' Only the "Calmness" and "Sharpness" palettes set colours. Under any other palette
            ' the header keeps whatever colours it already had.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = Color.Gold
                e.Column.AppearanceHeader.BackColor2 = Color.Gold
                e.Column.AppearanceHeader.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then

                e.Column.AppearanceHeader.BackColor = Color.DarkGoldenrod
                e.Column.AppearanceHeader.BackColor2 = Color.DarkGoldenrod
                e.Column.AppearanceHeader.ForeColor = Color.White
            End If
            e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical

            Dim r As Rectangle = e.Bounds

            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim br As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' The fill rectangle is shrunk by one pixel on each side so the gradient does not
            ' paint over the border drawn just before.
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(br, r)


            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

            ' Because default painting is suppressed, the header's visible inner elements have to
            ' be drawn here or they would not appear.
            For Each pt As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                If pt.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, pt.ElementPainter, pt.ElementInfo)
                End If
            Next

            ' Setting Handled stops the grid from painting this header again over the custom
            ' drawing.
            e.Handled = True

        Else

            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent

        End If


    End Sub
End Class
