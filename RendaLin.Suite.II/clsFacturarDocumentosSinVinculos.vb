''' <summary>
''' Copies a source client document (a presupuesto is the only source whose table names are set
''' here) into a new albarán or factura de venta by composing SQL strings and running them.
''' CrearDocSinVinculo is the entry point. LlenaEstructura fills struCmposDocu with the target's
''' table and column names, and the class fields record the source table names, client code and
''' date. Lines are inserted first under a temporary document number taken from
''' objFunciones.UsuarioNum. CrearCabeceraFactura then draws the real number, inserts the header and
''' rewrites those lines to carry it, and last the line prices are recalculated.
''' </summary>
Public Class clsFacturarDocumentosSinVinculos
    ''' <summary>
    ''' Target table and column names. LlenaEstructura fills it, and every insert and update builds
    ''' its SQL from it, so it must be filled before any of them runs.
    ''' </summary>
    Public struCmposDocu As struCmposDoc

    ''' <summary>
    ''' Series code looked up from the client or supplier record for the source kind. It is assigned
    ''' in the line inserts but never read back in this class.
    ''' </summary>
    Private sSerieCliPro As String
    ''' <summary>
    ''' Number of the newly created document. CrearCabeceraFactura sets it and CrearDocSinVinculo
    ''' returns it. It keeps its value between calls on the same instance.
    ''' </summary>
    Private sNFactura As String
    ''' <summary>
    ''' Client code read from the source header. The header insert writes it into the target's
    ''' client column, and the series lookups use it as their key.
    ''' </summary>
    Private nNumCdCliPro As Integer
    ''' <summary>
    ''' Date of the source document. The informative first line shows it in its description.
    ''' </summary>
    Private fFecha As Date

    ''' <summary>
    ''' Source header table, source document-number column, source lines table, source line-ID
    ''' column and the column in the target lines that receives the source number.
    ''' CrearDocSinVinculo sets all five from the source kind.
    ''' </summary>
    Private sNomTablaViene As String
    Private sNombreCampoDocViene As String
    Private sNomTablaConViene As String
    Private sNombreIdLinViene As String
    ''' <summary>
    ''' Holds a column name in the target lines table, not a value. The source number from each line
    ''' is written into this column as a back-reference.
    ''' </summary>
    Private sNombreDocViene As String

    ''' <summary>
    ''' Maps the text name of the document to create onto struCmposDocu's table, column, counter and
    ''' price-field names.
    ''' </summary>
    Private Sub LlenaEstructura(ByVal sTipoDocACrear As String)
        ' Only "Albaran Venta" and "Factura Venta" assign fields. Any other value, including
        ' "Pedido Venta", leaves struCmposDocu as it already was.
        Select Case sTipoDocACrear
            Case "Pedido Venta"

            ' Albarán and factura use the same client, address, price and bank names. They differ
            ' only in the tables, the line-ID column, the number column and the counter name.
            Case "Albaran Venta"
                With struCmposDocu
                    .sTabla = "AlbClientes"
                    .sTablaCon = "ConAlbClientes"
                    .sIdLineaCon = "nIdConAlbCliente"
                    .sNombreCampoDoc = "strNumAlbaran"
                    .sCampoCodCliProDoc = "numCdCliente"
                    .sTablaCliPro = "Clientes"
                    .sCampoCliPro = "numCdCliente"
                    .sNombreCampoCliProDoc = "strNomCliente"
                    .sTablaDomi = "DomEnvioClien"
                    .sIdLineaDomicilio = "numIdDomEnvio"
                    .sIdLineaDomCli = "numCdDomiEnvio"
                    ' Base counter name. CrearCabeceraFactura appends the current year to it, so
                    ' numbering restarts per year and per series.
                    .sNombreContador = "ALBARANESVENTAS"
                    .sNombrePrecio = "numPrecio"
                    .sNomTablaBanco = "BancosClientes"
                End With

            Case "Factura Venta"
                With struCmposDocu
                    .sTabla = "FacClientes"
                    .sTablaCon = "ConFacClientes"
                    .sIdLineaCon = "nIdConFacCliente"
                    .sNombreCampoDoc = "strNumFactura"
                    .sCampoCodCliProDoc = "numCdCliente"
                    .sTablaCliPro = "Clientes"
                    .sCampoCliPro = "numCdCliente"
                    .sNombreCampoCliProDoc = "strNomCliente"
                    .sTablaDomi = "DomEnvioClien"
                    .sIdLineaDomicilio = "numIdDomEnvio"
                    .sIdLineaDomCli = "numCdDomiEnvio"
                    .sNombreContador = "FACTURAVENTAS"
                    .sNombrePrecio = "numPrecio"
                    .sNomTablaBanco = "BancosClientes"
                End With

        End Select


    End Sub

    ''' <summary>
    ''' Creates the new document from source number sNumDocEnviado and returns its number. The order
    ''' is fixed: informative line, detail lines under a temporary number, header plus renumbering,
    ''' then price recalculation. The recalculation needs sNFactura, which exists only after the
    ''' header step.
    ''' </summary>
    Function CrearDocSinVinculo(ByVal sDeQueDocViene As String, ByVal sTipoDocACrear As String, ByVal sNumDocEnviado As String, Optional ByVal bGastosGenerales As Boolean = False, Optional ByVal sSerieElegida As String = "") As String
        Dim drDoc As DataRow
        Dim bEsAlquiler As Boolean

        Dim dtDocumento As DataTable
        Dim sSelect As String

        ' By default the series is the first character of the source number, so a number beginning
        ' with "B" gives series "B". An empty source number gives "", which CrearCabeceraFactura
        ' turns into "A".
        Dim sSerieDoc As String = Left(sNumDocEnviado, 1)

        ' A non-empty sSerieElegida replaces the series taken from the source number.
        If sSerieElegida <> "" Then
            sSerieDoc = sSerieElegida
        End If

        ' Must run before anything else, because every later SQL statement reads struCmposDocu.
        Call LlenaEstructura(sTipoDocACrear)

        ' Only "Presupuesto" sets the source names. For other values they keep whatever an earlier
        ' call on this instance left in them, or Nothing on a fresh instance.
        Select Case sDeQueDocViene
            Case "Presupuesto"
                sNomTablaViene = "PreClientes"
                sNombreCampoDocViene = "strNumPresupuesto"
                sNomTablaConViene = "ConPreClientes"
                sNombreIdLinViene = "nIdConPreCliente"
                sNombreDocViene = "sNumPresupuesto"
            Case "Pedido"

            Case "Albaran"

        End Select

        ' Reads the client code from the source header by matching its document-number column to
        ' sNumDocEnviado. The code is needed before the lines are inserted, because the series
        ' lookups there use it.
        nNumCdCliPro = objFunciones.Vinculo(sNomTablaViene, struCmposDocu.sCampoCodCliProDoc, sNombreCampoDocViene, sNumDocEnviado, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")
        ' The source date is kept for the informative line's description, which is built before
        ' the header is read.
        fFecha = objFunciones.Vinculo(sNomTablaViene, "fecFecha", sNombreCampoDocViene, sNumDocEnviado, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")

        ' Source lines are read in their stored order, so the copies are inserted in that same
        ' order. The number is escaped through DuplicarComillas, so an apostrophe inside it cannot
        ' end the SQL literal.
        sSelect = "SELECT * FROM " & sNomTablaConViene & " WHERE " & sNombreCampoDocViene & "='" & DuplicarComillas(sNumDocEnviado) & "' ORDER BY nNumLineaDocumento"
        dtDocumento = objFunciones.LlenarDataTable(sSelect)

        ' With no source lines, neither the informative line nor any detail line is inserted, but
        ' the header is still created.
        If dtDocumento.Rows.Count > 0 Then
            drDoc = dtDocumento.Rows(0)

            ' The informative line is built from the first source row and is inserted ahead of all
            ' detail lines. It therefore receives the first line counter value of this run.
            Call InsertarLineaInfo(drDoc)

            'Insertamos líneas normales (detalle)
            For Each drDoc In dtDocumento.Rows
                ' Each source line, the first included, is copied in full. The informative line is
                ' an extra line, not a replacement for the first one.
                Call InsertarLineaDetalle(drDoc, sNumDocEnviado)
            Next
        End If

        ' Reads the whole source header row. CrearCabeceraFactura copies most of its columns into
        ' the new header.
        sSelect = "SELECT * FROM " & sNomTablaViene & " WHERE " & sNombreCampoDocViene & "='" & DuplicarComillas(sNumDocEnviado) & "'"
        dtDocumento = objFunciones.LlenarDataTable(sSelect)

        If dtDocumento.Rows.Count > 0 Then
            drDoc = dtDocumento.Rows(0)
            ' The source number is passed as the third argument, which CrearCabeceraFactura stores
            ' in strNumPresupuesto. If the header row is missing, sNFactura is not set in this
            ' call, so the temporary-numbered lines keep UsuarioNum as their number.
            Call CrearCabeceraFactura(drDoc, sSerieDoc, sNumDocEnviado)
        End If

        ' The source header's rental flag is passed to the recalculation. It decides whether
        ' rental days and coefficient take part.
        bEsAlquiler = objFunciones.Vinculo(sNomTablaViene, "bolAlquiler", sNombreCampoDocViene, sNumDocEnviado, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

        '--- si empresa es de alquiler tenemos que hacernos eco de que haya guardado los días y el coeficiente.
        sSelect = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, " & _
                    struCmposDocu.sNombrePrecio & ", numDto, numCoeficiente, numDiasAlq " & _
                    "FROM " & struCmposDocu.sTablaCon & " WHERE " & _
                    struCmposDocu.sNombreCampoDoc & "='" & DuplicarComillas(sNFactura) & "'"

        ' Runs on the lines of the new document, selected by sNFactura. This works only because
        ' CrearCabeceraFactura has already replaced the temporary number on those lines.
        Call modCalculos.RecalcularPrecios(sSelect, struCmposDocu.sNombreCampoDoc, struCmposDocu.sIdLineaCon, sNFactura, struCmposDocu.sTablaCon, bEsAlquiler, struCmposDocu.sNombrePrecio, bGastosGenerales)

        ' Returns the number composed in CrearCabeceraFactura, such as series, year and counter
        ' joined by ComponerNumeroDoc.
        Return sNFactura
    End Function

    ''' <summary>
    ''' Inserts one annotation line (bolAnotacion = 1, reference ".") at the top of the new
    ''' document, whose description names the source document. Its document number is the temporary
    ''' UsuarioNum value, which CrearCabeceraFactura later replaces.
    ''' </summary>
    Private Sub InsertarLineaInfo(ByVal drDoc As DataRow)
        Dim sSql As String

        Dim sCampoPedido As String
        Dim sValCampoPedido As String
        Dim lIdLinCon As Long

        Dim sAnyo As String = Year(Now)

        ' Chooses the target's document-number column and fills it with UsuarioNum as a temporary
        ' placeholder. For a target table not listed here, both strings stay Nothing.
        Select Case struCmposDocu.sTabla
            Case "PedClientes", "PedProveedores"
                sCampoPedido = "strNumPedido"
                sValCampoPedido = "'" & objFunciones.UsuarioNum & "'"

            Case "AlbClientes", "AlbProveedores"
                sCampoPedido = "strNumAlbaran"
                sValCampoPedido = "'" & objFunciones.UsuarioNum & "'"

            Case "FacClientes", "FacProveedores"
                sCampoPedido = "strNumFactura"
                sValCampoPedido = "'" & objFunciones.UsuarioNum & "'"

        End Select

        ' Looks up the client or supplier series column that matches the source kind, using the
        ' code read earlier.
        Select Case sNomTablaViene
            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

        End Select

        ' The column list and the value list are built in parallel, so each column appended here
        ' must be matched by exactly one value appended right after it.
        sCampoPedido = sCampoPedido & "," & struCmposDocu.sIdLineaCon
        ' A single counter supplies the line ID. The next step reuses the same value as the line
        ' number, so ordering by line number follows the order in which the counter gave out IDs.
        lIdLinCon = objFunciones.Contador("ContadorLineasDocs", "A")
        sValCampoPedido = sValCampoPedido & "," & lIdLinCon

        sCampoPedido = sCampoPedido & ",nNumLineaDocumento"
        sValCampoPedido = sValCampoPedido & "," & lIdLinCon

        ' Reference "." and bolAnotacion = 1 mark this line as a text note rather than an article
        ' line.
        sCampoPedido = sCampoPedido & ",strReferencia"
        sValCampoPedido = sValCampoPedido & ",'.'"

        sCampoPedido = sCampoPedido & ",strDescripcion"
        ' Only a presupuesto source appends a description value: "Presupuesto Nº" plus the source
        ' number and the source date, with apostrophes doubled. Other sources append the column
        ' name without a value.
        Select Case sNomTablaViene
            Case "PreClientes"
                sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas("Presupuesto Nº " & drDoc.Item("strNumPresupuesto") & " F.: " & fFecha) & "'"

        End Select

        ' 1 is the flag value written for an annotation line.
        sCampoPedido = sCampoPedido & ",bolAnotacion"
        sValCampoPedido = sValCampoPedido & ",1"

        ' Inserts into the target lines table named by struCmposDocu.sTablaCon, for example
        ' ConFacClientes for a factura.
        sSql = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCampoPedido & ") VALUES " & _
                    "(" & sValCampoPedido & ")"
        Call objFunciones.ExecuteSql(sSql)
    End Sub


    ''' <summary>
    ''' Copies one source line into the target lines table under the temporary UsuarioNum number. It
    ''' also records the source line ID and source document number, so each new line points back to
    ''' the line it came from.
    ''' </summary>
    Private Sub InsertarLineaDetalle(ByVal drDoc As DataRow, ByVal sNumDocEnviado As String)
        Dim sSql As String
        Dim sCampoPedido As String
        Dim sValCampoPedido As String

        Dim sAnyo As String = Year(Now)

        Dim lIdLinCon As Long

        Dim fContador As Single

        Dim lColorFuente As Long
        Dim bEsAlquiler As Boolean
        Dim bEsArticuloAlquiler As Boolean

        ' The same series lookup as in InsertarLineaInfo, repeated for every line.
        Select Case sNomTablaViene
            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")
        End Select

        ' Each copied line takes a fresh counter value, used both as its ID and as its line
        ' number, just as the informative line does.
        lIdLinCon = objFunciones.Contador("ContadorLineasDocs", "A")
        sCampoPedido = struCmposDocu.sIdLineaCon
        sValCampoPedido = lIdLinCon

        sCampoPedido = sCampoPedido & "," & struCmposDocu.sNombreCampoDoc
        ' Temporary document number. CrearCabeceraFactura's final UPDATE finds these lines by this
        ' value and replaces it with the real number.
        sValCampoPedido = sValCampoPedido & ",'" & objFunciones.UsuarioNum & "'"

        sCampoPedido = sCampoPedido & ",nNumLineaDocumento"
        sValCampoPedido = sValCampoPedido & "," & lIdLinCon

        sCampoPedido = sCampoPedido & ",strReferencia"
        ' Text columns go through QuitarNulo and then DuplicarComillas before being placed between
        ' quotes, so a value such as a'b is written as 'a''b'.
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strReferencia"))) & "'"

        sCampoPedido = sCampoPedido & ",strRefFabricante"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strRefFabricante"))) & "'"

        sCampoPedido = sCampoPedido & ",strDescripcion"
        ' The description goes through CaracterNoValido instead of DuplicarComillas before
        ' quoting.
        sValCampoPedido = sValCampoPedido & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strDescripcion")) & "'"

        'Si el artículo tiene almacenes, vamos a insertarlo en la línea, en caso de estar activo
        'el control de almacenes
        sCampoPedido = sCampoPedido & ",numCdAlmacen"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdAlmacen"))

        sCampoPedido = sCampoPedido & ",numCantidad"
        ' CSng on a DBNull value throws InvalidCastException, so every column read through CSng
        ' here must be non-null in the source row. PuntosXComas then formats the number for the
        ' SQL text.
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numCantidad")), False)

        ' The rental return column is added only for rental companies, and within that only for
        ' pedido sources whose article lookup returns true.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then

            Select Case sNomTablaViene
                Case "PedClientes", "PedProveedores"
                    ' Queries Articulos by reference and reads the reference column as a boolean,
                    ' then uses the result as the article's rental flag.
                    bEsArticuloAlquiler = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia",
                     drDoc.Item("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

                    If bEsArticuloAlquiler Then
                        sCampoPedido = sCampoPedido & ",numDevAlq"
                        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(fContador, False)
                    End If
            End Select

        End If


        ' The cost, margin and net-price columns apply only when the price field is numPrecio,
        ' which is the case for both targets LlenaEstructura defines.
        If struCmposDocu.sNombrePrecio = "numPrecio" Then
            sCampoPedido = sCampoPedido & ",nTpcSobreCoste"
            sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("nTpcSobreCoste")), False)

            sCampoPedido = sCampoPedido & ",nTpcSobreVenta"
            sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("nTpcSobreVenta")), False)

            sCampoPedido = sCampoPedido & ",numPrecioCoste"
            sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPrecioCoste")), False)

            sCampoPedido = sCampoPedido & ",numPrecioNeto"
            sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPrecioNeto")), False)
        End If

        ' Serial numbers are copied only from albarán sources.
        Select Case sNomTablaViene
            Case "AlbClientes", "AlbProveedores"
                sCampoPedido = sCampoPedido & ",strNumSeries"
                sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strNumSeries"))) & "'"
        End Select

        sCampoPedido = sCampoPedido & ",strColor"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strColor"))) & "'"

        sCampoPedido = sCampoPedido & ",strMarca"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strMarca"))) & "'"

        sCampoPedido = sCampoPedido & ",strModelo"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strModelo"))) & "'"

        ' Profit and expense-discount percentages exist only on client-side sources, so supplier
        ' sources skip them.
        Select Case sNomTablaViene
            Case "PreClientes", "PedClientes", "AlbClientes"
                sCampoPedido = sCampoPedido & ",numPorBene"
                sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorBene")), False)

                sCampoPedido = sCampoPedido & ",numPorDtoGasto1"
                sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorDtoGasto1")), False)

                sCampoPedido = sCampoPedido & ",numPorDtoGasto2"
                sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorDtoGasto2")), False)
        End Select

        sCampoPedido = sCampoPedido & ",numDto"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numDto")), False)

        sCampoPedido = sCampoPedido & "," & struCmposDocu.sNombrePrecio
        ' Reads and writes the price column named in struCmposDocu, so the same column name must
        ' exist in both source and target lines.
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item(struCmposDocu.sNombrePrecio)), False)

        sCampoPedido = sCampoPedido & ",numValorDivisa"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numValorDivisa")), False)

        sCampoPedido = sCampoPedido & ",numTipoIVA"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numTipoIva")), False)

        sCampoPedido = sCampoPedido & ",numTipoRE"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numTipoRE")), False)

        sCampoPedido = sCampoPedido & ",numIva"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numIva")), False)

        sCampoPedido = sCampoPedido & ",numRe"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numRE")), False)

        sCampoPedido = sCampoPedido & ",numTotal"
        ' The source line's numImporte becomes the target's numTotal. RecalcularPrecios runs on
        ' these lines afterwards.
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numImporte")), False)

        sCampoPedido = sCampoPedido & ",numDescuento"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numDescuento")), False)

        sCampoPedido = sCampoPedido & ",strCtaConta"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strCtaConta"))) & "'"

        sCampoPedido = sCampoPedido & ",strGrupoRef"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strGrupoRef"))) & "'"

        sCampoPedido = sCampoPedido & ",strSubGrupoRef"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strSubGrupoRef"))) & "'"

        sCampoPedido = sCampoPedido & ",bolLote"
        ' VB converts True to -1 and False to 0 with CLng, so a set flag is written as -1. Every
        ' boolean copied this way follows the same rule.
        sValCampoPedido = sValCampoPedido & "," & CStr(CLng(drDoc.Item("bolLote")))

        sCampoPedido = sCampoPedido & ",strLote"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strLote"))) & "'"

        sCampoPedido = sCampoPedido & ",nIdLoteCon"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.QuitarNuloN(drDoc.Item("nIdLoteCon"))

        sCampoPedido = sCampoPedido & ",numCdDto"
        sValCampoPedido = sValCampoPedido & ",'" & objFunciones.PuntosXComas(CSng(drDoc.Item("numCdDto")), False) & "'"

        ' Writes the source line ID into a target column of the same name. This and the next
        ' column link the new line to its origin.
        sCampoPedido = sCampoPedido & "," & sNombreIdLinViene
        sValCampoPedido = sValCampoPedido & "," & objFunciones.QuitarNulo(drDoc.Item(sNombreIdLinViene))

        ' The target column is sNombreDocViene, but the value is read from the source's
        ' sNombreCampoDocViene column. For a presupuesto source, strNumPresupuesto is written into
        ' sNumPresupuesto.
        sCampoPedido = sCampoPedido & "," & sNombreDocViene
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item(sNombreCampoDocViene))) & "'"

        sCampoPedido = sCampoPedido & ",bolAnotacion"
        sValCampoPedido = sValCampoPedido & "," & CStr(CLng(drDoc.Item("bolAnotacion")))

        sCampoPedido = sCampoPedido & ",bolNegrita"
        sValCampoPedido = sValCampoPedido & "," & CStr(CLng(drDoc.Item("bolNegrita")))

        sCampoPedido = sCampoPedido & ",bolSubRayado"
        sValCampoPedido = sValCampoPedido & "," & CStr(CLng(drDoc.Item("bolSubRayado")))

        sCampoPedido = sCampoPedido & ",strFuenteDescri"
        sValCampoPedido = sValCampoPedido & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strFuenteDescri"))) & "'"

        sCampoPedido = sCampoPedido & ",numFuenteSize"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numFuenteSize")), False)

        ' The font colour is read with QuitarNuloN into a Long and then passed through QuitarNuloN
        ' again when appended.
        lColorFuente = objFunciones.QuitarNuloN(drDoc.Item("numColorFuente"))

        sCampoPedido = sCampoPedido & ",numColorFuente"
        sValCampoPedido = sValCampoPedido & "," & objFunciones.QuitarNuloN(lColorFuente)

        ' For rental companies, the source header's rental flag is re-read for every line. Only
        ' when it is set are days, coefficient and start and end dates copied.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then

            bEsAlquiler = objFunciones.Vinculo(sNomTablaViene, "bolAlquiler", sNombreCampoDocViene, sNumDocEnviado, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

            If bEsAlquiler Then
                sCampoPedido = sCampoPedido & ",numDiasAlq"
                sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numDiasAlq")), False)

                sCampoPedido = sCampoPedido & ",numCoeficiente"
                sValCampoPedido = sValCampoPedido & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numCoeficiente")), False)

                sCampoPedido = sCampoPedido & ",fecFechaInicio"
                ' Dates are concatenated straight from the row's object as text, so their format
                ' follows the current culture's conversion of the value.
                sValCampoPedido = sValCampoPedido & ",'" & drDoc.Item("fecFechaInicio") & "'"

                sCampoPedido = sCampoPedido & ",fecFechaFin"
                sValCampoPedido = sValCampoPedido & ",'" & drDoc.Item("fecFechaFin") & "'"
            End If
        End If

        ' A single INSERT per source line. The number of columns depends on company type, source
        ' kind and price field, so it varies between calls.
        sSql = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCampoPedido & ") VALUES " & _
                    "(" & sValCampoPedido & ")"

        Call objFunciones.ExecuteSql(sSql)
    End Sub

    ''' <summary>
    ''' Draws the new document's number, inserts the header copied from the source header row, and
    ''' renames the placeholder lines to the new number. The third parameter actually receives the
    ''' source document number, not a document kind.
    ''' </summary>
    Private Sub CrearCabeceraFactura(ByVal drDoc As DataRow, ByVal sSerieDoc As String, ByVal sDeQueDocViene As String)
        Dim sSql As String

        Dim sAnyo As String = Year(Now)

        Dim sCampos As String
        Dim sValCampos As String

        ' An empty series defaults to "A".
        Select Case sSerieDoc
            Case ""
                sSerieDoc = "A"
        End Select

        ' The counter key is the base counter name followed by the current year, for example
        ' "FACTURAVENTAS" plus the year digits, taken per series. Each year and series therefore
        ' counts separately.
        sNFactura = objFunciones.Contador(struCmposDocu.sNombreContador & Year(Now), sSerieDoc)
        ' Turns the raw counter value into the full document number from series, year and counter.
        ' The exact format is decided by ComponerNumeroDoc.
        sNFactura = objFunciones.ComponerNumeroDoc(sSerieDoc, Year(Now), sNFactura)

        sCampos = struCmposDocu.sNombreCampoDoc
        sValCampos = "'" & DuplicarComillas(objFunciones.QuitarNulo(sNFactura)) & "'"

        sCampos = sCampos & ",fecFecha"
        ' The new document is dated today in day/month/year text, not with the source date.
        sValCampos = sValCampos & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        ' Rental companies copy the request and delivery dates unconditionally. The four optional
        ' dates are added only when IsDate accepts them, so null or invalid dates leave those
        ' columns out.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            sCampos = sCampos & ",fecFechaSolicitud"
            sValCampos = sValCampos & ",'" & drDoc.Item("fecFechaSolicitud") & "'"

            sCampos = sCampos & ",fecFechaEntrega"
            sValCampos = sValCampos & ",'" & drDoc.Item("fecFechaEntrega") & "'"

            If IsDate(drDoc.Item("fecFechaMontaje")) Then
                sCampos = sCampos & ",fecFechaMontaje"
                sValCampos = sValCampos & ",'" & drDoc.Item("fecFechaMontaje") & "'"
            End If

            If IsDate(drDoc.Item("fecFechaDesMontaje")) Then
                sCampos = sCampos & ",fecFechaDesMontaje"
                sValCampos = sValCampos & ",'" & drDoc.Item("fecFechaDesMontaje") & "'"
            End If

            If IsDate(drDoc.Item("fecFechaRecogida")) Then
                sCampos = sCampos & ",fecFechaRecogida"
                sValCampos = sValCampos & ",'" & drDoc.Item("fecFechaRecogida") & "'"
            End If

            If IsDate(drDoc.Item("fecFechaDevolucion")) Then
                sCampos = sCampos & ",fecFechaDevolucion"
                sValCampos = sValCampos & ",'" & drDoc.Item("fecFechaDevolucion") & "'"
            End If
        End If

        sCampos = sCampos & ",strSerie"
        sValCampos = sValCampos & ",'" & DuplicarComillas(sSerieDoc) & "'"

        sCampos = sCampos & ",strSuDocumento"
        sValCampos = sValCampos & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strSuDocumento")) & "'"

        sCampos = sCampos & ",strNumPresupuesto"
        ' Records the source document number in strNumPresupuesto, which links the new header back
        ' to its origin.
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(sDeQueDocViene)) & "'"

        sCampos = sCampos & ",strObserva"
        sValCampos = sValCampos & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strObserva")) & "'"

        sCampos = sCampos & ",memNotas"
        sValCampos = sValCampos & ",'" & objFunciones.CaracterNoValido(drDoc.Item("memNotas")) & "'"

        sCampos = sCampos & "," & struCmposDocu.sCampoCodCliProDoc
        ' The client code is written from the field read in CrearDocSinVinculo, not from this row.
        sValCampos = sValCampos & "," & nNumCdCliPro

        sCampos = sCampos & ",numCdRepresentante"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdRepresentante"))

        sCampos = sCampos & ",numComiRepre"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("numComiRepre"))

        sCampos = sCampos & ",numPorComi"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("numPorComi"))

        sCampos = sCampos & ",numCdDivisa"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdDivisa"))

        sCampos = sCampos & ",numCdFormaPago"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdFormaPago"))

        sCampos = sCampos & ",numCdTransportista"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdTransportista"))

        sCampos = sCampos & ",strRegiIva"
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strRegiIva"))) & "'"

        sCampos = sCampos & ",numTipoIva"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numTipoIva")), False)

        sCampos = sCampos & ",bolAlquiler"
        ' A set rental flag is written as -1 and a clear one as 0.
        sValCampos = sValCampos & "," & CStr(CLng(drDoc.Item("bolAlquiler")))

        ' The event ID is quoted even though QuitarNuloN is applied to it. Only client target
        ' tables get this column.
        Select Case struCmposDocu.sTabla
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCampos = sCampos & ",numIdEvento"
                sValCampos = sValCampos & ",'" & objFunciones.QuitarNuloN(drDoc.Item("numIdEvento")) & "'"
        End Select

        sCampos = sCampos & ",strNomSolicita"
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strNomSolicita"))) & "'"

        sCampos = sCampos & ",strGrupoMat"
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strGrupoMat"))) & "'"

        sCampos = sCampos & ",strDomicilio"
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strDomicilio"))) & "'"

        sCampos = sCampos & ",numCdCtaBancaria"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdCtaBancaria"))

        ' Client targets copy the client name, shipping-address ID, and delivery and pickup text.
        ' Supplier targets copy the supplier name and address ID instead.
        Select Case struCmposDocu.sTabla
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCampos = sCampos & ",strNomCliente"
                sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strNomCliente"))) & "'"

                sCampos = sCampos & "," & struCmposDocu.sIdLineaDomicilio
                sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item(struCmposDocu.sIdLineaDomicilio))

                sCampos = sCampos & ",strEnvio"
                sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strEnvio"))) & "'"

                sCampos = sCampos & ",strRecogida"
                sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strRecogida"))) & "'"

            Case "PedProveedores", "AlbProveedores", "FacProveedores"
                sCampos = sCampos & ",strNomProve"
                sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strNomProve"))) & "'"

                sCampos = sCampos & "," & struCmposDocu.sIdLineaDomicilio
                sValCampos = sValCampos & "," & objFunciones.QuitarNulo(drDoc.Item(struCmposDocu.sIdLineaDomicilio))

        End Select


        ' Tariff is copied only from client-side sources.
        Select Case sNomTablaViene
            Case "PreClientes", "PedClientes", "AlbClientes"
                sCampos = sCampos & ",numTarifa"
                sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numTarifa")), False)
        End Select

        sCampos = sCampos & ",numPortes"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPortes")), False)

        sCampos = sCampos & ",numPorDtoPP"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorDtoPP")), False)

        sCampos = sCampos & ",numDescuentoPP"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numDescuentoPP")), False)

        sCampos = sCampos & ",strBancoCobro"
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strBancoCobro"))) & "'"

        sCampos = sCampos & ",numPorGC"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorGC")), False)

        sCampos = sCampos & ",numMinGC"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numMinGC")), False)

        sCampos = sCampos & ",numMaxGC"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numMaxGC")), False)

        sCampos = sCampos & ",numImpoMATesp"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numImpoMATesp")), False)

        sCampos = sCampos & ",numImpoPEResp"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numImpoPEResp")), False)

        sCampos = sCampos & ",numImpoTRANSesp"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numImpoTRANSesp")), False)

        sCampos = sCampos & ",bolUtilPREesp"
        sValCampos = sValCampos & "," & CStr(CLng(drDoc.Item("bolUtilPREesp")))

        sCampos = sCampos & ",numBIesp"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numBIesp")), False)

        sCampos = sCampos & ",numIVAesp"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numIVAesp")), False)

        sCampos = sCampos & ",numREesp"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numREesp")), False)

        sCampos = sCampos & ",numIMPTOTALesp"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numIMPTOTALesp")), False)

        sCampos = sCampos & ",bolMonoIva"
        sValCampos = sValCampos & "," & CStr(CLng(drDoc.Item("bolMonoIva")))

        sCampos = sCampos & ",strNifCif"
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(drDoc.Item("strNifCif"))) & "'"

        sCampos = sCampos & ",strIdOperario"
        ' Both operator and user columns take the current user from objFunciones.Usuario, not the
        ' source document's values.
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

        sCampos = sCampos & ",strUsuario"
        sValCampos = sValCampos & ",'" & DuplicarComillas(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

        sCampos = sCampos & ",nCdTipoEvento"
        sValCampos = sValCampos & "," & objFunciones.QuitarNuloN(drDoc.Item("nCdTipoEvento"))

        sCampos = sCampos & ",bGastosGenerales"
        sValCampos = sValCampos & "," & CStr(CLng(drDoc.Item("bGastosGenerales")))

        ' Supplier sources copy IRPF percentage and amount. Every other source, presupuestos
        ' included, copies the retention columns instead.
        Select Case sNomTablaViene
            Case "PedProveedores", "AlbProveedores", "FacProveedores"
                sCampos = sCampos & ",numPorIrpf"
                sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorIrpf")), False)

                sCampos = sCampos & ",numImporteIrpf"
                sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numImporteIrpf")), False)
            Case Else
                sCampos = sCampos & ",numPorRetencion"
                sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorRetencion")), False)

                sCampos = sCampos & ",numImpRectencion"
                sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numImpRectencion")), False)
        End Select

        sCampos = sCampos & ",numPorRecFin"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numPorRecFin")), False)

        sCampos = sCampos & ",numImpRecFin"
        sValCampos = sValCampos & "," & objFunciones.PuntosXComas(CSng(drDoc.Item("numImpRecFin")), False)

        sCampos = sCampos & ",bDtoPorImp"
        sValCampos = sValCampos & "," & CStr(CLng(drDoc.Item("bDtoPorImp")))

        ' Only factura de cliente targets receive the four RO text columns.
        Select Case struCmposDocu.sTabla
            Case "FacClientes"
                sCampos = sCampos & ",sTipoRO"
                sValCampos = sValCampos & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sTipoRO")) & "'"

                sCampos = sCampos & ",sDirectorRO"
                sValCampos = sValCampos & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sDirectorRO")) & "'"

                sCampos = sCampos & ",sDopRO"
                sValCampos = sValCampos & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sDopRO")) & "'"

                sCampos = sCampos & ",sGafferRO"
                sValCampos = sValCampos & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sGafferRO")) & "'"
        End Select


        ' The INSERT is issued only for the six known header tables. For any other sTabla value,
        ' sSql remains Nothing when ExecuteSql runs.
        Select Case struCmposDocu.sTabla
            Case "PedClientes"
                sSql = "INSERT INTO PedClientes (" & sCampos & ") VALUES " & _
                            "(" & sValCampos & ")"

            Case "AlbClientes"
                sSql = "INSERT INTO AlbClientes (" & sCampos & ") VALUES " & _
                            "(" & sValCampos & ")"
            Case "FacClientes"
                sSql = "INSERT INTO FacClientes (" & sCampos & ") VALUES " & _
                            "(" & sValCampos & ")"
            Case "PedProveedores"
                sSql = "INSERT INTO PedProveedores (" & sCampos & ") VALUES " & _
                            "(" & sValCampos & ")"
            Case "AlbProveedores"
                sSql = "INSERT INTO AlbProveedores (" & sCampos & ") VALUES " & _
                            "(" & sValCampos & ")"
            Case "FacProveedores"
                sSql = "INSERT INTO FacProveedores (" & sCampos & ") VALUES " & _
                            "(" & sValCampos & ")"
        End Select
        Call objFunciones.ExecuteSql(sSql)

        ' Every line inserted in this run has UsuarioNum as its document number, and here they all
        ' get the new number. This must come after the header INSERT, so the lines only take the
        ' number once a header carrying it exists.
        Select Case struCmposDocu.sTabla
            Case "PedClientes"
                sSql = "UPDATE ConPedClientes SET strNumPedido='" & DuplicarComillas(sNFactura) & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"

            Case "AlbClientes"
                sSql = "UPDATE ConAlbClientes SET strNumAlbaran='" & DuplicarComillas(sNFactura) & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"

            Case "FacClientes"
                sSql = "UPDATE ConFacClientes SET strNumFactura='" & DuplicarComillas(sNFactura) & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"

            Case "PedProveedores"
                sSql = "UPDATE ConPedProveedores SET strNumPedido='" & DuplicarComillas(sNFactura) & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"

            Case "AlbProveedores"
                sSql = "UPDATE ConAlbProveedores SET strNumAlbaran='" & DuplicarComillas(sNFactura) & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"

            Case "FacProveedores"
                sSql = "UPDATE ConFacProveedores SET strNumFactura='" & DuplicarComillas(sNFactura) & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"

        End Select
        ' This UPDATE matches every line in the target table that still carries UsuarioNum. Lines
        ' left with that value by an earlier run for the same user are renamed too.
        Call objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so the value can sit inside a single-quoted SQL literal, so a'b
    ''' becomes a''b. Nothing returns an empty string.
    ''' </summary>
    Private Function DuplicarComillas(ByVal sValor As String) As String
        If sValor Is Nothing Then Return ""
        Return sValor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Target table and column names for the document being created. Each field holds a database
    ''' identifier that gets concatenated into SQL, not a value.
    ''' </summary>
    Public Structure struCmposDoc

        Dim sTabla As String
        Dim sTablaCon As String
        Dim sIdLineaCon As String
        Dim sNombreCampoDoc As String
        Dim sCampoCodCliProDoc As String
        Dim sTablaCliPro As String
        Dim sCampoCliPro As String
        Dim sNombreCampoCliProDoc As String
        Dim sTablaDomi As String
        Dim sIdLineaDomicilio As String
        Dim sIdLineaDomCli As String
        ''' <summary>
        ''' Base name of the numbering counter. The current year is appended when the number is
        ''' drawn.
        ''' </summary>
        Dim sNombreContador As String
        ''' <summary>
        ''' Name of the price column, used both when copying lines and in the recalculation query.
        ''' </summary>
        Dim sNombrePrecio As String
        Dim sNomTablaBanco As String

    End Structure

End Class
