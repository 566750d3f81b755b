' Five private routines each create one SQL Server table for the rental, stock and availability
' screens, and only when objFunciones.existeTabla reports that the table is missing. Every routine
' follows the same order: build the CREATE TABLE text, run it through objFunciones.ExecuteSql,
' then run ALTER TABLE statements that add DEFAULT 0 constraints. The ALTERs run only in the same
' branch as the CREATE, so a table that already exists is left exactly as it is. Editing a column
' list or a default here therefore has no effect on databases that already hold the table. None of
' the routines returns a value, and none depends on another having run.
Imports DevExpress.XtraEditors

Partial Module modActuBD
    ''' <summary>
    ''' Creates the historical copy of the EAN loading lines, with order, warehouse, reference, lot,
    ''' operator, quantities, return and revision data. numID has no IDENTITY, so callers must
    ''' supply each key themselves.
    ''' </summary>
    Private Sub CrearOrdenesCargaEAN_Histo()
        Dim strSql As String
        ' The bracketed name is passed to existeTabla as written; the same form is used for every
        ' table in this module.
        Dim bExiste = objFunciones.existeTabla("[OrdenesCargaEAN_Histo]")
        If bExiste = False Then
            strSql = "
            CREATE TABLE [dbo].[OrdenesCargaEAN_Histo](
	            [numID] [int] NOT NULL,
	            [strNumPedido] [nvarchar](12) NULL,
	            [numCdAlmacen] [int] NULL,
	            [strReferencia] [nvarchar](50) NULL,
	            [strDescripcion] [nchar](255) NULL,
	            [bolConfirCantLaser] [bit] NULL,
	            [strEan] [nvarchar](50) NULL,
	            [strLote] [nvarchar](50) NULL,
	            [bAñadido] [bit] NULL,
	            [fecFechaCarga] [smalldatetime] NULL,
	            [Hora] [smalldatetime] NULL,
	            [strIdOperario] [nvarchar](50) NULL,
	            [numCantidad] [real] NULL,
	            [numLeidos] [int] NULL,
	            [numSalidas] [int] NULL,
	            [numDevueltas] [int] NULL,
	            [fecInicioPedido] [smalldatetime] NULL,
	            [fecFinPedido] [smalldatetime] NULL,
	            [bolRevision] [bit] NULL,
	            [numEnRevision] [real] NULL,
	            [bolSubAlquiler] [bit] NULL,
	            [bolAvisoEnvioSat] [bit] NULL,
	            [fecFechaDev] [smalldatetime] NULL,
	            [HoraDev] [smalldatetime] NULL,
	            [strIdOperarioDev] [nvarchar](100) NULL,
	            [strAgrupacion] [nvarchar](150) NULL,
             CONSTRAINT [PK_OrdenesCargaEAN_Histo] PRIMARY KEY CLUSTERED 
            (
	            [numID] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"
            ' The CREATE must run before the ALTER statements below, because each of them names
            ' this table.
            objFunciones.ExecuteSql(strSql)
            ' With DEFAULT 0 on the NOT NULL primary key, an insert that omits numID gets 0. A
            ' second such insert then fails on PK_OrdenesCargaEAN_Histo, since IGNORE_DUP_KEY is
            ' OFF.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolConfirCantLaser]  DEFAULT ((0)) FOR [bolConfirCantLaser]")
            ' numCantidad and numEnRevision are real columns, so their default 0 is stored as a
            ' floating-point zero. The other defaulted columns are int or bit.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numCantidad]  DEFAULT ((0)) FOR [numCantidad]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bAñadido]  DEFAULT ((0)) FOR [bAñadido]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numLeidos]  DEFAULT ((0)) FOR [numLeidos]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numSalidas]  DEFAULT ((0)) FOR [numSalidas]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numDevueltas]  DEFAULT ((0)) FOR [numDevueltas]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolRevision]  DEFAULT ((0)) FOR [bolRevision]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_numEnRevision]  DEFAULT ((0)) FOR [numEnRevision]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolSubAlquiler]  DEFAULT ((0)) FOR [bolSubAlquiler]")
            ' Columns not listed above, such as the dates, texts and operators, keep NULL as their
            ' default when an insert omits them.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[OrdenesCargaEAN_Histo] ADD  CONSTRAINT [DF_OrdenesCargaEAN_Histo_bolAvisoEnvioSat]  DEFAULT ((0)) FOR [bolAvisoEnvioSat]")
        End If
    End Sub
    ''' <summary>
    ''' Creates a two-column lookup of revision texts keyed by numId. It adds no defaults, so numId
    ''' must always be supplied on insert.
    ''' </summary>
    Private Sub CrearRevisiones()
        Dim strSql As String
        Dim bExiste = objFunciones.existeTabla("[Revisiones]")
        If bExiste = False Then
            strSql = "CREATE TABLE [dbo].[Revisiones](
	            [numId] [int] NOT NULL,
	            [strRevision] [nvarchar](150) NULL,
             CONSTRAINT [PK_Revisiones] PRIMARY KEY CLUSTERED 
            (
	            [numId] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub
    ''' <summary>
    ''' Creates a wide scratch table that holds one row per reference with twelve fixed warehouse
    ''' slots side by side. Each slot N has a name, a code and nine quantity columns. Rows carry
    ''' nIdUsuario so that different users' data can share the table.
    ''' </summary>
    Private Sub CrearDispoMultiAlmacenes_tmp()
        Dim strSql As String
        Dim bExiste = objFunciones.existeTabla("[DispoMultiAlmacenes_tmp]")
        If bExiste = False Then
            ' Slots are numbered 1 to 12 in the column names. Any code that fills or reads this
            ' table must use the same suffixes that the loop below builds.
            strSql = "CREATE TABLE [dbo].[DispoMultiAlmacenes_tmp](
	[nId] [int] NOT NULL,
	[nIdUsuario] [int] NULL,
	[fecFechaDia] [smalldatetime] NULL,
	[strRef] [nvarchar](50) NULL,
	[sNombreAlma1] [nvarchar](50) NULL,
	[nCdAlma1] [int] NULL,
	[nStockAlma1] [real] NULL,
	[nCtdDisAlma1] [real] NULL,
	[nSat1] [real] NULL,
	[nPerdidas1] [real] NULL,
	[nPresupuestadas1] [real] NULL,
	[nPedidas1] [real] NULL,
	[nAlquiladas1] [real] NULL,
	[nPedidasProv1] [real] NULL,
	[nAlquiladasProv1] [real] NULL,
	[sNombreAlma2] [nvarchar](50) NULL,
	[nCdAlma2] [int] NULL,
	[nStockAlma2] [real] NULL,
	[nCtdDisAlma2] [real] NULL,
	[nSat2] [real] NULL,
	[nPerdidas2] [real] NULL,
	[nPresupuestadas2] [real] NULL,
	[nPedidas2] [real] NULL,
	[nAlquiladas2] [real] NULL,
	[nPedidasProv2] [real] NULL,
	[nAlquiladasProv2] [real] NULL,
	[sNombreAlma3] [nvarchar](50) NULL,
	[nCdAlma3] [int] NULL,
	[nStockAlma3] [real] NULL,
	[nCtdDisAlma3] [real] NULL,
	[nSat3] [real] NULL,
	[nPerdidas3] [real] NULL,
	[nPresupuestadas3] [real] NULL,
	[nPedidas3] [real] NULL,
	[nAlquiladas3] [real] NULL,
	[nPedidasProv3] [real] NULL,
	[nAlquiladasProv3] [real] NULL,
	[sNombreAlma4] [nvarchar](50) NULL,
	[nCdAlma4] [int] NULL,
	[nStockAlma4] [real] NULL,
	[nCtdDisAlma4] [real] NULL,
	[nSat4] [real] NULL,
	[nPerdidas4] [real] NULL,
	[nPresupuestadas4] [real] NULL,
	[nPedidas4] [real] NULL,
	[nAlquiladas4] [real] NULL,
	[nPedidasProv4] [real] NULL,
	[nAlquiladasProv4] [real] NULL,
	[sNombreAlma5] [nvarchar](50) NULL,
	[nCdAlma5] [int] NULL,
	[nStockAlma5] [real] NULL,
	[nCtdDisAlma5] [real] NULL,
	[nSat5] [real] NULL,
	[nPerdidas5] [real] NULL,
	[nPresupuestadas5] [real] NULL,
	[nPedidas5] [real] NULL,
	[nAlquiladas5] [real] NULL,
	[nPedidasProv5] [real] NULL,
	[nAlquiladasProv5] [real] NULL,
	[sNombreAlma6] [nvarchar](50) NULL,
	[nCdAlma6] [int] NULL,
	[nStockAlma6] [real] NULL,
	[nCtdDisAlma6] [real] NULL,
	[nSat6] [real] NULL,
	[nPerdidas6] [real] NULL,
	[nPresupuestadas6] [real] NULL,
	[nPedidas6] [real] NULL,
	[nAlquiladas6] [real] NULL,
	[nPedidasProv6] [real] NULL,
	[nAlquiladasProv6] [real] NULL,
	[sNombreAlma7] [nvarchar](50) NULL,
	[nCdAlma7] [int] NULL,
	[nStockAlma7] [real] NULL,
	[nCtdDisAlma7] [real] NULL,
	[nSat7] [real] NULL,
	[nPerdidas7] [real] NULL,
	[nPresupuestadas7] [real] NULL,
	[nPedidas7] [real] NULL,
	[nAlquiladas7] [real] NULL,
	[nPedidasProv7] [real] NULL,
	[nAlquiladasProv7] [real] NULL,
	[sNombreAlma8] [nvarchar](50) NULL,
	[nCdAlma8] [int] NULL,
	[nStockAlma8] [real] NULL,
	[nCtdDisAlma8] [real] NULL,
	[nSat8] [real] NULL,
	[nPerdidas8] [real] NULL,
	[nPresupuestadas8] [real] NULL,
	[nPedidas8] [real] NULL,
	[nAlquiladas8] [real] NULL,
	[nPedidasProv8] [real] NULL,
	[nAlquiladasProv8] [real] NULL,
	[sNombreAlma9] [nvarchar](50) NULL,
	[nCdAlma9] [int] NULL,
	[nStockAlma9] [real] NULL,
	[nCtdDisAlma9] [real] NULL,
	[nSat9] [real] NULL,
	[nPerdidas9] [real] NULL,
	[nPresupuestadas9] [real] NULL,
	[nPedidas9] [real] NULL,
	[nAlquiladas9] [real] NULL,
	[nPedidasProv9] [real] NULL,
	[nAlquiladasProv9] [real] NULL,
	[sNombreAlma10] [nvarchar](50) NULL,
	[nCdAlma10] [int] NULL,
	[nStockAlma10] [real] NULL,
	[nCtdDisAlma10] [real] NULL,
	[nSat10] [real] NULL,
	[nPerdidas10] [real] NULL,
	[nPresupuestadas10] [real] NULL,
	[nPedidas10] [real] NULL,
	[nAlquiladas10] [real] NULL,
	[nPedidasProv10] [real] NULL,
	[nAlquiladasProv10] [real] NULL,
	[sNombreAlma11] [nvarchar](50) NULL,
	[nCdAlma11] [int] NULL,
	[nStockAlma11] [real] NULL,
	[nCtdDisAlma11] [real] NULL,
	[nSat11] [real] NULL,
	[nPerdidas11] [real] NULL,
	[nPresupuestadas11] [real] NULL,
	[nPedidas11] [real] NULL,
	[nAlquiladas11] [real] NULL,
	[nPedidasProv11] [real] NULL,
	[nAlquiladasProv11] [real] NULL,
	[sNombreAlma12] [nvarchar](50) NULL,
	[nCdAlma12] [int] NULL,
	[nStockAlma12] [real] NULL,
	[nCtdDisAlma12] [real] NULL,
	[nSat12] [real] NULL,
	[nPerdidas12] [real] NULL,
	[nPresupuestadas12] [real] NULL,
	[nPedidas12] [real] NULL,
	[nAlquiladas12] [real] NULL,
	[nPedidasProv12] [real] NULL,
	[nAlquiladasProv12] [real] NULL,
 CONSTRAINT [PK_DispoMultiAlmacenes_tmp] PRIMARY KEY CLUSTERED 
(
	[nId] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            ' Only nId, fecFechaDia, strRef and the twelve sNombreAlmaN columns get no default.
            ' Every other column receives DEFAULT 0 from the statements that follow.
            objFunciones.ExecuteSql(strSql)
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]")

            ' The loop runs 12 times with ten ALTERs each, so together with the nIdUsuario default
            ' it issues 121 statements. The bound must match the number of slots declared in the
            ' CREATE text, or an ALTER will name a column that does not exist.
            For i As Integer = 1 To 12
                ' The & operator turns i into text, so for i = 3 this builds constraint
                ' DF_DispoMultiAlmacenes_tmp_nCdAlma3 on column nCdAlma3. The numeric suffix keeps
                ' every constraint name unique, as SQL Server requires within a schema.
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nCdAlma" & i & "]  DEFAULT ((0)) FOR [nCdAlma" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nStockAlma" & i & "]  DEFAULT ((0)) FOR [nStockAlma" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nCtdDisAlma" & i & "]  DEFAULT ((0)) FOR [nCtdDisAlma" & i & "]")
                ' nSat through nAlquiladasProv are real columns, so each slot's quantities default
                ' to 0.0. This lets sums across slots avoid NULL when an insert fills only some
                ' warehouses.
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nSat" & i & "]  DEFAULT ((0)) FOR [nSat" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPerdidas" & i & "]  DEFAULT ((0)) FOR [nPerdidas" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPresupuestadas" & i & "]  DEFAULT ((0)) FOR [nPresupuestadas" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPedidas" & i & "]  DEFAULT ((0)) FOR [nPedidas" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nAlquiladas" & i & "]  DEFAULT ((0)) FOR [nAlquiladas" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nPedidasProv" & i & "]  DEFAULT ((0)) FOR [nPedidasProv" & i & "]")
                objFunciones.ExecuteSql("ALTER TABLE [dbo].[DispoMultiAlmacenes_tmp] ADD  CONSTRAINT [DF_DispoMultiAlmacenes_tmp_nAlquiladasProv" & i & "]  DEFAULT ((0)) FOR [nAlquiladasProv" & i & "]")
            Next
        End If
    End Sub
    ''' <summary>
    ''' Creates the barcode inventory table, which holds one EAN per row with an inventory date,
    ''' notes, an added flag and a warehouse code. numID has no default and no IDENTITY, so inserts
    ''' must provide it.
    ''' </summary>
    Private Sub CrearInventarioCodBar()
        Dim strSql As String
        Dim bExiste = objFunciones.existeTabla("[InventarioCodBar]")
        If bExiste = False Then
            strSql = "CREATE TABLE [dbo].[InventarioCodBar](
	[numID] [int] NOT NULL,
	[strEan] [nvarchar](50) NULL,
	[fFechaInventario] [smalldatetime] NULL,
	[strNotas] [nvarchar](255) NULL,
	[bAñadido] [bit] NULL,
	[numCdAlmacen] [int] NULL,
 CONSTRAINT [PK_InventarioCodBar] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
            ' strSql is reused for each statement. Each assignment fully replaces the previous
            ' text before ExecuteSql runs it.
            strSql = "ALTER TABLE [dbo].[InventarioCodBar] ADD  CONSTRAINT [DF_InventarioCodBar_bAñadido]  DEFAULT ((0)) FOR [bAñadido]"
            objFunciones.ExecuteSql(strSql)
            ' numCdAlmacen defaults to 0 rather than NULL, so rows inserted without a warehouse
            ' hold 0 as their warehouse code.
            strSql = "ALTER TABLE [dbo].[InventarioCodBar] ADD  CONSTRAINT [DF_InventarioCodBar_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub
    ''' <summary>
    ''' Creates a per-user scratch table of the orders and events that use a given reference. Each
    ''' row holds the customer, the place, the order number and its start and end dates.
    ''' </summary>
    Private Sub CrearMaterialPedidoDocs_tmp()
        Dim strSql As String
        Dim bExiste = objFunciones.existeTabla("[MaterialPedidoDocs_tmp]")
        If bExiste = False Then
            ' strIdDia is a 10-character text column kept beside the smalldatetime columns.
            ' fFecha, fFechaInicio and fFechaFin store values only to the minute, within the
            ' smalldatetime range of 1900 to 2079.
            strSql = "CREATE TABLE [dbo].[MaterialPedidoDocs_tmp](
	[numID] [int] NOT NULL,
	[nIdUsuario] [int] NULL,
	[strReferencia] [nvarchar](50) NULL,
	[strIdDia] [nvarchar](10) NULL,
	[numCantidad] [int] NULL,
	[strEvento] [nvarchar](255) NULL,
	[strNomCliente] [nvarchar](150) NULL,
	[strLugar] [nvarchar](50) NULL,
	[strNumPedido] [nvarchar](12) NULL,
	[fFecha] [smalldatetime] NULL,
	[fFechaInicio] [smalldatetime] NULL,
	[fFechaFin] [smalldatetime] NULL,
 CONSTRAINT [PK_MaterialPedidoDocs_tmp] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
            ' The nIdUsuario default is 0, so rows written without a user all fall under the same
            ' value 0.
            strSql = "ALTER TABLE [dbo].[MaterialPedidoDocs_tmp] ADD  CONSTRAINT [DF_MaterialPedidoDocs_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(strSql)
            ' numCantidad is int in this table, unlike the real quantities in the other tables, so
            ' any fractional value written here is not kept as a fraction.
            strSql = "ALTER TABLE [dbo].[MaterialPedidoDocs_tmp] ADD  CONSTRAINT [DF_MaterialPedidoDocs_tmp_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(strSql)

        End If
    End Sub
End Module
