' Creates missing SQL Server tables for the calendar, rental analysis, strategy, time control,
' payment groups and monthly closing notes, one private Sub per table. Each Sub first asks
' objFunciones.existeTabla whether its table is present and does nothing more when it is.
' Otherwise it builds a CREATE TABLE script and runs it through objFunciones.ExecuteSql, and most
' Subs then add DEFAULT 0 constraints in separate statements. The Subs share only objFunciones,
' and no foreign keys are declared between these tables, so the Subs can run in any order.
Imports System.Data.SqlClient

Partial Module modActuBD
    ''' <summary>
    ''' Calendar entries keyed by numId. numId has no IDENTITY and no default, so every insert must
    ''' supply an unused id or the NOT NULL primary key rejects the row.
    ''' </summary>
    Private Sub CreaCalendarioGeneral()
        Dim bRes As Boolean
        Dim strSQL As String


        ' Existence is the only check. When the table already exists nothing below runs, so
        ' columns or defaults later added to this script never reach databases that already have
        ' the table.
        bRes = objFunciones.existeTabla("CalendarioGeneral")

        If Not bRes Then
            ' The tabs and leading spaces inside the string are only whitespace to SQL Server.
            ' TEXTIMAGE_ON is accepted only because strDescripcion is ntext; SQL Server rejects
            ' the clause on a table without large-value columns. So removing that column also
            ' means removing the clause. fFechaIni and fFechaFin are datetime, which keeps
            ' fractions of a second, unlike the smalldatetime columns used elsewhere in this
            ' module.
            strSQL = "CREATE TABLE [dbo].[CalendarioGeneral](" & vbCrLf & _
                    vbTab & "                [numId] [int] NOT NULL," & vbCrLf & _
                    vbTab & "                [fFechaIni] [datetime] NULL," & vbCrLf & _
                    vbTab & "                [fFechaFin] [datetime] NULL," & vbCrLf & _
                    vbTab & "                [numCdOperario] [int] NULL," & vbCrLf & _
                    vbTab & "                [strTitulo] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "                [strDescripcion] [ntext] NULL," & vbCrLf & _
                    vbTab & "                [bTodoDiaCalendario] [bit] NULL," & vbCrLf & _
                    vbTab & "                [sTipoCita] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "                [nColor] [int] NULL," & vbCrLf & _
                    vbTab & "                [nColorF] [int] NULL," & vbCrLf & _
                    vbTab & "                [nIdDocumento] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "                [numCdAsistencia] [int] NULL," & vbCrLf & _
                    "                 CONSTRAINT [PK_CalendarioGeneral] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "                (" & vbCrLf & _
                    vbTab & "                [numId] ASC" & vbCrLf & _
                    "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    "                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' The ALTER statements below reference the table, so they must come after this CREATE
            ' succeeds. Nothing here wraps the statements in a transaction. If a later ALTER
            ' fails, the table remains without that default, and future runs skip the whole block.
            objFunciones.ExecuteSql(strSQL)

            ' The constraint name says numCdUsuario while the column is numCdOperario. Dropping or
            ' altering this default needs the name exactly as written here. A default applies only
            ' when an INSERT leaves the column out; an explicit NULL is still stored.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_numCdUsuario]  DEFAULT ((0)) FOR [numCdOperario]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_bTodoDiaCalendario]  DEFAULT ((0)) FOR [bTodoDiaCalendario]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_nBackColor]  DEFAULT ((0)) FOR [nColor]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_nForeColor]  DEFAULT ((0)) FOR [nColorF]")
            ' numCdAsistencia defaults to 0. The other non-key columns have no default: fechas,
            ' strTitulo, strDescripcion, sTipoCita and nIdDocumento stay NULL when omitted.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalendarioGeneral] ADD  CONSTRAINT [DF_CalendarioGeneral_numCdAsistencia]  DEFAULT ((0)) FOR [numCdAsistencia]")

        End If
    End Sub
    ''' <summary>
    ''' Yearly rental analysis rows, each with twelve monthly money amounts plus numTotal and
    ''' nImporte. The table has no computed column or check constraint, so numTotal holds whatever
    ''' the writer stores and is not derived from numMes1 to numMes12.
    ''' </summary>
    Private Sub CreaAnalisis_Alquiler()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("Analisis_Alquiler")

        If Not bRes Then
            ' The table has no ntext columns, so the script has no TEXTIMAGE_ON clause. money
            ' keeps four decimal places. fUltAnalisis is smalldatetime, so it is rounded to the
            ' minute.
            strSQL = "CREATE TABLE [dbo].[Analisis_Alquiler](" & vbCrLf & _
                    vbTab & "[numId] [int] NOT NULL," & vbCrLf & _
                    vbTab & "[numAño] [int] NULL," & vbCrLf & _
                    vbTab & "[strReferencia] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "[strDescripcion] [nvarchar](255) NULL," & vbCrLf & _
                    vbTab & "[numCdAlmacen] [int] NULL," & vbCrLf & _
                    vbTab & "[numMes1] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes2] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes3] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes4] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes5] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes6] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes7] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes8] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes9] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes10] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes11] [money] NULL," & vbCrLf & _
                    vbTab & "[numMes12] [money] NULL," & vbCrLf & _
                    vbTab & "[numTotal] [money] NULL," & vbCrLf & _
                    vbTab & "[nImporte] [money] NULL," & vbCrLf & _
                    vbTab & "[sTipoDoc] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[fUltAnalisis] [smalldatetime] NULL," & vbCrLf & _
                    " CONSTRAINT [PK_Analisis_Alquiler] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "(" & vbCrLf & _
                    vbTab & "[numId] ASC" & vbCrLf & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    ") ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)


            ' With this default, an insert that leaves out numId stores 0. A second insert like
            ' that breaks the primary key because IGNORE_DUP_KEY is OFF, so ids still have to be
            ' supplied and unique.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numId]  DEFAULT ((0)) FOR [numId]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAño]  DEFAULT ((0)) FOR [numAño]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]")
            ' Constraint names must be unique across the dbo schema. These use the prefix
            ' DF_Analisis_Ven_ rather than the table name, so an ALTER here fails if another
            ' object in dbo already has the same name.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes1]  DEFAULT ((0)) FOR [numMes1]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes2]  DEFAULT ((0)) FOR [numMes2]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes3]  DEFAULT ((0)) FOR [numMes3]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes4]  DEFAULT ((0)) FOR [numMes4]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes5]  DEFAULT ((0)) FOR [numMes5]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes6]  DEFAULT ((0)) FOR [numMes6]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes7]  DEFAULT ((0)) FOR [numMes7]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes8]  DEFAULT ((0)) FOR [numMes8]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes9]  DEFAULT ((0)) FOR [numMes9]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes10]  DEFAULT ((0)) FOR [numMes10]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes11]  DEFAULT ((0)) FOR [numMes11]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMes12]  DEFAULT ((0)) FOR [numMes12]")
            ' numTotal gets its own 0 default. Nothing links it to the monthly columns.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numTotal]  DEFAULT ((0)) FOR [numTotal]")
            ' nImporte defaults to 0. strReferencia, strDescripcion, sTipoDoc and fUltAnalisis get
            ' no default and stay NULL when omitted.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_nImporte]  DEFAULT ((0)) FOR [nImporte]")

        End If
    End Sub
    ''' <summary>
    ''' Yearly summary of direct costs and results, keyed by numID, which has no IDENTITY and no
    ''' default.
    ''' </summary>
    Private Sub CrearEstrategiaComercial_Resumen()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("EstrategiaComercial_Resumen")

        If Not bRes Then
            ' numAño is declared money here, while the other year columns in this module are int.
            ' Reads therefore return a decimal value rather than an integer.
            strSQL = "CREATE TABLE [dbo].[EstrategiaComercial_Resumen](" & vbCrLf & _
                    vbTab & "                                [numID] [int] NOT NULL," & vbCrLf & _
                    vbTab & "                                [numAño] [money] NULL," & vbCrLf & _
                    vbTab & "                                [numGastosDirectosR] [money] NULL," & vbCrLf & _
                    vbTab & "                                [numBaiR] [money] NULL," & vbCrLf & _
                    vbTab & "                                [numImpSociedadR] [money] NULL," & vbCrLf & _
                    vbTab & "                                [numBdiR] [money] NULL," & vbCrLf & _
                    "                                 CONSTRAINT [PK_EstrategiaComercial_Resumen] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "                                (" & vbCrLf & _
                    vbTab & "                                [numID] ASC" & vbCrLf & _
                    "                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    "                                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' All five non-key columns default to 0. numID gets no default, so an insert that
            ' omits it fails on the NOT NULL key.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numAño]  DEFAULT ((0)) FOR [numAño]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numGastosDirectosR]  DEFAULT ((0)) FOR [numGastosDirectosR]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numBaiR]  DEFAULT ((0)) FOR [numBaiR]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numImpSociedadR]  DEFAULT ((0)) FOR [numImpSociedadR]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[EstrategiaComercial_Resumen] ADD  CONSTRAINT [DF_EstrategiaComercial_Resumen_numBdiR]  DEFAULT ((0)) FOR [numBdiR]")

        End If
    End Sub
    ''' <summary>
    ''' Daily attendance per operario with three shifts, marked by the suffixes Ma, Ta and No. Each
    ''' shift has an entry and an exit, and each of these has a time, a sHuella text and latitude
    ''' and longitude text. Each shift also has an hours column, and nHorasTotalDia holds the day
    ''' total.
    ''' </summary>
    Private Sub CrearControlHorario()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("ControlHorario")

        If Not bRes Then
            ' Every time column is smalldatetime. It keeps only minutes, so a time such as
            ' 08:59:31 is stored as 09:00, and the type's range is 1900-01-01 to 2079-06-06.
            ' fHorasMañana, fHorasTarde and fHorasNoche are smalldatetime too, so they hold a date
            ' and time value rather than a number of hours. Latitude and longitude are
            ' nvarchar(50), so the database applies no numeric check to them. nHorasTotalDia is
            ' real, a single-precision float of about seven significant digits.
            strSQL = "CREATE TABLE [dbo].[ControlHorario](" & vbCrLf & _
                    vbTab & "[numID] [int] NOT NULL," & vbCrLf & _
                    vbTab & "[numCdOperario] [int] NULL," & vbCrLf & _
                    vbTab & "[strNombre] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "[fDia] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHoraEntradaMa] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHuellaEntradaMa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLatitudHoraEntradaMa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLongitudHoraEntradaMa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sHoraSalidaMa] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHuellaSalidaMa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLatitudHoraSalidaMa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLongitudHoraSalidaMa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[fHorasMañana] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHoraEntradaTa] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHuellaEntradaTa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLatitudHoraEntradaTa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLongitudHoraEntradaTa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sHoraSalidaTa] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHuellaSalidaTa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLatitudHoraSalidaTa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLongitudHoraSalidaTa] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[fHorasTarde] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHoraEntradaNo] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHuellaEntradaNo] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLatitudHoraEntradaNo] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLongitudHoraEntradaNo] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sHoraSalidaNo] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[sHuellaSalidaNo] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLatitudHoraSalidaNo] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[sLongitudHoraSalidaNo] [nvarchar](50) NULL," & vbCrLf & _
                    vbTab & "[fHorasNoche] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[nHorasTotalDia] [real] NULL," & vbCrLf & _
                    " CONSTRAINT [PK_ControlHorario] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "(" & vbCrLf & _
                    vbTab & "[numID] ASC" & vbCrLf & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    ") ON [PRIMARY]"
            ' The defaults below need the table created first. They run as separate statements,
            ' with nothing undoing the CREATE if one of them fails.
            objFunciones.ExecuteSql(strSQL)

            ' An insert that omits numID stores 0, and a second such insert violates the primary
            ' key, so ids must still be supplied and unique.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ControlHorario] ADD  CONSTRAINT [DF_ControlHorario_numID]  DEFAULT ((0)) FOR [numID]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ControlHorario] ADD  CONSTRAINT [DF_ControlHorario_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]")
            ' Only numCdOperario and nHorasTotalDia get defaults besides the key. Every shift
            ' column, including the per-shift hours, stays NULL when an insert leaves it out.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[ControlHorario] ADD  CONSTRAINT [DF_ControlHorario_nHorasTotalDia]  DEFAULT ((0)) FOR [nHorasTotalDia]")

        End If
    End Sub
    ''' <summary>
    ''' Assets listed by year and group, with a purchase price, a current value and a location text.
    ''' numID has no IDENTITY and no default and must be supplied.
    ''' </summary>
    Private Sub CrearEstrategia_Activos()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("Estrategia_Activos")

        If Not bRes Then
            ' strDescripcion allows 250 characters and strLocalizacion 150. With ANSI_WARNINGS ON,
            ' the SQL Server default for client connections, a longer value makes the insert fail
            ' instead of being cut.
            strSQL = "CREATE TABLE [dbo].[Estrategia_Activos](" & vbCrLf & _
                    vbTab & "[numID] [int] NOT NULL," & vbCrLf & _
                    vbTab & "[numAño] [int] NULL," & vbCrLf & _
                    vbTab & "[numCdGrupo] [int] NULL," & vbCrLf & _
                    vbTab & "[strDescripcion] [nvarchar](250) NULL," & vbCrLf & _
                    vbTab & "[numPreCompra] [money] NULL," & vbCrLf & _
                    vbTab & "[numValor] [money] NULL," & vbCrLf & _
                    vbTab & "[strLocalizacion] [nvarchar](150) NULL," & vbCrLf & _
                    " CONSTRAINT [PK_Estrategia_Activos] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "(" & vbCrLf & _
                    vbTab & "[numID] ASC" & vbCrLf & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    ") ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)


            ' The four numeric columns default to 0. strDescripcion and strLocalizacion stay NULL
            ' when omitted.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numAño]  DEFAULT ((0)) FOR [numAño]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numPreCompra]  DEFAULT ((0)) FOR [numPreCompra]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Activos] ADD  CONSTRAINT [DF_Estrategia_Activos_numValor]  DEFAULT ((0)) FOR [numValor]")

        End If
    End Sub
    ''' <summary>
    ''' Yearly plan with one money column per month, Mes1 to Mes12, and a numTotalAnual column.
    ''' Nothing in the schema keeps the total equal to the sum of the months.
    ''' </summary>
    Private Sub CrearEstrategia_Principal()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("Estrategia_Principal")

        If Not bRes Then
            ' Unlike the other monthly tables in this module, these month columns have no num
            ' prefix. Code that reads them by name must use Mes1 to Mes12.
            strSQL = "CREATE TABLE [dbo].[Estrategia_Principal](" & vbCrLf & _
                    vbTab & "                                [numID] [int] NOT NULL," & vbCrLf & _
                    vbTab & "                                [numAño] [int] NULL," & vbCrLf & _
                    vbTab & "                                [sDescripcion] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "                                [Mes1] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes2] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes3] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes4] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes5] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes6] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes7] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes8] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes9] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes10] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes11] [money] NULL," & vbCrLf & _
                    vbTab & "                                [Mes12] [money] NULL," & vbCrLf & _
                    vbTab & "                                [numTotalAnual] [money] NULL," & vbCrLf & _
                    "                                 CONSTRAINT [PK_Estrategia_Principal] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "                                (" & vbCrLf & _
                    vbTab & "                                [numID] ASC" & vbCrLf & _
                    "                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    "                                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' The constraint names use month abbreviations, numEne for Mes1 through numDic for
            ' Mes12, so they do not match the column names. Dropping a default needs the
            ' constraint name, not the column. numAño and sDescripcion get no default here.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numEne]  DEFAULT ((0)) FOR [Mes1]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numFeb]  DEFAULT ((0)) FOR [Mes2]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numMar]  DEFAULT ((0)) FOR [Mes3]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numAbr]  DEFAULT ((0)) FOR [Mes4]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numMay]  DEFAULT ((0)) FOR [Mes5]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numJun]  DEFAULT ((0)) FOR [Mes6]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numJul]  DEFAULT ((0)) FOR [Mes7]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numAgo]  DEFAULT ((0)) FOR [Mes8]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numSep]  DEFAULT ((0)) FOR [Mes9]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numOct]  DEFAULT ((0)) FOR [Mes10]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numNov]  DEFAULT ((0)) FOR [Mes11]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Estrategia_Principal_numDic]  DEFAULT ((0)) FOR [Mes12]")
            ' This constraint name does not contain the table name. Because names are unique per
            ' schema, the ALTER fails if any other object in dbo already uses it.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Principal] ADD  CONSTRAINT [DF_Table_1_numTotalObjetivo]  DEFAULT ((0)) FOR [numTotalAnual]")

        End If
    End Sub
    ''' <summary>
    ''' Guarantees per year, with a description, an amount and notes. Its shape matches
    ''' Estrategia_Tasas, with strGarantia and numImpGarantia in place of the supplier and tax
    ''' amount.
    ''' </summary>
    Private Sub CrearEstrategia_Garantias()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("Estrategia_Garantias")

        If Not bRes Then
            ' numID is the clustered key and has no default, so every insert must give it. Text
            ' longer than 150 or 255 characters is rejected rather than stored.
            strSQL = "CREATE TABLE [dbo].[Estrategia_Garantias](" & vbCrLf & _
                    vbTab & "[numID] [int] NOT NULL," & vbCrLf & _
                    vbTab & "[numAño] [int] NULL," & vbCrLf & _
                    vbTab & "[strGarantia] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "[numImpGarantia] [money] NULL," & vbCrLf & _
                    vbTab & "[strAnotaciones] [nvarchar](255) NULL," & vbCrLf & _
                    " CONSTRAINT [PK_Estrategia_Garantias] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "(" & vbCrLf & _
                    vbTab & "[numID] ASC" & vbCrLf & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    ") ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' Only the year and the amount default to 0. The text columns stay NULL when omitted.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Garantias] ADD  CONSTRAINT [DF_Estrategia_Garantias_numAño]  DEFAULT ((0)) FOR [numAño]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Garantias] ADD  CONSTRAINT [DF_Estrategia_Garantias_numImpGarantia]  DEFAULT ((0)) FOR [numImpGarantia]")

        End If
    End Sub
    ''' <summary>
    ''' Tax amounts per year and supplier, with notes. The structure mirrors Estrategia_Garantias.
    ''' </summary>
    Private Sub CrearEstrategia_Tasas()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("Estrategia_Tasas")

        If Not bRes Then
            strSQL = "CREATE TABLE [dbo].[Estrategia_Tasas](" & vbCrLf & _
                    vbTab & "[numID] [int] NOT NULL," & vbCrLf & _
                    vbTab & "[numAño] [int] NULL," & vbCrLf & _
                    vbTab & "[strProveedor] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "[numImpTasas] [money] NULL," & vbCrLf & _
                    vbTab & "[strAnotaciones] [nvarchar](255) NULL," & vbCrLf & _
                    " CONSTRAINT [PK_Estrategia_Tasas] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "(" & vbCrLf & _
                    vbTab & "[numID] ASC" & vbCrLf & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    ") ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' As in the guarantees table, numID gets no default while numAño and numImpTasas
            ' default to 0.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Tasas] ADD  CONSTRAINT [DF_Estrategia_Tasas_numAño]  DEFAULT ((0)) FOR [numAño]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[Estrategia_Tasas] ADD  CONSTRAINT [DF_Estrategia_Tasas_numImpTasas]  DEFAULT ((0)) FOR [numImpTasas]")

        End If
    End Sub
    ''' <summary>
    ''' Payment lines per operario, each tied to a route sheet number and id, an event, a day and an
    ''' expense group, with an amount, a paid flag and a payment date. No foreign keys are declared,
    ''' so the related ids are stored as plain values that the database does not check.
    ''' </summary>
    Private Sub CrearCRM_GrupoPagos_Operarios()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("CRM_GrupoPagos_Operarios")

        If Not bRes Then
            ' strNumHojaRuta allows at most 12 characters here. fecDia and fFecFechaPago are
            ' smalldatetime, so both keep only minutes.
            strSQL = "CREATE TABLE [dbo].[CRM_GrupoPagos_Operarios](" & vbCrLf & _
                    vbTab & "[numID] [int] NOT NULL," & vbCrLf & _
                    vbTab & "[strNumHojaRuta] [nvarchar](12) NULL," & vbCrLf & _
                    vbTab & "[numIdHojaRuta] [int] NULL," & vbCrLf & _
                    vbTab & "[numIdEvento] [int] NULL," & vbCrLf & _
                    vbTab & "[numCdOperario] [int] NULL," & vbCrLf & _
                    vbTab & "[strOperario] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "[fecDia] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[strEvento] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "[strGrupoGasto] [nvarchar](150) NULL," & vbCrLf & _
                    vbTab & "[nIdGrupoGasto] [int] NULL," & vbCrLf & _
                    vbTab & "[numImporte] [money] NULL," & vbCrLf & _
                    vbTab & "[bolPagado] [bit] NULL," & vbCrLf & _
                    vbTab & "[fFecFechaPago] [smalldatetime] NULL," & vbCrLf & _
                    vbTab & "[strNotas] [nvarchar](250) NULL," & vbCrLf & _
                    " CONSTRAINT [PK_CRM_GrupoPagos_Operarios] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "(" & vbCrLf & _
                    vbTab & "[numID] ASC" & vbCrLf & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    ") ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' The defaults cover the int, money and bit columns except numID. An omitted bolPagado
            ' is stored as 0, meaning false, while fFecFechaPago stays NULL until written.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numIdHojaRuta]  DEFAULT ((0)) FOR [numIdHojaRuta]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_nIdGrupoGasto]  DEFAULT ((0)) FOR [nIdGrupoGasto]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numImporte]  DEFAULT ((0)) FOR [numImporte]")
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_bolPagado]  DEFAULT ((0)) FOR [bolPagado]")
            ' numIdEvento gets its default last. Its position does not matter, since each ALTER
            ' stands alone.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_GrupoPagos_Operarios] ADD  CONSTRAINT [DF_CRM_GrupoPagos_Operarios_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]")

        End If
    End Sub
    ''' <summary>
    ''' Lookup of payment groups keyed by numCdGrupo with a 50-character description. No foreign key
    ''' ties it to nIdGrupoGasto or to any other column in this module.
    ''' </summary>
    Private Sub CrearGruposPagosHR()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("GruposPagosHR")

        If Not bRes Then
            ' The key column here is numCdGrupo rather than a numID column, and it has no
            ' IDENTITY.
            strSQL = "CREATE TABLE [dbo].[GruposPagosHR](" & vbCrLf & _
                    vbTab & "[numCdGrupo] [int] NOT NULL," & vbCrLf & _
                    vbTab & "[strDescripcion] [nvarchar](50) NULL," & vbCrLf & _
                    " CONSTRAINT [PK_GruposPagosHR] PRIMARY KEY CLUSTERED " & vbCrLf & _
                    "(" & vbCrLf & _
                    vbTab & "[numCdGrupo] ASC" & vbCrLf & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & _
                    ") ON [PRIMARY]"
            objFunciones.ExecuteSql(strSQL)

            ' The default on the key means an insert that omits numCdGrupo stores 0. A second such
            ' insert is rejected by the primary key, so codes still need to be supplied and
            ' unique.
            objFunciones.ExecuteSql("ALTER TABLE [dbo].[GruposPagosHR] ADD  CONSTRAINT [DF_GruposPagosHR_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]")

        End If
    End Sub
    ''' <summary>
    ''' Free-text notes for each month of a year, linked to a closing by numIdCierre. No foreign key
    ''' or uniqueness rule on numIdCierre and numAño is declared, so several rows may share the same
    ''' pair.
    ''' </summary>
    Private Sub CrearCierreGastosMensuales_Notas()
        Dim bRes As Boolean
        Dim strSQL As String


        bRes = objFunciones.existeTabla("CierreGastosMensuales_Notas")

        If Not bRes Then
            ' This string relies on implicit line continuation after the & operator, where the
            ' other Subs use an explicit underscore. Both build the same kind of single-line-break
            ' script. TEXTIMAGE_ON is valid only because the month columns are ntext.
            strSQL = "CREATE TABLE [dbo].[CierreGastosMensuales_Notas](" & vbCrLf &
                    vbTab & "[numId] [int] NOT NULL," & vbCrLf &
                    vbTab & "[numIdCierre] [int] NULL," & vbCrLf &
                    vbTab & "[numAño] [int] NULL," & vbCrLf &
                    vbTab & "[txtEnero] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtFebrero] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtMarzo] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtAbril] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtMayo] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtJunio] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtJulio] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtAgosto] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtSeptiembre] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtOctubre] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtNoviembre] [ntext] NULL," & vbCrLf &
                    vbTab & "[txtDiciembre] [ntext] NULL," & vbCrLf &
                    " CONSTRAINT [PK_CierreGastosMensuales_Notas] PRIMARY KEY CLUSTERED " & vbCrLf &
                    "(" & vbCrLf &
                    vbTab & "[numId] ASC" & vbCrLf &
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf &
                    ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' No defaults follow the CREATE. Every column except numId is NULL when an insert
            ' leaves it out, including numIdCierre and numAño.
            objFunciones.ExecuteSql(strSQL)

        End If
    End Sub
End Module
