' Builds a lots-and-packs screen: on load it wires search boxes and row colouring to the form's
' grids, fills warehouse and reference lookups, then loads a master-detail grid. CargarTodosLotes
' reads every article flagged as lot or pack, reads all composition lines from Lotes, and joins
' them in one DataSet so each article row expands to its component lines. The bPrimeraVez flag is
' shared between the grid builder and the column-layout call and is set True once loading
' finishes. Clicking any cell of the lots grid reveals the modify action.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports Funciones
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraRichEdit

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scListado As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkTachado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSubrayado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkItalica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkNegrita As DevExpress.XtraEditors.CheckEdit

    Private Sub frmLotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        Call objBuscarGrid.InicializaControlBuscar(GridLotes, GridLotesView, Name, ctlBuscar, True)
        Call objBuscarGrid.InicializaControlBuscar(grdDetalles, grdDetallesView, Name, scDetalles, True)

        ' Each of these views gets its own clsEventosBANDEDGRID instance; the field is reassigned
        ' every time and ends up holding the one built for grdListdoEanView.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridLotesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridRefeView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEanLibresView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdEanAsociadosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdListdoEanView, False)

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        ' The tariff box starts at tariff 1 on every load.
        txtTarifa.EditValue = 1
        objSlueGrid.CargarReferenciasCustom(slueRefView, slueRef)

        ' Runs last, after the search controls and lookups above are set up.
        Call CargarTodosLotes()
    End Sub

    Private Sub CargarTodosLotes()
        Dim DGrid As New Funciones.DiseñoGrid
        Dim series As String
        Dim picursor As New DataSet

        ' The OR keeps articles that are a lot, a pack or both; DISTINCT returns each such article
        ' row once.
        series = "SELECT DISTINCT Articulos.numCdAlmacen, Articulos.strReferencia, Articulos.strDescripcion, Articulos.fecAlta, " & _
                "Articulos.fecUltActu,numCoste, numPVP, numTarifa1, numTarifa2, numTarifa3, " & _
                "numTarifa4,Articulos.bolLote, Articulos.bolPack " & _
                "FROM Articulos " & _
                "WHERE Articulos.bolLote=1 OR Articulos.bolPack=1"

        ' Each entry gives caption, data field, column width and display type, in that order, for
        ' CrearColumnasGrid.
        DGrid.sDatosGridView = {
            {"Lote", "strReferencia", "95", "Texto"},
            {"Lote", "bolLote", "70", "CheckBox"},
            {"Pack", "bolPack", "70", "CheckBox"},
            {" ", "imgImagenes", "25", "Object"},
            {"Descripción Lote", "strDescripcion", "400", "Memo"},
            {"Fecha Alta", "fecAlta", "100", "Fecha"},
            {"Fecha Actualización", "fecUltActu", "345", "Memo"},
            {"Precio Coste", "numCoste", "100", "Importe"},
            {"Tarifa 0", "numPVP", "100", "Importe"},
            {"Tarifa 1", "numTarifa1", "100", "Importe"},
            {"Tarifa 2", "numTarifa2", "100", "Importe"},
            {"Tarifa 3", "numTarifa3", "100", "Importe"},
            {"Tarifa 4", "numTarifa4", "100", "Importe"},
            {"Almacen", "numCdAlmacen", "100", "Entero"}
            }
        ' dtPadre holds the article rows and dtHijo the composition lines; both are returned by
        ' the grid builder.
        Dim dtPadre, dtHijo As DataTable

        ' bPrimeraVez is passed only for the master view; the detail view below always gets False.
        dtPadre = objDesignerGridBand.CrearColumnasGrid(GridLotes, GridLotesView,
                                                             "Lotes / Kits",
                                                             DGrid.sDatosGridView, "Listado de Lotes", "Articulos", series, False, bPrimeraVez, False, False, False, Nothing)


        ' Both tables must belong to picursor before the relation between them can be created.
        picursor.Tables.Add(dtPadre)


        series = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Replaces the numeric warehouse code column with a lookup that shows strNomAlmacen from
        ' Almacenes.
        objDesignerGridBand.LlenarSlueEnGrid(series, Me.GridLotesView, "numCdAlmacen", "Almacen", 80, _
                                            "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Loads every line of Lotes, not just one lot; the relation below sorts them under their
        ' parent article.
        series = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, " & _
                    "numDto, numPrecio, numImporte, strLote, strEan " & _
                    "FROM Lotes  ORDER BY nNumLineaDocumento"

        DGrid.sDatosGridView = {
            {"Referencia", "strReferencia", "100", "Texto"},
            {" ", "imgEvolRef", "25", "Object"},
            {" ", "imgImagenes", "25", "Object"},
            {"Lote", "strLote", "100", "Texto"},
            {"Descripción", "strDescripcion", "400", "Memo"},
            {"Cantidad", "numCantidad", "100", "Cantidad"},
            {"Coste", "numCoste", "100", "Precio"},
            {"% Dto.", "numDto", "100", "Porcentaje"},
            {"Precio", "numPrecio", "100", "Precio"},
            {"Importe", "numImporte", "100", "Importe"},
            {"Almacen", "numCdAlmacen", "150", "Entero"}
        }

        ' Targets GridLotes again but with GridRefeView, so these columns describe the child level
        ' of the same grid.
        dtHijo = objDesignerGridBand.CrearColumnasGrid(GridLotes,
                                                            GridRefeView,
                                                            "Lotes",
                                                            DGrid.sDatosGridView, "Composición del Lote", "Lotes", series, False, False, False, False, False, Nothing)

        picursor.Tables.Add(dtHijo)

        ' Links article strReferencia to line strLote; the final False creates no constraints, so
        ' a line whose strLote matches no loaded article raises no error.
        picursor.Relations.Add("Referencias", picursor.Tables(dtPadre.TableName).Columns("strReferencia"), picursor.Tables(dtHijo.TableName).Columns("strLote"), False)


        ' Binding the parent table alone is enough, because the relation in its DataSet lets the
        ' grid find each row's child lines.
        GridLotes.DataSource = dtPadre
        ' strLote only repeats the parent's reference, so it is hidden in the detail view.
        Me.GridRefeView.Columns("strLote").Visible = False

        series = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(series, Me.GridRefeView, "numCdAlmacen", "Almacen", 80, _
                                            "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Runs only while bPrimeraVez is False, which is before this method has once finished,
        ' because the next line sets it True.
        If Not bPrimeraVez Then Call objBuscarGrid.CargaConfiguracionPosicionColGrid(GridLotes, GridLotesView)

        bPrimeraVez = True
    End Sub


    ''' <summary>
    ''' Any cell click shows the modify action; it is not hidden again here.
    ''' </summary>
    Private Sub GridLotesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridLotesView.RowCellClick
        aceModificar.Visible = True
    End Sub

#Region " Eventos para controles de la hoja "

#End Region

End Class
