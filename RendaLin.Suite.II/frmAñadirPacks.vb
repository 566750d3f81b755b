' Lists every article flagged as a pack in a master-detail grid, where each pack row expands to
' its component lines from Lotes, and copies the chosen pack's components as new lines into a
' document line table named by the caller. The caller must fill the public fields before the user
' presses add, because InsertarPack reads the target table, column names, document number, tax
' regime, warehouse, rental data and mode from them. Load builds the grid through
' CargarTodosLotes. cmdAdd_Click stores the focused pack reference in sLote, which InsertarPack
' then uses to pick the components. After each line is inserted, rental documents can also get an
' availability record, and orders outside "ALTAS" mode also get an entry in the load order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing
Imports DevExpress.XtraGrid

Public Class frmAñadirPacks

    ''' <summary>
    ''' Compared with "ALTAS" in InsertarPack; for ConPedClientes, any other value also adds each
    ''' line to the load order.
    ''' </summary>
    Public sModo As String
    ''' <summary>
    ''' Reference of the pack focused in the master grid, set by cmdAdd_Click and used as the
    ''' strLote filter when reading components.
    ''' </summary>
    Dim sLote As String
    ''' <summary>
    ''' Name of the table that receives the INSERT; it also decides which availability document type
    ''' is created.
    ''' </summary>
    Public sTablaCon As String
    ''' <summary>
    ''' Column that receives sNumero in every inserted line.
    ''' </summary>
    Public sNombreCampoDoc As String
    ''' <summary>
    ''' Column that receives the new line counter, the same value also written to
    ''' nNumLineaDocumento.
    ''' </summary>
    Public sIdLineaCon As String
    Public sNumero As String
    ''' <summary>
    ''' Only "General", "Recargo" and "Exento" set tax rates; any other value leaves the rates as
    ''' the previous component left them, and zero for the first one.
    ''' </summary>
    Public sRegimen As String
    Public numDiasAlq As Integer
    Public numCoeficiente As Single
    Public fecFechaInicio As Date
    Public fecFechaFin As Date
    ''' <summary>
    ''' Warehouse written to every inserted line, replacing the component's own numCdAlmacen, and
    ''' passed to availability.
    ''' </summary>
    Public nAlma As Integer
    ''' <summary>
    ''' Availability records are only created when this flag and the ControlDisponibilidad setting
    ''' are both on.
    ''' </summary>
    Public bAlquiler As Boolean

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click

        ' Reads the reference from the master view, so focus on a detail row does not supply the
        ' value.
        sLote = GridLotesView.GetFocusedRowCellValue("strReferencia")

        If sLote = "" Then
            objMsgBoxVoz.Show("Seleccione un Pack", False, False, False, "", "")
            Exit Sub
        End If

        ' Any answer other than Yes cancels without inserting anything.
        If objMsgBoxVoz.Show("¿Desea Añadir el Pack?", False, True, False, "", "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' The wait form stays open through the whole insert loop and is only closed after this
        ' form has been closed.
        AbrirFrmEspere()
        Call InsertarPack()
        Me.Close()
        CerrarFrmEspere()

    End Sub

    Private Sub frmAñadirPacks_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Attaches the row-colouring event helper to the master view only.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridLotesView, False)
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then Me.BackColor = Color.White
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then Me.BackColor = Color.Transparent

        ' Wires the scBuscar search control to the master grid under this form's name.
        objBuscarGrid.InicializaControlBuscar(GridLotes, GridLotesView, Me.Name, scBuscar, True)

        Call CargarTodosLotes()

    End Sub

    Private Sub CargarTodosLotes()

        Dim sSelect As String
        Dim dsLotes As DataSet
        Dim dt1 As DataTable
        Dim dt2 As DataTable

        Dim objDiseñoGrid As New Funciones.DiseñoGrid
        objDiseñoGrid = New Funciones.DiseñoGrid

        dsLotes = New DataSet

        ' todos los kits 
        sSelect = "SELECT DISTINCT Articulos.numCdAlmacen, Articulos.strReferencia, Articulos.strDescripcion, Articulos.fecAlta, Articulos.fecUltActu,numCoste, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 " &
                        "FROM Articulos WHERE Articulos.bolPack=1"
        ' Each row gives caption, field name, width and display type for one column.
        objDiseñoGrid.sDatosGridView = {
                                    {"Lote", "strReferencia", "95", "Texto"},
                                    {" ", "imgImagenes", "25", "Object"},
                                    {"Descripción Lote", "strDescripcion", "400", "Memo"},
                                    {"Fecha Alta", "fecAlta", "100", "Fecha"},
                                    {"P. Coste", "numCoste", "100", "Importe"},
                                    {"Tarifa 0", "numPVP", "100", "Importe"},
                                    {"Tarifa 1", "numTarifa1", "100", "Importe"},
                                    {"Tarifa 2", "numTarifa2", "100", "Importe"},
                                    {"Tarifa 3", "numTarifa3", "100", "Importe"},
                                    {"Tarifa 4", "numTarifa4", "100", "Importe"},
                                    {"Almacen", "numCdAlmacen", "100", "Entero"}
                                   }
        ' The helper runs the query, builds the columns and returns a DataTable, which becomes
        ' both the grid source and the parent table of the relation.
        GridLotes.DataSource = objDesignerGridBand.CrearColumnasGrid(GridLotes, GridLotesView, "Lotes / Kits", objDiseñoGrid.sDatosGridView, "Listado de Lotes", "Articulos", sSelect, False, False, False, False, False, Nothing)
        dt1 = GridLotes.DataSource
        dsLotes.Tables.Add(dt1)


        'dt1
        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Replaces the numeric warehouse column with a lookup that shows the warehouse name.
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, GridLotesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' composición del kit
        sSelect = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, numDto, numPrecio, numImporte, strLote, strEan FROM Lotes ORDER BY nNumLineaDocumento"
        objDiseñoGrid.sDatosGridView = {
                               {"Referencia", "strReferencia", "100", "Texto"},
                               {" ", "imgImagenes", "25", "Object"},
                               {"Lote", "strLote", "100", "Texto"},
                               {"Descripción", "strDescripcion", "300", "Memo"},
                               {"Cantidad", "numCantidad", "100", "Cantidad"},
                               {"Coste", "numCoste", "100", "Precio"},
                               {"% Dto.", "numDto", "100", "Porcentaje"},
                               {"Precio", "numPrecio", "100", "Precio"},
                               {"Importe", "numImporte", "100", "Importe"},
                               {"Almacen", "numCdAlmacen", "150", "Entero"}
                               }
        ' Builds the detail view GridRefeView on the same grid control and returns the child
        ' table.
        dt2 = objDesignerGridBand.CrearColumnasGrid(GridLotes, GridRefeView, "Lotes", objDiseñoGrid.sDatosGridView, "Composición del Lote", "Lotes", sSelect, False, False, False, False, False, Nothing)
        dsLotes.Tables.Add(dt2)
        ' Links pack strReferencia to component strLote. Passing False creates no constraints, so
        ' components that match no listed pack raise no error. Both tables need different
        ' TableName values or Tables.Add fails.
        dsLotes.Relations.Add("Referencias", dsLotes.Tables(dt1.TableName).Columns("strReferencia"), dsLotes.Tables(dt2.TableName).Columns("strLote"), False)

        ' Hidden because it only repeats the parent pack's reference.
        GridRefeView.Columns("strLote").Visible = False

        ' dt2
        sSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, GridRefeView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Restores the column layout saved for this form.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(GridLotes, GridLotesView)

    End Sub

    Private Sub InsertarPack()

        Dim sSql As String
        Dim dtLotes As DataTable
        Dim drLote As DataRow
        Dim sCampos As String
        Dim sValores As String
        Dim nNumLinea As Long
        Dim nTipoIva As Integer
        Dim numRegTipoIva As Single
        Dim numRegTipoRe As Single

        ' Reads the chosen pack's components in document line order, doubling quotes in sLote so
        ' the literal stays intact.
        sSql = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, numDto, numPrecio, numImporte, numPrecioLote, numStock, strEan, strGrupoRef, strSubGrupoRef, bolNegrita, bolSubRayado, bolItalica, bolTachado, numFuenteSize, numColorFuente, numColorFondo, strFuenteDescri " &
               "FROM Lotes WHERE strLote='" & Replace(sLote, "'", "''") & "' ORDER BY nNumLineaDocumento"
        dtLotes = objFunciones.LlenarDataTable(sSql)

        ' A pack with no components inserts nothing and closes the form all the same.
        If dtLotes.Rows.Count > 0 Then

            drLote = dtLotes.Rows(0)

            For Each drLote In dtLotes.Rows

                ' One new counter value per component. The same number fills the line id,
                ' nNumLineaDocumento and the availability record, which keeps them linked.
                nNumLinea = objFunciones.Contador("ContadorLineasDocs", "A")

                ' sCampos and sValores grow in step, so every column added must be followed at
                ' once by its value to keep the positions matching.
                sCampos = sNombreCampoDoc
                sValores = "'" & Replace(objFunciones.QuitarNulo(sNumero), "'", "''") & "'"

                sCampos = sCampos & "," & sIdLineaCon
                sValores = sValores & "," & nNumLinea

                sCampos = sCampos & ",nNumLineaDocumento"
                sValores = sValores & "," & nNumLinea

                sCampos = sCampos & ",strReferencia"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drLote("strReferencia")), "'", "''") & "'"

                Select Case sRegimen
                    Case "General"
                        ' Fetches the article's tax code from Articulos, then its percentage from
                        ' TiposIva.
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drLote("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                        numRegTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
                    Case "Recargo"
                        nTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", drLote("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
                        numRegTipoIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
                        ' Only the surcharge regime also reads numTpcRe; under General
                        ' numRegTipoRe keeps its earlier value.
                        numRegTipoRe = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
                    Case "Exento" : numRegTipoIva = 0 : numRegTipoRe = 0
                End Select

                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(drLote("strDescripcion")) & "'"

                sCampos = sCampos & ",numCdAlmacen"
                sValores = sValores & "," & nAlma

                sCampos = sCampos & ",numCantidad"
                sValores = sValores & "," & objFunciones.PuntosXComas(drLote("numCantidad"), False)

                sCampos = sCampos & ",numPrecio"
                sValores = sValores & "," & objFunciones.PuntosXComas(drLote("numPrecio"), False)

                sCampos = sCampos & ",numDto"
                sValores = sValores & "," & objFunciones.PuntosXComas(drLote("numDto"), False)

                ' The discount amount is only written when a discount exists. For example, price
                ' 50 with numDto 10 gives 50 * 10 / 100 = 5.
                If drLote("numDto") <> 0 Then
                    sCampos = sCampos & ",numDescuento"
                    sValores = sValores & "," & objFunciones.PuntosXComas((drLote("numPrecio") * drLote("numDto")) / 100, False)
                End If

                sCampos = sCampos & ",numTipoIVA"
                sValores = sValores & "," & objFunciones.PuntosXComas(numRegTipoIva, False)

                sCampos = sCampos & ",numTipoRE"
                sValores = sValores & "," & objFunciones.PuntosXComas(numRegTipoRe, False)

                sCampos = sCampos & ",numImporte"
                sValores = sValores & "," & objFunciones.PuntosXComas(drLote("numImporte"), False)

                ' The rental days, coefficient and dates come from the caller and are the same for
                ' every component.
                sCampos = sCampos & ",numDiasAlq"
                sValores = sValores & "," & objFunciones.PuntosXComas(numDiasAlq, False)

                sCampos = sCampos & ",numCoeficiente"
                sValores = sValores & "," & objFunciones.PuntosXComas(numCoeficiente, False)

                sCampos = sCampos & ",fecFechaInicio"
                ' Dates are written as dd/MM/yyyy text literals.
                sValores = sValores & ",'" & Format(fecFechaInicio, "dd/MM/yyyy") & "'"

                sCampos = sCampos & ",fecFechaFin"
                sValores = sValores & ",'" & Format(fecFechaFin, "dd/MM/yyyy") & "'"

                sCampos = sCampos & ",strGrupoRef"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drLote("strGrupoRef")), "'", "''") & "'"

                sCampos = sCampos & ",strSubGrupoRef"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drLote("strSubGrupoRef")), "'", "''") & "'"

                sCampos = sCampos & ",bolTachado"
                ' VB converts True to -1 and False to 0, so these flags are stored as -1 or 0.
                sValores = sValores & "," & CLng(drLote("bolTachado"))

                sCampos = sCampos & ",bolItalica"
                sValores = sValores & "," & CLng(drLote("bolItalica"))

                sCampos = sCampos & ",bolNegrita"
                sValores = sValores & "," & CLng(drLote("bolNegrita"))

                sCampos = sCampos & ",bolSubRayado"
                sValores = sValores & "," & CLng(drLote("bolSubRayado"))

                sCampos = sCampos & ",strFuenteDescri"
                sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(drLote("strFuenteDescri")), "'", "''") & "'"

                sCampos = sCampos & ",numFuenteSize"
                sValores = sValores & "," & objFunciones.PuntosXComas(drLote("numFuenteSize"), False)

                sCampos = sCampos & ",numColorFuente"
                sValores = sValores & "," & objFunciones.PuntosXComas(drLote("numColorFuente"), False)

                ' Table and column names are joined in as given, so sTablaCon, sNombreCampoDoc and
                ' sIdLineaCon must be valid identifiers.
                sSql = "INSERT INTO " & sTablaCon & " (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)

                ' control de la disponibilidad
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler And drLote("strReferencia") <> "." Then
                    ' Lets the UI process messages between availability calls.
                    Application.DoEvents()

                    ' Only these five tables create availability, each with its own document type;
                    ' any other table skips this step.
                    Select Case sTablaCon

                        Case "ConPreClientes"
                            Call objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumero, drLote("strReferencia"), nNumLinea, nAlma, fecFechaInicio, fecFechaFin, drLote("numCantidad"), "CREAR", Nothing)

                        Case "ConPedClientes"
                            Call objDisponibilidad.CrearDisponibilidad("Pedido", sNumero, drLote("strReferencia"), nNumLinea, nAlma, fecFechaInicio, fecFechaFin, drLote("numCantidad"), "CREAR", Nothing)
                            ' Only customer orders feed the load order, and only outside "ALTAS"
                            ' mode. sLote is passed so the entry is tied to the pack.
                            If sModo <> "ALTAS" Then Call objOrdenCarga.AñadirReferenciaOrdenCarga(drLote("strReferencia"), drLote("numCantidad"), objFunciones.CaracterNoValido(drLote("strDescripcion")), sNumero, nAlma, fecFechaInicio, fecFechaFin, sLote)

                        Case "ConPedProveedores"
                            Call objDisponibilidad.CrearDisponibilidad("PedidoCompra", sNumero, drLote("strReferencia"), nNumLinea, nAlma, fecFechaInicio, fecFechaFin, drLote("numCantidad"), "CREAR", Nothing)

                        Case "ConAlbClientes"
                            Call objDisponibilidad.CrearDisponibilidad("Albarán", sNumero, drLote("strReferencia"), nNumLinea, nAlma, fecFechaInicio, fecFechaFin, drLote("numCantidad"), "CREAR", Nothing)

                        Case "ConAlbProveedores"
                            Call objDisponibilidad.CrearDisponibilidad("AlbaránCompra", sNumero, drLote("strReferencia"), nNumLinea, nAlma, fecFechaInicio, fecFechaFin, drLote("numCantidad"), "CREAR", Nothing)

                    End Select

                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' Moves focus to the search box whenever this handler runs.
    ''' </summary>
    Private Sub frmAñadirPacks_Activated(sender As Object, e As EventArgs)
        scBuscar.Focus()
    End Sub

End Class
