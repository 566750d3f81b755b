' Creates SQL Server tables for service orders, CRM material, commercial strategy figures, rental
' document analysis and contract texts, each only when objFunciones.existeTabla reports the table
' missing. Each method builds a CREATE TABLE statement and runs it through
' objFunciones.ExecuteSql. In all but the groups table, it then runs one ALTER TABLE per default
' constraint, so the CREATE has to run first or the ALTERs have no table to attach to. The methods
' share only the objFunciones helper and declare no foreign keys between the tables, so their
' relative order does not matter. When a table already exists the whole method is skipped, so
' columns or defaults added to these scripts later never reach databases that already have the
' table.
Partial Module modActuBD

    ''' <summary>
    ''' Service-order table keyed by strNumOrdenCli, a string of at most 12 characters with no
    ''' default or identity, so every insert must supply it, and an insert that repeats an existing
    ''' order number fails on the primary key.
    ''' </summary>
    Private Sub CrearSAT_Clientes()
        Dim Sql As String

        ' Only the missing-table case does any work; an existing SAT_Clientes is left exactly as
        ' it is, even if its columns differ from this script.
        Dim bolTablaStat = objFunciones.existeTabla("[SAT_Clientes]")
        If Not bolTablaStat Then
            ' smalldatetime keeps only minute precision and a narrower range than datetime, so
            ' seconds written to fecFecha, Hora or the other date columns are rounded away;
            ' numHRuso and numHRlampara are 4-byte real, so they hold approximate rather than
            ' exact values.
            Sql = "CREATE TABLE [dbo].[SAT_Clientes](
	[strNumOrdenCli] [nvarchar](12) NOT NULL,
	[strNumSerie] [nvarchar](50) NULL,
	[strDescripcion] [nvarchar](255) NULL,
	[strSerie] [nvarchar](1) NULL,
	[fecFecha] [smalldatetime] NULL,
	[fecFechaEntrega] [smalldatetime] NULL,
	[strIdOperario] [nvarchar](100) NULL,
	[Hora] [smalldatetime] NULL,
	[strEstado] [nvarchar](30) NULL,
	[strObservaciones] [nvarchar](255) NULL,
	[strDiagnostico] [nvarchar](255) NULL,
	[strTrabajo] [nvarchar](255) NULL,
	[strNumFactura] [nvarchar](15) NULL,
	[numCdCliente] [int] NULL,
	[strNomCliente] [nvarchar](150) NULL,
	[numBaseImponible] [money] NULL,
	[bolEnvioSat] [bit] NULL,
	[fecEnvioSat] [smalldatetime] NULL,
	[numCdProveedor] [int] NULL,
	[strNombrePro] [nvarchar](150) NULL,
	[fecFechaFinal] [smalldatetime] NULL,
	[strEmail] [nvarchar](100) NULL,
	[strMarca] [nvarchar](50) NULL,
	[strModelo] [nvarchar](50) NULL,
	[bolPedirMaterial] [bit] NULL,
	[numHRuso] [real] NULL,
	[numHRlampara] [real] NULL,
 CONSTRAINT [PK_SAT_Clientes] PRIMARY KEY CLUSTERED 
(
	[strNumOrdenCli] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            ' The table must exist before the ALTER statements below, which name it; the defaults
            ' are added as separate named constraints instead of inline DEFAULT clauses.
            objFunciones.ExecuteSql(Sql)

            ' Each default applies only when an INSERT omits the column; an explicit NULL is still
            ' stored as NULL, so readers of these columns must handle NULL as well as 0.
            Sql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numBaseImponible]  DEFAULT ((0)) FOR [numBaseImponible]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_bolEnvioSat]  DEFAULT ((0)) FOR [bolEnvioSat]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numCdProveedor]  DEFAULT ((0)) FOR [numCdProveedor]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_bolPedirMaterial]  DEFAULT ((0)) FOR [bolPedirMaterial]"
            objFunciones.ExecuteSql(Sql)


            Sql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numHRuso]  DEFAULT ((0)) FOR [numHRuso]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[SAT_Clientes] ADD  CONSTRAINT [DF_SAT_Clientes_numHRlampara]  DEFAULT ((0)) FOR [numHRlampara]"
            objFunciones.ExecuteSql(Sql)

            Sql = ""
            objFunciones.ExecuteSql(Sql)

        End If


    End Sub

    ''' <summary>
    ''' Material rows keyed by numID, which has no identity or default, so every insert must supply
    ''' a numID not already in the table.
    ''' </summary>
    Private Sub CrearCRM_Material()
        Dim Sql As String

        Dim bolTablaStat = objFunciones.existeTabla("[CRM_Material]")
        If Not bolTablaStat Then
            ' TEXTIMAGE_ON places the ntext column memNotasEnt; SQL Server rejects that clause on
            ' a table with no large-value column, so it has to go if memNotasEnt is ever removed.
            Sql = "CREATE TABLE [dbo].[CRM_Material](
	[numID] [int] NOT NULL,
	[numCdAlmacen] [int] NULL,
	[strReferencia] [nvarchar](50) NULL,
	[strDescripcion] [nvarchar](255) NULL,
	[numCantidad] [int] NULL,
	[memNotasEnt] [ntext] NULL,
	[numIdEvento] [int] NULL,
	[fecFechaEnt] [smalldatetime] NULL,
 CONSTRAINT [PK_CRM_Material] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' After these three defaults, a row inserted with only numID reads 0 in numCdAlmacen,
            ' numCantidad and numIdEvento, while strReferencia, strDescripcion, memNotasEnt and
            ' fecFechaEnt stay NULL.
            Sql = "ALTER TABLE [dbo].[CRM_Material] ADD  CONSTRAINT [DF_CRM_Material_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CRM_Material] ADD  CONSTRAINT [DF_CRM_Material_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CRM_Material] ADD  CONSTRAINT [DF_CRM_Material_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]"
            objFunciones.ExecuteSql(Sql)


        End If


    End Sub

    ''' <summary>
    ''' Rows carry a numAño, a numCdGrupo, a concept text, a count and five money columns, all keyed
    ''' by a caller-supplied numID.
    ''' </summary>
    Private Sub CrearEstrategiaComercial()
        Dim Sql As String

        Dim bolTablaStat = objFunciones.existeTabla("EstrategiaComercial")
        If Not bolTablaStat Then
            ' numCdGrupo is not tied to EstrategiaComercial_Grupos by any foreign key, so a row
            ' may hold a group code that has no matching group, and deleting a group leaves its
            ' rows untouched.
            Sql = "CREATE TABLE [dbo].[EstrategiaComercial](
	[numID] [int] NOT NULL,
	[numAño] [int] NULL,
	[numCdGrupo] [int] NULL,
	[strConcepto] [nvarchar](150) NULL,
	[numNumeroVentas] [int] NULL,
	[numCoste] [money] NULL,
	[numVenta] [money] NULL,
	[numBene] [money] NULL,
	[numTotalBene] [money] NULL,
	[numTotalVenta] [money] NULL,
 CONSTRAINT [PK_EstrategiaComercial] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' All eight non-key numeric columns get a 0 default, so a row inserted with only numID
            ' and strConcepto reads 0 in every amount; money keeps four decimal places, so
            ' 12.34567 is stored as 12.3457.
            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numNumeroVentas]  DEFAULT ((0)) FOR [numNumeroVentas]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numCoste]  DEFAULT ((0)) FOR [numCoste]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numVenta]  DEFAULT ((0)) FOR [numVenta]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numBene]  DEFAULT ((0)) FOR [numBene]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numTotalBene]  DEFAULT ((0)) FOR [numTotalBene]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial] ADD  CONSTRAINT [DF_EstrategiaComercial_numTotalVenta]  DEFAULT ((0)) FOR [numTotalVenta]"
            objFunciones.ExecuteSql(Sql)


        End If

    End Sub

    ''' <summary>
    ''' One money column per month, numEne to numDic, plus numTotalObjetivo for each numAño and
    ''' strTipo; the total is declared as a plain column, not a computed one, so whatever writes the
    ''' months must also keep the total in step.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Anual()
        Dim Sql As String

        Dim bolTablaStat = objFunciones.existeTabla("EstrategiaComercial_Anual")
        If Not bolTablaStat Then
            ' The primary key is named PK_EstrategiaComercial_Objetivos, not after this table;
            ' code that drops or renames the key by name must use that name.
            Sql = "CREATE TABLE [dbo].[EstrategiaComercial_Anual](
	[numID] [int] NOT NULL,
	[numAño] [int] NULL,
	[strTipo] [nvarchar](50) NULL,
	[numEne] [money] NULL,
	[numFeb] [money] NULL,
	[numMar] [money] NULL,
	[numAbr] [money] NULL,
	[numMay] [money] NULL,
	[numJun] [money] NULL,
	[numJul] [money] NULL,
	[numAgo] [money] NULL,
	[numSep] [money] NULL,
	[numOct] [money] NULL,
	[numNov] [money] NULL,
	[numDic] [money] NULL,
	[numTotalObjetivo] [money] NULL,
 CONSTRAINT [PK_EstrategiaComercial_Objetivos] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' Most defaults here follow the Objetivos naming and one follows DF_Table_1;
            ' constraint names share one namespace per schema, so any new default must avoid names
            ' already used here and in the Repres table.
            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(Sql)

            ' DF_Table_1_numEnero differs from the DF_Table_1_numEne used by the Repres table,
            ' which is what lets both constraints be created in the same schema.
            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_Table_1_numEnero]  DEFAULT ((0)) FOR [numEne]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numFeb]  DEFAULT ((0)) FOR [numFeb]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numMar]  DEFAULT ((0)) FOR [numMar]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Anual_numAbr]  DEFAULT ((0)) FOR [numAbr]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numMay]  DEFAULT ((0)) FOR [numMay]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numJun]  DEFAULT ((0)) FOR [numJun]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numJul]  DEFAULT ((0)) FOR [numJul]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numAgo]  DEFAULT ((0)) FOR [numAgo]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numSep]  DEFAULT ((0)) FOR [numSep]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numOct]  DEFAULT ((0)) FOR [numOct]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numNov]  DEFAULT ((0)) FOR [numNov]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numDic]  DEFAULT ((0)) FOR [numDic]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Anual] ADD  CONSTRAINT [DF_EstrategiaComercial_Objetivos_numTotal]  DEFAULT ((0)) FOR [numTotalObjetivo]"
            objFunciones.ExecuteSql(Sql)

        End If

    End Sub

    ''' <summary>
    ''' Group list keyed by numCdGrupo with only a description and no defaults, so it is the one
    ''' table here with no ALTER TABLE step after creation.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Grupos()
        Dim Sql As String

        Dim bolTablaStat = objFunciones.existeTabla("EstrategiaComercial_Grupos")
        If Not bolTablaStat Then
            Sql = "CREATE TABLE [dbo].[EstrategiaComercial_Grupos](
	[numCdGrupo] [int] NOT NULL,
	[strDescripcion] [nvarchar](150) NULL,
 CONSTRAINT [PK_EstrategiaComercial_Grupos] PRIMARY KEY CLUSTERED 
(
	[numCdGrupo] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

        End If


    End Sub

    ''' <summary>
    ''' Figures per numAño and numCdRepre held as twelve numFact/numMargen money pairs numbered 1 to
    ''' 12, keyed by a caller-supplied numID.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Repres()
        Dim Sql As String

        Dim bolTablaStat = objFunciones.existeTabla("EstrategiaComercial_Repres")
        If Not bolTablaStat Then
            Sql = "CREATE TABLE [dbo].[EstrategiaComercial_Repres](
	[numID] [int] NOT NULL,
	[numAño] [int] NULL,
	[numCdRepre] [int] NULL,
	[numFact1] [money] NULL,
	[numMargen1] [money] NULL,
	[numFact2] [money] NULL,
	[numMargen2] [money] NULL,
	[numFact3] [money] NULL,
	[numMargen3] [money] NULL,
	[numFact4] [money] NULL,
	[numMargen4] [money] NULL,
	[numFact5] [money] NULL,
	[numMargen5] [money] NULL,
	[numFact6] [money] NULL,
	[numMargen6] [money] NULL,
	[numFact7] [money] NULL,
	[numMargen7] [money] NULL,
	[numFact8] [money] NULL,
	[numMargen8] [money] NULL,
	[numFact9] [money] NULL,
	[numMargen9] [money] NULL,
	[numFact10] [money] NULL,
	[numMargen10] [money] NULL,
	[numFact11] [money] NULL,
	[numMargen11] [money] NULL,
	[numFact12] [money] NULL,
	[numMargen12] [money] NULL,
 CONSTRAINT [PK_EstrategiaComercial_Repres] PRIMARY KEY CLUSTERED 
(
	[numID] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)


            ' The 26 ALTERs that follow give every non-key column a 0 default: numAño, numCdRepre
            ' and the 24 numFact/numMargen columns.
            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numCdRepre]  DEFAULT ((0)) FOR [numCdRepre]"
            objFunciones.ExecuteSql(Sql)

            ' The numFact defaults reuse month-named constraints, pairing numFact1 with
            ' DF_Table_1_numEne through numFact12 with DF_Table_1_numDic, while the numMargen
            ' defaults are named after the table.
            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numEne]  DEFAULT ((0)) FOR [numFact1]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen1]  DEFAULT ((0)) FOR [numMargen1]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numFeb]  DEFAULT ((0)) FOR [numFact2]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen2]  DEFAULT ((0)) FOR [numMargen2]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numMar]  DEFAULT ((0)) FOR [numFact3]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen3]  DEFAULT ((0)) FOR [numMargen3]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numAbr]  DEFAULT ((0)) FOR [numFact4]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen4]  DEFAULT ((0)) FOR [numMargen4]"
            objFunciones.ExecuteSql(Sql)


            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numMay]  DEFAULT ((0)) FOR [numFact5]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen5]  DEFAULT ((0)) FOR [numMargen5]"
            objFunciones.ExecuteSql(Sql)


            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numJun]  DEFAULT ((0)) FOR [numFact6]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen6]  DEFAULT ((0)) FOR [numMargen6]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numJul]  DEFAULT ((0)) FOR [numFact7]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen7]  DEFAULT ((0)) FOR [numMargen7]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numAgo]  DEFAULT ((0)) FOR [numFact8]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen8]  DEFAULT ((0)) FOR [numMargen8]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numSep]  DEFAULT ((0)) FOR [numFact9]"
            objFunciones.ExecuteSql(Sql)


            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen9]  DEFAULT ((0)) FOR [numMargen9]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numOct]  DEFAULT ((0)) FOR [numFact10]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen10]  DEFAULT ((0)) FOR [numMargen10]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numNov]  DEFAULT ((0)) FOR [numFact11]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen11]  DEFAULT ((0)) FOR [numMargen11]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_Table_1_numDic]  DEFAULT ((0)) FOR [numFact12]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[EstrategiaComercial_Repres] ADD  CONSTRAINT [DF_EstrategiaComercial_Repres_numMargen12]  DEFAULT ((0)) FOR [numMargen12]"
            objFunciones.ExecuteSql(Sql)

        End If


    End Sub

    ''' <summary>
    ''' Document lines keyed by numId; numAño and numMes are stored as separate ints beside the fDia
    ''' date, and strNumeroDoc accepts at most 12 characters.
    ''' </summary>
    Private Sub CrearAnalisis_Alquiler_Docs()
        Dim Sql As String

        Dim bolTablaStat = objFunciones.existeTabla("Analisis_Alquiler_Docs")
        If Not bolTablaStat Then
            Sql = "CREATE TABLE [dbo].[Analisis_Alquiler_Docs](
	[numId] [int] NOT NULL,
	[strReferencia] [nvarchar](50) NULL,
	[numAño] [int] NULL,
	[numMes] [int] NULL,
	[numCdAlmacen] [int] NULL,
	[nImporte] [money] NULL,
	[sTipoDoc] [nvarchar](50) NULL,
	[strNumeroDoc] [nvarchar](12) NULL,
	[fDia] [smalldatetime] NULL,
	[nCanti] [int] NULL,
 CONSTRAINT [PK_Analisis_Alquiler_Docs] PRIMARY KEY CLUSTERED 
(
	[numId] ASC
)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
) ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' Only numAño, numMes, numCdAlmacen and nImporte get a 0 default; sTipoDoc,
            ' strNumeroDoc, fDia and nCanti stay NULL when omitted, and SUM over nCanti skips
            ' those rows rather than adding 0.
            Sql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_numMes]  DEFAULT ((0)) FOR [numMes]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[Analisis_Alquiler_Docs] ADD  CONSTRAINT [DF_Analisis_Alquiler_Docs_nImporte]  DEFAULT ((0)) FOR [nImporte]"
            objFunciones.ExecuteSql(Sql)

        End If


    End Sub

    ''' <summary>
    ''' Contract text sets keyed by numID, with four ntext columns; those large-value columns are
    ''' what allow the TEXTIMAGE_ON clause in the statement below.
    ''' </summary>
    Private Sub CrearContratosPresupuestos()
        Dim Sql As String

        Dim bolTablaStat = objFunciones.existeTabla("ContratosPresupuestos")
        If Not bolTablaStat Then
            ' The indentation inside this string literal is sent to the server as whitespace,
            ' which SQL Server ignores, so it has no effect on the table created.
            Sql = "CREATE TABLE [dbo].[ContratosPresupuestos](
	                        [numID] [int] NOT NULL,
	                        [strNombre] [nvarchar](150) NULL,
	                        [memExtraordiarias] [ntext] NULL,
	                        [memEspeciales] [ntext] NULL,
	                        [memAdicionales] [ntext] NULL,
	                        [memGenerales] [ntext] NULL,
                         CONSTRAINT [PK_ContratosPresupuestos] PRIMARY KEY CLUSTERED 
                        (
	                        [numID] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' numID is the primary key yet defaults to 0: an insert that omits numID stores 0, and
            ' a second such insert fails on the primary key, so callers must still supply distinct
            ' numID values.
            Sql = "ALTER TABLE [dbo].[ContratosPresupuestos] ADD  CONSTRAINT [DF_ContratosPresupuestos_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Sql)

        End If


    End Sub


End Module
