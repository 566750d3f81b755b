' Creates six SQL Server tables when they are missing: route-sheet headers, the operators assigned
' to them, versioned quote lines, scanned load-order lines, attendance types and a calendar of
' absences. Each Private Sub follows the same path: it asks objFunciones.existeTabla whether its
' table exists and, only when it does not, sends a CREATE TABLE and then one ALTER TABLE per
' default constraint through objFunciones.ExecuteSql. The routines share no state other than
' objFunciones and do not depend on one another, so they can run in any order. The check looks
' only at the table name, so an existing table is left untouched and later edits to these scripts
' never reach it. The attendance table also gets one seed row when it is created.
Partial Module modActuBD

    ''' <summary>
    ''' Creates the route-sheet header table, keyed by the sheet number, and adds zero defaults to
    ''' the event and client codes. Does nothing if the table is already there.
    ''' </summary>
    Private Sub crearCRM_HojasRuta()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        ' existeTabla is the only guard for the whole block, including the default constraints
        ' below. Those constraints are therefore added only on the run that creates the table.
        bExisteTabla = objFunciones.existeTabla("CRM_HojasRuta")

        If bExisteTabla = False Then

            ' The key is the text column strNumHojaRuta (at most 15 characters), not a generated
            ' number, so every insert must supply a unique sheet number. TEXTIMAGE_ON places the
            ' ntext columns on the PRIMARY filegroup. strPoblacion is nchar(150), which is fixed
            ' length, so values come back right-padded with spaces to 150 characters and may need
            ' trimming before they are compared in .NET. smalldatetime keeps only minute
            ' precision.
            sSql = "CREATE TABLE [dbo].[CRM_HojasRuta](
	                [strNumHojaRuta] [nvarchar](15) NOT NULL,
	                [nIdEvento] [int] NULL,
	                [fecDiaEvento] [smalldatetime] NULL,
	                [strEvento] [nvarchar](255) NULL,
	                [strDescriEvento] [nvarchar](255) NULL,
	                [memObservaciones] [ntext] NULL,
	                [strCargaAlmacen] [nvarchar](50) NULL,
	                [strLlegadaLugar] [nvarchar](50) NULL,
	                [strPruebaSonido] [nvarchar](50) NULL,
	                [strComienzaEvento] [nvarchar](50) NULL,
	                [strFinalizaEvento] [nvarchar](50) NULL,
	                [strDuracionEvento] [nvarchar](50) NULL,
	                [strVehiculos] [nvarchar](255) NULL,
	                [numCdCliente] [int] NULL,
	                [strNombreCliente] [nvarchar](150) NULL,
	                [strDireccion] [nvarchar](150) NULL,
	                [strCP] [nvarchar](50) NULL,
	                [strPoblacion] [nchar](150) NULL,
	                [strProvincia] [nvarchar](150) NULL,
	                [strContacto1] [nvarchar](150) NULL,
	                [strContacto2] [nvarchar](150) NULL,
	                [strTel1] [nvarchar](150) NULL,
	                [strTel2] [nvarchar](150) NULL,
	                [strRefProximaLugar] [ntext] NULL,
	                [memIncidencias] [ntext] NULL,
                 CONSTRAINT [PK_CRM_HojasRuta] PRIMARY KEY CLUSTERED 
                (
	                [strNumHojaRuta] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            ' The CREATE must finish before the ALTER statements that follow, because each of them
            ' names this table.
            objFunciones.ExecuteSql(sSql)

            ' A DEFAULT fills nIdEvento only when an INSERT leaves the column out. The column is
            ' nullable, so an explicit NULL is still stored as NULL. Constraint names such as
            ' DF_CRM_HojasRuta_nIdEvento must be unique across the whole database, not just within
            ' the table.
            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta] ADD  CONSTRAINT [DF_CRM_HojasRuta_nIdEvento]  DEFAULT ((0)) FOR [nIdEvento]"
            objFunciones.ExecuteSql(sSql)

            ' numCdCliente follows the same rule: it becomes 0 when left out of an insert and
            ' stays NULL when NULL is passed.
            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta] ADD  CONSTRAINT [DF_CRM_HojasRuta_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub


    ''' <summary>
    ''' Creates the table of operators assigned to route sheets, one row per numId. Zero defaults go
    ''' on the operator and quality codes, the daily amount and the three bit flags.
    ''' </summary>
    Private Sub CrearCRM_HojasRuta_Operarios()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CRM_HojasRuta_Operarios")

        If bExisteTabla = False Then

            ' numId is the clustered key but has no IDENTITY, so every insert must provide a new
            ' value. strNumHojaRuta matches the sheet-number key of CRM_HojasRuta in type and
            ' length, but no FOREIGN KEY is declared. The database therefore does not check that
            ' the sheet exists, and it does not remove these rows when a sheet is deleted.
            ' strHoraInicio and strHoraFin store times as text of at most 8 characters, so a value
            ' such as 08:30:00 fits exactly.
            sSql = "CREATE TABLE [dbo].[CRM_HojasRuta_Operarios](
	                [numId] [int] NOT NULL,
	                [strNumHojaRuta] [nvarchar](15) NULL,
	                [numCdOperario] [int] NULL,
	                [numCdCalidad] [int] NULL,
	                [strNomOperario] [nvarchar](50) NULL,
	                [strHoraInicio] [nvarchar](8) NULL,
	                [strHoraFin] [nvarchar](8) NULL,
	                [fecFechaDia] [smalldatetime] NULL,
	                [numImporteDia] [money] NULL,
	                [strObservaciones] [nvarchar](250) NULL,
	                [strIncidencias] [nvarchar](250) NULL,
	                [bAsistioEvento] [bit] NULL,
	                [bAvisado] [bit] NULL,
	                [bTodoDiaCalendario] [bit] NULL,
                 CONSTRAINT [PK_CRM_HojasRuta_Operarios] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' The table must exist before the six default constraints below are attached.
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_numCdCalidad]  DEFAULT ((0)) FOR [numCdCalidad]"
            objFunciones.ExecuteSql(sSql)

            ' numImporteDia is money, so it keeps four decimal places exactly, unlike a
            ' floating-point column.
            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_numImporteDia]  DEFAULT ((0)) FOR [numImporteDia]"
            objFunciones.ExecuteSql(sSql)

            ' With a default of 0, a row inserted without these bit flags reads back as False
            ' rather than DBNull.
            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_bAsistioEvento]  DEFAULT ((0)) FOR [bAsistioEvento]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_bAvisado]  DEFAULT ((0)) FOR [bAvisado]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[CRM_HojasRuta_Operarios] ADD  CONSTRAINT [DF_CRM_HojasRuta_Operarios_bTodoDiaCalendario]  DEFAULT ((0)) FOR [bTodoDiaCalendario]"
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub


    ''' <summary>
    ''' Creates a table of quote lines kept per version: numVersion, strNumPresupuesto and
    ''' nIdConPreCliente identify each row's version, quote and source line, and the remaining
    ''' columns hold item, price, tax, discount and text-formatting fields. Every numeric column and
    ''' most bit columns then get a default of 0.
    ''' </summary>
    Private Sub CrearConPreClientes_Versiones()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("ConPreClientes_Versiones")

        If bExisteTabla = False Then

            ' numId has no IDENTITY and must be supplied by the caller. The real columns
            ' (quantities, percentages, tax rates) are single-precision floating point, while the
            ' money columns keep four decimals exactly. For example, 21 stored as real is exact
            ' but 0.1 is only approximate. bolKit, bolNoMostrar and bolN0VerKit get no default
            ' below, so they read as NULL when left out, unlike the other bit columns.
            sSql = "CREATE TABLE [dbo].[ConPreClientes_Versiones](
	                [numId] [int] NOT NULL,
	                [numVersion] [int] NULL,
	                [strNumPresupuesto] [nvarchar](11) NULL,
	                [nIdConPreCliente] [int] NULL,
	                [nNumLineaDocumento] [int] NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strRefFabricante] [nvarchar](50) NULL,
	                [strTonoCalibre] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [numCdAlmacen] [smallint] NULL,
	                [numCantidad] [real] NULL,
	                [numServidas] [real] NULL,
	                [numPrecio] [money] NULL,
	                [numValorDivisa] [real] NULL,
	                [numCdDto] [tinyint] NULL,
	                [numDto] [real] NULL,
	                [numTipoIVA] [real] NULL,
	                [numTipoRE] [real] NULL,
	                [numImporte] [money] NULL,
	                [numDescuento] [money] NULL,
	                [numRE] [money] NULL,
	                [numIva] [money] NULL,
	                [numTotal] [money] NULL,
	                [strCtaConta] [nvarchar](12) NULL,
	                [numReservados] [real] NULL,
	                [strPreparado] [nvarchar](50) NULL,
	                [fecFechaCarga] [smalldatetime] NULL,
	                [numTmpCantiFactu] [real] NULL,
	                [bolAnotacion] [bit] NULL,
	                [sTipoDocFac] [nvarchar](30) NULL,
	                [strNombreConexion] [nvarchar](50) NULL,
	                [numPrecioCoste] [money] NULL,
	                [numPrecioNeto] [money] NULL,
	                [nTpcSobreCoste] [real] NULL,
	                [nTpcSobreVenta] [real] NULL,
	                [numDiasAlq] [money] NULL,
	                [numCoeficiente] [money] NULL,
	                [strFormulaDto] [nvarchar](255) NULL,
	                [strGrupoRef] [nvarchar](255) NULL,
	                [strSubGrupoRef] [nvarchar](255) NULL,
	                [bolLote] [bit] NULL,
	                [strLote] [nvarchar](50) NULL,
	                [fecFechaInicio] [smalldatetime] NULL,
	                [fecFechaFin] [smalldatetime] NULL,
	                [bolOfertado] [bit] NULL,
	                [nIdLoteCon] [int] NULL,
	                [bolKit] [bit] NULL,
	                [bolNoMostrar] [bit] NULL,
	                [bolN0VerKit] [bit] NULL,
	                [numImpBrutoAlq] [money] NULL,
	                [numPrecioIvaIncl] [money] NULL,
	                [numImporteIvaIncl] [money] NULL,
	                [bCanceladaUsuario] [bit] NULL,
	                [strColor] [nvarchar](50) NULL,
	                [strMarca] [nvarchar](50) NULL,
	                [strModelo] [nvarchar](50) NULL,
	                [bolNegrita] [bit] NULL,
	                [bolSubRayado] [bit] NULL,
	                [strFuenteDescri] [nvarchar](80) NULL,
	                [numFuenteSize] [real] NULL,
	                [numColorFuente] [money] NULL,
	                [numPorBene] [real] NULL,
	                [numPorDtoProve] [real] NULL,
	                [numSubTotal] [real] NULL,
	                [numBene] [real] NULL,
	                [strSuministrado] [nvarchar](150) NULL,
	                [bolItalica] [bit] NULL,
	                [bolTachado] [bit] NULL,
                 CONSTRAINT [PK_ConPreClientes_Versiones] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' The CREATE has to succeed first, since the 43 ALTER statements that follow all
            ' reference this table.
            objFunciones.ExecuteSql(sSql)

            ' Each numeric column gets its own ALTER with a default of 0. Text and date columns
            ' get none and stay NULL when left out of an insert.
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numVersion]  DEFAULT ((0)) FOR [numVersion]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nIdConPreCliente]  DEFAULT ((0)) FOR [nIdConPreCliente]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nNumLineaDocumento]  DEFAULT ((0)) FOR [nNumLineaDocumento]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numServidas]  DEFAULT ((0)) FOR [numServidas]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecio]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numValorDivisa]  DEFAULT ((0)) FOR [numValorDivisa]"
            objFunciones.ExecuteSql(sSql)

            ' numCdDto is tinyint, so it accepts only 0 to 255. An insert outside that range fails
            ' whatever the default is.
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCdDto]  DEFAULT ((0)) FOR [numCdDto]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numDto]  DEFAULT ((0)) FOR [numDto]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTipoIVA]  DEFAULT ((0)) FOR [numTipoIVA]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTipoRE]  DEFAULT ((0)) FOR [numTipoRE]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numDescuento]  DEFAULT ((0)) FOR [numDescuento]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numRE]  DEFAULT ((0)) FOR [numRE]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numIva]  DEFAULT ((0)) FOR [numIva]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numReservados]  DEFAULT ((0)) FOR [numReservados]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numTmpCantiFactu]  DEFAULT ((0)) FOR [numTmpCantiFactu]"
            objFunciones.ExecuteSql(sSql)

            ' The bit defaults in this list cover bolAnotacion, bolLote, bolOfertado,
            ' bCanceladaUsuario, bolNegrita, bolSubRayado, bolItalica and bolTachado.
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolAnotacion]  DEFAULT ((0)) FOR [bolAnotacion]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecioCoste]  DEFAULT ((0)) FOR [numPrecioCoste]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecioNeto]  DEFAULT ((0)) FOR [numPrecioNeto]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nTpcSobreCoste]  DEFAULT ((0)) FOR [nTpcSobreCoste]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nTpcSobreVenta]  DEFAULT ((0)) FOR [nTpcSobreVenta]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numDiasAlq]  DEFAULT ((0)) FOR [numDiasAlq]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numCoeficiente]  DEFAULT ((0)) FOR [numCoeficiente]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolLote]  DEFAULT ((0)) FOR [bolLote]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolOfertado]  DEFAULT ((0)) FOR [bolOfertado]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_nIdLoteCon]  DEFAULT ((0)) FOR [nIdLoteCon]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numImpBrutoAlq]  DEFAULT ((0)) FOR [numImpBrutoAlq]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPrecioIvaIncl]  DEFAULT ((0)) FOR [numPrecioIvaIncl]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numImporteIvaIncl]  DEFAULT ((0)) FOR [numImporteIvaIncl]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bCanceladaUsuario]  DEFAULT ((0)) FOR [bCanceladaUsuario]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolNegrita]  DEFAULT ((0)) FOR [bolNegrita]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolSubRayado]  DEFAULT ((0)) FOR [bolSubRayado]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numFuenteSize]  DEFAULT ((0)) FOR [numFuenteSize]"
            objFunciones.ExecuteSql(sSql)

            ' numColorFuente is declared as money, so a colour value read from it arrives as
            ' Decimal and needs conversion before use as an Integer.
            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numColorFuente]  DEFAULT ((0)) FOR [numColorFuente]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPorBene]  DEFAULT ((0)) FOR [numPorBene]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numPorDtoProve]  DEFAULT ((0)) FOR [numPorDtoProve]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numSubTotal]  DEFAULT ((0)) FOR [numSubTotal]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_numBene]  DEFAULT ((0)) FOR [numBene]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolItalica]  DEFAULT ((0)) FOR [bolItalica]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[ConPreClientes_Versiones] ADD  CONSTRAINT [DF_ConPreClientes_Versiones_bolTachado]  DEFAULT ((0)) FOR [bolTachado]"
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub


    ''' <summary>
    ''' Creates the table of scanned load-order lines for an order and a warehouse, with counters
    ''' for items read, sent out and returned. Defaults are added for every NOT NULL column except
    ''' strNumPedido.
    ''' </summary>
    Private Sub CrearOrdenesCargaEAN()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("OrdenesCargaEAN")

        If bExisteTabla = False Then

            ' Unlike the other tables here, several columns are NOT NULL. strNumPedido has no
            ' default, so every insert must give it. numCdAlmacen, bolConfirCantLaser, bAñadido,
            ' numCantidad, numLeidos, numSalidas and numDevueltas get defaults below and can be
            ' left out. strDescripcion is nchar(255) and comes back padded with spaces to 255
            ' characters.
            sSql = "CREATE TABLE [dbo].[OrdenesCargaEAN](
	                [numID] [int] NOT NULL,
	                [strNumPedido] [nvarchar](12) NOT NULL,
	                [numCdAlmacen] [int] NOT NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nchar](255) NULL,
	                [bolConfirCantLaser] [bit] NOT NULL,
	                [strEan] [nvarchar](50) NULL,
	                [strLote] [nvarchar](50) NULL,
	                [bAñadido] [bit] NOT NULL,
	                [fecFechaCarga] [smalldatetime] NULL,
	                [Hora] [smalldatetime] NULL,
	                [strIdOperario] [nvarchar](50) NULL,
	                [numCantidad] [real] NOT NULL,
	                [numLeidos] [int] NOT NULL,
	                [numSalidas] [int] NOT NULL,
	                [numDevueltas] [int] NOT NULL,
                 CONSTRAINT [PK_OrdenesCargaEAN] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' The defaults must be attached after the CREATE, because they are separate ALTER
            ' TABLE statements against the new table.
            objFunciones.ExecuteSql(sSql)

            ' numID is also the primary key, so only one row at a time can hold this default of 0.
            ' A second insert that leaves out numID collides with it and fails the key check.
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_bolConfirCantLaser]  DEFAULT ((0)) FOR [bolConfirCantLaser]"
            objFunciones.ExecuteSql(sSql)

            ' The column name contains ñ; the script passes it as .NET string text in bracketed
            ' identifiers, and existing columns use the same spelling.
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_bAñadido]  DEFAULT ((0)) FOR [bAñadido]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(sSql)

            ' numLeidos, numSalidas and numDevueltas are int while numCantidad is real, so
            ' comparing a count with the quantity in code mixes integer and floating-point values.
            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numLeidos]  DEFAULT ((0)) FOR [numLeidos]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numSalidas]  DEFAULT ((0)) FOR [numSalidas]"
            objFunciones.ExecuteSql(sSql)

            sSql = "ALTER TABLE [dbo].[OrdenesCargaEAN] ADD  CONSTRAINT [DF_OrdenesCargaEAN_numDevueltas]  DEFAULT ((0)) FOR [numDevueltas]"
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub

    ''' <summary>
    ''' Creates the lookup table of attendance types and inserts one row into it, in the same run,
    ''' right after the table is created.
    ''' </summary>
    Private Sub CrearAsistencias()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("Asistencias")

        If bExisteTabla = False Then

            ' nColor holds a colour as a signed 32-bit ARGB integer, the form that Color.ToArgb
            ' returns and Color.FromArgb accepts.
            sSql = "CREATE TABLE [dbo].[Asistencias](
	            [nCd] [int] NOT NULL,
	            [sNombre] [nvarchar](150) NULL,
	            [nColor] [int] NULL,
             CONSTRAINT [PK_Asistencias] PRIMARY KEY CLUSTERED 
            (
	            [nCd] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"

            ' The INSERT below depends on this CREATE having completed, since it targets the new
            ' table.
            objFunciones.ExecuteSql(sSql)

            Dim nColor As Integer
            Dim sParametros As String

            ' LimeGreen is opaque, with red 50, green 205 and blue 50, so ToArgb returns
            ' &HFF32CD32, which as a signed Integer is -13447886.
            nColor = Color.LimeGreen.ToArgb()
            ' Assigning the Integer 1 to a String relies on implicit conversion and gives "1".
            sParametros = 1
            sParametros = sParametros & ",'VACACIONES'"
            ' With these values, sParametros ends as 1,'VACACIONES',-13447886, and the colour's
            ' minus sign goes straight into the VALUES list.
            sParametros = sParametros & "," & nColor

            ' The seed row has code 1. The insert runs only inside the creation block, so a seed
            ' row deleted later does not come back on the next run.
            sSql = "INSERT INTO Asistencias (nCd, sNombre,nColor) VALUES (" & sParametros & ")"
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub

    ''' <summary>
    ''' Creates the calendar table of per-user entries with a start and end date, an all-day flag,
    ''' an attendance name and a colour. No default constraints and no seed rows are added.
    ''' </summary>
    Private Sub CrearVacaciones()
        Dim sSql As String
        Dim bExisteTabla As Boolean

        bExisteTabla = objFunciones.existeTabla("CalenVacaciones")

        If bExisteTabla = False Then

            ' The key constraint is named PK_CalenUsuarios rather than after the table, so any
            ' later script that drops or alters the key must use that name. Id has no IDENTITY and
            ' must be supplied. sAsistencia and nColor hold the same kind of data as sNombre and
            ' nColor in Asistencias, but no FOREIGN KEY links them, so changes there do not reach
            ' these rows. sAsistencia allows 50 characters against 150 in Asistencias, so a longer
            ' name does not fit here.
            sSql = "CREATE TABLE [dbo].[CalenVacaciones](
	                [Id] [int] NOT NULL,
	                [sNomUsu] [nvarchar](50) NULL,
	                [nIdUsu] [int] NULL,
	                [fFechaDia] [smalldatetime] NULL,
	                [sConcepto] [nvarchar](150) NULL,
	                [nAño] [int] NULL,
	                [fFechaFin] [smalldatetime] NULL,
	                [bTodoDiaCalendario] [bit] NULL,
	                [sAsistencia] [nvarchar](50) NULL,
	                [nColor] [int] NULL,
                 CONSTRAINT [PK_CalenUsuarios] PRIMARY KEY CLUSTERED 
                (
	                [Id] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' Every column except Id is nullable and has no default, so any value an insert leaves
            ' out is stored as NULL.
            objFunciones.ExecuteSql(sSql)

        End If

    End Sub


End Module
