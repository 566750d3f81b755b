Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

' Diseño de las rejillas a partir de sDatosGridView ({Título, Campo, Ancho, Formato} por columna),
' sus datos y sus listas de búsqueda en celda.
Public Class clsDesignerGridBand

    ' Ejecuta sSql y devuelve la tabla (con nombre sTabla). La primera vez (bPrimeraVez False) crea
    ' las columnas del diseño y deja sTabla en el Tag de la vista (el programa reconoce la rejilla por
    ' él); las recargas conservan las columnas que el usuario tiene en pantalla, y su Tag.
    ' bBloquearColumnas deja las columnas sin edición (el llamador abre con AllowEdit las que se editan,
    ' como las líneas de los documentos); la vista conserva el Editable que le da su código.
    Public Function CrearColumnasGrid(ByVal grid As GridControl, ByVal view As GridView, ByVal sBanda As String, ByVal sDatos(,) As String, ByVal sTitulo As String,
                                      ByVal sTabla As String, ByVal sSql As String, Optional ByVal bBloquearColumnas As Boolean = False, Optional ByVal bPrimeraVez As Boolean = False,
                                      Optional ByVal bPie As Boolean = False, Optional ByVal bImagenes As Boolean = False, Optional ByVal bOtraBD As Boolean = False,
                                      Optional ByVal cnOtraBD As SqlConnection = Nothing) As DataTable
        Dim dt As DataTable = If(bOtraBD AndAlso cnOtraBD IsNot Nothing, LlenarTablaGridOtraBD(sTabla, sSql, cnOtraBD), LlenarTablaGrid(sTabla, sSql))
        If Not bPrimeraVez Then
            CrearColumnas(grid, view, sBanda, sDatos, sTitulo, view.OptionsBehavior.Editable)
            view.Tag = sTabla
            For Each col As GridColumn In view.Columns
                col.OptionsColumn.AllowEdit = Not bBloquearColumnas
            Next
            view.OptionsView.ShowFooter = bPie
            view.OptionsView.RowAutoHeight = bImagenes
        End If
        Return dt
    End Function

    Public Sub CrearColumnasBandedGridView(ByVal grid As GridControl, ByVal view As GridView, ByVal sBanda As String, ByVal sDatos(,) As String, ByVal sTitulo As String,
                                           ByVal sTabla As String)
        CrearColumnas(grid, view, sBanda, sDatos, sTitulo, False)
        view.Tag = sTabla
    End Sub

    ' Tabla vacía con una columna por entrada del diseño (en su orden y con el tipo de su formato);
    ' las columnas nuevas dejan sTabla en el Tag de la vista, como en CrearColumnasGrid.
    Public Function CrearColumnasGridView(ByVal grid As GridControl, ByVal view As GridView, ByVal sDatos(,) As String, ByVal sTitulo As String, ByVal sTabla As String,
                                          Optional ByVal bPrimeraVez As Boolean = False, Optional ByVal bEditable As Boolean = False,
                                          Optional ByVal bPie As Boolean = False) As DataTable
        Dim dt As New DataTable(sTabla)
        For i As Integer = 0 To sDatos.GetUpperBound(0)
            Dim sCampo As String = sDatos(i, 1)
            If sCampo = "" OrElse dt.Columns.Contains(sCampo) Then Continue For
            Dim tipo As Type = GetType(String)
            Select Case sDatos(i, 3)
                Case "Fecha", "FechaLetras", "Hora" : tipo = GetType(DateTime)
                Case "CheckBox", "ChekBox", "Logico" : tipo = GetType(Boolean)
                Case "Importe", "Precio", "Cantidad", "Porcentaje" : tipo = GetType(Double)
                Case "Entero" : If Not sCampo.StartsWith("str") Then tipo = GetType(Double)
                Case "Imagen" : tipo = GetType(Byte())
                Case "Object", "Objeto" : tipo = GetType(Object)
            End Select
            dt.Columns.Add(sCampo, tipo)
        Next
        ' A view with no columns yet gets them even when the caller marks it as not the first time.
        If Not bPrimeraVez OrElse view.Columns.Count = 0 Then
            CrearColumnas(grid, view, "", sDatos, sTitulo, bEditable)
            view.Tag = sTabla
            view.OptionsView.ShowFooter = bPie
        End If
        Return dt
    End Function

    Private Sub CrearColumnas(ByVal grid As GridControl, ByVal view As GridView, ByVal sBanda As String, ByVal sDatos(,) As String, ByVal sTitulo As String, ByVal bEditable As Boolean)
        If grid Is Nothing Then grid = view.GridControl
        view.BeginUpdate()
        view.OptionsBehavior.AutoPopulateColumns = False
        view.Columns.Clear()
        Dim banda As GridBand = Nothing
        If TypeOf view Is BandedGridView Then
            With CType(view, BandedGridView)
                .Bands.Clear()
                banda = .Bands.Add()
                banda.Caption = sBanda
            End With
        End If
        For i As Integer = 0 To If(sDatos Is Nothing, -1, sDatos.GetUpperBound(0))
            Dim sCampo As String = sDatos(i, 1)
            If sCampo = "" OrElse view.Columns(sCampo) IsNot Nothing Then Continue For
            Dim col As GridColumn = view.Columns.AddVisible(sCampo, sDatos(i, 0))
            col.Width = CInt(Val(sDatos(i, 2)))
            If banda IsNot Nothing AndAlso TypeOf col Is BandedGridColumn Then banda.Columns.Add(CType(col, BandedGridColumn))
            Formato(grid, col, sDatos(i, 3))
        Next
        view.ViewCaption = sTitulo
        view.OptionsView.ShowViewCaption = sTitulo.Trim <> ""
        view.OptionsBehavior.Editable = bEditable
        view.EndUpdate()
    End Sub

    Private Sub Formato(ByVal grid As GridControl, ByVal col As GridColumn, ByVal sTipo As String)
        Dim nDec As Integer = objConfig.struConfiGeneral.nDecimalPre
        Select Case sTipo
            Case "Entero" : Numero(col, "0")
            Case "Importe", "Porcentaje" : Numero(col, "n2")
            Case "Precio" : Numero(col, "n" & If(nDec > 0, nDec, 2))
            Case "Cantidad" : Numero(col, "n" & objConfig.struConfiGeneral.nDecimalCant)
            Case "Fecha" : Fecha(col, "d")
            Case "FechaLetras" : Fecha(col, "D")
            Case "Hora" : Fecha(col, "t")
            Case "Object", "Objeto" : col.UnboundType = UnboundColumnType.Object
            Case "Memo" : Editor(grid, col, New RepositoryItemMemoEdit)
            Case "CheckBox", "ChekBox", "Logico" : Editor(grid, col, New RepositoryItemCheckEdit)
            Case "Imagen" : Editor(grid, col, New RepositoryItemPictureEdit With {.SizeMode = Controls.PictureSizeMode.Zoom})
        End Select
    End Sub

    Private Sub Numero(ByVal col As GridColumn, ByVal sFormato As String)
        col.DisplayFormat.FormatType = FormatType.Numeric
        col.DisplayFormat.FormatString = sFormato
    End Sub

    Private Sub Fecha(ByVal col As GridColumn, ByVal sFormato As String)
        col.DisplayFormat.FormatType = FormatType.DateTime
        col.DisplayFormat.FormatString = sFormato
    End Sub

    Private Sub Editor(ByVal grid As GridControl, ByVal col As GridColumn, ByVal ri As RepositoryItem)
        If grid IsNot Nothing Then grid.RepositoryItems.Add(ri)
        col.ColumnEdit = ri
    End Sub

    Public Function LlenarTablaGrid(ByVal sTabla As String, ByVal sSql As String) As DataTable
        Dim dt As DataTable = objFun.LlenarDataTable(sSql)
        dt.TableName = sTabla
        Return dt
    End Function

    Public Function LlenarTablaGridOtraBD(ByVal sTabla As String, ByVal sSql As String, ByVal cn As SqlConnection) As DataTable
        Dim dt As New DataTable(sTabla)
        Using da As New SqlDataAdapter(sSql, cn)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ' Lista de búsqueda en la columna sColumna: guarda sCampoValor y muestra sCampoTexto.
    ' bTextoLibre deja escribir en la celda, bPermitirVacio deja borrar el valor, bOrdenar ordena la
    ' lista por el texto; sCampo3/sTitulo3/nAncho3 añaden una tercera columna a la lista.
    Public Sub LlenarSlueEnGrid(ByVal sSql As String, ByVal view As GridView, ByVal sCampoValor As String, ByVal sTituloValor As String, ByVal nAnchoValor As Integer,
                                ByVal sCampoTexto As String, ByVal sTituloTexto As String, ByVal nAnchoTexto As Integer, ByVal sColumna As String,
                                Optional ByVal bTextoLibre As Boolean = False, Optional ByVal bPermitirVacio As Boolean = False, Optional ByVal bOrdenar As Boolean = False,
                                Optional ByVal sCampo3 As String = "", Optional ByVal sTitulo3 As String = "", Optional ByVal nAncho3 As Integer = 0,
                                Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing)
        Dim dt As DataTable = If(bOtraBD AndAlso cnOtraBD IsNot Nothing, LlenarTablaGridOtraBD("", sSql, cnOtraBD), LlenarTablaGrid("", sSql))
        SlueEnColumna(dt, view, sCampoValor, sTituloValor, nAnchoValor, sCampoTexto, sTituloTexto, nAnchoTexto, sColumna, bTextoLibre, bPermitirVacio, bOrdenar,
                      sCampo3, sTitulo3, nAncho3, 0, 0)
    End Sub

    ' Igual que LlenarSlueEnGrid; nAnchoLista y nAltoLista dan el tamaño de la lista desplegada.
    Public Sub LlenarSlueEnGridView(ByVal sSql As String, ByVal view As GridView, ByVal sCampoValor As String, ByVal sTituloValor As String, ByVal nAnchoValor As Integer,
                                    ByVal sCampoTexto As String, ByVal sTituloTexto As String, ByVal nAnchoTexto As Integer, ByVal sColumna As String,
                                    Optional ByVal bTextoLibre As Boolean = False, Optional ByVal bPermitirVacio As Boolean = False, Optional ByVal bOrdenar As Boolean = False,
                                    Optional ByVal sCampo3 As String = "", Optional ByVal sTitulo3 As String = "", Optional ByVal nAncho3 As Integer = 0,
                                    Optional ByVal nAnchoLista As Integer = 0, Optional ByVal nAltoLista As Integer = 0)
        SlueEnColumna(LlenarTablaGrid("", sSql), view, sCampoValor, sTituloValor, nAnchoValor, sCampoTexto, sTituloTexto, nAnchoTexto, sColumna, bTextoLibre, bPermitirVacio,
                      bOrdenar, sCampo3, sTitulo3, nAncho3, nAnchoLista, nAltoLista)
    End Sub

    Private Sub SlueEnColumna(ByVal dt As DataTable, ByVal view As GridView, ByVal sCampoValor As String, ByVal sTituloValor As String, ByVal nAnchoValor As Integer,
                              ByVal sCampoTexto As String, ByVal sTituloTexto As String, ByVal nAnchoTexto As Integer, ByVal sColumna As String, ByVal bTextoLibre As Boolean,
                              ByVal bPermitirVacio As Boolean, ByVal bOrdenar As Boolean, ByVal sCampo3 As String, ByVal sTitulo3 As String, ByVal nAncho3 As Integer,
                              ByVal nAnchoLista As Integer, ByVal nAltoLista As Integer)
        Dim col As GridColumn = view.Columns(sColumna)
        If col Is Nothing Then Exit Sub
        If bOrdenar Then dt.DefaultView.Sort = sCampoTexto
        Dim ri As New RepositoryItemSearchLookUpEdit With {.DataSource = dt.DefaultView, .ValueMember = sCampoValor, .DisplayMember = sCampoTexto, .NullText = ""}
        Dim popup As GridView = ri.View
        popup.Columns.AddVisible(sCampoValor, sTituloValor).Width = nAnchoValor
        If sCampoTexto <> sCampoValor Then popup.Columns.AddVisible(sCampoTexto, sTituloTexto).Width = nAnchoTexto
        If sCampo3 <> "" Then popup.Columns.AddVisible(sCampo3, sTitulo3).Width = nAncho3
        If bTextoLibre Then ri.TextEditStyle = Controls.TextEditStyles.Standard
        If bPermitirVacio Then ri.AllowNullInput = DefaultBoolean.True
        If nAnchoLista > 0 AndAlso nAltoLista > 0 Then ri.PopupFormSize = New Size(nAnchoLista, nAltoLista)
        If view.GridControl IsNot Nothing Then view.GridControl.RepositoryItems.Add(ri)
        col.ColumnEdit = ri
    End Sub

    ' Lista de búsqueda de un editor con las columnas del diseño y los datos de sSql.
    Public Sub EnviarDiseñorComboSearch(ByVal dg As DiseñoGrid, ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sSql As String, ByVal sTabla As String,
                                        ByVal sTitulo As String, ByVal nAncho As Integer, ByVal nAlto As Integer)
        CrearColumnas(Nothing, view, "", dg.sDatosGridView, sTitulo, False)
        With slue.Properties
            .ValueMember = dg.sDatosGridView(0, 1)
            .DisplayMember = dg.sDatosGridView(0, 1)
            .PopupFormSize = New Size(nAncho, nAlto)
            .DataSource = LlenarTablaGrid(sTabla, sSql)
        End With
    End Sub

    ' Oculta las columnas de precios e importes de las vistas de la rejilla (usuario sin permiso para verlos).
    Public Sub ApagarColumnasPrecios(ByVal grid As GridControl)
        For Each v As BaseView In grid.Views
            If Not TypeOf v Is ColumnView Then Continue For
            For Each col As GridColumn In CType(v, ColumnView).Columns
                If System.Text.RegularExpressions.Regex.IsMatch(col.FieldName, "Precio|Importe|Coste|PVP|Tarifa|Neto|Total|Margen|Beneficio", System.Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                    col.Visible = False
                    col.OptionsColumn.ShowInCustomizationForm = False
                End If
            Next
        Next
    End Sub

    ' Impide editar la celda sCampo de la fila nFila (para el evento ShowingEditor).
    Public Sub BloquearCelda(ByVal view As GridView, ByVal nFila As Integer, ByVal sCampo As String, ByVal e As CancelEventArgs)
        If nFila = view.FocusedRowHandle AndAlso view.FocusedColumn IsNot Nothing AndAlso view.FocusedColumn.FieldName = sCampo Then e.Cancel = True
    End Sub

End Class
