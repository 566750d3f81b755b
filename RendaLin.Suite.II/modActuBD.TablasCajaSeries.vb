''' <summary>
''' Creates SQL Server tables on demand and, for some of them, writes their starting rows. Each
''' routine asks objFunciones.existeTabla whether its table is present. Only when it is not does it
''' send a CREATE TABLE through objFunciones.ExecuteSql, followed by any ALTER TABLE defaults and
''' seed INSERTs. Because the whole block sits behind that one test, calling a routine again once
''' its table exists changes nothing, and a statement that did not take effect the first time is not
''' retried. Within a block, the table must exist before its defaults, and defaults must exist
''' before the rows that rely on them.
''' </summary>
Module modActuBD

    ''' <summary>
    ''' Builds the ConPedClientes_ResPedAlba table when it is absent; it adds no defaults and no
    ''' rows, so the table starts empty.
    ''' </summary>
    Private Sub CrearConPedClientes_ResPedAlba()
        Dim sSql As String

        ' When existeTabla reports the table as present, the sub returns without touching the
        ' existing columns, so a column added to the CREATE text below never reaches a database
        ' that already has the table.
        If Not objFunciones.existeTabla("ConPedClientes_ResPedAlba") Then
            Dim sCreate As String

            ' nId is NOT NULL, has no default and is the clustered primary key, so every insert
            ' must supply its own value, and a repeated nId is rejected. strNumDocumento and
            ' strTipo hold at most 12 characters, strReferencia 50. The VB multiline literal
            ' carries its line breaks and tabs into the SQL text, where SQL Server reads them as
            ' plain whitespace.
            sCreate = "CREATE TABLE [dbo].[ConPedClientes_ResPedAlba](
	                    [nId] [int] NOT NULL,
	                    [strNumDocumento] [nvarchar](12) NULL,
	                    [strReferencia] [nvarchar](50) NULL,
	                    [strTipo] [nvarchar](12) NULL,
                     CONSTRAINT [PK_ConPedClientes_ResPedAlba] PRIMARY KEY CLUSTERED 
                    (
	                    [nId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"

            ' Runs the CREATE; nothing else in this sub depends on it, since no defaults or rows
            ' follow.
            objFunciones.ExecuteSql(sCreate)
        End If
    End Sub

    ''' <summary>
    ''' Builds CRM_PagosEvento when it is absent; every numeric column gets its default of 0 inline,
    ''' as part of the CREATE itself, rather than through separate ALTER statements.
    ''' </summary>
    Private Sub CrearTablaPagosCRM()
        Dim sSql As String

        If Not objFunciones.existeTabla("CRM_PagosEvento") Then
            Dim sCreate As String

            ' numID is the primary key yet defaults to 0, so the first insert that omits numID
            ' stores 0 and a second such insert fails on the key; callers adding more than one row
            ' need to supply the id. numBI and numImporte are money, fixed-point with four decimal
            ' places, and fecFecha is smalldatetime, which rounds to the nearest minute. Defaults
            ' are dropped by constraint name, so use the names exactly as written here rather than
            ' names built from the column.
            sCreate = "CREATE TABLE [dbo].[CRM_PagosEvento](
	                [numID] [int] NOT NULL CONSTRAINT [DF_CRM_PagosEvento_numID]  DEFAULT ((0)),
	                [numIdEvento] [int] NULL CONSTRAINT [DF_CRM_PagosEvento_numIdEvento]  DEFAULT ((0)),
	                [fecFecha] [smalldatetime] NULL,
	                [strConcepto] [nvarchar](250) NULL,
	                [numBI] [money] NULL CONSTRAINT [DF_CRM_PagosEvento_numGastos]  DEFAULT ((0)),
	                [numImporte] [money] NULL CONSTRAINT [DF_CRM_PagosEvento_numBI1]  DEFAULT ((0)),
                 CONSTRAINT [PK_CRM_PagosEvento] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' One statement sets up the whole table; no seed rows are written, so it starts empty.
            objFunciones.ExecuteSql(sCreate)
        End If
    End Sub

    ''' <summary>
    ''' Builds the Busquedas table and, inside the same guarded block, writes its four starting rows
    ''' for the Articulos table.
    ''' </summary>
    Private Sub CrearBusquedas()
        Dim sSql As String

        If Not objFunciones.existeTabla("Busquedas") Then
            Dim sCreate As String

            ' numID has no identity, so ids are assigned by hand, as the inserts below do. A row
            ' inserted without sContiene or bActivo gets sContiene 0 and bActivo 1. sTabla,
            ' sCaption and sCampo are limited to 50 characters each.
            sCreate = "CREATE TABLE [dbo].[Busquedas](
	                [numID] [int] NOT NULL CONSTRAINT [DF_Busquedas_numID]  DEFAULT ((0)),
	                [sTabla] [nvarchar](50) NULL,
	                [sCaption] [nvarchar](50) NULL,
	                [sCampo] [nvarchar](50) NULL,
	                [sContiene] [bit] NULL CONSTRAINT [DF_Busquedas_sCampoEmpieza]  DEFAULT ((0)),
	                [bActivo] [bit] NULL CONSTRAINT [DF_Busquedas_bActivo]  DEFAULT ((1)),
                 CONSTRAINT [PK_Busquedas] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' The rows below can only go in once the table exists, which is why the inserts follow
            ' this call inside the same If.
            objFunciones.ExecuteSql(sCreate)

            ' Seed ids 1 to 4 are written explicitly; since numID is the primary key, a later
            ' insert that reuses any of them, or that relies on the default 0 twice, is rejected.
            sSql = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (1,'Articulos','Referencia','strReferencia',0,1)"
            objFunciones.ExecuteSql(sSql)

            sSql = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (2,'Articulos','Referencia Proveedor','strRefProve',0,1)"
            objFunciones.ExecuteSql(sSql)

            sSql = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (3,'Articulos','Código Barras','strEan',0,1)"
            objFunciones.ExecuteSql(sSql)

            ' This is the one seed row with sContiene set to 1; the other three store 0. All four
            ' carry bActivo 1, written explicitly although the column default would give the same
            ' value.
            sSql = "INSERT INTO Busquedas (numID, sTabla, sCaption, sCampo, sContiene, bActivo) VALUES (4,'Articulos','Descripción','strDescripcion',1,1)"
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub

    ''' <summary>
    ''' Builds the CajaNEW table when it is absent, then attaches one default constraint per column
    ''' in a run of separate ALTER TABLE statements; no rows are inserted.
    ''' </summary>
    Private Sub CrearCajaNEW()
        Dim sSql As String

        If Not objFunciones.existeTabla("CajaNEW") Then
            Dim sCreate As String

            ' numIdCaja is numeric(18,0), a whole number of up to 18 digits, and the clustered
            ' primary key; of the 44 columns it is the one declared NOT NULL. The importe, arqueo,
            ' descuadre and saldo columns are money, fixed at four decimals. The numEfec, numTarj,
            ' numTal, numPag, numTot, numTotal and numCant columns are real, a 4-byte floating
            ' type, so a stored 0.1 may not read back as exactly 0.1.
            sCreate = " CREATE TABLE [dbo].[CajaNEW](
	                [numIdCaja] [numeric](18, 0) Not NULL,
                    [numCdCaja] [smallint] NULL,
                    [fecFechaApertura] [smalldatetime] NULL,
                    [fecFechaCierre] [smalldatetime] NULL,
                    [numImporteInicial] [money] NULL,
                    [numImporteCobros] [money] NULL,
                    [numImportePagos] [money] NULL,
                    [numImporteTotal] [money] NULL,
                    [numImpoVales] [money] NULL,
                    [numTotalArqueo] [money] NULL,
                    [numDescuadre] [money] NULL,
                    [numSaldoCierre] [money] NULL,
                    [bolBloqueada] [bit] NULL,
                    [numEfecC] [real] NULL,
                    [numEfecP] [real] NULL,
                    [numEfecS] [real] NULL,
                    [numTarjC] [real] NULL,
                    [numTarjP] [real] NULL,
                    [numTarjS] [real] NULL,
                    [numTalC] [real] NULL,
                    [numTalP] [real] NULL,
                    [numTalS] [real] NULL,
                    [numPagC] [real] NULL,
                    [numPagP] [real] NULL,
                    [numPagS] [real] NULL,
                    [numTotC] [real] NULL,
                    [numTotP] [real] NULL,
                    [numTotS] [real] NULL,
                    [numTotal] [real] NULL,
                    [numCant500] [real] NULL,
                    [numCant200] [real] NULL,
                    [numCant100] [real] NULL,
                    [numCant50] [real] NULL,
                    [numCant20] [real] NULL,
                    [numCant10] [real] NULL,
                    [numCant5] [real] NULL,
                    [numCant2] [real] NULL,
                    [numCant1] [real] NULL,
                    [numCant050] [real] NULL,
                    [numCant020] [real] NULL,
                    [numCant010] [real] NULL,
                    [numCant005] [real] NULL,
                    [numCant002] [real] NULL,
                    [numCant001] [real] NULL,
                 Constraint [PK_CajaNEW] PRIMARY KEY CLUSTERED 
                (
	                [numIdCaja] Asc
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' Every ALTER statement below names this table, so they depend on this CREATE having
            ' run first.
            objFunciones.ExecuteSql(sCreate)

            ' Each default is added by its own ALTER TABLE and ExecuteSql call, forty-two in all,
            ' covering every column except fecFechaApertura and fecFechaCierre. An insert that
            ' supplies only numIdCaja therefore gets zeros everywhere else and NULL in both dates.
            ' Since numIdCaja itself defaults to 0, a second insert that omits it collides with
            ' the first on the primary key.
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numIdCaja]  DEFAULT ((0)) FOR [numIdCaja]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCdCaja]  DEFAULT ((0)) FOR [numCdCaja]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImporteInicial]  DEFAULT ((0)) FOR [numImporteInicial]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImporteCobros]  DEFAULT ((0)) FOR [numImporteCobros]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImportePagos]  DEFAULT ((0)) FOR [numImportePagos]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImporteTotal]  DEFAULT ((0)) FOR [numImporteTotal]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numImpoVales]  DEFAULT ((0)) FOR [numImpoVales]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotalArqueo]  DEFAULT ((0)) FOR [numTotalArqueo]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numDescuadre]  DEFAULT ((0)) FOR [numDescuadre]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numSaldoCierre]  DEFAULT ((0)) FOR [numSaldoCierre]"
            objFunciones.ExecuteSql(sSql)
            ' bolBloqueada is a bit, so its default of 0 means a new row stores false unless the
            ' insert sets it.
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_bolBloqueada]  DEFAULT ((0)) FOR [bolBloqueada]"
            objFunciones.ExecuteSql(sSql)
            ' From here the real columns receive the same 0 default; a DEFAULT applies only when
            ' an insert leaves the column out, not when it passes NULL explicitly.
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numEfecC]  DEFAULT ((0)) FOR [numEfecC]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numEfecP]  DEFAULT ((0)) FOR [numEfecP]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numEfecS]  DEFAULT ((0)) FOR [numEfecS]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTarjC]  DEFAULT ((0)) FOR [numTarjC]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTarjP]  DEFAULT ((0)) FOR [numTarjP]"
            objFunciones.ExecuteSql(sSql)
            ' The extra leading space in this text, as in a few others, is ignored by SQL Server.
            sSql = "  ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTarjS]  DEFAULT ((0)) FOR [numTarjS]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTalC]  DEFAULT ((0)) FOR [numTalC]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTalP]  DEFAULT ((0)) FOR [numTalP]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTalS]  DEFAULT ((0)) FOR [numTalS]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numPagC]  DEFAULT ((0)) FOR [numPagC]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numPagP]  DEFAULT ((0)) FOR [numPagP]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numPagS]  DEFAULT ((0)) FOR [numPagS]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotC]  DEFAULT ((0)) FOR [numTotC]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotP]  DEFAULT ((0)) FOR [numTotP]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotS]  DEFAULT ((0)) FOR [numTotS]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(sSql)
            ' The fifteen numCant columns, from numCant500 down to numCant001, each get their own
            ' default of 0 in the same way.
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant500]  DEFAULT ((0)) FOR [numCant500]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant200]  DEFAULT ((0)) FOR [numCant200]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant100]  DEFAULT ((0)) FOR [numCant100]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant50]  DEFAULT ((0)) FOR [numCant50]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant20]  DEFAULT ((0)) FOR [numCant20]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant10]  DEFAULT ((0)) FOR [numCant10]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant5]  DEFAULT ((0)) FOR [numCant5]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant2]  DEFAULT ((0)) FOR [numCant2]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant1]  DEFAULT ((0)) FOR [numCant1]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant050]  DEFAULT ((0)) FOR [numCant050]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant020]  DEFAULT ((0)) FOR [numCant020]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant010]  DEFAULT ((0)) FOR [numCant010]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant005]  DEFAULT ((0)) FOR [numCant005]"
            objFunciones.ExecuteSql(sSql)
            sSql = " ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant002]  DEFAULT ((0)) FOR [numCant002]"
            objFunciones.ExecuteSql(sSql)
            ' Last default; after this call every non-date column of CajaNEW has a default.
            sSql = "  ALTER TABLE [dbo].[CajaNEW] ADD  CONSTRAINT [DF_CajaNEW_numCant001]  DEFAULT ((0)) FOR [numCant001]"
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub

    ''' <summary>
    ''' Builds SeriesPro, adds its bolAlquiler default, then seeds five series rows, all inside the
    ''' one existence check.
    ''' </summary>
    Private Sub CrearSeriesPro()
        Dim sSql As String

        If Not objFunciones.existeTabla("SeriesPro") Then
            Dim sCreate As String

            ' sIdSerie is nvarchar(1) and the primary key, so each series id is a single character
            ' and no two rows may share it. An insert with a longer id such as 'AB' is rejected
            ' under default settings, since the value does not fit.
            sCreate = " CREATE TABLE [dbo].[SeriesPro](
                                [sIdSerie] [nvarchar](1) Not NULL,
                                [strDescripcion] [nvarchar](100) NULL,
                                [bolAlquiler] [bit] NULL,
                             Constraint [PK_SeriesPro] PRIMARY KEY CLUSTERED 
                            (
	                            [sIdSerie] Asc
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY]"

            objFunciones.ExecuteSql(sCreate)

            ' This default must be in place before the inserts below: they leave bolAlquiler out,
            ' so the seed rows receive 0 from it; had the inserts run first, those rows would hold
            ' NULL.
            sCreate = " ALTER TABLE [dbo].[SeriesPro] ADD  CONSTRAINT [DF_SeriesPro_bolAlquiler]  DEFAULT ((0)) FOR [bolAlquiler]"
            objFunciones.ExecuteSql(sCreate)

            ' Seeds ids A to E, all with the same description. Running these inserts again against
            ' a populated table would fail on the primary key, which the existence check above
            ' prevents.
            sSql = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('A','Serie de Compras')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('B','Serie de Compras')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('C','Serie de Compras')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('D','Serie de Compras')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesPro (sIdSerie,strDescripcion) VALUES ('E','Serie de Compras')"
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub

    ''' <summary>
    ''' Mirrors CrearSeriesPro for the SeriesCli table, with the same column layout, default and
    ''' five seed ids; only the table name, constraint names and description text differ.
    ''' </summary>
    Private Sub CrearSeriesCli()
        Dim sSql As String

        If Not objFunciones.existeTabla("SeriesCli") Then
            Dim sCreate As String

            ' Same single-character primary key as SeriesPro: each sIdSerie is one character and
            ' unique within SeriesCli.
            sCreate = " CREATE TABLE [dbo].[SeriesCli](
                                [sIdSerie] [nvarchar](1) Not NULL,
                                [strDescripcion] [nvarchar](100) NULL,
                                [bolAlquiler] [bit] NULL,
                             Constraint [PK_SeriesCli] PRIMARY KEY CLUSTERED 
                            (
	                            [sIdSerie] Asc
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY]"

            objFunciones.ExecuteSql(sCreate)

            ' Added before the seed inserts so that their omitted bolAlquiler values become 0
            ' instead of NULL.
            sCreate = " ALTER TABLE [dbo].[SeriesCli] ADD  CONSTRAINT [DF_SeriesCli_bolAlquiler]  DEFAULT ((0)) FOR [bolAlquiler]"
            objFunciones.ExecuteSql(sCreate)

            ' Five rows, A to E, each described as 'Serie de Ventas'; SeriesCli and SeriesPro are
            ' separate tables, so the same letters exist in both without conflict.
            sSql = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('A','Serie de Ventas')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('B','Serie de Ventas')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('C','Serie de Ventas')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('D','Serie de Ventas')"
            objFunciones.ExecuteSql(sSql)
            sSql = "INSERT INTO SeriesCli (sIdSerie,strDescripcion) VALUES ('E','Serie de Ventas')"
            objFunciones.ExecuteSql(sSql)

        End If
    End Sub

    ''' <summary>
    ''' Builds ServiciosAlqRuta_Nomina when it is absent. Its single row layout holds three money
    ''' amounts per row plus a value and a text field for each day from 1 to 31, and it writes no
    ''' rows.
    ''' </summary>
    Private Sub CrearServiciosAlqRuta_Nomina()
        Dim sSql As String

        If Not objFunciones.existeTabla("ServiciosAlqRuta_Nomina") Then
            Dim sCreate As String

            ' This table, unlike the others created here, declares no primary key and numID is
            ' nullable, so the database accepts duplicate or missing numID values. numMes and
            ' numAño are plain ints with default 0 and no check on their range. The day columns
            ' pair numDiaN, money with default 0, with strNumOrdenDiaN, up to 50 characters, for N
            ' from 1 to 31. numAño contains ñ, which works inside square brackets and a Unicode VB
            ' string.
            sCreate = "CREATE TABLE [dbo].[ServiciosAlqRuta_Nomina](
	                                [numID] [int] NULL CONSTRAINT [DF_NominaEmpleados_numID]  DEFAULT ((0)),
	                                [numCdOperario] [int] NULL CONSTRAINT [DF_NominaEmpleados_numCdEmpleado]  DEFAULT ((0)),
	                                [strNomOperario] [nvarchar](50) NULL,
	                                [numMes] [int] NULL CONSTRAINT [DF_NominaEmpleados_numMes]  DEFAULT ((0)),
	                                [numAño] [int] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numAño]  DEFAULT ((0)),
	                                [strNombreMes] [nvarchar](50) NULL,
	                                [numImporteMes] [money] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numImporteMes]  DEFAULT ((0)),
	                                [numImpPagado] [money] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numImpPagado]  DEFAULT ((0)),
	                                [numImpPendiente] [money] NULL CONSTRAINT [DF_ServiciosAlqRuta_Nomina_numImpPendiente]  DEFAULT ((0)),
	                                [numDia1] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia]  DEFAULT ((0)),
	                                [strNumOrdenDia1] [nvarchar](50) NULL,
	                                [numDia2] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia11]  DEFAULT ((0)),
	                                [strNumOrdenDia2] [nvarchar](50) NULL,
	                                [numDia3] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia12]  DEFAULT ((0)),
	                                [strNumOrdenDia3] [nvarchar](50) NULL,
	                                [numDia4] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia13]  DEFAULT ((0)),
	                                [strNumOrdenDia4] [nvarchar](50) NULL,
	                                [numDia5] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia14]  DEFAULT ((0)),
	                                [strNumOrdenDia5] [nvarchar](50) NULL,
	                                [numDia6] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia15]  DEFAULT ((0)),
	                                [strNumOrdenDia6] [nvarchar](50) NULL,
	                                [numDia7] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia16]  DEFAULT ((0)),
	                                [strNumOrdenDia7] [nvarchar](50) NULL,
	                                [numDia8] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia17]  DEFAULT ((0)),
	                                [strNumOrdenDia8] [nvarchar](50) NULL,
	                                [numDia9] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia18]  DEFAULT ((0)),
	                                [strNumOrdenDia9] [nvarchar](50) NULL,
	                                [numDia10] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia19]  DEFAULT ((0)),
	                                [strNumOrdenDia10] [nvarchar](50) NULL,
	                                [numDia11] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia110]  DEFAULT ((0)),
	                                [strNumOrdenDia11] [nvarchar](50) NULL,
	                                [numDia12] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia111]  DEFAULT ((0)),
	                                [strNumOrdenDia12] [nvarchar](50) NULL,
	                                [numDia13] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia112]  DEFAULT ((0)),
	                                [strNumOrdenDia13] [nvarchar](50) NULL,
	                                [numDia14] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia113]  DEFAULT ((0)),
	                                [strNumOrdenDia14] [nvarchar](50) NULL,
	                                [numDia15] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia114]  DEFAULT ((0)),
	                                [strNumOrdenDia15] [nvarchar](50) NULL,
	                                [numDia16] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia115]  DEFAULT ((0)),
	                                [strNumOrdenDia16] [nvarchar](50) NULL,
	                                [numDia17] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia116]  DEFAULT ((0)),
	                                [strNumOrdenDia17] [nvarchar](50) NULL,
	                                [numDia18] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia117]  DEFAULT ((0)),
	                                [strNumOrdenDia18] [nvarchar](50) NULL,
	                                [numDia19] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia118]  DEFAULT ((0)),
	                                [strNumOrdenDia19] [nvarchar](50) NULL,
	                                [numDia20] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia119]  DEFAULT ((0)),
	                                [strNumOrdenDia20] [nvarchar](50) NULL,
	                                [numDia21] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia120]  DEFAULT ((0)),
	                                [strNumOrdenDia21] [nvarchar](50) NULL,
	                                [numDia22] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia121]  DEFAULT ((0)),
	                                [strNumOrdenDia22] [nvarchar](50) NULL,
	                                [numDia23] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia1110]  DEFAULT ((0)),
	                                [strNumOrdenDia23] [nvarchar](50) NULL,
	                                [numDia24] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia122]  DEFAULT ((0)),
	                                [strNumOrdenDia24] [nvarchar](50) NULL,
	                                [numDia25] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia131]  DEFAULT ((0)),
	                                [strNumOrdenDia25] [nvarchar](50) NULL,
	                                [numDia26] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia141]  DEFAULT ((0)),
	                                [strNumOrdenDia26] [nvarchar](50) NULL,
	                                [numDia27] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia151]  DEFAULT ((0)),
	                                [strNumOrdenDia27] [nvarchar](50) NULL,
	                                [numDia28] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia161]  DEFAULT ((0)),
	                                [strNumOrdenDia28] [nvarchar](50) NULL,
	                                [numDia29] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia171]  DEFAULT ((0)),
	                                [strNumOrdenDia29] [nvarchar](50) NULL,
	                                [numDia30] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia181]  DEFAULT ((0)),
	                                [strNumOrdenDia30] [nvarchar](50) NULL,
	                                [numDia31] [money] NULL CONSTRAINT [ServiciosAlqRuta_Nomina_numDia191]  DEFAULT ((0)),
	                                [strNumOrdenDia31] [nvarchar](50) NULL
                                ) ON [PRIMARY]"
            ' All defaults for this table are declared inline above, so no ALTER statements follow
            ' this call.
            objFunciones.ExecuteSql(sCreate)
        End If
    End Sub

End Module
