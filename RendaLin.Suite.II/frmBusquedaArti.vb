' Implements an article search form: a DevExpress grid lists articles with their stock in the
' chosen warehouse, narrowed by clicking family, subfamily and partida tiles or by the inactive,
' buy/sell and lot filters. Every tile click, checkbox change or warehouse pick rebuilds a SQL
' filter and calls CargarFicheroArticulos, which rebuilds the grid's columns, lookups and data.
' Picking a row with double-click or Enter puts its first column's value in the shared
' clsFunciones.sItemBuscarKeyDown and closes the form, so the caller reads the result from there.
' In edit mode each cell change is written straight to the Articulos table, logged as a change
' incident and tracked in modifiedCells so RowCellStyle paints it green. Image cell edits store
' the full picture and then build a thumbnail through temporary files under C:\Temp.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports Funciones

Public Class frmBusquedaArti
    ''' <summary>
    ''' Display text of the focused cell, captured in CellValueChanging before the edit so
    ''' CellValueChanged can log the old and new values.
    ''' </summary>
    Dim sAntiguoValor As String
    ''' <summary>
    ''' When True, the next CellValueChanged is skipped once and the flag is reset.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False
    Dim SeleccionMultiple As clsSeleccionMultipleGrid
    ''' <summary>
    ''' Edited cells, keyed by data source row index and column, so the green highlight follows the
    ''' row when the view is sorted or filtered.
    ''' </summary>
    Dim modifiedCells As New List(Of GridCell)
    Public sNombreFamilia As String
    Public sNombreSubFamilia As String
    Public sNombrePartida As String
    Friend WithEvents ItemGrupo As TileBarItem
    ''' <summary>
    ''' Family code of the last clicked family tile; the subfamily and partida tile handlers build
    ''' their filters on it, so a family must be clicked first.
    ''' </summary>
    Dim sCodFamiliaCtl As String
    ''' <summary>
    ''' Subfamily code of the last clicked subfamily tile, used by the partida tile filter.
    ''' </summary>
    Dim sCodSubFamiliaCtl As String
    ''' <summary>
    ''' False only until the first grid load; it lets the saved column layout load once and is then
    ''' kept True for every reload.
    ''' </summary>
    Dim bGridSoloconsulta As Boolean
    ''' <summary>
    ''' Name of the stock table joined in the article query; slueAlmacen_QueryCloseUp replaces it
    ''' with "Almacen" plus the picked warehouse number.
    ''' </summary>
    Dim sTablaAlma As String = "Almacen1"

    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (
        ByVal process As IntPtr,
        ByVal minimumWorkingSetSize As Int32,
        ByVal maximumWorkingSetSize As Int32) As Int32

    ''' <summary>
    ''' Order matters: the grid and search control are set up before the warehouse lookup and family
    ''' tiles are filled, and the full article list (empty filter) is loaded last. Without
    ''' multi-warehouse configuration the warehouse selector stays disabled and stock comes from
    ''' Almacen1.
    ''' </summary>
    Private Sub frmBusquedaArti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        objBuscarGrid.InicializaControlBuscar(grdBuscar, grdBuscarView, Me.Name, scBuscar, True)
        If Not objConfiguracion.struConfiGeneral.bMultiAlmacen Then slueAlmacen.Enabled = False
        clsColorearRejilla = New clsEventosBANDEDGRID(grdBuscarView, False)
        'Visibilidad para hacer la selección multiple en la rejilla
        SeleccionMultiple = New clsSeleccionMultipleGrid(grdBuscarView)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        Me.CargarTileFamilias()
        Me.CargarFicheroArticulos("")
    End Sub

    Private Sub frmBusquedaArti_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Puts the cursor back in the search control each time the form is activated.
        scBuscar.Focus()
    End Sub

#Region " REJILLA "

    ''' <summary>
    ''' Persists one cell edit: logs the change, builds an UPDATE on Articulos for the row's
    ''' strReferencia, runs it and records the cell for highlighting. Image cells follow a separate
    ''' path and return early.
    ''' </summary>
    Private Sub grdBuscarView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdBuscarView.CellValueChanged
        Dim sGuardar As String
        Dim strCC As Object
        Dim img As Image = Nothing
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If
        ' Fetches, through objFunciones.Vinculo, the stored value of the edited field for the
        ' row's strReferencia; the type codes passed depend on the column's UnboundType, and image
        ' columns are not looked up.
        Select Case e.Column.UnboundType
            Case DevExpress.Data.UnboundColumnType.String
                strCC = objFunciones.Vinculo("Articulos", e.Column.FieldName, "strReferencia", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), NumTipoDato.TextoGrande, NumTipoDato.TextoGrande, "")
            Case DevExpress.Data.UnboundColumnType.Bound, DevExpress.Data.UnboundColumnType.Integer, DevExpress.Data.UnboundColumnType.Decimal
                If e.Column.FieldName <> "imgFotoMini" Then strCC = objFunciones.Vinculo("Articulos", e.Column.FieldName, "strReferencia", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), NumTipoDato.TextoGrande, NumTipoDato.Boolean, "")
            Case DevExpress.Data.UnboundColumnType.DateTime
                strCC = objFunciones.Vinculo("Articulos", e.Column.FieldName, "strReferencia", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), NumTipoDato.TextoGrande, NumTipoDato.Decimal, "")
        End Select
        ' Change text uses the old display text kept by CellValueChanging and the focused cell's
        ' new display text, e.g. "Cambio de Coste 10,00 por 12,00".
        Dim strCambio As String = "Cambio de " & e.Column.Caption & " " & Me.sAntiguoValor & " por " & grdBuscarView.GetFocusedDisplayText
        With objFunciones
            objControlcambios.IncidenciaDirecta(.Usuario, "ARTICULOS", grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), strCambio)
        End With

        ' The SQL shape depends on the column type: strings are quoted after CaracterNoValido,
        ' booleans go in as numbers, and everything else passes through PuntosXComas unquoted. In
        ' every branch, quotes in the reference are doubled for the WHERE clause.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String")
                sGuardar = "UPDATE Articulos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia='" & Replace(grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia") & "", "'", "''") & "'"
            Case Type.GetType("System.Boolean")
                ' CLng turns True into -1 and False into 0, so those are the values written to the
                ' field.
                sGuardar = "UPDATE Articulos SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia='" & Replace(grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia") & "", "'", "''") & "'"
            Case Else
                ' An image edit saves the full picture into ArticulosImagen.imgFoto and
                ' regenerates the thumbnail, then exits without running an UPDATE and without
                ' adding the cell to modifiedCells.
                If e.Column.FieldName = "imgFotoMini" Then
                    Try
                        ' If the cell bytes cannot be read as an image, the message is shown and
                        ' img stays Nothing, which is still passed to GuardarImagen.
                        Dim arrImg() As Byte = CType(grdBuscarView.GetRowCellValue(e.RowHandle, e.Column.FieldName), Byte())
                        Dim ms As New IO.MemoryStream(arrImg)
                        img = Image.FromStream(ms)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try

                    objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFoto",
                    1, img, grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"), "")
                    Call CrearImagenMINI(grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia"))
                    Exit Sub
                Else
                    sGuardar = "UPDATE Articulos SET " & e.Column.FieldName & "=" &
                    objFunciones.PuntosXComas(e.Value, False) & " WHERE strReferencia='" & Replace(grdBuscarView.GetRowCellValue(e.RowHandle, "strReferencia") & "", "'", "''") & "'"
                End If
        End Select
        objFunciones.ExecuteSql(sGuardar)
        ' Adds the cell only once; CellExists compares by data source row index, the same value
        ' stored here as GridCell's row handle.
        If CellExists(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column) = False Then
            modifiedCells.Add(New GridCell(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column))
        End If
    End Sub

    ''' <summary>
    ''' Builds and stores the thumbnail for reference sRef. The full image is loaded into the
    ''' imgMini control, the control's rendering is snapshotted to a JPEG file, that snapshot is
    ''' scaled, and the result is saved to ArticulosImagen.imgFotoMINI. Needs a writable C:\Temp
    ''' folder; any failure is shown in a message box and nothing is saved.
    ''' </summary>
    Private Sub CrearImagenMINI(sRef As String)
        ' Squeeze mode fits the loaded picture inside the control, so the snapshot taken below is
        ' always control-sized.
        imgMini.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        imgMini.Properties.BorderStyle = BorderStyles.Default
        Try
            imgMini.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", sRef, NumTipoDato.TextoGrande, NumTipoDato.Objeto, "")
            ' Lets the control paint the new image before DrawToBitmap captures it.
            System.Windows.Forms.Application.DoEvents()
            If imgMini.Image IsNot Nothing Then
                Dim imgOriginal As Image
                ' Contador supplies a number that makes the temporary file name distinct from
                ' earlier ones.
                Dim lngIndex As Long = objFunciones.Contador("Ima", "A")
                Dim ImgMiniBM As New Bitmap(imgMini.Width, imgMini.Height)
                ' Captures what imgMini shows, not the raw image, so the snapshot's size equals
                ' the control's size.
                imgMini.DrawToBitmap(ImgMiniBM, New Rectangle(0, 0, imgMini.Width, imgMini.Height))
                ImgMiniBM.Save("C:\Temp\ImagenLinea" & lngIndex & ".jpg")
                ImgMiniBM.Dispose()

                Dim img As New FileStream("C:\Temp\ImagenLinea" & lngIndex & ".jpg", FileMode.Open)
                imgOriginal = System.Drawing.Image.FromStream(img)
                imgOriginal.Dispose()
                img.Close()

                Dim bitImagen As System.Drawing.Image = Nothing

                Dim fsUpload As FileStream
                fsUpload = New FileStream("C:\Temp\ImagenLinea" & lngIndex & ".jpg", FileMode.Open, FileAccess.Read, FileShare.Read)
                ' Loads the snapshot as a Bitmap, which becomes the source for the resize below.
                bitImagen = Bitmap.FromFile("C:\Temp\ImagenLinea" & lngIndex & ".jpg")

                Dim original As Image
                original = Image.FromStream(DirectCast(fsUpload, Stream))
                Dim Alto As Single
                Dim Ancho As Single
                Ancho = original.Width
                ' These dimensions are the snapshot's, so Alto equals imgMini.Height.
                Alto = original.Height
                Dim porcentaje As Single

                ' Scale percent that brings the height to about 95 pixels. For a 300-pixel-tall
                ' snapshot: 9500/300 = 31.67, CInt gives 32, and the new height is 300*32/100 =
                ' 96.
                porcentaje = (9500 / Alto)

                original.Dispose()
                fsUpload.Close()
                fsUpload = Nothing

                Dim bitAnterior As System.Drawing.Image = bitImagen
                ' Uses the percent overload, which also applies the same percent to the width and
                ' so keeps the aspect ratio. The old bitmap is disposed once the new one exists.
                bitImagen = Redimensionar(bitImagen, CInt(porcentaje), CInt(porcentaje))
                bitAnterior.Dispose()
                ' A fresh Contador number gives the resized JPEG its own file name, separate from
                ' the snapshot file.
                lngIndex = objFunciones.Contador("Ima", "A")
                bitImagen.Save("C:\Temp\ImagenLinea" & lngIndex & ".jpg")
                bitImagen.Dispose()

                ' Reads the file into memory first, so the control's image does not keep the
                ' temporary file open.
                imgMini.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes("C:\Temp\ImagenLinea" & lngIndex & ".jpg")))

                ' The thumbnail stored is the image now shown in imgMini, keyed by sRef, with the
                ' control's ToolTipTitle passed along.
                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMINI",
                    1, imgMini.Image, sRef, imgMini.ToolTipTitle)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Converts percentages into pixel sizes and delegates to the four-argument overload. For
    ''' example, 200x100 at 50% gives 100x50. The horizontal DPI is reused for both axes.
    ''' </summary>
    Private Function Redimensionar(ByVal image As Image, ByVal SizeHorizontalPercent As Integer, ByVal SizeVerticalPercent As Integer) As Image
        Dim nuevoAncho As Integer = CInt(image.Width * SizeHorizontalPercent / 100.0)
        Dim nuevoAlto As Integer = CInt(image.Height * SizeVerticalPercent / 100.0)
        Dim resolucion As Integer = Convert.ToInt32(image.HorizontalResolution)
        Return Redimensionar(image, nuevoAncho, nuevoAlto, resolucion)
    End Function

    ''' <summary>
    ''' Draws Imagen into a new 32-bit bitmap of Ancho x Alto with high-quality bicubic settings,
    ''' encodes it as JPEG in memory and returns a fresh image decoded from that JPEG. The input
    ''' image is not disposed here; callers do that.
    ''' </summary>
    Private Function Redimensionar(ByVal Imagen As Image, ByVal Ancho As Integer, ByVal Alto As Integer, ByVal resolucion As Integer) As Image
        Using imagenBmp As Bitmap = New Bitmap(Ancho, Alto, Imaging.PixelFormat.Format32bppRgb)
            imagenBmp.SetResolution(resolucion, resolucion)
            Using gr As Graphics = Graphics.FromImage(imagenBmp)
                gr.SmoothingMode = SmoothingMode.AntiAlias
                gr.InterpolationMode = InterpolationMode.HighQualityBicubic
                gr.PixelOffsetMode = PixelOffsetMode.HighQuality
                gr.DrawImage(Imagen, New Rectangle(0, 0, Ancho, Alto), New Rectangle(0, 0, Imagen.Width, Imagen.Height), GraphicsUnit.Pixel)
                ' The MemoryStream is not disposed because an Image created by Image.FromStream
                ' needs its stream kept open for as long as the image is used.
                Dim estreamImagen As New System.IO.MemoryStream
                imagenBmp.Save(estreamImagen, Imaging.ImageFormat.Jpeg)
                Imagen = Image.FromStream(estreamImagen)
            End Using
        End Using

        Return Imagen
    End Function

    ''' <summary>
    ''' True when modifiedCells already has an entry for this data source row index and this exact
    ''' column object.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As GridColumn) As Boolean
        Dim existingCell As GridCell = modifiedCells.Where(Function(c) c.Column Is col AndAlso c.RowHandle = sourceRowIndex).FirstOrDefault()
        Return existingCell IsNot Nothing
    End Function

    ''' <summary>
    ''' Runs before CellValueChanged and stores the old display text for the change log. Outside the
    ''' auto-filter row, lookup editors and date columns get a simulated Enter so the edit commits
    ''' at once and the save runs.
    ''' </summary>
    Private Sub grdBuscarView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdBuscarView.CellValueChanging
        sAntiguoValor = grdBuscarView.GetFocusedDisplayText
        If grdBuscarView.OptionsView.ShowAutoFilterRow = False Then
            Try
                ' A column without a ColumnEdit throws here; the empty Catch ignores that, and the
                ' date check below still runs.
                If grdBuscarView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    System.Windows.Forms.SendKeys.Send("{ENTER}") : Exit Try
                End If
            Catch ex As Exception
            End Try
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime") : System.Windows.Forms.SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns the focused row to the caller through the shared clsFunciones.sItemBuscarKeyDown,
    ''' taken from column 0. The form closes only when strReferencia is not empty, and nothing is
    ''' returned while grid edit mode is on.
    ''' </summary>
    Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick
        If grdBuscarView.OptionsBehavior.Editable = True Then
            objMsgBoxVoz.Show("Desactive el MODO EDITAR RREJILLA", False, False, False, "", "")
            Exit Sub
        Else
            clsFunciones.sItemBuscarKeyDown = grdBuscarView.GetFocusedRowCellValue(grdBuscarView.Columns(0))
            If objFunciones.QuitarNulo(grdBuscarView.GetFocusedRowCellDisplayText("strReferencia")) = "" Then Exit Sub
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter acts like double-click, closing with the first column's value unless edit mode is on;
    ''' this path has no check for an empty reference.
    ''' </summary>
    Private Sub grdBuscarView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdBuscarView.KeyDown
        If e.KeyCode = Keys.Enter Then
            If grdBuscarView.OptionsBehavior.Editable = True Then
                objMsgBoxVoz.Show("Desactive el MODO EDICIÓN REJILLA", False, False, False, "", "") : Exit Sub
            End If
            clsFunciones.sItemBuscarKeyDown = grdBuscarView.GetFocusedRowCellValue(grdBuscarView.Columns(0))
            Me.Close()
        End If
    End Sub

    Private Sub grdBuscarView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdBuscarView.RowCellStyle
        ' Paints cells edited in this session white on green, using the same data source row index
        ' key that CellValueChanged records.
        If CellExists(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
            e.Appearance.ForeColor = System.Drawing.Color.White
        End If
    End Sub

    ''' <summary>
    ''' The caption doubles as the mode state: "Activar..." switches editing on, any other caption
    ''' switches it off. Colours are first reset for the Calmness or Sharpness palette, then
    ''' overridden with green while the view is editable.
    ''' </summary>
    Private Sub cmdEditarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdEditarRejilla.ElementClick
        If cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then EditarColumnas(True) Else EditarColumnas(False)
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            cmdEditarRejilla.Appearance.BackColor = Color.WhiteSmoke
            cmdEditarRejilla.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then cmdEditarRejilla.Appearance.BackColor = Color.Transparent : cmdEditarRejilla.Appearance.ForeColor = Color.White
        If grdBuscarView.Editable Then
            cmdEditarRejilla.Appearance.BackColor = Color.LimeGreen
            cmdEditarRejilla.Appearance.ForeColor = Color.White
            cmdEditarRejilla.Caption = "Desactivar Modo Edición Rejilla"
        Else
            cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        End If
    End Sub

#End Region

#Region " TILE FAMILIAS "

    ''' <summary>
    ''' The tile shows a description, so the family code is looked up from Familias by
    ''' strDescripcion; two families with the same description cannot be told apart. Partida tiles
    ''' are cleared because they belong to the previous subfamily.
    ''' </summary>
    Private Sub TileBarFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarFamilias.ItemClick
        sNombreFamilia = e.Item.Text
        TileBarGrupoPartidas.Items.Clear()
        Dim sCodFamilia As String = objFunciones.Vinculo("Familias", "strCdFamilia", "strDescripcion",
             sNombreFamilia, NumTipoDato.TextoGrande, NumTipoDato.TextoGrande, "")
        CargarTileSubFamilias(sCodFamilia)
        Dim sFiltro As String = " WHERE Articulos.strCodFamilia='" & Replace(sCodFamilia, "'", "''") & "'"
        ' Kept for the subfamily and partida tile handlers, which filter on it.
        sCodFamiliaCtl = sCodFamilia
        Me.CargarFicheroArticulos(sFiltro)
        PanelOpciones.Visible = True
    End Sub

    ''' <summary>
    ''' Combines the stored family code with the subfamily code looked up by description, fills the
    ''' partida tiles for that pair and filters the grid on both codes.
    ''' </summary>
    Private Sub TileBarSubFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarSubFamilias.ItemClick
        Me.sNombreSubFamilia = e.Item.Text
        Dim sCodSubFamilia As String = objFunciones.Vinculo("SubFamilias", "strCdSubFamilia", "strDescripcion",
             sNombreSubFamilia, NumTipoDato.TextoGrande, NumTipoDato.TextoGrande, "")
        CargarTilePartidas(sCodFamiliaCtl, sCodSubFamilia)
        Dim sFiltro As String = " WHERE Articulos.strCodFamilia='" & Replace(sCodFamiliaCtl, "'", "''") & "' AND Articulos.strCodSubFamilia='" & Replace(sCodSubFamilia, "'", "''") & "'"
        sCodSubFamiliaCtl = sCodSubFamilia
        Me.CargarFicheroArticulos(sFiltro)
    End Sub

    Private Sub TileBarPartEstad_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarPartEstad.ItemClick
        ' sCodSubFamilia here holds the partida code looked up in PartEstad by the tile text; the
        ' filter adds it to the stored family and subfamily codes.
        Dim sCodSubFamilia As String = objFunciones.Vinculo("PartEstad", "strCdPartEstad", "strDescripcion",
             e.Item.Text, NumTipoDato.TextoGrande, NumTipoDato.TextoGrande, "")
        Dim sFiltro As String = " WHERE Articulos.strCodFamilia='" & Replace(sCodFamiliaCtl, "'", "''") & "' AND Articulos.strCodSubFamilia='" & Replace(sCodSubFamiliaCtl, "'", "''") & "' AND Articulos.strCdPartEstad='" & Replace(sCodSubFamilia, "'", "''") & "' "
        Me.CargarFicheroArticulos(sFiltro)
    End Sub

    ''' <summary>
    ''' Resets to the unfiltered list: subfamily and partida tiles are emptied, family tiles
    ''' reloaded and all articles shown, with the inactive and buy/sell checkboxes still applied.
    ''' </summary>
    Private Sub cmdRecargarRef_Click(sender As Object, e As EventArgs) Handles cmdRecargarRef.Click
        Me.TileBarGroupSubFamilia.Items.Clear()
        Me.TileBarGrupoPartidas.Items.Clear()
        CargarTileFamilias()
        CargarFicheroArticulos("")
    End Sub

    ''' <summary>
    ''' Shows only lot-managed articles (bolLote=1) across all families; partida tiles are left as
    ''' they were.
    ''' </summary>
    Private Sub cmdCargarLotes_Click(sender As Object, e As EventArgs) Handles cmdCargarLotes.Click
        Me.TileBarGroupSubFamilia.Items.Clear()
        CargarTileFamilias()
        Dim sFiltro As String = " WHERE Articulos.bolLote=1 "
        CargarFicheroArticulos(sFiltro)
    End Sub

    Private Sub cmdOcultarImagen_Click(sender As Object, e As EventArgs) Handles cmdOcultarImagen.Click
        ' Toggles the thumbnail column and sets the button text to the action the next click will
        ' do.
        If grdBuscarView.Columns("imgFotoMini").Visible = False Then
            grdBuscarView.Columns("imgFotoMini").Visible = True
            cmdOcultarImagen.Text = "Ocultar Imagenes"
        Else
            grdBuscarView.Columns("imgFotoMini").Visible = False
            cmdOcultarImagen.Text = "Mostrar Imagenes"
        End If
    End Sub

    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        ' Builds the stock table name from the picked warehouse; numCdAlmacen 3 gives "Almacen3".
        ' The reload uses an empty filter, so any tile filter is dropped.
        sTablaAlma = "Almacen" & CInt(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))
        CargarFicheroArticulos("")
    End Sub

    Private Sub chkInactivos_CheckedChanged(sender As Object, e As EventArgs) Handles chkInactivos.CheckedChanged
        ' Hides and disables the checkbox while the grid reloads so it cannot be toggled again
        ' mid-load; DoEvents repaints first.
        chkInactivos.Enabled = False : chkInactivos.Visible = False
        System.Windows.Forms.Application.DoEvents()
        CargarFicheroArticulos("")
        chkInactivos.Enabled = True : chkInactivos.Visible = True
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles chkCompraVenta.CheckedChanged
        ' Same reload guard as chkInactivos, for the buy/sell filter.
        chkCompraVenta.Enabled = False : chkCompraVenta.Visible = False
        System.Windows.Forms.Application.DoEvents()
        CargarFicheroArticulos("")
        chkCompraVenta.Enabled = True : chkCompraVenta.Visible = True
    End Sub

#End Region

#Region " FAMILIAS "

    ''' <summary>
    ''' Adds one family tile with a fixed tan background and black text; its text and Name are the
    ''' family description, which is what TileBarFamilias_ItemClick reads back.
    ''' </summary>
    Private Sub CrearFamilias(ByVal nIndex As String, ByVal sNombreEtapa As String, ByVal nColor1 As Color, ByVal nColor2 As Color,
                           ByVal nColorTexto As Color, ByVal sTamaño As String, ByVal img As Image)
        ItemGrupo = New TileBarItem()
        Dim ElementoItem As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        ElementoItem.Text = sNombreEtapa : ItemGrupo.AppearanceItem.Normal.BackColor = Color.Tan : ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black
        ItemGrupo.Name = sNombreEtapa : ItemGrupo.Elements.Add(ElementoItem)
        ItemGrupo.ItemSize = TileBarItemSize.Medium
        TileBarGroupFamilia.Items.Add(ItemGrupo)
    End Sub

    ''' <summary>
    ''' Rebuilds the family tiles from every Familias row in code order, fetching each family's
    ''' image through Vinculo. The colour columns must hold integers, since Color.FromArgb gets them
    ''' directly and a null cannot be converted.
    ''' </summary>
    Private Sub CargarTileFamilias()
        Dim nIndex As Integer
        For nIndex = 0 To Me.TileBarGroupFamilia.Items.Count - 1
            If Me.TileBarGroupFamilia.Items(nIndex).Checked = True Then Exit For
        Next

        TileBarGroupFamilia.Items.Clear()
        Dim sQuery As String = "SELECT strCdFamilia, strDescripcion, nColor1, nColor2, nColorTexto, sTamaño FROM  Familias ORDER BY strCdFamilia"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sQuery)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim img As Image = objFunciones.Vinculo("Familias", "imgFoto", "strCdFamilia", dr.Item("strCdFamilia"), NumTipoDato.Boolean, NumTipoDato.Objeto, "")
                CrearFamilias(dr.Item("strCdFamilia"), dr.Item("strDescripcion"), Color.FromArgb(dr.Item("nColor1")), Color.FromArgb(dr.Item("nColor2")), Color.FromArgb(dr.Item("nColorTexto")), objFunciones.QuitarNulo(dr.Item("sTamaño")), img)
            Next
        End If
    End Sub

#End Region

#Region " SUBFAMILIAS "

    ''' <summary>
    ''' Adds one subfamily tile in wheat colour; nIndex becomes the tile's Id and the description
    ''' its text and Name.
    ''' </summary>
    Private Sub CrearSubFamilias(ByVal nIndex As Integer, ByVal sNombreEtapa As String, ByVal nColor1 As Color, ByVal nColor2 As Color,
                           ByVal nColorTexto As Color, ByVal sTamaño As String, ByVal img As Image)
        ItemGrupo = New TileBarItem()
        Dim ElementoItem As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        ElementoItem.Text = sNombreEtapa : ItemGrupo.AppearanceItem.Normal.BackColor = Color.Wheat
        ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black : ItemGrupo.Elements.Add(ElementoItem)
        ItemGrupo.Id = nIndex : ItemGrupo.ItemSize = TileBarItemSize.Medium : ItemGrupo.Name = sNombreEtapa
        TileBarGroupSubFamilia.Items.Add(ItemGrupo)
    End Sub

    ''' <summary>
    ''' Lists only subfamilies that have at least one article in the given family (DISTINCT over the
    ''' join with Articulos). Each code is passed through QuitarNuloN into the Integer nIndex.
    ''' </summary>
    Private Sub CargarTileSubFamilias(ByVal sIdCodFamilia As String)
        Dim nIndex As Integer
        For nIndex = 0 To Me.TileBarGroupSubFamilia.Items.Count - 1
            If Me.TileBarGroupSubFamilia.Items(nIndex).Checked = True Then Exit For
        Next

        TileBarGroupSubFamilia.Items.Clear()
        Dim sQuery As String = "SELECT DISTINCT Articulos.strCodSubFamilia, SubFamilias.strDescripcion, SubFamilias.nColor1, SubFamilias.nColor2, SubFamilias.nColorTexto, SubFamilias.sTamaño " &
                               "FROM Articulos INNER JOIN SubFamilias ON Articulos.strCodSubFamilia = SubFamilias.strCdSubFamilia " &
                               "WHERE Articulos.strCodFamilia = '" & Replace(sIdCodFamilia, "'", "''") & "' ORDER BY Articulos.strCodSubFamilia"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sQuery)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim img As Image = objFunciones.Vinculo("SubFamilias", "imgFoto", "strCdSubFamilia", dr.Item("strCodSubFamilia"), NumTipoDato.Boolean, NumTipoDato.Objeto, "")
                CrearSubFamilias(objFunciones.QuitarNuloN(dr.Item("strCodSubFamilia")), dr.Item("strDescripcion"), Color.FromArgb(dr.Item("nColor1")), Color.FromArgb(dr.Item("nColor2")), Color.FromArgb(dr.Item("nColorTexto")), objFunciones.QuitarNulo(dr.Item("sTamaño")), img)
            Next
        End If
    End Sub

#End Region

#Region " PARTIDAS "

    ''' <summary>
    ''' Adds one partida tile in tan with the description as text and Name.
    ''' </summary>
    Private Sub CrearPartidas(ByVal nIndex As String, ByVal sNombreEtapa As String)
        ItemGrupo = New TileBarItem
        Dim ElementoItem As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        ElementoItem.Text = sNombreEtapa
        ItemGrupo.AppearanceItem.Normal.BackColor = Color.Tan
        ItemGrupo.AppearanceItem.Normal.ForeColor = Color.Black
        ItemGrupo.Name = sNombreEtapa
        ItemGrupo.Elements.Add(ElementoItem)
        ItemGrupo.ItemSize = TileBarItemSize.Medium
        TileBarGrupoPartidas.Items.Add(ItemGrupo)
    End Sub

    ''' <summary>
    ''' Lists only partidas used by articles of the given family and subfamily, ordered by code.
    ''' </summary>
    Private Sub CargarTilePartidas(ByVal sIdCodFamilia As String, ByVal sIdCodSubFamilia As String)
        Dim nIndex As Integer
        For nIndex = 0 To Me.TileBarGrupoPartidas.Items.Count - 1
            If Me.TileBarGrupoPartidas.Items(nIndex).Checked = True Then Exit For
        Next

        TileBarGrupoPartidas.Items.Clear()
        Dim sQuery As String = "SELECT DISTINCT Articulos.strCdPartEstad, PartEstad.strDescripcion " &
                               "FROM Articulos INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad " &
                               "WHERE Articulos.strCodFamilia = '" & Replace(sIdCodFamilia, "'", "''") & "' AND Articulos.strCodSubFamilia = '" & Replace(sIdCodSubFamilia, "'", "''") & "' ORDER BY Articulos.strCdPartEstad"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sQuery)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                CrearPartidas(objFunciones.QuitarNuloN(dr.Item("strCdPartEstad")), dr.Item("strDescripcion"))
            Next
        End If
    End Sub

#End Region

#Region " CARGA FICHERO LOTES "

    ''' <summary>
    ''' Rebuilds the grid for sFiltro, which must be empty or start with " WHERE ". The inactive and
    ''' buy/sell conditions are appended, stock comes from sTablaAlma and the thumbnail from
    ''' ArticulosImagen. Both are outer joins, so articles without stock or image still appear with
    ''' empty cells.
    ''' </summary>
    Public Sub CargarFicheroArticulos(Optional sFiltro As String = "")
        Dim sConsulta As String
        Dim struDiseñoGrid As New DiseñoGrid
        Dim sDatosWhere As String
        If chkInactivos.Checked Then
            ' The inactive condition opens the WHERE clause only when no filter was given. With
            ' sFiltro "" and both boxes unchecked the tail is " WHERE Articulos.bolInactivo=0  AND
            ' bolCompraVenta=0 ".
            If sFiltro = "" Then
                sDatosWhere = " WHERE Articulos.bolInactivo=1 "
            Else
                sDatosWhere = " AND Articulos.bolInactivo=1 "
            End If
        Else
            If sFiltro = "" Then
                sDatosWhere = " WHERE Articulos.bolInactivo=0 "
            Else
                sDatosWhere = " AND Articulos.bolInactivo=0 "
            End If
        End If
        If chkCompraVenta.Checked Then
            sDatosWhere = sDatosWhere & " AND bolCompraVenta=1 "
        Else
            sDatosWhere = sDatosWhere & " AND bolCompraVenta=0 "
        End If
        sConsulta = "SELECT Articulos.strMarca, Articulos.strModelo, Articulos.numTarifaCoste, Articulos.nCdTipoEvento, Articulos.strRefProve, Articulos.strCdPartEstad, Articulos.bolConfirCantLaser, Articulos.strReferencia, Articulos.strDescripcion," &
         " Articulos.strCodFamilia, Articulos.strCodSubFamilia, Articulos.numCoste," &
         " Articulos.numPVP, Articulos.numTarifa1, Articulos.numTarifa2, Articulos.numTarifa3, Articulos.numTarifa4," &
         " Articulos.strCdGrupoRef, Articulos.strCdSubGrupoRef, ArticulosImagen.imgFotoMini, " & sTablaAlma & ".numStock" &
         " FROM Articulos LEFT OUTER JOIN " & sTablaAlma & " ON Articulos.strReferencia = " & sTablaAlma & ".IdArticulo" &
         " LEFT OUTER JOIN ArticulosImagen ON Articulos.strReferencia = ArticulosImagen.strReferencia" &
         " " & sFiltro & sDatosWhere & " ORDER BY Articulos.strReferencia "

        ' Price column captions come from the ConfiguracionGeneral row with Id 1; empty values
        ' fall back to the default labels below.
        Dim strTextoPVP As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, 0, 1, "")
        Dim strTextoTARIFA1 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, 0, 1, "")
        Dim strTextoTARIFA2 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, 0, 1, "")
        Dim strTextoTARIFA3 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, 0, 1, "")
        Dim strTextoTARIFA4 As String = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, 0, 1, "")
        If strTextoPVP = "" Then strTextoPVP = "P.V.P."
        If strTextoTARIFA1 = "" Then strTextoTARIFA1 = "Tarifa 1"
        If strTextoTARIFA2 = "" Then strTextoTARIFA2 = "Tarifa 2"
        If strTextoTARIFA3 = "" Then strTextoTARIFA3 = "Tarifa 3"
        If strTextoTARIFA4 = "" Then strTextoTARIFA4 = "Tarifa 4"

        ' Each entry gives the caption, field name, width in pixels and display type of one grid
        ' column, in display order.
        struDiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"}, {"Imagen", "imgFotoMini", "100", "Imagen"},
                                          {"Descripción", "strDescripcion", "400", "Texto"}, {"Stock", "numStock", "70", "Entero"},
                                          {"Familia", "strCodFamilia", "100", "Texto"}, {"SubFamilia", "strCodSubFamilia", "100", "Texto"},
                                          {"Partída E.", "strCdPartEstad", "100", "Texto"}, {"Marca", "strMarca", "100", "Texto"},
                                          {"Modelo", "strModelo", "100", "Texto"}, {strTextoPVP, "numPVP", "95", "Precio"},
                                          {strTextoTARIFA1, "numTarifa1", "100", "Precio"}, {strTextoTARIFA2, "numTarifa2", "100", "Precio"},
                                          {strTextoTARIFA3, "numTarifa3", "100", "Precio"}, {strTextoTARIFA4, "numTarifa4", "100", "Precio"},
                                          {"Grupo Ref.", "strCdGrupoRef", "120", "Texto"}, {"SubGrupo Ref.", "strCdSubGrupoRef", "120", "Texto"},
                                          {"Ref. Prov.", "strRefProve", "120", "Texto"}, {"Tipo Evento", "nCdTipoEvento", "70", "Entero"},
                                          {"Tarifa Coste", "numTarifaCoste", "100", "Precio"}, {"Coste", "numCoste", "100", "Precio"},
                                         {"Confirmar Cantidad", "bolConfirCantLaser", "140", "CheckBox"}}

        ' CrearColumnasGrid builds the columns and returns the data source from sConsulta;
        ' bGridSoloconsulta is False only on the first load.
        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdBuscar, grdBuscarView, "Articulos", struDiseñoGrid.sDatosGridView, "Listado de Articulos", "Articulos", sConsulta, False, bGridSoloconsulta, False, True, False, Nothing)


        sConsulta = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        ' Attaches lookup editors to the code columns so each shows its description list. The
        ' field named near the end of each call (strCodFamilia, nCdTipoEvento, ...) is the grid
        ' column the lookup is placed on.
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdBuscarView, "strCdFamilia", "Código", 80,
                                         "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdBuscarView, "strCdSubFamilia", "Código", 80,
                                         "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdPartEstad, strDescripcion FROM PartEstad ORDER BY strCdPartEstad "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdBuscarView, "strCdPartEstad", "Código", 80,
                                         "strDescripcion", "Partída E.", 150, "strCdPartEstad", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdGrupoRef, strDescripcion FROM  GrupoRef ORDER BY strDescripcion "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdBuscarView, "strCdGrupoRef", "Código", 80,
                                         "strDescripcion", "Cod. Grupo Ref.", 150, "strCdGrupoRef", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdSubGrupoRef, strDescripcion FROM  SubGrupoRef ORDER BY strDescripcion "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdBuscarView, "strCdSubGrupoRef", "Código", 80,
                                         "strDescripcion", "Cod. SubGrupo Ref.", 150, "strCdSubGrupoRef", False, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT nCdEvento, sNombreEvento FROM  Eventos ORDER BY sNombreEvento "
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdBuscarView, "nCdEvento", "Código", 80,
                                         "sNombreEvento", "Evento", 150, "nCdTipoEvento", False, False, False, "", "", 0, False, Nothing)

        ' The saved column layout is loaded only on the first call; later reloads keep the current
        ' layout.
        If Me.bGridSoloconsulta = False Then objBuscarGrid.CargaConfiguracionPosicionColGrid(Me.grdBuscar, Me.grdBuscarView)
        bGridSoloconsulta = True

        ' Runs after the layout load, so users barred from prices get the PVP and tariff columns
        ' hidden even if a saved layout shows them.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            grdBuscarView.Columns("numPVP").Visible = False
            grdBuscarView.Columns("numTarifa1").Visible = False
            grdBuscarView.Columns("numTarifa2").Visible = False
            grdBuscarView.Columns("numTarifa3").Visible = False
            grdBuscarView.Columns("numTarifa4").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Turns grid editing on or off and sets AllowEdit on every listed column; columns not named
    ''' here, such as strReferencia and numStock, are not touched.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        grdBuscarView.OptionsBehavior.Editable = bEditar
        Me.grdBuscarView.Columns("numCoste").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("numTarifaCoste").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strDescripcion").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strCodFamilia").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strCodSubFamilia").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strCdPartEstad").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strCdGrupoRef").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strCdSubGrupoRef").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("numPVP").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("numTarifa1").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("numTarifa2").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("numTarifa3").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("numTarifa4").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("bolConfirCantLaser").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strRefProve").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("nCdTipoEvento").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strMarca").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("strModelo").OptionsColumn.AllowEdit = bEditar
        Me.grdBuscarView.Columns("imgFotoMini").OptionsColumn.AllowEdit = bEditar
    End Sub

#End Region

    ''' <summary>
    ''' Signals the caller through the global bNuevoDocumento that a new document was requested,
    ''' shows the wait form and closes.
    ''' </summary>
    Private Sub nbNuevo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbNuevo.ElementClick
        AbrirFrmEspere()
        bNuevoDocumento = True
        Me.Close()
    End Sub

End Class
