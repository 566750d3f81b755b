' Lists invoiced sale lines for a date range in a banded grid, grouped either by zone and then
' representative or by representative alone, and charts the summed amount of each group. The two
' navigation elements recolour themselves as a toggle and then call CargarDatos with "Zonas" or
' "Representantes". CargarDatos checks the dates, builds the query, lets the grid designer create
' columns from the MovimientosGrid layout, and attaches lookups, summaries and grouping. It then
' calls the matching chart routine, which reads the group rows and group summaries that were just
' set up, so the chart routines must run after the grouping exists. In this class CargarDatos is
' called only from the two navigation handlers.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid

Public Class frmVentasRepresentantes

    ''' <summary>
    ''' Header table name, used as the prefix of the date condition that CargarDatos builds.
    ''' </summary>
    Dim ssTabla As String
    ''' <summary>
    ''' Detail table name, passed to the grid designer together with the SELECT in CargarDatos.
    ''' </summary>
    Dim ssTablaCon As String


    ''' <summary>
    ''' Prepares the form, its optional scrolling, the default date range and the grid colouring,
    ''' but loads no rows.
    ''' </summary>
    Private Sub frmVentasRepresentantes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim nMes As Integer, nAño As Integer, dFecha As Date

        objFunciones.InicializaForm(Me, "")

        ' Scrolling is applied only when the user configuration asks for it, using the fixed sizes
        ' given here.
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm = True Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If

        ' The start date is the first day of the current month, built as text in the form
        ' "01/month/year" (for month 3 the text is "01/3/" followed by the year) and turned into a
        ' Date by implicit conversion under the current culture.
        nMes = DateAndTime.Month(Now())
        nAño = DateAndTime.Year(Now())
        dFecha = "01/" & nMes & "/" & nAño

        objFunciones.InicializaForm(Me, "")

        ssTabla = "FacClientes"
        ssTablaCon = "ConFacClientes"

        ' The default range runs from the first of the month to the present moment, time included.
        dtDeFecha.EditValue = dFecha
        dtAFecha.EditValue = Now()

        '* C o l o r e a r   E l   G r i d   *********************************************************************
        objBuscarGrid.InicializaControlBuscar(GridControl, BandedGridView1, MyBase.Name, ctlBuscar, True)
        ' Each banded view in the grid gets its own clsEventosBANDEDGRID; the variable is
        ' reassigned on each pass, so afterwards it holds the instance for the last view.
        For Each Vista As BandedGridView In GridControl.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(Vista, False)
        Next
        '*******************************************************************************************************

    End Sub

    ''' <summary>
    ''' Rebuilds the grid, its summaries, its grouping and the chart on every call. An sGrupo of
    ''' "Zonas" groups by zone and then representative; any other value groups by representative
    ''' only.
    ''' </summary>
    Private Sub CargarDatos(sGrupo As String)

        Dim ds As New DataSet
        Dim DiseñoGrid As Funciones.DiseñoGrid
        Dim sCondi As String, sFecha As String

        Dim sCampos As String
        Dim sOrdenGrup As String = ""

        ' Chequear las Fecha Deste -- Hasta *********************************************
        '****************************************************************************
        If Not IsDate(dtDeFecha.EditValue) Then
            ' On a missing start date the user is told, focus moves to that editor, and the grid
            ' stays as it was.
            objMsgBoxVoz.Show("Introduzca una Fecha Inicial", False, False, False, "", "")
            dtDeFecha.Focus()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca una Fecha Final", False, False, False, "", "")
            dtAFecha.Focus()
            Exit Sub
        End If

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' Equal dates pass this test, so a single-day range is allowed.
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            End If

            sCondi = ssTabla & ".fecFecha>= '" & dtDeFecha.EditValue & "' AND " & ssTabla & ".fecFecha<='" & dtAFecha.EditValue & "' "
            sOrdenGrup = sCondi
            sFecha = " De Fecha " & dtDeFecha.EditValue & "' A '" & dtAFecha.EditValue & "' "

        End If

        ' Joins each invoice line to its header through strNumFactura and to Clientes to get the
        ' zone. Both date bounds are inclusive and are inserted as the editors' text.
        sCampos = "SELECT ConFacClientes.nIdConAlbCliente, FacClientes.strNomCliente, ConFacClientes.strNumFactura, " &
            "ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, " &
            "ConFacClientes.numDto, ConFacClientes.numCantidad, ConFacClientes.numServidas, " &
            "ConFacClientes.numImporte, ConFacClientes.numPrecio, ConFacClientes.nIdConFacCliente, " &
            "FacClientes.fecFecha, FacClientes.numCdCliente, " &
            "Clientes.numCdZona, FacClientes.numCdRepresentante, FacClientes.numCdFormaPago " &
            "FROM ConFacClientes INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura " &
            "INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
            "WHERE FacClientes.fecFecha>='" & dtDeFecha.EditValue & "' AND " &
            "FacClientes.fecFecha<='" & dtAFecha.EditValue & "' "


        ' Caption, field, width and type rows that CrearColumnasGrid uses to build the columns.
        DiseñoGrid = MovimientosGrid()


        ' Resumen Mensual Ventas -- participación por representante ******************************************
        GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, " ",
                                                                       DiseñoGrid.sDatosGridView, " Listado",
                                                                       ssTablaCon, sCampos, False, False, False, False, False, Nothing)
        ' A DataTable can belong to only one DataSet, so Add throws if the grid's table is already
        ' owned by another one.
        ds.Tables.Add(GridControl.DataSource)
        '*********************************************************************************************************

        ' RepositoryItemGridView para la FormPago y Nombre Artículo *********************************************
        sCampos = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Shows the warehouse name from Almacenes in place of the numCdAlmacen code in each row.
        objDesignerGridBand.LlenarSlueEnGrid(sCampos, BandedGridView1, "numCdAlmacen", "Almacen", 80, "strNomAlmacen",
                                             "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        '*********************************************************************************************************

        ' RepositoryItemGridView para la FormPago y Nombre Artículo *********************************************
        sCampos = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Same lookup pattern for payment methods, keyed on numCdFormaPago.
        objDesignerGridBand.LlenarSlueEnGrid(sCampos, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre",
                                             "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
        '*********************************************************************************************************

        ' RepositoryItemGridView para la FormPago y Nombre Artículo *********************************************
        sCampos = "SELECT numCdRepresentante, strNombre FROM Representantes"
        ' Lookup for representatives; its captions appear in the grid wherever numCdRepresentante
        ' is shown.
        objDesignerGridBand.LlenarSlueEnGrid(sCampos, BandedGridView1, "numCdRepresentante", "Código", 80, "strNombre",
                                             "Comercial", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)
        '*********************************************************************************************************

        ' RepositoryItemGridView para la FormPago y Nombre Artículo *********************************************
        sCampos = "SELECT numCdZona, strNombre FROM Zonas"
        ' Lookup for zones, keyed on numCdZona.
        objDesignerGridBand.LlenarSlueEnGrid(sCampos, BandedGridView1, "numCdZona", "Código", 80, "strNombre", "Zona",
                                             150, "numCdZona", False, False, False, "", "", 0, False, Nothing)
        '*********************************************************************************************************

        BandedGridView1.Columns("numDto").Summary.AddRange({
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "numDto",
                                                          "Total: {0:n2}")
        })

        ' The footer averages numDto and adds up numImporte as currency over all rows shown.
        BandedGridView1.Columns("numImporte").Summary.AddRange({
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")
        })

        ' Without the footer the two column summaries above would not be displayed.
        BandedGridView1.OptionsView.ShowFooter = True

        ' Hides helper columns that the designer may have created.
        OcultarViewCaptionRejilla()

        ' The group summaries added below are what the chart routines read, so grouping must be
        ' set before the chart is drawn.
        If sGrupo = "Zonas" Then
            objFunciones.CrearDOSGruposGRID(GridControl, BandedGridView1, "numCdZona", "numCdRepresentante", True, 2, 2)
        Else
            objFunciones.CrearGrupoGRID(GridControl, BandedGridView1, "numCdRepresentante", True, 1)
        End If

        ' Per group, numDto is averaged and numImporte is summed; the chart code looks for the
        ' summary whose FieldName is numImporte.
        objFunciones.CrearSumatorioGrupoGRID(GridControl, BandedGridView1, "numDto", "Importe: ",
                                             DevExpress.Data.SummaryItemType.Average)
        objFunciones.CrearSumatorioGrupoGRID(GridControl, BandedGridView1, "numImporte", "{0:c2}",
                                             DevExpress.Data.SummaryItemType.Sum)

        ' These widths replace the ones from the layout table for these three columns.
        BandedGridView1.Columns("strNumFactura").Width = 120
        BandedGridView1.Columns("strDescripcion").Width = 256
        BandedGridView1.Columns("strNomCliente").Width = 200

        ' The grouping column is hidden because its value already appears in the group row.
        If sGrupo = "Zonas" Then
            BandedGridView1.Columns("numCdZona").Visible = False
        Else
            BandedGridView1.Columns("numCdRepresentante").Visible = False
        End If

        BandedGridView1.OptionsView.ShowViewCaption = False

        Me.Visible = True

        ' When the range has no rows, the grid, the search panel and the chart are hidden; the
        ' chart routine below still runs and leaves an empty series.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            PanelBuscar.Visible = False
            ChartZonas.Visible = False
        Else
            GridControl.Visible = True
            PanelBuscar.Visible = True
            ChartZonas.Visible = True
        End If

        ' The chart type follows the same sGrupo choice as the grouping, so each chart finds the
        ' group rows it expects.
        If sGrupo = "Zonas" Then
            GraficoZonas()
            BandedGridView1.Columns("numCdZona").Visible = False
        Else
            GraficoRepresentantes()
        End If

    End Sub


    ''' <summary>
    ''' Returns a layout whose only field set here is sDatosGridView. Each row holds caption, field
    ''' name, width as text and a type name; a row's field name must match a query column or a
    ''' column that CrearColumnasGrid adds.
    ''' </summary>
    Private Function MovimientosGrid() As Funciones.DiseñoGrid

        Dim DiseñoGrid As Funciones.DiseñoGrid

        Dim sDatGrid(,) As String = {
            {"Nº Factura", "strNumFactura", "95", "Texto"},
            {"Fecha", "fecFecha", "95", "Fecha"},
            {" ", "imgEvolRef", "25", "Object"},
            {" ", "imgToolTip", "25", "Object"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "300", "Memo"},
            {"Cantidad", "numCantidad", "90", "Cantidad"},
            {"Pedidas", "numServidas", "90", "Cantidad"},
            {"Precio", "numPrecio", "95", "Precio"},
            {"% Dto.", "numDto", "80", "Cantidad"},
            {"Importe", "numImporte", "95", "Importe"},
            {"Código", "numCdCliente", "70", "Entero"},
            {"Nombre", "strNomCliente", "200", "Texto"},
            {"Representante", "numCdRepresentante", "120", "Entero"},
            {"Zona", "numCdZona", "120", "Entero"},
            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
            {"Almacen", "numCdAlmacen", "100", "Entero"}
        }
        ' The array is assigned, not copied, into the structure.
        DiseñoGrid.sDatosGridView = sDatGrid

        Return DiseñoGrid

    End Function

    ''' <summary>
    ''' Columns("name") gives Nothing for a column that does not exist, and setting Visible on it
    ''' raises an error; On Error Resume Next skips that line, so only the columns present are
    ''' hidden.
    ''' </summary>
    Private Sub OcultarViewCaptionRejilla()

        On Error Resume Next

        BandedGridView1.Columns("strGrupoRef").Visible = False
        BandedGridView1.Columns("strSubGrupoRef").Visible = False

        BandedGridView1.Columns("strLote").Visible = False     'bolLote
        BandedGridView1.Columns("bolLote").Visible = False
        BandedGridView1.Columns("nIdLoteCon").Visible = False  'bolLote

        BandedGridView1.Columns("nIdConFacCliente").Visible = False

    End Sub

    ''' <summary>
    ''' First returns both elements to the neutral colours of the active palette ("Calmness" or
    ''' "Sharpness"; other palettes are left alone), then marks this element LimeGreen and loads the
    ''' zone grouping.
    ''' </summary>
    Private Sub nbMovimientos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbMovimientos.ElementClick

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbSoloRepre.Appearance.BackColor = Color.WhiteSmoke
            nbSoloRepre.Appearance.ForeColor = Color.Black

            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbSoloRepre.Appearance.BackColor = Color.Transparent
            nbSoloRepre.Appearance.ForeColor = Color.White

            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
        End If

        ' Under either of those palettes, the reset just above means this test finds a colour
        ' other than LimeGreen and highlights the element.
        If nbMovimientos.Appearance.BackColor <> Color.LimeGreen Then
            nbMovimientos.Appearance.BackColor = Color.LimeGreen
            nbMovimientos.Appearance.ForeColor = Color.White
        Else
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
                nbMovimientos.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbMovimientos.Appearance.BackColor = Color.Transparent
                nbMovimientos.Appearance.ForeColor = Color.White
            End If
        End If
        ' Grouping by zone and then representative, with the area chart.
        CargarDatos("Zonas")

    End Sub

    ''' <summary>
    ''' Mirror of the zone handler for the representative-only view, with the roles of the two
    ''' elements swapped.
    ''' </summary>
    Private Sub nbSoloRepre_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbSoloRepre.ElementClick

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbSoloRepre.Appearance.BackColor = Color.WhiteSmoke
            nbSoloRepre.Appearance.ForeColor = Color.Black

            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbSoloRepre.Appearance.BackColor = Color.Transparent
            nbSoloRepre.Appearance.ForeColor = Color.White

            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
        End If

        If nbSoloRepre.Appearance.BackColor <> Color.LimeGreen Then
            nbSoloRepre.Appearance.BackColor = Color.LimeGreen
            nbSoloRepre.Appearance.ForeColor = Color.White
        Else
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbSoloRepre.Appearance.BackColor = Color.WhiteSmoke
                nbSoloRepre.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbSoloRepre.Appearance.BackColor = Color.Transparent
                nbSoloRepre.Appearance.ForeColor = Color.White
            End If
        End If
        ' Grouping by representative only, with the bar chart.
        CargarDatos("Representantes")
    End Sub

    ''' <summary>
    ''' Draws one area point per zone group, using the zone's summed numImporte as the value.
    ''' </summary>
    Private Sub GraficoZonas()

        Dim ssZona As String
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = BandedGridView1

        ' After Clear, Series(0) below is always the series added here.
        ChartZonas.Series.Clear()

        Dim series As DevExpress.XtraCharts.Series =
        New DevExpress.XtraCharts.Series("Zonas", DevExpress.XtraCharts.ViewType.Area)
        ChartZonas.Series.Add(series)

        ' Bucle de grupo ********************************************************************
        For ixx As Integer = -1 To Integer.MinValue Step -1
            If Not view.IsValidRowHandle(ixx) Then Exit For

            If view.IsGroupRow(ixx) Then
                Dim s As String = view.GetGroupRowDisplayText(ixx)


                ' With two grouping levels, only rows whose text starts with the zone column
                ' caption are used, so representative subgroups add no points.
                If Microsoft.VisualBasic.Left(s, 4) = "Zona" Then

                    ' The table is keyed by GridGroupSummaryItem; of the group summaries set in
                    ' CargarDatos, only the numImporte sum is charted.
                    Dim hh As Hashtable = view.GetGroupSummaryValues(ixx)

                    Dim kvp As DictionaryEntry
                    Dim enumerator As IDictionaryEnumerator = hh.GetEnumerator()

                    While enumerator.MoveNext()
                        kvp = enumerator.Current
                        Dim key As DevExpress.XtraGrid.GridGroupSummaryItem = CType(kvp.Key,
                                                                            DevExpress.XtraGrid.GridGroupSummaryItem)
                        Dim val As Object = kvp.Value

                        If key.FieldName = "numImporte" Then
                            ' The caption prefix is removed, so a group row reading "Zona: X"
                            ' gives the argument "X".
                            ssZona = Replace(s, "Zona: ", "")
                            ChartZonas.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(ssZona,
                                                                                              {CDbl(val)}))
                        End If
                    End While


                End If
            End If

        Next
        '*************************************************************************************
        ChartZonas.CrosshairOptions.ShowArgumentLabels = True
        ChartZonas.CrosshairOptions.ShowValueLabels = True
        ChartZonas.CrosshairOptions.ShowValueLine = True

        ChartZonas.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        ' Titles(0) must already exist on the chart, or this index fails.
        ChartZonas.Titles(0).Text = "VENTAS DE COMERCIALES POR ZONAS"

        '---------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Draws one bar per representative group, using the same walk over group rows as GraficoZonas.
    ''' </summary>
    Private Sub GraficoRepresentantes()

        Dim ssVendedor As String
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = BandedGridView1

        ChartZonas.Series.Clear()

        Dim series As DevExpress.XtraCharts.Series =
        New DevExpress.XtraCharts.Series("Representantes", DevExpress.XtraCharts.ViewType.Bar)
        ChartZonas.Series.Add(series)

        ' Bucle de grupo ********************************************************************
        For ixx As Integer = -1 To Integer.MinValue Step -1
            If Not view.IsValidRowHandle(ixx) Then Exit For

            If view.IsGroupRow(ixx) Then
                Dim s As String = view.GetGroupRowDisplayText(ixx)


                ' The 13-character prefix matches the caption "Representante" given in
                ' MovimientosGrid; a new caption would stop every match.
                If Microsoft.VisualBasic.Left(s, 13) = "Representante" Then

                    Dim hh As Hashtable = view.GetGroupSummaryValues(ixx)

                    Dim kvp As DictionaryEntry
                    Dim enumerator As IDictionaryEnumerator = hh.GetEnumerator()

                    While enumerator.MoveNext()
                        kvp = enumerator.Current
                        Dim key As DevExpress.XtraGrid.GridGroupSummaryItem = CType(kvp.Key,
                                                                             DevExpress.XtraGrid.GridGroupSummaryItem)
                        Dim val As Object = kvp.Value

                        If key.FieldName = "numImporte" Then
                            ' Strips "Representante: " so only the shown value becomes the bar's
                            ' argument.
                            ssVendedor = Replace(s, "Representante: ", "")
                            ChartZonas.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(ssVendedor,
                                                                                              {CDbl(val)}))
                        End If
                    End While
                End If
            End If

        Next
        '*************************************************************************************
        ChartZonas.CrosshairOptions.ShowArgumentLabels = True
        ChartZonas.CrosshairOptions.ShowValueLabels = True
        ChartZonas.CrosshairOptions.ShowValueLine = True

        ChartZonas.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        ' Titles(0) must exist here as well.
        ChartZonas.Titles(0).Text = "VENTAS DE COMERCIALES"

        '---------------------------------------------------------------------------------

    End Sub


    ''' <summary>
    ''' Clicking the chart toggles point labels on Series(0); any state other than False, including
    ''' Default, switches them off.
    ''' </summary>
    Private Sub ChartZonas_Click(sender As Object, e As EventArgs) Handles ChartZonas.Click

        If ChartZonas.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False Then
            ChartZonas.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Else
            ChartZonas.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False

        End If

    End Sub

End Class
