' Shows every article assigned to a client, joined with the client's name, in an editable grid
' grouped by client, and saves some cell edits straight back to the database. Loading the form
' sets up the grid's coloring and search control before CargarArti builds the columns and fills
' the data. Each edit is then written to the ClientesArticulos row whose numID matches the edited
' grid row.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports Funciones
Imports Auxiliares

Public Class frmArtiClientes

    ''' <summary>
    ''' Starts False, is passed to CrearColumnasGrid on the first build, and is set True right after
    ''' that build.
    ''' </summary>
    Private bGridCargado As Boolean

    Private Sub frmArtiClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(GridArtiView, True)
        objBuscarGrid.InicializaControlBuscar(GridArti, GridArtiView, Me.Name, ctlBuscar, True)
        CargarArti()
    End Sub

    Private Sub CargarArti()
        Dim ds As New DataSet
        Dim dis As New Funciones.DiseñoGrid
        Dim Sql As String

        Sql = "SELECT  ClientesArticulos.numID, ClientesArticulos.numIdGrupo, ClientesArticulos.numCdAlmacen, " & _
        "ClientesArticulos.strReferencia, ClientesArticulos.strDescripcion, ClientesArticulos.strEan, " & _
        "ClientesArticulos.numPrecio, ClientesArticulos.fFechaInicio, ClientesArticulos.fFechaFin, " & _
        "ClientesArticulos.bFianza, ClientesArticulos.strNotas, ClientesArticulos.bAlquiler, " & _
        "ClientesArticulos.strNumSerieTpv, ClientesArticulos.strNumSeriePlaca, " & _
        "Clientes.strNombre FROM ClientesArticulos INNER JOIN Clientes ON ClientesArticulos.numCdCliente = Clientes.numCdCliente " & _
        "ORDER BY ClientesArticulos.numIdGrupo, ClientesArticulos.numCdCliente"

        ' Each entry gives caption, field name, width and format type; the client name has a blank
        ' caption.
        dis.sDatosGridView = {{" ", "strNombre", "120", "Texto"}, {"Almacen", "numCdAlmacen", "150", "Entero"},
               {"Referencia", "strReferencia", "120", "Texto"},
               {"Descripción", "strDescripcion", "400", "Texto"},
               {"Precio", "numPrecio", "95", "Precio"},
               {"Notas", "strNotas", "395", "Memo"}}

        GridArti.DataSource = objDesignerGridBand.CrearColumnasGrid(GridArti, GridArtiView,
                                    "Listado de Articulos por Cliente", dis.sDatosGridView, "Listado de Articulos por Cliente",
                                    "ClientesArticulos", Sql, False, bGridCargado, False, False, False, Nothing)
        bGridCargado = True

        Sql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Ties the numCdAlmacen column to the Almacenes query, with strNomAlmacen passed as the
        ' display field.
        objDesignerGridBand.LlenarSlueEnGrid(Sql, GridArtiView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        GridArtiView.OptionsBehavior.Editable = True

        GridArtiView.Columns("strNotas").OptionsColumn.AllowEdit = True

        ' The client name is hidden as a column and used instead as the grouping field below.
        GridArtiView.Columns("strNombre").Visible = False

        objFunciones.CrearGrupoGRID(GridArti, GridArtiView, "strNombre", False, 1)
        GridArtiView.ExpandAllGroups()

    End Sub

    Private Sub GridArtiView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridArtiView.CellValueChanged

        Dim TipoDato As System.Type
        TipoDato = e.Column.ColumnType

        ' Only String and DateTime columns are saved here, so an edit to a numeric column such as
        ' Precio is not written back. The value is quoted as text, and the row is found by its
        ' numID, which stays in the data source even though it is not one of the shown columns.
        If TipoDato = System.Type.GetType("System.String") OrElse TipoDato = System.Type.GetType("System.DateTime") Then
            objFunciones.ExecuteSql("UPDATE ClientesArticulos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID=" & GridArtiView.GetRowCellValue(e.RowHandle, "numID"))
        End If


    End Sub
End Class
