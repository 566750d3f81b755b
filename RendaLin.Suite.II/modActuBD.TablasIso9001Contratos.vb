' Creates SQL Server tables on demand: two ISO 9001 evaluation tables, a preventive maintenance
' sheet, contracts and their lines, barcode grouping tables, vehicle records and a calendar
' agenda. Each routine asks objFunciones.existeTabla whether its table is present. Only when it is
' absent does it send a CREATE TABLE statement, then ALTER TABLE statements that attach named zero
' defaults, each through its own objFunciones.ExecuteSql call. The subs share no state beyond
' objFunciones, and being Private they can only be called from code inside modActuBD. Because an
' existing table is left untouched, column changes written here reach only databases where the
' table has not yet been created.
Partial Module modActuBD
    ''' <summary>
    ''' Builds Iso9001EvaluacionClient, the widest table here: contact text columns, an int year and
    ''' a block of real-valued score columns that includes numSat1 through numSat11. Nothing runs
    ''' when the table already exists, so columns added to this statement later are not applied to
    ''' existing databases.
    ''' </summary>
    Private Sub CrearIso9001EvaluacionCliente()
        Dim strSQL As String

        ' existeTabla returns True when the table is found, so bCrear is True exactly when
        ' creation must be skipped; the branch below runs only on False.
        Dim bCrear As Boolean = objFunciones.existeTabla("Iso9001EvaluacionCliente")
        If Not bCrear Then
            ' numId is NOT NULL without IDENTITY, so callers choose the key. With the zero default
            ' added below, an insert that omits numId stores 0, and a second such insert violates
            ' the primary key. memObservaciones is NOT NULL ntext with no default, so every insert
            ' must supply it. TEXTIMAGE_ON places the ntext data on the PRIMARY filegroup.
            strSQL = "CREATE TABLE [dbo].[Iso9001EvaluacionCliente](
	                            [numId] [int] NOT NULL,
	                            [numCdCliente] [int] NULL,
	                            [strNombre] [nvarchar](150) NULL,
	                            [strDireccion] [nvarchar](150) NULL,
	                            [strTelefono] [nvarchar](50) NULL,
	                            [strEmail] [nvarchar](50) NULL,
	                            [numAño] [int] NULL,
	                            [numCalSer] [real] NULL,
	                            [numCalAcaIns] [real] NULL,
	                            [numCalMatEmp] [real] NULL,
	                            [numAteCom] [real] NULL,
	                            [numAteTec] [real] NULL,
	                            [numResRec] [real] NOT NULL,
	                            [numPlaEnt] [real] NULL,
	                            [numCumCont] [real] NULL,
	                            [numProPer] [real] NULL,
	                            [numRelCalPre] [real] NULL,
	                            [numGraRec] [real] NULL,
	                            [numTotalSat] [real] NULL,
	                            [strClasificacion] [nvarchar](20) NULL,
	                            [memObservaciones] [ntext] NOT NULL,
	                            [numSat1] [real] NULL,
	                            [numSat2] [real] NULL,
	                            [numSat3] [real] NULL,
	                            [numSat4] [real] NULL,
	                            [numSat5] [real] NULL,
	                            [numSat6] [real] NULL,
	                            [numSat7] [real] NULL,
	                            [numSat8] [real] NULL,
	                            [numSat9] [real] NULL,
	                            [numSat10] [real] NULL,
	                            [numSat11] [real] NULL,
                             CONSTRAINT [PK_EvaluacionCliente] PRIMARY KEY CLUSTERED 
                            (
	                            [numId] ASC
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            ' The CREATE must run before any ALTER below, since each ALTER targets this table by
            ' name.
            objFunciones.ExecuteSql(strSQL)

            ' Defaults are attached as separately named constraints. Fixed names such as
            ' DF_Iso9001EvaluacionCliente_numId must be unique in the database, and this holds
            ' because these statements run only straight after the table is created.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(strSQL)

            ' A DEFAULT of 0 applies only when an INSERT leaves the column out. An explicit NULL
            ' is still stored in a nullable column, so readers of numCdCliente, numAño and the
            ' scores may find either 0 or NULL.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCalSer]  DEFAULT ((0)) FOR [numCalSer]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCalAcaIns]  DEFAULT ((0)) FOR [numCalAcaIns]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCalMatEmp]  DEFAULT ((0)) FOR [numCalMatEmp]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numAteCom]  DEFAULT ((0)) FOR [numAteCom]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numAteTec]  DEFAULT ((0)) FOR [numAteTec]"
            objFunciones.ExecuteSql(strSQL)
            ' numResRec is the only score column declared NOT NULL, so this default is what lets
            ' an insert omit it; for the other scores the default only fills an omitted value.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numResRec]  DEFAULT ((0)) FOR [numResRec]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numPlaEnt]  DEFAULT ((0)) FOR [numPlaEnt]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numCumCont]  DEFAULT ((0)) FOR [numCumCont]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numProPer]  DEFAULT ((0)) FOR [numProPer]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numRelCalPre]  DEFAULT ((0)) FOR [numRelCalPre]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numGraRec]  DEFAULT ((0)) FOR [numGraRec]"
            objFunciones.ExecuteSql(strSQL)
            ' numTotalSat gets 0 like the individual scores. No computed column or check ties it
            ' to them, so its value is whatever the application writes.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numTotalSat]  DEFAULT ((0)) FOR [numTotalSat]"
            objFunciones.ExecuteSql(strSQL)
            ' Each of numSat1 through numSat11 gets its own constraint. A further numSat column
            ' added to the CREATE would need its own ALTER here to get the same default.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat1]  DEFAULT ((0)) FOR [numSat1]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat2]  DEFAULT ((0)) FOR [numSat2]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat3]  DEFAULT ((0)) FOR [numSat3]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat4]  DEFAULT ((0)) FOR [numSat4]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat5]  DEFAULT ((0)) FOR [numSat5]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat6]  DEFAULT ((0)) FOR [numSat6]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat7]  DEFAULT ((0)) FOR [numSat7]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat8]  DEFAULT ((0)) FOR [numSat8]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat9]  DEFAULT ((0)) FOR [numSat9]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat10]  DEFAULT ((0)) FOR [numSat10]"
            objFunciones.ExecuteSql(strSQL)
            ' Last statement of the routine. strClasificacion and the contact text columns keep no
            ' default and are NULL when omitted.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionCliente] ADD  CONSTRAINT [DF_Iso9001EvaluacionCliente_numSat11]  DEFAULT ((0)) FOR [numSat11]"
            objFunciones.ExecuteSql(strSQL)

        End If
    End Sub

    ''' <summary>
    ''' Builds Iso9001EvaluacionProve with the same check-then-create pattern: real-valued scoring
    ''' columns, with numTotal, numSumaMax and numPorcentaje stored next to them.
    ''' </summary>
    Private Sub CrearIso9001EvaluacionProve()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("Iso9001EvaluacionProve")
        If Not bCrear Then
            ' As in the client table, numID has no IDENTITY and must be supplied with a distinct
            ' value. memObservaciones is NOT NULL ntext with no default, so inserts must provide
            ' both to be accepted.
            strSQL = "CREATE TABLE [dbo].[Iso9001EvaluacionProve](
	                    [numID] [int] NOT NULL,
	                    [numCdProveedor] [int] NULL,
	                    [strNombre] [nvarchar](150) NULL,
	                    [strTelefono] [nvarchar](50) NULL,
	                    [strEmail] [nvarchar](50) NULL,
	                    [numAño] [int] NULL,
	                    [numPreCal] [real] NULL,
	                    [numCumPla] [real] NULL,
	                    [numCapRes] [real] NULL,
	                    [numAteCom] [real] NULL,
	                    [numCumEsp] [real] NULL,
	                    [numFacPag] [real] NULL,
	                    [numTotal] [real] NULL,
	                    [numSumaMax] [real] NULL,
	                    [numPorcentaje] [real] NULL,
	                    [memObservaciones] [ntext] NOT NULL,
	                    [strArticuloservicio] [nvarchar](50) NULL,
	                    [strDireccion] [nvarchar](200) NULL,
                     CONSTRAINT [PK_EvaluacionProve] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' Creation comes before the ALTER statements, which depend on the table existing.
            objFunciones.ExecuteSql(strSQL)

            ' Zero defaults cover the ID, the supplier code, the year and every numeric score and
            ' total column. strArticuloservicio, strDireccion and the contact fields get no
            ' default.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCdProveedor]  DEFAULT ((0)) FOR [numCdProveedor]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numPreCal]  DEFAULT ((0)) FOR [numPreCal]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCumPla]  DEFAULT ((0)) FOR [numCumPla]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCapRes]  DEFAULT ((0)) FOR [numCapRes]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numAteCom]  DEFAULT ((0)) FOR [numAteCom]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numCumEsp]  DEFAULT ((0)) FOR [numCumEsp]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numFacPag]  DEFAULT ((0)) FOR [numFacPag]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(strSQL)
            ' numSumaMax and numPorcentaje default to 0 like the scores. Nothing in the schema
            ' derives either one from numTotal or from each other.
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numSumaMax]  DEFAULT ((0)) FOR [numSumaMax]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001EvaluacionProve] ADD  CONSTRAINT [DF_Iso9001EvaluacionProve_numPorcentaje]  DEFAULT ((0)) FOR [numPorcentaje]"
            objFunciones.ExecuteSql(strSQL)

        End If
    End Sub

    ''' <summary>
    ''' Builds Iso9001MtoPreventivo, a per-year sheet with one nvarchar(50) column per month, sEne
    ''' through sDic, on each equipment row.
    ''' </summary>
    Private Sub CrearIso9001MtoPreventivo()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("Iso9001MtoPreventivo")
        If Not bCrear Then
            ' fecFechaActu is smalldatetime, which keeps only minutes and has a narrower range
            ' than datetime. The twelve month columns are free text, so the schema imposes no
            ' format on them. There is no ntext column, hence no TEXTIMAGE_ON clause.
            strSQL = "CREATE TABLE [dbo].[Iso9001MtoPreventivo](
	                    [numID] [int] NOT NULL,
	                    [numAño] [int] NULL,
	                    [fecFechaActu] [smalldatetime] NULL,
	                    [strEquipo] [nvarchar](50) NULL,
	                    [strActuacion] [nvarchar](50) NULL,
	                    [strFrecuencia] [nvarchar](50) NULL,
	                    [strEmpresa] [nvarchar](50) NULL,
	                    [sEne] [nvarchar](50) NULL,
	                    [sFeb] [nvarchar](50) NULL,
	                    [sMar] [nvarchar](50) NULL,
	                    [sAbr] [nvarchar](50) NULL,
	                    [sMay] [nvarchar](50) NULL,
	                    [sJun] [nvarchar](50) NULL,
	                    [sJul] [nvarchar](50) NULL,
	                    [sAgo] [nvarchar](50) NULL,
	                    [sSep] [nvarchar](50) NULL,
	                    [sOct] [nvarchar](50) NULL,
	                    [sNov] [nvarchar](50) NULL,
	                    [sDic] [nvarchar](50) NULL,
                     CONSTRAINT [PK_Iso9001MtoPreventivo] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' Only numID and numAño get defaults; every text column, including the months, is NULL
            ' when omitted.
            strSQL = "ALTER TABLE [dbo].[Iso9001MtoPreventivo] ADD  CONSTRAINT [DF_Iso9001MtoPreventivo_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Iso9001MtoPreventivo] ADD  CONSTRAINT [DF_Iso9001MtoPreventivo_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(strSQL)

        End If
    End Sub

    ''' <summary>
    ''' Builds Contratos, a header table with the client code and name, start and end dates, three
    ''' money amounts and the bFinalizado flag.
    ''' </summary>
    Private Sub CrearContratos()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("Contratos")
        If Not bCrear Then
            ' The amounts use money, a fixed four-decimal type, so they avoid the rounding of the
            ' real columns in the ISO tables. No check requires numTotal to equal numBaseImp plus
            ' numIva.
            strSQL = "CREATE TABLE [dbo].[Contratos](
	                [numID] [int] NOT NULL,
	                [numCdCliente] [int] NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strContrato] [nvarchar](150) NULL,
	                [fecFechaInicio] [smalldatetime] NULL,
	                [fecFechaFin] [smalldatetime] NULL,
	                [numBaseImp] [money] NULL,
	                [numIva] [money] NULL,
	                [numTotal] [money] NULL,
	                [bFinalizado] [bit] NULL,
                 CONSTRAINT [PK_Contratos] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            strSQL = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numBaseImp]  DEFAULT ((0)) FOR [numBaseImp]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numIva]  DEFAULT ((0)) FOR [numIva]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(strSQL)
            ' With a bit default of 0, a row inserted without bFinalizado is stored with it False.
            strSQL = "ALTER TABLE [dbo].[Contratos] ADD  CONSTRAINT [DF_Contratos_bFinalizado]  DEFAULT ((0)) FOR [bFinalizado]"
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub

    ''' <summary>
    ''' Builds Contratos_Partidas, line rows that carry numIDContrato plus their own dates and money
    ''' amounts.
    ''' </summary>
    Private Sub CrearContratosPartidas()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("Contratos_Partidas")
        If Not bCrear Then
            ' numIDContrato has no foreign key constraint. The database therefore accepts any
            ' integer there, including values that match no Contratos row, and deleting a
            ' Contratos row leaves these rows in place.
            strSQL = "CREATE TABLE [dbo].[Contratos_Partidas](
	                [numID] [int] NOT NULL,
	                [numIDContrato] [int] NULL,
	                [strPartida] [nvarchar](150) NULL,
	                [fecFechaInicio] [smalldatetime] NULL,
	                [fecFechaFin] [smalldatetime] NULL,
	                [numBaseImp] [money] NULL,
	                [numIva] [money] NULL,
	                [numTotal] [money] NULL,
                 CONSTRAINT [PK_Contratos_Partidas] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            strSQL = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSQL)
            ' With this default, a line inserted without numIDContrato gets 0 rather than NULL.
            strSQL = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numIDContrato]  DEFAULT ((0)) FOR [numIDContrato]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numBaseImp]  DEFAULT ((0)) FOR [numBaseImp]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numIva]  DEFAULT ((0)) FOR [numIva]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[Contratos_Partidas] ADD  CONSTRAINT [DF_Contratos_Partidas_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(strSQL)

        End If
    End Sub
    ''' <summary>
    ''' Builds ArticulosAgrupacionEanDetail, item rows with reference, EAN, serial numbers,
    ''' strCodBarrasAgrupacion and nCantiAgrupacion.
    ''' </summary>
    Private Sub CrearArticulosAgrupacionEanDetail()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("ArticulosAgrupacionEanDetail")
        If Not bCrear Then
            ' strCodBarrasAgrupacion is a plain nvarchar(50) column with no constraint linking it
            ' to the key of ArticulosAgrupacionEan, so the two tables relate only through matching
            ' values.
            strSQL = "CREATE TABLE [dbo].[ArticulosAgrupacionEanDetail](
	            [numID] [int] NOT NULL,
	            [strReferencia] [nvarchar](50) NULL,
	            [strDescripcion] [nvarchar](255) NULL,
	            [strEan] [nvarchar](50) NULL,
	            [strNumSerie] [nvarchar](255) NULL,
	            [strObservaciones] [nvarchar](150) NULL,
	            [strNumSerieFabrica] [nvarchar](150) NULL,
	            [bolConfirCantLaser] [bit] NULL,
	            [strCodBarrasAgrupacion] [nvarchar](50) NULL,
	            [nCantiAgrupacion] [int] NULL,
             CONSTRAINT [PK_ArticulosAgrupacionEanDetail] PRIMARY KEY CLUSTERED 
            (
	            [numID] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            strSQL = "ALTER TABLE [dbo].[ArticulosAgrupacionEanDetail] ADD  CONSTRAINT [DF_ArticulosAgrupacionEanDetail_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSQL)
            ' bolConfirCantLaser defaults to 0, so a row inserted without it reads as False;
            ' nCantiAgrupacion likewise starts at 0.
            strSQL = "ALTER TABLE [dbo].[ArticulosAgrupacionEanDetail] ADD  CONSTRAINT [DF_ArticulosAgrupacionEanDetail_bolConfirCantLaser]  DEFAULT ((0)) FOR [bolConfirCantLaser]"
            objFunciones.ExecuteSql(strSQL)
            strSQL = "ALTER TABLE [dbo].[ArticulosAgrupacionEanDetail] ADD  CONSTRAINT [DF_ArticulosAgrupacionEanDetail_nCantiAgrupacion]  DEFAULT ((0)) FOR [nCantiAgrupacion]"
            objFunciones.ExecuteSql(strSQL)

        End If
    End Sub

    ''' <summary>
    ''' Builds ControlVehiculosRevisiones: dated entries with strCambio, strMatricula and a real
    ''' numKMS value.
    ''' </summary>
    Private Sub CrearControlVehiculosRevisiones()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("ControlVehiculosRevisiones")
        If Not bCrear Then
            ' numKMS is real, which holds about seven significant digits, so very large values may
            ' lose their lowest digits. strMatricula allows 25 characters.
            strSQL = "CREATE TABLE [dbo].[ControlVehiculosRevisiones](
	                    [numID] [int] NOT NULL,
	                    [fecFecha] [smalldatetime] NULL,
	                    [strCambio] [nvarchar](255) NULL,
	                    [strMatricula] [nvarchar](25) NULL,
	                    [numKMS] [real] NULL,
                     CONSTRAINT [PK_ControlVehiculosRevisiones] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            strSQL = "ALTER TABLE [dbo].[ControlVehiculosRevisiones] ADD  CONSTRAINT [DF_ControlVehiculosRevisiones_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSQL)
            ' numKMS defaults to 0 when omitted; fecFecha, strCambio and strMatricula have no
            ' default.
            strSQL = "ALTER TABLE [dbo].[ControlVehiculosRevisiones] ADD  CONSTRAINT [DF_ControlVehiculosRevisiones_numKMS]  DEFAULT ((0)) FOR [numKMS]"
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub
    ''' <summary>
    ''' Builds ArticulosAgrupacionEan, keyed by strCodBarrasAgrupacion itself rather than by a
    ''' numeric ID.
    ''' </summary>
    Private Sub CrearArticulosAgrupacionEan()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("ArticulosAgrupacionEan")
        If Not bCrear Then
            ' The key is nvarchar(13) NOT NULL, so every row must supply a unique value of at most
            ' 13 characters. No default constraints follow for this table.
            strSQL = "CREATE TABLE [dbo].[ArticulosAgrupacionEan](
	                [strCodBarrasAgrupacion] [nvarchar](13) NOT NULL,
	                [strDescripcion] [nvarchar](50) NULL,
	                [strNotas] [nvarchar](255) NULL,
                 CONSTRAINT [PK_Articulos_AgrupacionEan] PRIMARY KEY CLUSTERED 
                (
	                [strCodBarrasAgrupacion] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' This single statement is the whole setup for the table.
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub

    ''' <summary>
    ''' Builds CalenAgenda: per-user entries with a user name and ID, start and end dates, an
    ''' all-day flag and start and end times.
    ''' </summary>
    Private Sub CrearCalenAgenda()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("CalenAgenda")
        If Not bCrear Then
            ' Id is NOT NULL with no default and no IDENTITY, so every insert must provide a
            ' unique value. HoraIni and HoraFin are smalldatetime, so times keep minute precision.
            ' sConcepto is ntext, which is why TEXTIMAGE_ON appears.
            strSQL = "CREATE TABLE [dbo].[CalenAgenda](
	                    [Id] [int] NOT NULL,
	                    [sNomUsu] [nvarchar](50) NULL,
	                    [nIdUsu] [int] NULL,
	                    [fFechaDia] [smalldatetime] NULL,
	                    [sConcepto] [ntext] NULL,
	                    [fFechaFin] [smalldatetime] NULL,
	                    [bTodoDiaCalendario] [bit] NULL,
	                    [HoraIni] [smalldatetime] NULL,
	                    [HoraFin] [smalldatetime] NULL,
                     CONSTRAINT [PK_CalenAgenda] PRIMARY KEY CLUSTERED 
                    (
	                    [Id] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' No ALTER statements follow, so all other columns, bTodoDiaCalendario included, are
            ' NULL when omitted.
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub

    ''' <summary>
    ''' Builds VehiculosDocu: rows per plate with document number and type, date, start and end hour
    ''' text, and strIdEventoCalendario and sEvento columns.
    ''' </summary>
    Private Sub CrearVehiculosDocu()
        Dim strSQL As String

        Dim bCrear As Boolean = objFunciones.existeTabla("VehiculosDocu")
        If Not bCrear Then
            ' Hours are stored as nvarchar(10) text, not time values, so any comparison on them in
            ' SQL is a string comparison. strNumDocumento allows 11 characters and strMarca 10;
            ' longer values are rejected under SQL Server's default settings.
            strSQL = "CREATE TABLE [dbo].[VehiculosDocu](
	                [numID] [int] NOT NULL,
	                [strNumDocumento] [nvarchar](11) NULL,
	                [strTipoDoc] [nvarchar](30) NULL,
	                [fDia] [smalldatetime] NULL,
	                [strMatricula] [nvarchar](50) NULL,
	                [strTipo] [nvarchar](50) NULL,
	                [strHoraIni] [nvarchar](10) NULL,
	                [strHoraFin] [nvarchar](10) NULL,
	                [strMarca] [nvarchar](10) NULL,
	                [strHorario] [nvarchar](10) NULL,
	                [strIdEventoCalendario] [nvarchar](100) NULL,
	                [sEvento] [nvarchar](255) NULL,
                 CONSTRAINT [PK_VehiculosDocu] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' numID is the only column given a default, 0, so callers still need to supply a
            ' distinct value to avoid primary-key collisions.
            strSQL = "ALTER TABLE [dbo].[VehiculosDocu] ADD  CONSTRAINT [DF_VehiculosDocu_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub

End Module
