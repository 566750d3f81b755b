' Brings an existing SQL Server database up to the schema this program expects. It runs a fixed
' list of column additions, column drops and row cleanups through objFunciones, grouped under
' version comments. ActualizaBD sets objFunciones.bNoMensaje to True before any statement, so
' every later call in it runs with that flag set. Each Crea method guards one CREATE TABLE with
' objFunciones.existeTabla and builds the table only when that check returns False. It then adds
' named DEFAULT 0 constraints in separate ALTER statements, which must follow the CREATE because
' they name the new table. All the tables created share one layout rule: an int numID clustered
' primary key with no IDENTITY.
Imports System.Data.SqlClient
Imports Funciones.clFunciones
Imports Informes.clInformes

Partial Module modActuBD

    ''' <summary>
    ''' Runs every step in order on each call, with no check of which version steps already ran, so
    ''' against a database that already has a change the result depends on how the helper or
    ''' ExecuteSql handles that statement. The v.1.0.1.3 cleanup removes OrdenesCargaEAN rows whose
    ''' strNumPedido equals the empty string; rows where it is NULL stay, because NULL = '' is never
    ''' true in SQL. The v.1.0.1.6 ALTER COLUMN to nvarchar(255) is rejected by SQL Server if any
    ''' stored strDescripcion is longer than 255 characters.
    ''' </summary>
    Public Sub ActualizaBD()

        'v99.99.9
        'v0.1.2
        'v0.1.3
        'v0.1.3.1
        'v0.1.3.2
        'v0.1.3.3
        'v0.1.3.4
        'v0.1.3.5
        'v0.1.3.6
        'v0.1.3.7
        'v1.0.0.0
        'v1.0.0.1
        'v1.0.0.2
        'v1.0.0.3
        'v1.0.0.4
        'v1.0.0.5
        objFunciones.bNoMensaje = True

        'v1.0.0.6
        AñadirCampoNumero("AvisosAlquiler", "nCdEvento", True, "0", "real", False)
        ' The length is passed as the string "100" and the type as "nvarchar", the same SQL type
        ' names the CREATE TABLE scripts in this module use.
        AñadirCampoTexto("AvisosAlquiler", "strTipoEvento", "100", False, "", "nvarchar", False)
        ' Removes CRM_HojasRuta rows whose nIdEvento is 0; this table names its event column
        ' nIdEvento, while the next statement's table uses numIdEvento, so the filter column
        ' differs per table.
        objFunciones.ExecuteSql("DELETE From CRM_HojasRuta WHERE nIdEvento=0")
        ' Event id 0 is also what the DF_CRM_Eventos_Info_numIdEvento default in
        ' CreaCRM_Eventos_Info stores for a row inserted without numIdEvento, so such rows are
        ' deleted here each time ActualizaBD runs.
        objFunciones.ExecuteSql("DELETE From CRM_Eventos_Info WHERE numIdEvento=0")

        'v1.0.0.7
        AñadirCampoNumero("CRM_Eventos_Horarios", "nNumLineaDocumento", True, "0", "int", False)

        'RendaLin
        'v1.0.0.1
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP CONSTRAINT DF_Analisis_Alquiler_Docs_fDia")
        ' The default constraint on fDia is dropped on the line above first because SQL Server
        ' refuses to drop a column while a DEFAULT constraint still references it; the same
        ' constraint-then-column order holds for nCanti and nImporte below. The constraint names
        ' follow the DF_Table_Column pattern the Crea methods also use.
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP COLUMN fDia ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP CONSTRAINT DF_Analisis_Alquiler_Docs_nCanti")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler_Docs DROP COLUMN nCanti ")
        ' Same pair for Analisis_Alquiler.nImporte; once the constraint and column are gone,
        ' repeating these statements makes SQL Server report that they do not exist.
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler DROP CONSTRAINT DF_Analisis_Alquiler_nImporte")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Analisis_Alquiler DROP COLUMN nImporte ")
        ' Runs after the two drops above, so Analisis_Alquiler_Docs ends this block with nIdLinea
        ' and without fDia and nCanti.
        AñadirCampoNumero("Analisis_Alquiler_Docs", "nIdLinea", True, "0", "int", False) '-- v.1.0.0.3

        'v1.0.0.8
        AñadirCampoFecha("CRM_Eventos_Info", "fProyecto", "smalldatetime")

        'v1.0.0.9
        AñadirCampoNumero("CRM_HojasRuta", "bDiaCompletado", True, "0", "bit", False)

        'v.1.0.1.1
        AñadirCampoNumero("Analisis_Alquiler", "numImporteAnual", True, "0", "money", False)

        'v.1.0.1.2
        AñadirCampoFecha("Articulos_Ean", "fFechaAlta", "smalldatetime")
        ' A bit column holds only 0, 1 or NULL in SQL Server, so any nonzero value written to
        ' bolEnPlantilla or the bolNoEnviarCRM column below is stored as 1.
        AñadirCampoNumero("Operarios", "bolEnPlantilla", True, "0", "bit", False)
        AñadirCampoNumero("Operarios_Revisiones", "bolNoEnviarCRM", True, "0", "bit", False)

        'v.1.0.1.3
        objFunciones.ExecuteSql("DELETE From OrdenesCargaEAN WHERE strNumPedido=''")

        'v.1.0.1.5
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralOperEvento", True, "0", "bit", False)
        ' Each of these four calls is separate; a failure in one stops the rest only if ExecuteSql
        ' or the helper throws.
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralPagos", True, "0", "bit", False)
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralCobros", True, "0", "bit", False)
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalGralCitas", True, "0", "bit", False)

        'v.1.0.1.6
        objFunciones.ExecuteSql("ALTER TABLE OrdenesCargaEAN ALTER COLUMN strDescripcion nvarchar(255) ")

        'v.1.1.0.1
        AñadirCampoNumero("ConPedClientes", "nCdProveTmp", True, "0", "int", False)

        'v..1.1.0.2
        AñadirCampoNumero("ConfiguracionUsuarios", "bIntrRefPosicion", True, "0", "bit", False)

        'v.1.1.0.3
        AñadirCampoNumero("PreClientes", "bolEnviamos", True, "0", "bit", False)
        ' Rewrites NULL strLote values to the empty string, so afterwards a filter such as strLote
        ' = '' also matches those rows; rows that already hold text are untouched.
        objFunciones.ExecuteSql("UPDATE ConPreClientes SET strLote = '' WHERE strLote IS NULL")

        'v.1.1.0.4
        AñadirCampoNumero("CRM_ResumenGastosEventos", "numPorBene", True, "0", "money", False)

        'v.1.1.0.6
        AñadirCampoNumero("CRM_Eventos", "numImportePropuesto", True, "0", "money", False)

    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Pedidos with numIdEvento NOT NULL and numIdProyecto nullable; when
    ''' existeTabla finds the table already there nothing is run, so an existing table keeps
    ''' whatever layout it has.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Pedidos()

        Dim strSql As String, bEncontrada As Boolean

        ' bEncontrada takes existeTabla's result for the bare table name, and only a False result
        ' leads to any SQL in this method.
        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Pedidos")
        ' The defaults below sit inside this If, so they are added only to a table this call has
        ' just created, never to one that was already there.
        If bEncontrada = False Then

            ' Tab characters and vbNewLine only lay out the script text, which SQL Server ignores.
            ' numID has no IDENTITY, so each insert must supply a numID not yet used or the
            ' clustered primary key rejects the row.
            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Pedidos](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[numIdProyecto] [int] NULL," & vbNewLine & _
            "	[strNumPedido] [nvarchar](150) NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Pedidos] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            ' The ALTER statements below name this table, so if this CREATE fails they fail as
            ' well.
            objFunciones.ExecuteSql(strSql)

            ' With DEFAULT 0 on numID, an insert that omits numID stores 0, and a second such
            ' insert collides with the first on the primary key.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Pedidos] ADD  CONSTRAINT [DF_CRM_Eventos_Pedidos_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Pedidos] ADD  CONSTRAINT [DF_CRM_Eventos_Pedidos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")
            ' numIdProyecto is nullable, so this default applies only when the column is left out
            ' of an insert; an explicit NULL is still stored as NULL.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Pedidos] ADD  CONSTRAINT [DF_CRM_Eventos_Pedidos_numIdProyecto]  DEFAULT ((0)) FOR [numIdProyecto]")

        End If

    End Sub

    ''' <summary>
    ''' Same check, create and default sequence for CRM_Eventos_Adjuntos, whose memFichero column
    ''' holds binary data as varbinary(max) beside three text columns.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Adjuntos()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Adjuntos")
        If bEncontrada = False Then

            ' TEXTIMAGE_ON [PRIMARY] places the varbinary(max) data on the PRIMARY filegroup; SQL
            ' Server accepts that clause only because the table has a large-value column.
            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Adjuntos](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[numIdProyecto] [int] NULL," & vbNewLine & _
            "	[strNombreArchivo] [nvarchar](150) NULL," & vbNewLine & _
            "	[strObservaciones] [nvarchar](250) NULL," & vbNewLine & _
            "	[strExt] [nvarchar](50) NULL," & vbNewLine & _
            "	[memFichero] [varbinary](max) NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Adjuntos] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Adjuntos] ADD  CONSTRAINT [DF_CRM_Eventos_Adjuntos_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Adjuntos] ADD  CONSTRAINT [DF_CRM_Eventos_Adjuntos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")
            ' numIdProyecto gets DEFAULT 0 here although it is nullable; strNombreArchivo,
            ' strObservaciones, strExt and memFichero get no default, so omitting them stores
            ' NULL.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Adjuntos] ADD  CONSTRAINT [DF_CRM_Eventos_Adjuntos_numIdProyecto]  DEFAULT ((0)) FOR [numIdProyecto]")

        End If
    End Sub

    ''' <summary>
    ''' Builds HorarioLaboral, which, unlike the CRM_Eventos tables in this module, has no
    ''' numIdEvento column and no default for numID; only numCdOperario and nCdEventoPeriodo get
    ''' DEFAULT 0.
    ''' </summary>
    Private Sub CreaHorarioLaboral()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("HorarioLaboral")
        If bEncontrada = False Then

            ' Entry and exit times are smalldatetime, which keeps minutes only: 08:15:29 is stored
            ' as 08:15 and 08:15:30 as 08:16. Latitude and longitude are nvarchar(50) text, not
            ' numbers, and nHorasTotalDia is real, an approximate floating-point type.
            strSql = "CREATE TABLE [dbo].[HorarioLaboral](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numCdOperario] [int] NULL," & vbNewLine & _
            "	[nCdEventoPeriodo] [int] NULL," & vbNewLine & _
            "	[strNombre] [nvarchar](150) NULL," & vbNewLine & _
            "	[fDia] [smalldatetime] NULL," & vbNewLine & _
            "	[sHoraEntrada] [smalldatetime] NULL," & vbNewLine & _
            "	[sHuellaEntrada] [nvarchar](50) NULL," & vbNewLine & _
            "	[sLatitudHoraEntrada] [nvarchar](50) NULL," & vbNewLine & _
            "	[sLongitudHoraEntrada] [nvarchar](50) NULL," & vbNewLine & _
            "	[sHoraSalida] [smalldatetime] NULL," & vbNewLine & _
            "	[strNotasEntrada] [nvarchar](100) NULL," & vbNewLine & _
            "	[sHuellaSalida] [nvarchar](50) NULL," & vbNewLine & _
            "	[sLatitudHoraSalida] [nvarchar](50) NULL," & vbNewLine & _
            "	[sLongitudHoraSalida] [nvarchar](50) NULL," & vbNewLine & _
            "	[fHorasPeriodo] [smalldatetime] NULL," & vbNewLine & _
            "	[nHorasTotalDia] [real] NULL," & vbNewLine & _
            "	[strNotasSalida] [nvarchar](100) NULL," & vbNewLine & _
            " CONSTRAINT [PK_HorarioLaboral] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            ' numID has no default in this table and is NOT NULL, so every insert into
            ' HorarioLaboral must give numID explicitly.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[HorarioLaboral] ADD  CONSTRAINT [DF_HorarioLaboral_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[HorarioLaboral] ADD  CONSTRAINT [DF_HorarioLaboral_nCdEventoPeriodo]  DEFAULT ((0)) FOR [nCdEventoPeriodo]")

        End If

    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_EmpresasExt with the same guard; numIdEvento is NOT NULL with DEFAULT 0,
    ''' so a row inserted without an event id is stored under event 0.
    ''' </summary>
    Private Sub CreaCRM_Eventos_EmpresasExt()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_EmpresasExt")
        If bEncontrada = False Then

            ' fDiaEvento is smalldatetime, whose range runs from 1900-01-01 to 2079-06-06; a date
            ' outside that range is rejected on insert.
            strSql = "CREATE TABLE [dbo].[CRM_Eventos_EmpresasExt](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[strEmpresa] [nvarchar](150) NULL," & vbNewLine & _
            "	[fDiaEvento] [smalldatetime] NULL," & vbNewLine & _
            "	[strContacto] [nvarchar](150) NULL," & vbNewLine & _
            "	[strTel] [nvarchar](50) NULL," & vbNewLine & _
            "	[strNotas] [nvarchar](250) NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_EmpresasExt] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_EmpresasExt] ADD  CONSTRAINT [DF_CRM_Eventos_EmpresasExt_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_EmpresasExt] ADD  CONSTRAINT [DF_CRM_Eventos_EmpresasExt_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")

        End If

    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Vehiculos; unlike the other event tables here its numIdEvento is
    ''' nullable, and numImporteVehiculo also gets DEFAULT 0.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Vehiculos()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Vehiculos")
        If bEncontrada = False Then

            ' strHorario, strHoraIni and strHoraFin hold times as nvarchar(10) text rather than
            ' smalldatetime, so ordering sorts them as text: '9:00' comes after '10:00'.
            ' numImporteVehiculo is money, kept to four decimal places.
            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Vehiculos](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NULL," & vbNewLine & _
            "	[fDia] [smalldatetime] NULL," & vbNewLine & _
            "	[strHorario] [nvarchar](10) NULL," & vbNewLine & _
            "	[strHoraIni] [nvarchar](10) NULL," & vbNewLine & _
            "	[strHoraFin] [nvarchar](10) NULL," & vbNewLine & _
            "	[strTipo] [nvarchar](50) NULL," & vbNewLine & _
            "	[strMarca] [nvarchar](10) NULL," & vbNewLine & _
            "	[strMatricula] [nvarchar](50) NULL," & vbNewLine & _
            "	[numImporteVehiculo] [money] NULL," & vbNewLine & _
            "	[strNotas] [nvarchar](255) NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Vehiculos] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Vehiculos] ADD  CONSTRAINT [DF_CRM_Eventos_Vehiculos_numID]  DEFAULT ((0)) FOR [numID]")
            ' The constraint name ends in nIdEvento while the column is numIdEvento, so a later
            ' DROP CONSTRAINT for it has to use this exact name, not one built from the column
            ' name.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Vehiculos] ADD  CONSTRAINT [DF_CRM_Eventos_Vehiculos_nIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Vehiculos] ADD  CONSTRAINT [DF_CRM_Eventos_Vehiculos_numImporteVehiculo]  DEFAULT ((0)) FOR [numImporteVehiculo]")

        End If
    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Info, the widest table here, mostly ntext columns plus three bit flags;
    ''' fProyecto is not in this script and comes only from the AñadirCampoFecha call in
    ''' ActualizaBD.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Info()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Info")
        If bEncontrada = False Then

            ' SQL Server does not allow ntext in an = comparison or ORDER BY, so queries on these
            ' columns need LIKE or a CAST to nvarchar; the ntext columns also make TEXTIMAGE_ON
            ' valid at the end of the script.
            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Info](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[strEvento] [nvarchar](150) NULL," & vbNewLine & _
            "	[fFechaInicio] [smalldatetime] NULL," & vbNewLine & _
            "	[fFechaFin] [smalldatetime] NULL," & vbNewLine & _
            "	[memDireccion] [ntext] NULL," & vbNewLine & _
            "	[strRefProxima] [nvarchar](150) NULL," & vbNewLine & _
            "	[strGoogleMaps] [ntext] NULL," & vbNewLine & _
            "	[memLugarDescarga] [ntext] NULL," & vbNewLine & _
            "	[memCitacionEmpresas] [ntext] NULL," & vbNewLine & _
            "	[memObservacionesEvento] [ntext] NULL," & vbNewLine & _
            "	[strParkingCamion] [nvarchar](150) NULL," & vbNewLine & _
            "	[strAccesoVehiculos] [nvarchar](150) NULL," & vbNewLine & _
            "	[strDuchas] [nvarchar](150) NULL," & vbNewLine & _
            "	[bolCamerinos] [bit] NULL," & vbNewLine & _
            "	[bolCamerinoVigi] [bit] NULL," & vbNewLine & _
            "	[bolCamerinoCerrado] [bit] NULL," & vbNewLine & _
            "	[strDistanciaCamerino] [nvarchar](150) NULL," & vbNewLine & _
            "	[memObservacionesHorarios] [ntext] NULL," & vbNewLine & _
            "	[memObservacionesTransporte] [ntext] NULL," & vbNewLine & _
            "	[memObservacionesContactos] [ntext] NULL," & vbNewLine & _
            "	[memObservacionesHosp] [ntext] NULL," & vbNewLine & _
            "	[memObservacionesEscen] [ntext] NULL," & vbNewLine & _
            "	[memAlojaObser] [ntext] NULL," & vbNewLine & _
            "	[memObservacionesApto] [ntext] NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Info] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")
            ' The three bit flags get DEFAULT 0, so a row inserted without them reads 0 rather
            ' than NULL.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_bolCamerinos]  DEFAULT ((0)) FOR [bolCamerinos]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_bolCamerinoVigi]  DEFAULT ((0)) FOR [bolCamerinoVigi]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Info] ADD  CONSTRAINT [DF_CRM_Eventos_Info_bolCamerinoCerrado]  DEFAULT ((0)) FOR [bolCamerinoCerrado]")

        End If
    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Hospitalidad; its script has an ntext strGoogleMaps column but no
    ''' TEXTIMAGE_ON, so that data stays on the table's own filegroup, here PRIMARY.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Hospitalidad()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Hospitalidad")
        If bEncontrada = False Then

            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Hospitalidad](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[strTitulo] [nvarchar](150) NULL," & vbNewLine & _
            "	[strDescripcion] [nvarchar](150) NULL," & vbNewLine & _
            "	[strGoogleMaps] [ntext] NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Hospitalidad] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Hospitalidad] ADD  CONSTRAINT [DF_CRM_Eventos_Hospitalidad_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Hospitalidad] ADD  CONSTRAINT [DF_CRM_Eventos_Hospitalidad_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")

        End If
    End Sub

    Private Sub CreaCRM_Eventos_Horarios()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Horarios")
        If bEncontrada = False Then

            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Horarios](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[strTitulo] [nvarchar](150) NULL," & vbNewLine & _
            "	[fDiaEvento] [smalldatetime] NULL," & vbNewLine & _
            "	[HoraIni] [smalldatetime] NULL," & vbNewLine & _
            "	[HoraFin] [smalldatetime] NULL," & vbNewLine & _
            "	[Duracion] [smalldatetime] NULL," & vbNewLine & _
            "	[bDiaTrabajo] [bit] NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Horarios] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Horarios] ADD  CONSTRAINT [DF_CRM_Eventos_Horarios_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Horarios] ADD  CONSTRAINT [DF_CRM_Eventos_Horarios_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")
            ' bDiaTrabajo gets DEFAULT 0, while HoraIni, HoraFin and Duracion have no default and
            ' stay NULL when omitted.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Horarios] ADD  CONSTRAINT [DF_CRM_Eventos_Horarios_bDiaTrabajo]  DEFAULT ((0)) FOR [bDiaTrabajo]")

        End If
    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Escenarios with nine nvarchar(100) columns and three bit flags, each
    ''' flag given DEFAULT 0 after the CREATE.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Escenarios()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Escenarios")
        If bEncontrada = False Then

            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Escenarios](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[strNombreEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strMedidasEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strTechoEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strPotenciaEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strTipoCuadroEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strMontajeEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strAntiAvalanchaEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strEnmoquetadoEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[strFaldonEscen] [nvarchar](100) NULL," & vbNewLine & _
            "	[bolBarandillaEscen] [bit] NULL," & vbNewLine & _
            "	[bolEscaleraEscen] [bit] NULL," & vbNewLine & _
            "	[bolRampaEscen] [bit] NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Escenarios] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_bolBarandillaEscen]  DEFAULT ((0)) FOR [bolBarandillaEscen]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_bolEscaleraEscen]  DEFAULT ((0)) FOR [bolEscaleraEscen]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Escenarios] ADD  CONSTRAINT [DF_CRM_Eventos_Escenarios_bolRampaEscen]  DEFAULT ((0)) FOR [bolRampaEscen]")

        End If
    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Contactos; strTel is nvarchar(100) text, so stored values keep any
    ''' spaces, prefixes or leading zeros exactly as written.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Contactos()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Contactos")
        If bEncontrada = False Then

            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Contactos](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[strTitulo] [nvarchar](150) NULL," & vbNewLine & _
            "	[strDescripcion] [nvarchar](150) NULL," & vbNewLine & _
            "	[strTel] [nvarchar](100) NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Contactos] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Contactos] ADD  CONSTRAINT [DF_CRM_Eventos_Contactos_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Contactos] ADD  CONSTRAINT [DF_CRM_Eventos_Contactos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")

        End If
    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Aparcamientos; nothing in the script makes numIdEvento and fDiaEvento
    ''' unique together, so several rows may share an event and a day.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Aparcamientos()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Aparcamientos")
        If bEncontrada = False Then

            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Aparcamientos](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[fDiaEvento] [smalldatetime] NULL," & vbNewLine & _
            "	[strArtista] [nvarchar](150) NULL," & vbNewLine & _
            "	[strVehiculo] [nvarchar](50) NULL," & vbNewLine & _
            "	[strMatricula] [nvarchar](50) NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Aparcamientos] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Aparcamientos] ADD  CONSTRAINT [DF_CRM_Eventos_Aparcamientos_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Aparcamientos] ADD  CONSTRAINT [DF_CRM_Eventos_Aparcamientos_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")

        End If
    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos_Alojamiento; strHoraEntrada is a smalldatetime column despite its
    ''' prefix, and both int count columns get DEFAULT 0.
    ''' </summary>
    Private Sub CreaCRM_Eventos_Alojamiento()

        Dim strSql As String, bEncontrada As Boolean

        bEncontrada = objFunciones.existeTabla("CRM_Eventos_Alojamiento")
        If bEncontrada = False Then

            strSql = "CREATE TABLE [dbo].[CRM_Eventos_Alojamiento](" & vbNewLine & _
            "	[numID] [int] NOT NULL," & vbNewLine & _
            "	[numIdEvento] [int] NOT NULL," & vbNewLine & _
            "	[fDiaEvento] [smalldatetime] NULL," & vbNewLine & _
            "	[strHoraEntrada] [smalldatetime] NULL," & vbNewLine & _
            "	[strHotel] [nvarchar](150) NULL," & vbNewLine & _
            "	[strDireccion] [nvarchar](250) NULL," & vbNewLine & _
            "	[nCantHabitaciones] [int] NULL," & vbNewLine & _
            "	[nNumeroPersonas] [int] NULL," & vbNewLine & _
            "	[strGoogleMaps] [ntext] NULL," & vbNewLine & _
            " CONSTRAINT [PK_CRM_Eventos_Alojamiento] PRIMARY KEY CLUSTERED " & vbNewLine & _
            "(" & vbNewLine & _
            "	[numID] ASC" & vbNewLine & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
            ") ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")
            ' With these defaults a row inserted without counts reads 0 in nCantHabitaciones and
            ' nNumeroPersonas; the script adds no CHECK constraint, so negative values are
            ' accepted.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_nCantHabitaciones]  DEFAULT ((0)) FOR [nCantHabitaciones]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos_Alojamiento] ADD  CONSTRAINT [DF_CRM_Eventos_Alojamiento_nNumeroPersonas]  DEFAULT ((0)) FOR [nNumeroPersonas]")

        End If
    End Sub

End Module
