''' <summary>
''' Manages barcode groupings: it lists the groupings in ArticulosAgrupacionEan, shows each
''' grouping's EAN rows from ArticulosAgrupacionEanDetail nested beneath it, prints a label for the
''' focused grouping, and lets the user add an article's EANs to a grouping or delete them from it.
''' NavigationFrame1 holds three pages: 0 for groupings, 1 for assigning EANs and 2 for the full
''' listing, and the accordion buttons switch between them and show or hide the toolbar controls.
''' cmdAgrupar reads the grouping focused on GridAgrupacionesView, so a grouping must be focused on
''' page 0 before moving to page 1. sCol links the cell-click handler to the double-click handler,
''' and the flags bPrimeraVez, bPrimeraVe and bPrim go to the grid builders so that each grid knows
''' whether it has been built before.
''' </summary>
Public Class frmAgrupaciones
    ''' <summary>
    ''' ANSI entry point of winspool.drv that sets the Windows default printer by name; it returns
    ''' False on failure, and the only call, in Load, ignores that result.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    ''' <summary>
    ''' Passed to CrearColumnasGrid for both grouping views; it is False until the first
    ''' Agrupaciones call ends, so every later reload passes True.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' Name of the last column clicked in GridAgrupacionesView (for example
    ''' "colstrCodBarrasAgrupacion"), which the double-click handler reads to decide whether to
    ''' print.
    ''' </summary>
    Dim sCol As String

    ''' <summary>
    ''' Makes a value safe to put between single quotes in SQL by doubling each quote, e.g. O'Neil
    ''' becomes O''Neil; concatenating with "" turns Nothing into an empty string. Numeric values in
    ''' this form go through Val instead.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Dim texto As String = "" & valor
        Return texto.Replace("'", "''")
    End Function

    Private Sub frmAgrupaciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modInicio.objFunciones.InicializaForm(Me, "")
        ' One clsEventosBANDEDGRID is created per view; each assignment replaces the shared field,
        ' which ends up holding the grdEanView instance.
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(GridAgrupacionesView, False)
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(grdEanLibresView, False)
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(grdEansView, False)
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(GridListadoView, False)
        modInicio.clsColorearRejilla = New clsEventosBANDEDGRID(grdEanView, False)
        ' Wires a search control to each of the three grids that can be searched: groupings, the
        ' EAN listing and the article list.
        modInicio.objBuscarGrid.InicializaControlBuscar(GridAgrupaciones, GridAgrupacionesView, Me.Name, scBuscar, False)
        modInicio.objBuscarGrid.InicializaControlBuscar(grdEan, grdEanView, Me.Name, scBuscarEan, False)
        modInicio.objBuscarGrid.InicializaControlBuscar(GridListado, GridListadoView, Me.Name, scBuscar1, False)
        Dim sSql As String = ""
        Dim objConfiGrid As Funciones.DiseñoGrid
        ' Groupings are loaded first so that page 0 is filled before the print setup.
        Agrupaciones()
        ' Switches the Windows default printer to the label printer in the user's configuration
        ' (strEtiqueta) before any label can be printed.
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)
        ' The format picker offers only reports in the 'Etiquetas Agrupación' group, which is the
        ' same group name the print calls pass to MuestraFormatos.
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo='Etiquetas Agrupación'"
        With objConfiGrid
            ' Each row of sDatosGridView describes one column: caption, field, width and editor
            ' type. (1, 3) gives 2 columns of 4 attributes each.
            ReDim .sDatosGridView(1, 3)

            .sDatosGridView(0, 0) = "Nombre" : .sDatosGridView(0, 1) = "sNombreReport" : .sDatosGridView(0, 2) = "200" : .sDatosGridView(0, 3) = "Texto"
            .sDatosGridView(1, 0) = "Descripción" : .sDatosGridView(1, 1) = "sDescripcion" : .sDatosGridView(1, 2) = "200" : .sDatosGridView(1, 3) = "Texto"
        End With
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objConfiGrid, slueFormatosView, slueFormatos, sSql, "InformesNew", "Diseños de Etiquetas", 600, 300)
        ' Display and value are both the report name, so slueFormatos.Text is the name handed to
        ' MuestraFormatos when printing.
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"
        ' Fills the article list used on page 1.
        CargarListadoEan()
    End Sub

    ''' <summary>
    ''' Rebuilds the master-detail grid on page 0. The grouping rows and the detail EAN rows are
    ''' each loaded through CrearColumnasGrid into a new DataSet, which is then linked on
    ''' strCodBarrasAgrupacion so that each grouping shows its EANs. It runs on load, after
    ''' regenerating groupings, when there were none, and when returning to page 0 so that newly
    ''' added EANs appear.
    ''' </summary>
    Private Sub Agrupaciones()
        Dim objConfiGrid As Funciones.DiseñoGrid
        Dim dtAgrup As New DataTable
        Dim dtEan As New DataTable
        Dim sSql As String
        Dim dsDataset As New DataSet
        sSql = "SELECT * FROM ArticulosAgrupacionEan ORDER BY strDescripcion"


        With objConfiGrid
            ' Five grouping columns, with the barcode as the first.
            ReDim .sDatosGridView(4, 3)

            .sDatosGridView(0, 0) = "Código" : .sDatosGridView(0, 1) = "strCodBarrasAgrupacion" : .sDatosGridView(0, 2) = "130" : .sDatosGridView(0, 3) = "Entero"
            .sDatosGridView(1, 0) = "Descripción" : .sDatosGridView(1, 1) = "strDescripcion" : .sDatosGridView(1, 2) = "500" : .sDatosGridView(1, 3) = "Texto"
            .sDatosGridView(2, 0) = "Familia" : .sDatosGridView(2, 1) = "strFamilia" : .sDatosGridView(2, 2) = "250" : .sDatosGridView(2, 3) = "Texto"
            .sDatosGridView(3, 0) = "Ubicación" : .sDatosGridView(3, 1) = "strUbicacion" : .sDatosGridView(3, 2) = "300" : .sDatosGridView(3, 3) = "Texto"
            .sDatosGridView(4, 0) = "Nombre Agrupación" : .sDatosGridView(4, 1) = "strNotas" : .sDatosGridView(4, 2) = "400" : .sDatosGridView(4, 3) = "Texto"
            dtAgrup = objDesignerGridBand.CrearColumnasGrid(GridAgrupaciones, GridAgrupacionesView, "Agrupaciones Códigos de Barras", objConfiGrid.sDatosGridView, "Listado de Agrupaciones de Códigos de Barras", "ArticulosAgrupacionEan", sSql, False, bPrimeraVez, False, False, False, Nothing)
        End With
        dsDataset.Tables.Add(dtAgrup)

        ' numID is loaded for the Delete-key handler and strCodBarrasAgrupacion for the relation;
        ' both are hidden further down.
        sSql = "SELECT strDescripcion, strReferencia, strNumSerie, strNumSerieFabrica, strEan, strObservaciones, bolConfirCantLaser, strCodBarrasAgrupacion, nCantiAgrupacion, numID FROM ArticulosAgrupacionEanDetail ORDER BY strEan "

        With objConfiGrid
            ReDim .sDatosGridView(8, 3)

            .sDatosGridView(0, 0) = "EAN" : .sDatosGridView(0, 1) = "strEan" : .sDatosGridView(0, 2) = "120" : .sDatosGridView(0, 3) = "Texto"
            .sDatosGridView(1, 0) = "numID" : .sDatosGridView(1, 1) = "numID" : .sDatosGridView(1, 2) = "100" : .sDatosGridView(1, 3) = "Entero"
            .sDatosGridView(2, 0) = "Confirmar Cantidad" : .sDatosGridView(2, 1) = "bolConfirCantLaser" : .sDatosGridView(2, 2) = "135" : .sDatosGridView(2, 3) = "CheckBox"
            .sDatosGridView(3, 0) = "Cantidad" : .sDatosGridView(3, 1) = "nCantiAgrupacion" : .sDatosGridView(3, 2) = "80" : .sDatosGridView(3, 3) = "Entero"
            .sDatosGridView(4, 0) = "Nº de Serie Interno" : .sDatosGridView(4, 1) = "strNumSerie" : .sDatosGridView(4, 2) = "160" : .sDatosGridView(4, 3) = "Texto"
            .sDatosGridView(5, 0) = "Agrupación" : .sDatosGridView(5, 1) = "strCodBarrasAgrupacion" : .sDatosGridView(5, 2) = "160" : .sDatosGridView(5, 3) = "Texto"
            .sDatosGridView(6, 0) = "Nº de Serie Fabricante" : .sDatosGridView(6, 1) = "strNumSerieFabrica" : .sDatosGridView(6, 2) = "160" : .sDatosGridView(6, 3) = "Texto"
            .sDatosGridView(7, 0) = "Referencia" : .sDatosGridView(7, 1) = "strReferencia" : .sDatosGridView(7, 2) = "100" : .sDatosGridView(7, 3) = "Texto"
            .sDatosGridView(8, 0) = "Descripción" : .sDatosGridView(8, 1) = "strDescripcion" : .sDatosGridView(8, 2) = "600" : .sDatosGridView(8, 3) = "Memo"

            ' The detail rows are built on the same GridAgrupaciones control, with grdEansView as
            ' their view.
            dtEan = objDesignerGridBand.CrearColumnasGrid(GridAgrupaciones, grdEansView, "Listado de Agrupaciones", objConfiGrid.sDatosGridView, "Listado de Agrupaciones", "ArticulosAgrupacionEanDetail", sSql, False, bPrimeraVez, False, False, False, Nothing)
        End With
        dsDataset.Tables.Add(dtEan)

        ' createConstraints is False, so no unique key is placed on the grouping code and no
        ' foreign key on the detail rows. A detail row whose code matches no grouping is accepted
        ' and simply appears under no parent.
        dsDataset.Relations.Add("Eans", dsDataset.Tables(dtAgrup.TableName).Columns("strCodBarrasAgrupacion"), dsDataset.Tables(dtEan.TableName).Columns("strCodBarrasAgrupacion"), False)

        ' Only the master table is bound; its detail rows are reached through the dataset
        ' relation, because dtAgrup belongs to dsDataset.
        GridAgrupaciones.DataSource = dtAgrup

        grdEansView.Columns("numID").Visible = False
        grdEansView.Columns("strCodBarrasAgrupacion").Visible = False

        ' The printer icon marks the code column, the only column whose double click prints.
        GridAgrupacionesView.Columns("strCodBarrasAgrupacion").ImageOptions.Image = My.Resources.Resources.Printer_16x16

        GridAgrupacionesView.OptionsView.ShowViewCaption = True

        ' From here on, reloads tell the grid builder that the views already exist.
        bPrimeraVez = True
    End Sub

    Private Sub GridAgrupacionesView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridAgrupacionesView.RowCellClick
        ' Remembered so that the DoubleClick event, which has no column argument, knows which
        ' column was hit.
        sCol = e.Column.Name
    End Sub
    ''' <summary>
    ''' True until the free-EAN grid columns are first built; both article-row handlers pass it and
    ''' then clear it.
    ''' </summary>
    Dim bPrimeraVe As Boolean = True
    ''' <summary>
    ''' Acts only when the last cell click was on the grouping code column. With no label format
    ''' chosen, it opens the print panel and the format popup instead of printing.
    ''' </summary>
    Private Sub GridAgrupacionesView_DoubleClick(sender As Object, e As EventArgs) Handles GridAgrupacionesView.DoubleClick
        Dim ResMsg As MsgBoxResult
        Select Case sCol
            Case "colstrCodBarrasAgrupacion"
                If slueFormatos.Text = "" Then
                    aceImprimir.Expanded = True
                    objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
                    aceImprimir.Visible = True
                    slueFormatos.ShowPopup()
                Else
                    ' After a Yes, the report is filtered to the focused grouping's code. The two
                    ' calls differ only in their fourth argument, which follows chkVistaPrevia.
                    ResMsg = objMsgBoxVoz.Show("¿Desea Imprimir el Código de Barras Referencia?", False, True, False, "", "")
                    If ResMsg = MsgBoxResult.Yes Then
                        If Not chkVistaPrevia.Checked Then
                            objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas Agrupación", " WHERE strCodBarrasAgrupacion='" & TextoSql(GridAgrupacionesView.GetFocusedRowCellValue("strCodBarrasAgrupacion")) & "'", False, "")
                        Else
                            objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas Agrupación", " WHERE strCodBarrasAgrupacion='" & TextoSql(GridAgrupacionesView.GetFocusedRowCellValue("strCodBarrasAgrupacion")) & "'", True, "")

                        End If
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Regenerates the groupings through objAuxiliares.AgrupacinEan and then reloads the grid to
    ''' show them.
    ''' </summary>
    Private Sub aceAgrupaciones_Click(sender As Object, e As EventArgs) Handles aceAgrupaciones.Click
        objAuxiliares.AgrupacinEan()
        Agrupaciones()
    End Sub

    ''' <summary>
    ''' Loads every article into GridListado on page 1 and hands the family and subfamily columns to
    ''' LlenarSlueEnGridView with their Familias and SubFamilias code/description queries.
    ''' </summary>
    Private Sub CargarListadoEan()
        Dim sSql As String = ""
        Dim dsEan As New DataSet
        Dim objConfiGrid As Funciones.DiseñoGrid

        Dim strWhere As String = ""

        sSql = "SELECT strReferencia, strDescripcion, strCodFamilia, strCodSubFamilia, bolConfirCantLaser FROM Articulos ORDER BY strReferencia"
        With objConfiGrid
            ReDim .sDatosGridView(4, 3)

            .sDatosGridView(0, 0) = "Referencia" : .sDatosGridView(0, 1) = "strReferencia" : .sDatosGridView(0, 2) = "100" : .sDatosGridView(0, 3) = "Texto"
            .sDatosGridView(1, 0) = "Descripción" : .sDatosGridView(1, 1) = "strDescripcion" : .sDatosGridView(1, 2) = "400" : .sDatosGridView(1, 3) = "Texto"
            .sDatosGridView(2, 0) = "Confirmar Cantidad" : .sDatosGridView(2, 1) = "bolConfirCantLaser" : .sDatosGridView(2, 2) = "90" : .sDatosGridView(2, 3) = "CheckBox"
            .sDatosGridView(3, 0) = "Familia" : .sDatosGridView(3, 1) = "strCodFamilia" : .sDatosGridView(3, 2) = "200" : .sDatosGridView(3, 3) = "Texto"
            .sDatosGridView(4, 0) = "Sub Familia" : .sDatosGridView(4, 1) = "strCodSubFamilia" : .sDatosGridView(4, 2) = "300" : .sDatosGridView(4, 3) = "Texto"

        End With

        ' The grid-builder flag is the constant False here, since this list is built only once, on
        ' load.
        GridListado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridListado, GridListadoView, "Listado EAN", objConfiGrid.sDatosGridView, "Listado EAN", "Articulos_Ean", sSql, False, False, False, False, False, Nothing)

        sSql = "SELECT strCdFamilia, strDescripcion From Familias Order By strCdFamilia "
        ' Binds the Familias code and description to the strCodFamilia column; the next call does
        ' the same for subfamilies.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, 0, 0)
        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, 0, 0)

    End Sub

    ''' <summary>
    ''' Rebuilds the list of the focused article's EANs that can still be grouped. It hides the add
    ''' controls, clears the list, reads the reference's EANs and, for each one, keeps it unless the
    ''' article does not confirm quantity and Vinculo finds the EAN already in
    ''' ArticulosAgrupacionEanDetail. Example: EANs A and B, with A already grouped, give only B
    ''' when bolConfirCantLaser is False and both A and B when it is True.
    ''' </summary>
    Private Sub GridListadoView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridListadoView.FocusedRowChanged
        Dim dt As New DataTable
        Dim dtRef As New DataTable
        Dim ds As New DataSet
        Dim dtEan As DataTable
        Dim drow As DataRow
        Dim drowRef As DataRow
        Dim sSql As String
        Dim objConfiGrid As Funciones.DiseñoGrid
        Dim sVinculo As String

        ' Only a non-empty reference starts the reload; otherwise the free-EAN grid keeps its
        ' current content.
        If objFunciones.QuitarNulo(GridListadoView.GetFocusedRowCellValue("strReferencia")) <> "" Then
            cmdAgrupar.Visible = False
            txtCantidad.Visible = False
            lblCantidad.Visible = False
            dt.Clear()
            grdEanLibres.DataSource = dt
            sSql = "SELECT strEan, strNumSerie, strNumSerieFabrica, strObservaciones, bolConfirCantLaser FROM Articulos_Ean WHERE strReferencia = '" & TextoSql(GridListadoView.GetFocusedRowCellValue("strReferencia")) & "'"
            dtRef = objFunciones.LlenarDataTable(sSql)
            If dtRef.Rows.Count > 0 Then
                With objConfiGrid
                    ReDim .sDatosGridView(4, 3)

                    .sDatosGridView(0, 0) = "EAN" : .sDatosGridView(0, 1) = "strEan" : .sDatosGridView(0, 2) = "120" : .sDatosGridView(0, 3) = "Texto"
                    .sDatosGridView(1, 0) = "Confirmar Cantidad" : .sDatosGridView(1, 1) = "bolConfirCantLaser" : .sDatosGridView(1, 2) = "135" : .sDatosGridView(1, 3) = "CheckBox"
                    .sDatosGridView(2, 0) = "Nº de Serie Interno" : .sDatosGridView(2, 1) = "strNumSerie" : .sDatosGridView(2, 2) = "160" : .sDatosGridView(2, 3) = "Texto"
                    .sDatosGridView(3, 0) = "Nº de Serie Fabricante" : .sDatosGridView(3, 1) = "strNumSerieFabrica" : .sDatosGridView(3, 2) = "160" : .sDatosGridView(3, 3) = "Texto"
                    .sDatosGridView(4, 0) = "Observaciones" : .sDatosGridView(4, 1) = "strObservaciones" : .sDatosGridView(4, 2) = "1100" : .sDatosGridView(4, 3) = "Memo"

                    ' The columns come out in the order of these rows, and the Rows.Add call below
                    ' passes its values in that same order, so reordering one requires reordering
                    ' the other.
                    dt = objDesignerGridBand.CrearColumnasGridView(grdEanLibres, grdEanLibresView, .sDatosGridView, "Articulos", "Articulos", bPrimeraVe, True, False)
                    bPrimeraVe = False
                End With
                drowRef = dtRef.Rows(0)
                For Each drowRef In dtRef.Rows
                    ' When the article confirms quantity, Vinculo is not called and sVinculo stays
                    ' Nothing, which equals "" in VB, so every EAN of such an article is listed.
                    If GridListadoView.GetFocusedRowCellValue("bolConfirCantLaser") = False Then
                        sVinculo = objFunciones.Vinculo("ArticulosAgrupacionEanDetail", "strEan", "strEan", drowRef("strEan"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    End If
                    If sVinculo = "" Then
                        ' The EAN is re-read through a join so that the added row carries the
                        ' article's bolConfirCantLaser rather than the EAN row's own.
                        sSql = "SELECT Articulos_Ean.strEan, Articulos_Ean.strNumSerie, Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strObservaciones, Articulos.bolConfirCantLaser" & vbCrLf &
                            "                         From Articulos_Ean INNER JOIN Articulos ON Articulos_Ean.strReferencia = Articulos.strReferencia WHERE Articulos_Ean.strEan ='" & TextoSql(drowRef("strEan")) & "'"
                        dtEan = objFunciones.LlenarDataTable(sSql)
                        If dtEan.Rows.Count > 0 Then
                            drow = dtEan.Rows(0)
                            dt.Rows.Add(drow("strEan"), drow("bolConfirCantLaser"), drow("strNumSerie"), drow("strNumSerieFabrica"), drow("strObservaciones"))
                        End If
                    End If
                Next

                grdEanLibres.DataSource = dt
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the focused free EAN to the grouping focused on page 0 by inserting one
    ''' ArticulosAgrupacionEanDetail row. The field list and value list are built side by side.
    ''' Example: for a flagged EAN with quantity 5, they end with
    ''' ",bolConfirCantLaser,nCantiAgrupacion,strCodBarrasAgrupacion" and ",1,5,'code'". An
    ''' unflagged EAN leaves both quantity fields out of the INSERT.
    ''' </summary>
    Private Sub cmdAgrupar_Click(sender As Object, e As EventArgs) Handles cmdAgrupar.Click
        Dim sSql As String = "SELECT strDescripcion, strReferencia, strNumSerie, strCodFamilia, strNumSerieFabrica, strEan, strObservaciones, bolConfirCantLaser, strCodBarrasAgrupacion, nCantiAgrupacion FROM Articulos_Ean WHERE strEan = '" & TextoSql(grdEanLibresView.GetFocusedRowCellValue("strEan")) & "'"
        Dim dt As New DataTable
        Dim drow As DataRow
        Dim Valores, campos As String
        Dim Num As Long

        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            drow = dt.Rows(0)
            campos = "numID"
            ' The counter value becomes numID, the key the Delete-key handler uses to remove a
            ' detail row.
            Num = objFunciones.Contador("ArticulosAgrupacionEanDetail", "A")
            Valores = Num

            campos += ",strDescripcion"
            Valores += ",'" & TextoSql(drow("strDescripcion")) & "'"

            campos += ",strReferencia"
            Valores += ",'" & TextoSql(drow("strReferencia")) & "'"

            campos += ",strNumSerie"
            Valores += ",'" & TextoSql(drow("strNumSerie")) & "'"

            campos += ",strNumSerieFabrica"
            Valores += ",'" & TextoSql(drow("strNumSerieFabrica")) & "'"

            campos += ",strEan"
            Valores += ",'" & TextoSql(drow("strEan")) & "'"

            campos += ",strObservaciones"
            Valores += ",'" & TextoSql(drow("strObservaciones")) & "'"

            ' A flagged EAN needs a non-zero quantity, and the method returns before inserting
            ' anything when the quantity is zero.
            If drow("bolConfirCantLaser") = True Then
                If txtCantidad.EditValue = 0 Then
                    txtCantidad.Focus()
                    objMsgBoxVoz.Show("Introduzca la Cantidad", False, False, False, "", "")
                    Exit Sub
                Else
                    campos += ",bolConfirCantLaser"
                    Valores += ",1"
                    campos += ",nCantiAgrupacion"
                    ' Val keeps the leading number and adds no quotes, e.g. "12" gives 12, so the
                    ' quantity is stored as a number.
                    Valores += "," & Val("" & txtCantidad.EditValue)

                End If
            End If

            campos += ",strCodBarrasAgrupacion"
            ' The grouping is whichever row is focused on GridAgrupacionesView; if nothing is
            ' focused, TextoSql turns the missing value into an empty code.
            Valores += ",'" & TextoSql(GridAgrupacionesView.GetFocusedRowCellValue("strCodBarrasAgrupacion")) & "'"

            sSql = "INSERT INTO ArticulosAgrupacionEanDetail (" & campos & ") VALUES (" & Valores & ")"
            objFunciones.ExecuteSql(sSql)
            ' Only unflagged EANs leave the free list once grouped; flagged ones stay so they can
            ' be added again with another quantity.
            If drow("bolConfirCantLaser") = False Then
                grdEanLibresView.DeleteSelectedRows()
                grdEanLibresView.UpdateCurrentRow()
            End If
        Else
            ' The EAN is no longer in Articulos_Ean, so there is nothing to add.
            cmdAgrupar.Visible = False
        End If
    End Sub

    Private Sub grdEanLibresView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdEanLibresView.FocusedRowChanged

    End Sub

    ''' <summary>
    ''' Shows the add button when the list has rows, and the quantity input only when the focused
    ''' EAN is flagged for quantity confirmation.
    ''' </summary>
    Private Sub grdEanLibresView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdEanLibresView.RowClick
        If grdEanLibresView.RowCount > 0 Then
            cmdAgrupar.Visible = True
            If grdEanLibresView.GetFocusedRowCellValue("bolConfirCantLaser") = True Then
                txtCantidad.Visible = True
                lblCantidad.Visible = True
            Else
                txtCantidad.Visible = False
                lblCantidad.Visible = False
            End If
        Else
            cmdAgrupar.Visible = False
            txtCantidad.Visible = False
            lblCantidad.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Page 1 needs at least one grouping. With none, the groupings are generated and reloaded and
    ''' the form stays on page 0.
    ''' </summary>
    Private Sub aceAgrupar_Click(sender As Object, e As EventArgs) Handles aceAgrupar.Click
        If GridAgrupacionesView.RowCount = 0 Then
            objMsgBoxVoz.Show("Debe Crear antes las Agrupaciones", False, False, False, "", "")
            objAuxiliares.AgrupacinEan()
            Agrupaciones()
            Exit Sub
        End If

        aceListado.Visible = True
        aceAgrupar.Visible = False

        ' Page 1 is the EAN assignment page.
        NavigationFrame1.SelectedPageIndex = 1

    End Sub

    ''' <summary>
    ''' Returns to page 0, restores the grouping toolbar and reloads so that EANs added on page 1
    ''' appear in the detail rows.
    ''' </summary>
    Private Sub aceListado_Click(sender As Object, e As EventArgs) Handles aceListado.Click
        aceListado.Visible = False
        aceAgrupar.Visible = True
        aceAgrupaciones.Visible = True
        aceImpresion.Visible = True
        chkVistaPrevia.Visible = True
        slueFormatos.Visible = True
        LabelControl137.Visible = True
        aceListadoEan.Visible = True
        Agrupaciones()
        NavigationFrame1.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Delete on a detail row removes it from the database by numID and then from the grid. The
    ''' view is taken from sender so that the row belongs to the view instance that raised the
    ''' event.
    ''' </summary>
    Private Sub grdEansView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdEansView.KeyDown
        Dim view = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim ResMsg As MsgBoxResult
        Dim sSql As String
        If e.KeyCode <> Keys.Delete Then
            Exit Sub
        End If
        ResMsg = objMsgBoxVoz.Show("¿Desea Eliminar este código de Barras de la Agrupación?", False, True, False, "", "")
        ' Only No cancels; any other answer goes on to delete.
        If ResMsg = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Val keeps the key numeric; a missing numID gives numID=0.
        sSql = "DELETE FROM ArticulosAgrupacionEanDetail WHERE numID=" & Val("" & view.GetFocusedRowCellValue("numID"))
        objFunciones.ExecuteSql(sSql)
        view.DeleteSelectedRows()
        view.UpdateCurrentRow()
    End Sub

    ''' <summary>
    ''' Same rebuild as FocusedRowChanged. Clicking a row that is already focused raises no focus
    ''' change, so this handler covers that case, and any change to the filtering must be made in
    ''' both handlers.
    ''' </summary>
    Private Sub GridListadoView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridListadoView.RowClick
        Dim dt As New DataTable
        Dim dtRef As New DataTable
        Dim ds As New DataSet
        Dim dtEan As DataTable
        Dim drow As DataRow
        Dim drowRef As DataRow
        Dim sSql As String
        Dim objConfiGrid As Funciones.DiseñoGrid
        Dim sVinculo As String

        If objFunciones.QuitarNulo(GridListadoView.GetFocusedRowCellValue("strReferencia")) <> "" Then
            cmdAgrupar.Visible = False
            txtCantidad.Visible = False
            lblCantidad.Visible = False
            dt.Clear()
            grdEanLibres.DataSource = dt
            sSql = "SELECT strEan, strNumSerie, strNumSerieFabrica, strObservaciones, bolConfirCantLaser FROM Articulos_Ean WHERE strReferencia = '" & TextoSql(GridListadoView.GetFocusedRowCellValue("strReferencia")) & "'"
            dtRef = objFunciones.LlenarDataTable(sSql)
            If dtRef.Rows.Count > 0 Then
                With objConfiGrid
                    ReDim .sDatosGridView(4, 3)

                    .sDatosGridView(0, 0) = "EAN" : .sDatosGridView(0, 1) = "strEan" : .sDatosGridView(0, 2) = "120" : .sDatosGridView(0, 3) = "Texto"
                    .sDatosGridView(1, 0) = "Confirmar Cantidad" : .sDatosGridView(1, 1) = "bolConfirCantLaser" : .sDatosGridView(1, 2) = "135" : .sDatosGridView(1, 3) = "CheckBox"
                    .sDatosGridView(2, 0) = "Nº de Serie Interno" : .sDatosGridView(2, 1) = "strNumSerie" : .sDatosGridView(2, 2) = "160" : .sDatosGridView(2, 3) = "Texto"
                    .sDatosGridView(3, 0) = "Nº de Serie Fabricante" : .sDatosGridView(3, 1) = "strNumSerieFabrica" : .sDatosGridView(3, 2) = "160" : .sDatosGridView(3, 3) = "Texto"
                    .sDatosGridView(4, 0) = "Observaciones" : .sDatosGridView(4, 1) = "strObservaciones" : .sDatosGridView(4, 2) = "1100" : .sDatosGridView(4, 3) = "Memo"

                    dt = objDesignerGridBand.CrearColumnasGridView(grdEanLibres, grdEanLibresView, .sDatosGridView, "Articulos", "Articulos", bPrimeraVe, True, False)
                    bPrimeraVe = False
                End With
                drowRef = dtRef.Rows(0)
                For Each drowRef In dtRef.Rows
                    If GridListadoView.GetFocusedRowCellValue("bolConfirCantLaser") = False Then
                        sVinculo = objFunciones.Vinculo("ArticulosAgrupacionEanDetail", "strEan", "strEan", drowRef("strEan"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    End If
                    If sVinculo = "" Then
                        sSql = "SELECT Articulos_Ean.strEan, Articulos_Ean.strNumSerie, Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strObservaciones, Articulos.bolConfirCantLaser" & vbCrLf &
                            "                         From Articulos_Ean INNER JOIN Articulos ON Articulos_Ean.strReferencia = Articulos.strReferencia WHERE Articulos_Ean.strEan ='" & TextoSql(drowRef("strEan")) & "'"
                        dtEan = objFunciones.LlenarDataTable(sSql)
                        If dtEan.Rows.Count > 0 Then
                            drow = dtEan.Rows(0)
                            dt.Rows.Add(drow("strEan"), drow("bolConfirCantLaser"), drow("strNumSerie"), drow("strNumSerieFabrica"), drow("strObservaciones"))
                        End If
                    End If
                Next

                grdEanLibres.DataSource = dt
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the listing on page 2 and hides the grouping and printing controls, which belong
    ''' to page 0.
    ''' </summary>
    Private Sub aceListadoEan_Click(sender As Object, e As EventArgs) Handles aceListadoEan.Click
        aceAgrupaciones.Visible = False
        aceImpresion.Visible = False
        chkVistaPrevia.Visible = False
        slueFormatos.Visible = False
        LabelControl137.Visible = False
        aceListado.Visible = True
        aceListadoEan.Visible = False
        aceAgrupar.Visible = False
        ListadoEan()
        NavigationFrame1.SelectedPageIndex = 2

    End Sub
    ''' <summary>
    ''' Plays the role of bPrimeraVez for the listing grid: False until ListadoEan first builds it.
    ''' </summary>
    Dim bPrim As Boolean
    ''' <summary>
    ''' Lists every grouped EAN with its grouping's description, showing a wait form while it loads.
    ''' The LEFT OUTER JOIN keeps detail rows whose code matches no grouping, leaving Agrupacion
    ''' empty, and the rows are ordered by grouping code so that each grouping's EANs sit together.
    ''' </summary>
    Private Sub ListadoEan()
        Dim sSql As String = ""
        Dim dsEan As New DataSet
        Dim objConfiGrid As Funciones.DiseñoGrid

        Dim strWhere As String = ""
        AbrirFrmEspere()

        sSql = "SELECT ArticulosAgrupacionEanDetail.strReferencia, ArticulosAgrupacionEanDetail.strDescripcion, ArticulosAgrupacionEanDetail.strEan, ArticulosAgrupacionEanDetail.strNumSerie, ArticulosAgrupacionEanDetail.strObservaciones, ArticulosAgrupacionEanDetail.strNumSerieFabrica, ArticulosAgrupacionEanDetail.bolConfirCantLaser, ArticulosAgrupacionEanDetail.strCodBarrasAgrupacion, ArticulosAgrupacionEan.strDescripcion AS Agrupacion" & vbCrLf &
            "          FROM ArticulosAgrupacionEanDetail LEFT OUTER JOIN ArticulosAgrupacionEan ON ArticulosAgrupacionEanDetail.strCodBarrasAgrupacion = ArticulosAgrupacionEan.strCodBarrasAgrupacion ORDER BY ArticulosAgrupacionEanDetail.strCodBarrasAgrupacion"
        With objConfiGrid
            ReDim .sDatosGridView(8, 3)

            .sDatosGridView(0, 0) = "Referencia" : .sDatosGridView(0, 1) = "strReferencia" : .sDatosGridView(0, 2) = "110" : .sDatosGridView(0, 3) = "Texto"
            .sDatosGridView(1, 0) = "Descripción" : .sDatosGridView(1, 1) = "strDescripcion" : .sDatosGridView(1, 2) = "250" : .sDatosGridView(1, 3) = "Texto"
            .sDatosGridView(2, 0) = "Código Agrupación" : .sDatosGridView(2, 1) = "strCodBarrasAgrupacion" : .sDatosGridView(2, 2) = "150" : .sDatosGridView(2, 3) = "Texto"
            ' "Agrupacion" is the alias the query gives to the grouping's description.
            .sDatosGridView(3, 0) = "Agrupación" : .sDatosGridView(3, 1) = "Agrupacion" : .sDatosGridView(3, 2) = "250" : .sDatosGridView(3, 3) = "Texto"
            .sDatosGridView(4, 0) = "EAN" : .sDatosGridView(4, 1) = "strEan" : .sDatosGridView(4, 2) = "90" : .sDatosGridView(4, 3) = "Texto"
            .sDatosGridView(5, 0) = "Nº Serie" : .sDatosGridView(5, 1) = "strNumSerie" : .sDatosGridView(5, 2) = "140" : .sDatosGridView(5, 3) = "Memo"
            .sDatosGridView(6, 0) = "Nº Serie Fabricante" : .sDatosGridView(6, 1) = "strNumSerieFabrica" : .sDatosGridView(6, 2) = "140" : .sDatosGridView(6, 3) = "Memo"
            .sDatosGridView(7, 0) = "Observaciones" : .sDatosGridView(7, 1) = "strObservaciones" : .sDatosGridView(7, 2) = "250" : .sDatosGridView(7, 3) = "Memo"
            .sDatosGridView(8, 0) = "Confirmar Cantidad" : .sDatosGridView(8, 1) = "bolConfirCantLaser" : .sDatosGridView(8, 2) = "120" : .sDatosGridView(8, 3) = "CheckBox"

            grdEan.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEan, grdEanView, "Listado EAN en Agrupaciones", objConfiGrid.sDatosGridView, "Listado EAN en Agrupaciones", "Articulos_Ean", sSql, False, bPrim, False, False, False, Nothing)
            grdEanView.OptionsView.ShowViewCaption = True
            ' Later calls tell the grid builder that the listing columns already exist.
            bPrim = True
        End With
        modInicio.CerrarFrmEspere()

    End Sub


End Class
