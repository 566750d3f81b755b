' Lets the user browse articles through family and subfamily tiles, view each article's stored
' picture and thumbnail, export the pictures of checked rows to JPEG files, and rebuild
' thumbnails. Clicking a family tile stores its code in sCodFamiliaCtl, rebuilds the subfamily
' tiles and reloads the article grid with a WHERE filter. A subfamily click narrows that filter by
' combining it with the stored family code. CargarFicheroArticulos is the one place the grid is
' rebuilt, and bGridSoloconsulta makes its first call differ from later ones. Export and thumbnail
' rebuilding both walk the grid rows and act only on rows whose bolSelected cell is True.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Windows.Forms.Form
Imports Funciones

Public Class frmImagenesArti
    ''' <summary>
    ''' Family code of the last clicked family tile. The subfamily click combines it with the
    ''' subfamily code in its filter.
    ''' </summary>
    Dim sCodFamiliaCtl As String
    ''' <summary>
    ''' Starts False as a Boolean default and is passed to CrearColumnasGrid. It gates the one-time
    ''' GridCheckMarksSelection and is set True at the end of every grid load, so only the first
    ''' load runs with False.
    ''' </summary>
    Dim bGridSoloconsulta As Boolean

    ''' <summary>
    ''' Builds one wide family tile with fixed tan and black colours. Its text and Name are the
    ''' description, which the click handler later turns back into a code.
    ''' </summary>
    Private Sub CrearFamilias(ByVal nIndex As String, sNombreEtapa As String, nColor1 As Color, nColor2 As Color, nColorTexto As Color,
                sTamaño As String, img As Image)
        ItemGrupo = New DevExpress.XtraBars.Navigation.TileBarItem
        Dim NuevoTextoSituacion As New DevExpress.XtraEditors.TileItemElement
        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        NuevoTextoSituacion.Text = sNombreEtapa
        ItemGrupo.AppearanceItem.Normal.BackColor = Color.Tan
        ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black
        ItemGrupo.Name = sNombreEtapa
        ItemGrupo.Elements.Add(NuevoTextoSituacion)
        ItemGrupo.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide

        Me.TileBarGroupFamilia.Items.Add(ItemGrupo)
    End Sub


    ''' <summary>
    ''' Rebuilds the family tile group from every Familias row in code order. Clearing first keeps
    ''' repeated calls, on load and from the reload button, from duplicating tiles.
    ''' </summary>
    Private Sub CargarTileFamilias()
        Dim sCmd As String
        Dim oData As DataTable
        Dim oRow As DataRow
        Dim img As Image
        Dim i As Integer

        For i = 0 To Me.TileBarGroupFamilia.Items.Count - 1
            If Me.TileBarGroupFamilia.Items(i).Checked = True Then
                Exit For
            End If
        Next i


        Me.TileBarGroupFamilia.Items.Clear()
        sCmd = "SELECT strCdFamilia, strDescripcion, nColor1, nColor2, nColorTexto, sTamaño " &
               "FROM  Familias " &
               "ORDER BY strCdFamilia"
        oData = objFunciones.LlenarDataTable(sCmd)
        If oData.Rows.Count > 0 Then
            For Each oRow In oData.Rows

                img = objFunciones.Vinculo("Familias", "imgFoto", "strCdFamilia", oRow("strCdFamilia"), NumTipoDato.Numerico, NumTipoDato.Imagen, "")
                ' The three colour columns are converted directly to ARGB integers, so they must
                ' hold values and not NULL. Only sTamaño goes through QuitarNulo.
                CrearFamilias(oRow("strCdFamilia"), oRow("strDescripcion"), Color.FromArgb(oRow("nColor1")),
                              Color.FromArgb(oRow("nColor2")), Color.FromArgb(oRow("nColorTexto")),
                              objFunciones.QuitarNulo(oRow("sTamaño")), img)
            Next oRow
        End If

    End Sub
    ''' <summary>
    ''' The tile text is the family description. Vinculo receives Familias, strCdFamilia,
    ''' strDescripcion and that text, and its result is used as the family code. The code then
    ''' rebuilds the subfamily tiles, stores the code for later subfamily clicks, reloads the grid
    ''' and shows the reload button.
    ''' </summary>
    Private Sub TileBarFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarFamilias.ItemClick
        Dim sCodFamilia As String
        Dim sFiltro As String
        sCodFamilia = objFunciones.Vinculo("Familias", "strCdFamilia", "strDescripcion", e.Item.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        CargarTileSubFamilias(sCodFamilia)
        ' Doubling single quotes stops a quote inside the code from closing the SQL literal early;
        ' for example, A'1 becomes 'A''1'. The leading space and WHERE are needed because
        ' CargarFicheroArticulos appends the filter directly after the join.
        sFiltro = " WHERE Articulos.strCodFamilia='" & Replace(sCodFamilia, "'", "''") & "'"
        Me.sCodFamiliaCtl = sCodFamilia
        CargarFicheroArticulos(sFiltro)

        cmdRecargarRef.Visible = True

    End Sub
    ''' <summary>
    ''' Lists only the subfamilies that have articles in the given family. The inner join yields one
    ''' row per article, and DISTINCT collapses these to one row per subfamily.
    ''' </summary>
    Private Sub CargarTileSubFamilias(sIdCodFamilia As String)
        Dim sCmd As String
        Dim oData As DataTable
        Dim oRow As DataRow
        Dim img As Image
        Dim i As Integer

        For i = 0 To Me.TileBarGroupSubFamilia.Items.Count - 1
            If Me.TileBarGroupSubFamilia.Items(i).Checked = True Then
                Exit For
            End If
        Next i


        Me.TileBarGroupSubFamilia.Items.Clear()
        sCmd = "SELECT DISTINCT Articulos.strCodSubFamilia, SubFamilias.strDescripcion, SubFamilias.nColor1, SubFamilias.nColor2, SubFamilias.nColorTexto, SubFamilias.sTamaño
                FROM Articulos INNER JOIN SubFamilias ON Articulos.strCodSubFamilia = SubFamilias.strCdSubFamilia WHERE Articulos.strCodFamilia = '" & Replace(sIdCodFamilia, "'", "''") & "' ORDER BY Articulos.strCodSubFamilia"

        oData = objFunciones.LlenarDataTable(sCmd)
        If oData.Rows.Count > 0 Then
            For Each oRow In oData.Rows
                img = objFunciones.Vinculo("SubFamilias", "imgFoto", "strCdSubFamilia", oRow("strCodSubFamilia"), NumTipoDato.Numerico, NumTipoDato.Imagen, "")
                CrearSubFamilias(objFunciones.QuitarNuloN(oRow("strCodSubFamilia")), oRow("strDescripcion"), Color.FromArgb(oRow("nColor1")),
                                 Color.FromArgb(oRow("nColor2")), Color.FromArgb(oRow("nColorTexto")),
                                 objFunciones.QuitarNulo(oRow("sTamaño")), img)
            Next oRow
        End If

    End Sub
    ''' <summary>
    ''' Uses the same text-to-code lookup as the family click, against SubFamilias. The filter adds
    ''' sCodFamiliaCtl, so the grid shows articles matching both codes, and the subfamily tiles stay
    ''' as they are.
    ''' </summary>
    Private Sub TileBarSubFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarSubFamilias.ItemClick
        Dim sCodSubfamilia As String
        Dim sFiltro As String

        sCodSubfamilia = objFunciones.Vinculo("SubFamilias", "strCdSubFamilia", "strDescripcion", e.Item.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")


        sFiltro = " WHERE Articulos.strCodFamilia='" & Replace(sCodFamiliaCtl, "'", "''") & "' AND Articulos.strCodSubFamilia='" & Replace(sCodSubfamilia, "'", "''") & "'"
        CargarFicheroArticulos(sFiltro)

    End Sub
    ''' <summary>
    ''' Builds a subfamily tile like CrearFamilias, but with a wheat background, and also places
    ''' nIndex in the tile Id.
    ''' </summary>
    Private Sub CrearSubFamilias(ByVal nIndex As Integer, sNombreEtapa As String, nColor1 As Color, nColor2 As Color, nColorTexto As Color,
                                 sTamaño As String, img As Image)
        ItemGrupo = New DevExpress.XtraBars.Navigation.TileBarItem
        Dim NuevoTextoSituacion As New DevExpress.XtraEditors.TileItemElement
        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        NuevoTextoSituacion.Text = sNombreEtapa
        ItemGrupo.AppearanceItem.Normal.BackColor = Color.Wheat
        ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black

        ItemGrupo.Elements.Add(NuevoTextoSituacion)
        ItemGrupo.Id = nIndex
        ItemGrupo.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide
        ItemGrupo.Name = sNombreEtapa

        Me.TileBarGroupSubFamilia.Items.Add(ItemGrupo)

    End Sub
    ''' <summary>
    ''' Rebuilds the article grid. When sFiltro is given it must be a complete " WHERE ..." clause,
    ''' and the default empty string lists every article. The LEFT OUTER JOIN keeps articles with no
    ''' ArticulosImagen row, and for these imgFoto and imgFotoMini are NULL.
    ''' </summary>
    Private Sub CargarFicheroArticulos(Optional sFiltro As String = "")
        Dim sCmd As String
        Dim Dc As DiseñoGrid
        Dim dt As DataTable

        Dc = New DiseñoGrid
        sCmd = "SELECT Articulos.strReferencia, Articulos.strDescripcion, Articulos.strCodFamilia, Articulos.strCodSubFamilia, " &
               "ArticulosImagen.imgFoto, ArticulosImagen.imgFotoMini " &
               "FROM Articulos LEFT OUTER JOIN ArticulosImagen ON Articulos.strReferencia = ArticulosImagen.strReferencia " & sFiltro & " " &
               "ORDER BY Articulos.strReferencia "

        ' ReDim (5, 3) gives six columns with four fields each: caption, data field, width and a
        ' type word (Texto or Imagen).
        ReDim Dc.sDatosGridView(5, 3)
        Dc.sDatosGridView(0, 0) = "Referencia"
        Dc.sDatosGridView(0, 1) = "strReferencia"
        Dc.sDatosGridView(0, 2) = "100"
        Dc.sDatosGridView(0, 3) = "Texto"

        Dc.sDatosGridView(1, 0) = "Imagen"
        Dc.sDatosGridView(1, 1) = "imgFoto"
        Dc.sDatosGridView(1, 2) = "100"
        Dc.sDatosGridView(1, 3) = "Imagen"

        Dc.sDatosGridView(2, 0) = "MINI"
        Dc.sDatosGridView(2, 1) = "imgFotoMini"
        Dc.sDatosGridView(2, 2) = "100"
        Dc.sDatosGridView(2, 3) = "Imagen"

        Dc.sDatosGridView(3, 0) = "Descripción"
        Dc.sDatosGridView(3, 1) = "strDescripcion"
        Dc.sDatosGridView(3, 2) = "200"
        Dc.sDatosGridView(3, 3) = "Texto"

        Dc.sDatosGridView(4, 0) = "Familia"
        Dc.sDatosGridView(4, 1) = "strCodFamilia"
        Dc.sDatosGridView(4, 2) = "100"
        Dc.sDatosGridView(4, 3) = "Texto"

        Dc.sDatosGridView(5, 0) = "SubFamilia"
        Dc.sDatosGridView(5, 1) = "strCodSubFamilia"
        Dc.sDatosGridView(5, 2) = "100"
        Dc.sDatosGridView(5, 3) = "Texto"

        ' CrearColumnasGrid receives the column table together with sCmd, and the table it returns
        ' becomes the grid's data source.
        dt = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Articulos", Dc.sDatosGridView, "Listado de Articulos",
                                                   "Articulos", sCmd, False, bGridSoloconsulta, False, True, False, Nothing)
        grdBuscar.DataSource = dt


        sCmd = "SELECT strCdFamilia, strDescripcion " &
               "FROM Familias " &
               "ORDER BY strCdFamilia "
        ' Each of the three calls sets up a lookup for one grid column, with a code and a
        ' description column. strCdGrupoRef is fed from GrupoRef ordered by description, not by
        ' code.
        objDesignerGridBand.LlenarSlueEnGrid(sCmd, grdBuscarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)

        sCmd = "SELECT strCdSubFamilia, strDescripcion " &
               "FROM SubFamilias " &
               "ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sCmd, grdBuscarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)

        sCmd = "SELECT strCdGrupoRef, strDescripcion " &
               "FROM  GrupoRef " &
               "ORDER BY strDescripcion "
        objDesignerGridBand.LlenarSlueEnGrid(sCmd, grdBuscarView, "strCdGrupoRef", "Código", 80, "strDescripcion", "Cod. Grupo Ref.", 150, "strCdGrupoRef", False, False, False, "", "", 0, False, Nothing)


        ' Check-mark selection is attached only while the flag is still False, which is during the
        ' first load.
        If bGridSoloconsulta = False Then
            Dim objGridCheckMarksSelection As New GridCheckMarksSelection(grdBuscarView)

        End If

        bGridSoloconsulta = True

        ' PanelRef is shown only when the current filter returns at least one article.
        If grdBuscarView.RowCount = 0 Then
            Me.PanelRef.Visible = False
        Else
            Me.PanelRef.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Form setup, grid colouring events and the search control are bound before the family tiles
    ''' load. The grid stays empty until a family tile or the reload button fills it.
    ''' </summary>
    Private Sub frmImagenesArti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdBuscarView, False)
        objBuscarGrid.InicializaControlBuscar(grdBuscar, grdBuscarView, Me.Name, ctlBuscar, True)


        CargarTileFamilias()

    End Sub


    ''' <summary>
    ''' Returns to the unfiltered list. The button hides itself until the next family click, then
    ''' all articles reload, the subfamily tiles are emptied, the family tiles are rebuilt and the
    ''' full list loads again.
    ''' </summary>
    Private Sub cmdRecargarRef_Click(sender As Object, e As EventArgs) Handles cmdRecargarRef.Click
        cmdRecargarRef.Visible = False
        CargarFicheroArticulos()
        Me.TileBarGroupSubFamilia.Items.Clear()
        CargarTileFamilias()

        CargarFicheroArticulos()
    End Sub

    ''' <summary>
    ''' With a single row, focus cannot move to another row, so FocusedRowChanged does not refresh
    ''' the picture. This click reloads the full image for that row.
    ''' </summary>
    Private Sub grdBuscarView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdBuscarView.RowCellClick
        If Me.grdBuscarView.RowCount = 1 Then
            picImagen.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", Me.grdBuscarView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen, "")

        End If
    End Sub

    ''' <summary>
    ''' Each focus change fetches both the full image and the thumbnail of the focused reference
    ''' from ArticulosImagen.
    ''' </summary>
    Private Sub grdBuscarView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdBuscarView.FocusedRowChanged
        picImagen.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", Me.grdBuscarView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen, "")

        imgMini.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", Me.grdBuscarView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Texto, NumTipoDato.Imagen, "")

    End Sub

    ''' <summary>
    ''' The chosen path goes into txtRuta, which cmdGuardar requires to be non-empty and uses as the
    ''' prefix of every file it writes.
    ''' </summary>
    Private Sub cmdRuta_Click(sender As Object, e As EventArgs) Handles cmdRuta.Click
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtRuta.Text = openFileDialog1.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Writes imgFoto and imgFotoMini of each checked row into txtRuta as two JPEG files.
    ''' rgOpciones picks the name: 0 uses the reference, 1 the cleaned description, and 2 the
    ''' reference, a hyphen, then the description. Thumbnails add -MINI before the extension.
    ''' </summary>
    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        Dim i As Integer
        Dim bOk As MsgBoxResult
        Dim sNombreArchivo As String

        If txtRuta.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Ruta", False, False, False, "", "")
            Exit Sub
        End If


        bOk = objMsgBoxVoz.Show("¿Desea Convertir las Imagenes Seleccionadas a Archivo?", False, True, False, "", "")
        If bOk <> MsgBoxResult.Yes Then Exit Sub

        ' DoEvents lets the wait form paint before the loop occupies the UI thread.
        AbrirFrmEspere()
        Application.DoEvents()

        For i = 0 To Me.grdBuscarView.RowCount
            If Me.grdBuscarView.GetRowCellValue(i, "bolSelected") = True Then

                ' An error on one row is swallowed so the remaining rows are still exported. The
                ' closing message is the same whether or not any row failed.
                Try
                    Select Case rgOpciones.SelectedIndex
                        Case 0
                            objFunciones.BytesAArchivo(Me.grdBuscarView.GetRowCellValue(i, "imgFoto"), txtRuta.Text & "\" & Me.grdBuscarView.GetRowCellValue(i, "strReferencia") & ".jpg")
                            objFunciones.BytesAArchivo(Me.grdBuscarView.GetRowCellValue(i, "imgFotoMini"), txtRuta.Text & "\" & Me.grdBuscarView.GetRowCellValue(i, "strReferencia") & "-MINI.jpg")

                        Case 1
                            ' Turns the description into a file name: dots and commas become
                            ' spaces, and characters not allowed in Windows file names become
                            ' hyphens. For example, Tubo 1/2" x 3.5 becomes Tubo 1-2- x 3 5.
                            sNombreArchivo = Me.grdBuscarView.GetRowCellValue(i, "strDescripcion")
                            sNombreArchivo = Replace(sNombreArchivo, ".", " ")
                            sNombreArchivo = Replace(sNombreArchivo, ",", " ")
                            sNombreArchivo = Replace(sNombreArchivo, "/", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "\", "-")
                            sNombreArchivo = Replace(sNombreArchivo, ":", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "*", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "?", "-")
                            sNombreArchivo = Replace(sNombreArchivo, """", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "<", "-")
                            sNombreArchivo = Replace(sNombreArchivo, ">", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "|", "-")

                            objFunciones.BytesAArchivo(Me.grdBuscarView.GetRowCellValue(i, "imgFoto"), txtRuta.Text & "\" & sNombreArchivo & ".jpg")
                            objFunciones.BytesAArchivo(Me.grdBuscarView.GetRowCellValue(i, "imgFotoMini"), txtRuta.Text & "\" & sNombreArchivo & "-MINI.jpg")

                        Case 2

                            ' Cleans the description as in option 1, then puts the reference in
                            ' front, so reference R1 gives R1-Tubo 1-2- x 3 5.jpg.
                            sNombreArchivo = Me.grdBuscarView.GetRowCellValue(i, "strDescripcion")
                            sNombreArchivo = Replace(sNombreArchivo, ".", " ")
                            sNombreArchivo = Replace(sNombreArchivo, ",", " ")
                            sNombreArchivo = Replace(sNombreArchivo, "/", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "\", "-")
                            sNombreArchivo = Replace(sNombreArchivo, ":", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "*", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "?", "-")
                            sNombreArchivo = Replace(sNombreArchivo, """", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "<", "-")
                            sNombreArchivo = Replace(sNombreArchivo, ">", "-")
                            sNombreArchivo = Replace(sNombreArchivo, "|", "-")

                            objFunciones.BytesAArchivo(Me.grdBuscarView.GetRowCellValue(i, "imgFoto"), txtRuta.Text & "\" & Me.grdBuscarView.GetRowCellValue(i, "strReferencia") & "-" & sNombreArchivo & ".jpg")
                            objFunciones.BytesAArchivo(Me.grdBuscarView.GetRowCellValue(i, "imgFotoMini"), txtRuta.Text & "\" & Me.grdBuscarView.GetRowCellValue(i, "strReferencia") & "-" & sNombreArchivo & "-MINI.jpg")

                    End Select
                Catch ex As Exception

                End Try

            End If

        Next i

        CerrarFrmEspere()
        objMsgBoxVoz.Show("Proceso Finalizado", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Rebuilds the thumbnail of each checked row. The full image is shown in imgMini, the control
    ''' is rendered to a bitmap, the bitmap is scaled to a height near 95 pixels, and the result is
    ''' stored in imgFotoMINI of ArticulosImagen.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AbrirFrmEspere()
        Application.DoEvents()
        ' Squeeze fits a larger image inside the control, so the later DrawToBitmap captures the
        ' whole picture at the control's size.
        imgMini.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        imgMini.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]

        Dim stream As FileStream
        Dim imagen As Image
        Dim i As Integer
        Dim sRef As String
        Dim bError As Boolean = False
        For i = 0 To Me.grdBuscarView.RowCount
            If Me.grdBuscarView.GetRowCellValue(i, "bolSelected") = True Then
                Try
                    sRef = Me.grdBuscarView.GetRowCellValue(i, "strReferencia")
                    ' The previous image is disposed once replaced, so each row releases the image
                    ' left by the row before it.
                    Dim imgAnterior As Image = imgMini.Image
                    imgMini.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Imagen, "")
                    If imgAnterior IsNot Nothing Then imgAnterior.Dispose()
                    Application.DoEvents()

                    If imgMini.Image IsNot Nothing Then


                        ' Contador supplies the number placed in the temporary file name
                        ' C:\Temp\ImagenLineaN.jpg.
                        Dim nImagen As Long = objFunciones.Contador("Ima", "A")
                        ' The bitmap takes the control's width and height, not the source image's,
                        ' so the render is limited to the control's bounds.
                        Dim bm As New Bitmap(imgMini.Width, imgMini.Height)
                        imgMini.DrawToBitmap(bm, New Rectangle(0, 0, imgMini.Width, imgMini.Height))
                        ' C:\Temp must already exist. If it does not, Save throws, the Catch
                        ' records the error and that row gets no new thumbnail; the final message
                        ' reports it.
                        bm.Save("C:\Temp\ImagenLinea" & nImagen & ".jpg")
                        bm.Dispose()
                        ' Reopening and decoding the saved file makes an unreadable file throw
                        ' here, which sends the row to the Catch before any resizing.
                        stream = New FileStream("C:\Temp\ImagenLinea" & nImagen & ".jpg", FileMode.Open)
                        imagen = Image.FromStream(stream)
                        stream.Close()
                        imagen.Dispose()


                        Dim SourceImage As Image = Nothing
                        ' The file is opened twice. FromFile holds its image and file until
                        ' disposed, while this FileShare.Read stream allows a second decode that
                        ' only reads the dimensions.
                        Dim fsSource As FileStream = New FileStream("C:\Temp\ImagenLinea" & nImagen & ".jpg", FileMode.Open, FileAccess.Read, FileShare.Read)
                        SourceImage = Image.FromFile("C:\Temp\ImagenLinea" & nImagen & ".jpg")


                        Dim SourceHeight As Single
                        Dim SourceWidth As Single
                        Dim bearing As Single
                        Dim source As Image = Image.FromStream(fsSource)
                        SourceWidth = source.Width
                        SourceHeight = source.Height
                        source.Dispose()

                        ' bearing is the percentage that makes the new height about 9500/100 = 95
                        ' pixels. For a render 200 pixels high, bearing is 47.5.
                        bearing = 9500 / SourceHeight


                        'Cerrar la variable fsSource
                        fsSource.Close()
                        fsSource = Nothing

                        Dim imgOriginal As Image = SourceImage
                        ' The Single is narrowed to the Integer percentage parameters, so 47.5
                        ' rounds to 48. The result is a new image, so the original from FromFile
                        ' is disposed separately, which releases its file.
                        SourceImage = Redimensionar(SourceImage, bearing, bearing)
                        imgOriginal.Dispose()

                        ' A fresh counter value gives the resized image its own file name instead
                        ' of reusing the rendered one's.
                        nImagen = objFunciones.Contador("Ima", "A")
                        SourceImage.Save("C:\Temp\ImagenLinea" & nImagen & ".jpg")
                        SourceImage.Dispose()
                        imgAnterior = imgMini.Image
                        ' Image.FromFile keeps this file open while imgMini shows the image. It is
                        ' released when the next row disposes it as imgAnterior.
                        imgMini.Image = Image.FromFile("C:\Temp\ImagenLinea" & nImagen & ".jpg")
                        imgAnterior.Dispose()

                        ' Stores the image now shown in imgMini into imgFotoMINI under the
                        ' reference of row i.
                        objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI", 1, imgMini.Image, Me.grdBuscarView.GetRowCellValue(i, "strReferencia"), imgMini.ToolTipTitle)

                    End If

                Catch ex As Exception
                    ' A failed row does not stop the loop, and the flag only decides which closing
                    ' message appears.
                    bError = True
                End Try

            End If

        Next i

        CerrarFrmEspere()
        If bError Then
            objMsgBoxVoz.Show("Proceso finalizado con errores: algunas imágenes no se pudieron procesar", False, False, False, "", "")
        Else
            objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
        End If
    End Sub
    ''' <summary>
    ''' Each side becomes side × percent / 100, rounded to Integer on assignment. The new image
    ''' takes the source's horizontal resolution for both axes.
    ''' </summary>
    Private Function Redimensionar(ByVal image As Image, ByVal SizeHorizontalPercent As Integer, ByVal SizeVerticalPercent As Integer) As Image
        Dim SizeHorizontal As Integer
        Dim SizeVertical As Integer
        'Convertir medidas del porcentaje a pixels

        SizeHorizontal = ((image.Width * SizeHorizontalPercent) / 100)

        ' Example: a height of 200 at 48 percent gives 96, and a width of 300 at 48 percent gives
        ' 144.
        SizeVertical = ((image.Height * SizeVerticalPercent) / 100)

        'Se obtiene una variable con la resolución "horizontal" de la imagen original.
        Dim ImageResolution As Integer = Convert.ToInt32(image.HorizontalResolution)


        'Se llama a la función siguiente para efectuar el re-dimensionamiento
        Dim NewImage As Image = Redimensionar(image, SizeHorizontal, SizeVertical, ImageResolution)

        Return NewImage
    End Function

    ''' <summary>
    ''' Draws the whole source into a new Ancho×Alto 32-bit RGB bitmap with high-quality bicubic
    ''' settings. It then encodes the bitmap as JPEG into memory and returns an image decoded from
    ''' that stream.
    ''' </summary>
    Private Function Redimensionar(ByVal Imagen As Image, ByVal Ancho As Integer, ByVal Alto As Integer, ByVal resolucion As Integer) As Image
        Dim myStream As MemoryStream
        'COnstruye un nuevo objeto bitmap con las nuevas medidas
        Using miBitmap As New Bitmap(Ancho, Alto, Imaging.PixelFormat.Format32bppRgb)
            ' Both axes take the single resolution value passed in.
            miBitmap.SetResolution(resolucion, resolucion)


            Using g As Graphics = Graphics.FromImage(miBitmap)

                'Establece la calidad  y el modo de renderización a "alta"
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.PixelOffsetMode = PixelOffsetMode.HighQuality

                'Carga la imagen original y la redibuja en el objeto Graphics part
                g.DrawImage(Imagen,
                          New Rectangle(0, 0, Ancho, Alto),
                          New Rectangle(0, 0, Imagen.Width, Imagen.Height),
                          GraphicsUnit.Pixel)

                ' The stream stays open, because an image from Image.FromStream needs its stream
                ' for as long as the image is used.
                myStream = New MemoryStream()

                'Guarda la imagen en el objeto Stream
                miBitmap.Save(myStream, Imaging.ImageFormat.Jpeg)

                'Guarda la imagen de tamaño reducido de myStream Stream a myImage Image...
                Imagen = Image.FromStream(myStream)
            End Using
        End Using
        ' Imagen now refers to the JPEG-decoded copy, not the caller's image, whose disposal stays
        ' with the caller. The Using blocks dispose the bitmap and Graphics before the return.
        Return Imagen
    End Function


End Class
