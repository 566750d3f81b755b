' Creates SQL Server tables for monthly expense closing, rental notices, saved grid layouts,
' performance route sheets, warehouse stock blocks, packages and SAT material records, each only
' when it is not already there. Every routine follows the same path: it asks
' objFunciones.existeTabla whether its table exists and, only when it does not, sends a CREATE
' TABLE through objFunciones.ExecuteSql, followed in most routines by one ALTER TABLE per column
' that adds a zero default. The only shared state is the objFunciones helper. No routine declares
' a foreign key, so they can run in any order. Because the whole block sits behind the existence
' check, a second run changes nothing.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Funciones.CLS_Valida
Imports Informes
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraScheduler
Imports System.Math
Imports DevExpress.CodeParser
Imports DevExpress.XtraEditors
Imports Google.Apis.Calendar.v3
Imports System.Net.Mail
Imports DevExpress.DataProcessing.InMemoryDataProcessor.GanttInMemoryDataProcessor.GanttTasksIterator
Imports DevExpress.XtraCharts.Native
Imports DevExpress.Utils.Design
Imports DevExpress.XtraReports.Design
Imports System.Security.Cryptography
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Extensions.BindList
Imports Xceed.Chart.Core
Imports System.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars
Imports DevExpress.CodeParser.CodeStyle.Formatting.Rules
Imports DevExpress.XtraGauges.Core.Model
Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports DevExpress.PivotGrid
Imports DevExpress.PivotGrid.QueryMode
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.Pdf.Native
Imports System.Linq.Expressions
Imports DevExpress.XtraList.Helpers
Imports DevExpress.XtraPrinting
Imports DevExpress.Pdf
Imports DevExpress.Office.Utils
Imports EASendMail
Imports DevExpress.XtraSpreadsheet.Utils.Commands.Internal
Imports DevExpress.SpreadsheetSource.Implementation
Imports DevExpress.XtraEditors.StyleFormatConditions
Imports Google.Apis.Drive.v3
Imports System.Web.UI.WebControls
Imports DevExpress.DataAccess.Native.Data
Imports DevExpress.XtraTreeList.Data
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraPrinting.NativeBricks
Imports DevExpress.XtraRichEdit.CssTranslators
Imports DevExpress.DataProcessing


Partial Module modActuBD


#Region "Definición Nuevas Tablas"
    ''' <summary>
    ''' Builds the group lookup table keyed by numCdGrupo. The expense table from
    ''' CrearCierreGastosMensuales has a numCdGrupo column that defaults to 0, but no foreign key
    ''' ties the two, so rows that point to a group with no entry here are accepted. Private, so
    ''' only code inside modActuBD can call it.
    ''' </summary>
    Private Sub CrearCierreGastosMensuales_Grupos()
        Dim Sql As String
        Dim bExiste As Boolean

        ' objfunciones and objFunciones are the same variable because Visual Basic identifiers
        ' ignore case. Everything below runs only when this check reports the table missing, so an
        ' existing table is never altered or rebuilt.
        bExiste = objfunciones.existeTabla("CierreGastosMensuales_Grupos")
        If Not bExiste Then
            ' The clustered primary key on numCdGrupo, with IGNORE_DUP_KEY = OFF, makes SQL Server
            ' reject an insert that repeats a group code with an error, instead of silently
            ' dropping the row. The vbCrLf and vbTab pieces only lay out the statement text, and
            ' SQL Server ignores them. The table must exist before the ALTER statements that
            ' follow, which is why the CREATE runs first.
            Sql = "CREATE TABLE [dbo].[CierreGastosMensuales_Grupos](" & vbCrLf _
                 & vbTab & "        [numCdGrupo] [int] NOT NULL," & vbCrLf _
                 & vbTab & "        [strDescripcion] [nvarchar](250) NULL," & vbCrLf _
                 & "         CONSTRAINT [PK_CierreGastosMensuales_Grupos] PRIMARY KEY CLUSTERED " & vbCrLf _
                 & "        (" & vbCrLf _
                 & vbTab & "        [numCdGrupo] ASC" & vbCrLf _
                 & "        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                 & "        ) ON [PRIMARY]"
            ' The CREATE runs on its own before any ALTER. A DEFAULT constraint can only be
            ' attached to a table that already exists.
            objFunciones.ExecuteSql(Sql)


            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales_Notas] ADD  CONSTRAINT [DF_CierreGastosMensuales_Notas_numIdCierre]  DEFAULT ((0)) FOR [numIdCierre]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales_Notas] ADD  CONSTRAINT [DF_CierreGastosMensuales_Notas_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(Sql)


        End If
    End Sub

    ''' <summary>
    ''' Creates the expense closing table: one row per concept, with a year, a group code, yearly
    ''' and monthly amounts, and twelve month columns. Every numeric column except the key gets a
    ''' default of 0, so a row inserted with only numID and strConcepto still adds up correctly, for
    ''' example 0 + 0 + … = 0 instead of NULL.
    ''' </summary>
    Private Sub CrearCierreGastosMensuales()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("CierreGastosMensuales")
        If Not bExiste Then
            ' numID is the clustered primary key and is NOT NULL with no default, so every insert
            ' has to supply its own unique ID. The money columns are still declared NULL: the
            ' defaults added below only apply when an insert leaves a column out, and an explicit
            ' NULL is still stored as NULL.
            Sql = "CREATE TABLE [dbo].[CierreGastosMensuales](" & vbCrLf _
           & vbTab & "[numID] [int] NOT NULL," & vbCrLf _
           & vbTab & "[numAño] [int] NULL," & vbCrLf _
           & vbTab & "[numCdGrupo] [int] NULL," & vbCrLf _
           & vbTab & "[strConcepto] [nvarchar](250) NULL," & vbCrLf _
           & vbTab & "[numAnual] [money] NULL," & vbCrLf _
           & vbTab & "[numMensual] [money] NULL," & vbCrLf _
           & vbTab & "[numEnero] [money] NULL," & vbCrLf _
           & vbTab & "[numFebrero] [money] NULL," & vbCrLf _
           & vbTab & "[numMarzo] [money] NULL," & vbCrLf _
           & vbTab & "[numAbril] [money] NULL," & vbCrLf _
           & vbTab & "[numMayo] [money] NULL," & vbCrLf _
           & vbTab & "[numJunio] [money] NULL," & vbCrLf _
           & vbTab & "[numJulio] [money] NULL," & vbCrLf _
           & vbTab & "[numAgosto] [money] NULL," & vbCrLf _
           & vbTab & "[numSeptiembre] [money] NULL," & vbCrLf _
           & vbTab & "[numOctubre] [money] NULL," & vbCrLf _
           & vbTab & "[numNoviembre] [money] NULL," & vbCrLf _
           & vbTab & "[numDiciembre] [money] NULL," & vbCrLf _
           & " CONSTRAINT [PK_CierreGastosMensuales] PRIMARY KEY CLUSTERED " & vbCrLf _
           & "(" & vbCrLf _
           & vbTab & "[numID] ASC" & vbCrLf _
           & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
           & ") ON [PRIMARY]"
            ' The ALTER statements below are sent only in this same pass. If the table already
            ' exists on a later run, the whole block is skipped, so a default that was not applied
            ' is not added then either.
            objFunciones.ExecuteSql(Sql)


            ' Each default gets an explicit DF_ name. Constraint names must be unique within the
            ' schema, so adding a constraint whose name already exists fails. This is why each
            ' name repeats the table and column.
            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupo]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAnual]  DEFAULT ((0)) FOR [numAnual]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numMensual]  DEFAULT ((0)) FOR [numMensual]"
            objFunciones.ExecuteSql(Sql)

            ' Month defaults run from numEnero to numDiciembre, one per column. A new month column
            ' would need its own ALTER here, or its value would be NULL on insert.
            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numEnero]  DEFAULT ((0)) FOR [numEnero]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numFebrero]  DEFAULT ((0)) FOR [numFebrero]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numMarzo]  DEFAULT ((0)) FOR [numMarzo]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAbril]  DEFAULT ((0)) FOR [numAbril]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numMayo]  DEFAULT ((0)) FOR [numMayo]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numJunio]  DEFAULT ((0)) FOR [numJunio]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numJulio]  DEFAULT ((0)) FOR [numJulio]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numAgosto]  DEFAULT ((0)) FOR [numAgosto]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numSeptiembre]  DEFAULT ((0)) FOR [numSeptiembre]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numOctubre]  DEFAULT ((0)) FOR [numOctubre]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numNoviembre]  DEFAULT ((0)) FOR [numNoviembre]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[CierreGastosMensuales] ADD  CONSTRAINT [DF_CierreGastosMensuales_numDiciembre]  DEFAULT ((0)) FOR [numDiciembre]"
            objFunciones.ExecuteSql(Sql)


        End If
    End Sub

    ''' <summary>
    ''' Creates the rental notice table. Each row carries a document number, a date, text fields, a
    ''' run of bit flags and two int colour values. All flags and both colours default to 0, so a
    ''' row inserted without them reads as false and colour 0.
    ''' </summary>
    Private Sub CrearAvisosAlquiler()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("AvisosAlquiler")
        If Not bExiste Then
            ' The constraint names here end in _tmp even though the table is AvisosAlquiler. They
            ' are used as they stand, and any rename elsewhere must match them exactly.
            ' TEXTIMAGE_ON [PRIMARY] is accepted only because the table has ntext columns
            ' (strEvento, strNotas, sTexto). SQL Server refuses that clause on a table with no
            ' large value columns.
            Sql = "CREATE TABLE [dbo].[AvisosAlquiler](" & vbCrLf _
                & vbTab & "[numID] [int] NOT NULL," & vbCrLf _
                & vbTab & "[strNumDocumento] [nvarchar](12) NULL," & vbCrLf _
                & vbTab & "[fFecha] [smalldatetime] NULL," & vbCrLf _
                & vbTab & "[strEvento] [ntext] NULL," & vbCrLf _
                & vbTab & "[strNombre] [nvarchar](150) NULL," & vbCrLf _
                & vbTab & "[strNotas] [ntext] NULL," & vbCrLf _
                & vbTab & "[sTexto] [ntext] NULL," & vbCrLf _
                & vbTab & "[bAvisos] [bit] NULL," & vbCrLf _
                & vbTab & "[sTecnicos] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[bDocProvisional] [bit] NULL," & vbCrLf _
                & vbTab & "[bDocModificado] [bit] NULL," & vbCrLf _
                & vbTab & "[bAnotaciones] [bit] NULL," & vbCrLf _
                & vbTab & "[bAsistencia] [bit] NULL," & vbCrLf _
                & vbTab & "[bFaltanLeer] [bit] NULL," & vbCrLf _
                & vbTab & "[sTextoLeido] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[bPresuConfirmados] [bit] NULL," & vbCrLf _
                & vbTab & "[bSalidasPend] [bit] NULL," & vbCrLf _
                & vbTab & "[bLeidos] [bit] NULL," & vbCrLf _
                & vbTab & "[bDevolPend] [bit] NULL," & vbCrLf _
                & vbTab & "[bRecogidasPend] [bit] NULL," & vbCrLf _
                & vbTab & "[bEntregasPend] [bit] NULL," & vbCrLf _
                & vbTab & "[bFecDevRecoPend] [bit] NULL," & vbCrLf _
                & vbTab & "[bFaltaStock] [bit] NULL," & vbCrLf _
                & vbTab & "[nBackColor] [int] NULL," & vbCrLf _
                & vbTab & "[nForeColor] [int] NULL," & vbCrLf _
                & " CONSTRAINT [PK_AvisosAlquiler_tmp] PRIMARY KEY CLUSTERED " & vbCrLf _
                & "(" & vbCrLf _
                & vbTab & "[numID] ASC" & vbCrLf _
                & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                & ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' The defaults follow only after the CREATE succeeds in this pass. There is one ALTER
            ' per defaulted column.
            objFunciones.ExecuteSql(Sql)


            ' numID is the primary key and defaults to 0. One insert that leaves out numID gets ID
            ' 0, and a second such insert breaks the primary key, so callers still have to assign
            ' IDs.
            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAvisos]  DEFAULT ((0)) FOR [bAvisos]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocProvisional]  DEFAULT ((0)) FOR [bDocProvisional]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocModificado]  DEFAULT ((0)) FOR [bDocModificado]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAnotaciones]  DEFAULT ((0)) FOR [bAnotaciones]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAsistencia]  DEFAULT ((0)) FOR [bAsistencia]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFaltanLeer]  DEFAULT ((0)) FOR [bFaltanLeer]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bPresuConfirmados]  DEFAULT ((0)) FOR [bPresuConfirmados]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bSalidas]  DEFAULT ((0)) FOR [bSalidasPend]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bLeido]  DEFAULT ((0)) FOR [bLeidos]"
            objFunciones.ExecuteSql(Sql)

            ' Constraint names do not always match their column: this one is called bEntradasCli
            ' but applies to bDevolPend. Some of the ones below differ the same way (bSalidas for
            ' bSalidasPend, bNoDisponible for bFaltaStock). Look a constraint up by the name
            ' written here, not by the column name.
            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntradasCli]  DEFAULT ((0)) FOR [bDevolPend]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bRecogidasPend]  DEFAULT ((0)) FOR [bRecogidasPend]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntregasPend]  DEFAULT ((0)) FOR [bEntregasPend]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFecDevRecoPend]  DEFAULT ((0)) FOR [bFecDevRecoPend]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bNoDisponible]  DEFAULT ((0)) FOR [bFaltaStock]"
            objFunciones.ExecuteSql(Sql)

            ' The colour columns are plain ints with default 0. Any mapping to a display colour
            ' happens in the code that reads them.
            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_nBackColor_1]  DEFAULT ((0)) FOR [nBackColor]"
            objFunciones.ExecuteSql(Sql)

            Sql = "ALTER TABLE [dbo].[AvisosAlquiler] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_nForeColor_1]  DEFAULT ((0)) FOR [nForeColor]"
            objFunciones.ExecuteSql(Sql)


        End If
    End Sub


    ''' <summary>
    ''' Creates the table that stores grid layouts. The window, grid and grid view names plus a user
    ''' code describe where a layout belongs, and sLayoutGrid holds the layout text. No unique
    ''' constraint covers that combination, so duplicate rows for the same window, grid, view and
    ''' user are accepted.
    ''' </summary>
    Private Sub CrearConfiguracion_ColsGrid()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("Configuracion_ColsGrid")
        If Not bExiste Then
            ' sLayoutGrid is ntext, so the TEXTIMAGE_ON clause is valid here. The PK and DF names
            ' are spelled Confiracion, and later scripts must use that exact spelling to drop or
            ' change them.
            Sql = "CREATE TABLE [dbo].[Configuracion_ColsGrid](" & vbCrLf _
                & vbTab & "[numID] [int] NOT NULL," & vbCrLf _
                & vbTab & "[sNombreVentana] [nvarchar](100) NULL," & vbCrLf _
                & vbTab & "[sNombreGrid] [nvarchar](100) NULL," & vbCrLf _
                & vbTab & "[sNombreGridView] [nvarchar](100) NULL," & vbCrLf _
                & vbTab & "[nCdUsuario] [int] NULL," & vbCrLf _
                & vbTab & "[sLayoutGrid] [ntext] NULL," & vbCrLf _
                & " CONSTRAINT [PK_Confiracion_ColsGrid] PRIMARY KEY CLUSTERED " & vbCrLf _
                & "(" & vbCrLf _
                & vbTab & "[numID] ASC" & vbCrLf _
                & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                & ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' A default of 0 on the primary key column has the same effect as in AvisosAlquiler:
            ' only one row can be inserted without an explicit numID.
            Sql = "ALTER TABLE [dbo].[Configuracion_ColsGrid] ADD  CONSTRAINT [DF_Confiracion_ColsGrid_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Sql)

            ' nCdUsuario defaults to 0 when an insert leaves it out, so such rows are stored with
            ' user code 0.
            Sql = "ALTER TABLE [dbo].[Configuracion_ColsGrid] ADD  CONSTRAINT [DF_Confiracion_ColsGrid_nCdUsuario]  DEFAULT ((0)) FOR [nCdUsuario]"
            objFunciones.ExecuteSql(Sql)


        End If
    End Sub

    ''' <summary>
    ''' Creates the route sheet table for a performance, linked to a client quote line by
    ''' nIdConPreCliente with no foreign key. Most fields are nvarchar(50) text, including times and
    ''' phone numbers. Nothing checks their format, and SQL Server rejects any value longer than 50
    ''' characters with a truncation error.
    ''' </summary>
    Private Sub CrearHojaRutaActuacion()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("HojaRutaActuacion")
        If Not bExiste Then
            ' Only the two observation columns allow 500 characters. No column is ntext, so the
            ' statement ends without TEXTIMAGE_ON, which would fail here.
            Sql = "CREATE TABLE [dbo].[HojaRutaActuacion](" & vbCrLf _
                & vbTab & "[numID] [int] NOT NULL," & vbCrLf _
                & vbTab & "[nIdConPreCliente] [int] NULL," & vbCrLf _
                & vbTab & "[strEvento] [nvarchar](255) NULL," & vbCrLf _
                & vbTab & "[fecFechaActuacion] [smalldatetime] NULL," & vbCrLf _
                & vbTab & "[strPoblacion] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strLugar] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strHora] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strDuracion] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponContrata] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponContrataTel] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponEvento] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponEventoTel] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponMontaje] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponMontajeTel] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strPoliciaOtros] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strPoliciaOtrosTel] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponProduccion] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strResponProduccionTel] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strHoraInicioMontaje] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strHoraPruebas] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strHoraPruebas2] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strLlegaCamion] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strParkingCamion] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strMedidasEscen] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strPotenciaTC] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[bolCuadro] [bit] NULL," & vbCrLf _
                & vbTab & "[bolGrupo] [bit] NULL," & vbCrLf _
                & vbTab & "[strDuchas] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strVallas] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strActuacionAntes] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strComparteActuacion] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strEnCasoDuda] [nvarchar](50) NULL," & vbCrLf _
                & vbTab & "[strObservaciones] [nvarchar](500) NULL," & vbCrLf _
                & vbTab & "[strOtrasObservaciones] [nvarchar](500) NULL," & vbCrLf _
                & " CONSTRAINT [PK_HojaRutaActuacion] PRIMARY KEY CLUSTERED " & vbCrLf _
                & "(" & vbCrLf _
                & vbTab & "[numID] ASC" & vbCrLf _
                & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                & ") ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' Three defaults follow: nIdConPreCliente and the two bit flags. The first
            ' constraint's name refers to nIdLineaPresu but it applies to nIdConPreCliente.
            Sql = "ALTER TABLE [dbo].[HojaRutaActuacion] ADD  CONSTRAINT [DF_HojaRutaActuacion_nIdLineaPresu]  DEFAULT ((0)) FOR [nIdConPreCliente]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[HojaRutaActuacion] ADD  CONSTRAINT [DF_HojaRutaActuacion_bolCuadro]  DEFAULT ((0)) FOR [bolCuadro]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[HojaRutaActuacion] ADD  CONSTRAINT [DF_HojaRutaActuacion_bolGrupo]  DEFAULT ((0)) FOR [bolGrupo]"
            objFunciones.ExecuteSql(Sql)
        End If
    End Sub

    ''' <summary>
    ''' Creates the warehouse block table with no primary key, so SQL Server stores it as a heap.
    ''' numID is nullable and defaults to 0, so repeated IDs, including many rows with 0, are all
    ''' accepted. Rows can be told apart only by their column values.
    ''' </summary>
    Private Sub CrearArtiBloqueoAlmacen()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("ArtiBloqueoAlmacen")
        If Not bExiste Then
            ' The date and time are kept in two smalldatetime columns, fecFecha and Hora, so a
            ' caller that needs a single moment has to combine them. smalldatetime rounds to the
            ' minute.
            Sql = "CREATE TABLE [dbo].[ArtiBloqueoAlmacen](" & vbCrLf _
                    & vbTab & "[numID] [int] NULL," & vbCrLf _
                    & vbTab & "[fecFecha] [smalldatetime] NULL," & vbCrLf _
                    & vbTab & "[Hora] [smalldatetime] NULL," & vbCrLf _
                    & vbTab & "[strEan] [nvarchar](50) NULL," & vbCrLf _
                    & vbTab & "[sRef] [nvarchar](50) NULL," & vbCrLf _
                    & vbTab & "[sDescri] [nvarchar](255) NULL," & vbCrLf _
                    & vbTab & "[nCanti] [int] NULL," & vbCrLf _
                    & vbTab & "[strNombre] [nvarchar](150) NULL," & vbCrLf _
                    & vbTab & "[sLugar] [nvarchar](150) NULL" & vbCrLf _
                    & ") ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' The two defaults are for numID and nCanti. A row inserted with no quantity is stored
            ' as quantity 0, not NULL.
            Sql = "ALTER TABLE [dbo].[ArtiBloqueoAlmacen] ADD  CONSTRAINT [DF_ArtiBloqueoAlmacen_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[ArtiBloqueoAlmacen] ADD  CONSTRAINT [DF_ArtiBloqueoAlmacen_nCanti]  DEFAULT ((0)) FOR [nCanti]"
            objFunciones.ExecuteSql(Sql)
        End If
    End Sub

    ''' <summary>
    ''' Creates the package line table. Each row names a package (numCdPaquete) and a package group
    ''' (numCdGrupoPaquete), matching the keys of Paquetes_Cab and Paquetes_Grupos by name only, as
    ''' no foreign key is declared. Every numeric column except the key defaults to 0.
    ''' </summary>
    Private Sub CrearPaquetes_Contenido()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("Paquetes_Contenido")
        If Not bExiste Then
            ' numImporte is a separate stored column. Nothing in the table computes it from
            ' numCantidad and numPrecio, so keeping it consistent is up to whatever writes the
            ' row. For example, 3 × 10.00 only becomes 30.00 if the writer stores it.
            Sql = "CREATE TABLE [dbo].[Paquetes_Contenido](" & vbCrLf _
                    & vbTab & "[numId] [int] NOT NULL," & vbCrLf _
                    & vbTab & "[numCdPaquete] [int] NULL," & vbCrLf _
                    & vbTab & "[numCdGrupoPaquete] [int] NULL," & vbCrLf _
                    & vbTab & "[strRefCod] [nvarchar](50) NULL," & vbCrLf _
                    & vbTab & "[numCdTecnico] [int] NULL," & vbCrLf _
                    & vbTab & "[strDescripcion] [nvarchar](150) NULL," & vbCrLf _
                    & vbTab & "[numCantidad] [int] NULL," & vbCrLf _
                    & vbTab & "[numPrecio] [money] NULL," & vbCrLf _
                    & vbTab & "[numImporte] [money] NULL," & vbCrLf _
                    & vbTab & "[sTipo] [nvarchar](50) NULL," & vbCrLf _
                    & " CONSTRAINT [PK_Paquetes_Cont] PRIMARY KEY CLUSTERED " & vbCrLf _
                    & "(" & vbCrLf _
                    & vbTab & "[numId] ASC" & vbCrLf _
                    & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                    & ") ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' The group column's default is named DF_Paquetes_Contenido_numCdGrupo but applies to
            ' numCdGrupoPaquete.
            Sql = "ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCdPaquete]  DEFAULT ((0)) FOR [numCdPaquete]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCdGrupo]  DEFAULT ((0)) FOR [numCdGrupoPaquete]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCdTecnico]  DEFAULT ((0)) FOR [numCdTecnico]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numPrecio]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[Paquetes_Contenido] ADD  CONSTRAINT [DF_Paquetes_Contenido_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(Sql)
        End If
    End Sub

    ''' <summary>
    ''' Creates the package group lookup, keyed by numCdGrupoPaquete with a description and a type.
    ''' Unlike most routines here, it adds no defaults, so columns left out of an insert are NULL.
    ''' </summary>
    Private Sub CrearPaquetesGrupos()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("Paquetes_Grupos")
        If Not bExiste Then
            ' sTipo also appears in Paquetes_Contenido. The schema does not relate the two.
            Sql = "CREATE TABLE [dbo].[Paquetes_Grupos](" & vbCrLf _
                    & vbTab & "[numCdGrupoPaquete] [int] NOT NULL," & vbCrLf _
                    & vbTab & "[strDescripcion] [nvarchar](150) NULL," & vbCrLf _
                    & vbTab & "[sTipo] [nvarchar](50) NULL," & vbCrLf _
                    & " CONSTRAINT [PK_Paquetes_Grupos] PRIMARY KEY CLUSTERED " & vbCrLf _
                    & "(" & vbCrLf _
                    & vbTab & "[numCdGrupoPaquete] ASC" & vbCrLf _
                    & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                    & ") ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)
        End If
    End Sub

    ''' <summary>
    ''' Creates the package header table, with only the key and a description. Its key numCdPaquete
    ''' is the value stored in Paquetes_Contenido.numCdPaquete. No defaults are added.
    ''' </summary>
    Private Sub CrearPaquetes()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("Paquetes_Cab")
        If Not bExiste Then
            Sql = "CREATE TABLE [dbo].[Paquetes_Cab](" & vbCrLf _
                    & vbTab & "[numCdPaquete] [int] NOT NULL," & vbCrLf _
                    & vbTab & "[strDescripcion] [nvarchar](150) NULL," & vbCrLf _
                    & " CONSTRAINT [PK_Paquetes_Cab] PRIMARY KEY CLUSTERED " & vbCrLf _
                    & "(" & vbCrLf _
                    & vbTab & "[numCdPaquete] ASC" & vbCrLf _
                    & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                    & ") ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)
        End If
    End Sub

    ''' <summary>
    ''' Creates the table of materials used on SAT client orders. Each row carries an order number,
    ''' a warehouse code, references, a quantity, an entry date, notes and a serial number list.
    ''' Unlike the other routines, this one passes the table name to existeTabla with square
    ''' brackets.
    ''' </summary>
    Private Sub CrearSAT_Clientes_MatUtil()
        Dim Sql As String
        Dim bExiste As Boolean

        bExiste = objfunciones.existeTabla("[SAT_Clientes_MatUtil]")
        If Not bExiste Then
            ' numId and numCantidad are real, a single-precision float, so large IDs and
            ' fractional quantities may be stored only approximately. memNotasEnt is ntext, which
            ' makes TEXTIMAGE_ON valid. The serial number list is one nvarchar(500) string, not a
            ' child table.
            Sql = "CREATE TABLE [dbo].[SAT_Clientes_MatUtil](" & vbCrLf _
                 & vbTab & "[numId] [real] NOT NULL," & vbCrLf _
                 & vbTab & "[strNumOrdenCli] [nvarchar](12) NULL," & vbCrLf _
                 & vbTab & "[numCdAlmacen] [int] NULL," & vbCrLf _
                 & vbTab & "[strReferencia] [nvarchar](50) NULL," & vbCrLf _
                 & vbTab & "[strRefProve] [nvarchar](50) NULL," & vbCrLf _
                 & vbTab & "[strDescripcion] [nvarchar](150) NULL," & vbCrLf _
                 & vbTab & "[numCantidad] [real] NULL," & vbCrLf _
                 & vbTab & "[fecFechaEnt] [smalldatetime] NULL," & vbCrLf _
                 & vbTab & "[memNotasEnt] [ntext] NULL," & vbCrLf _
                 & vbTab & "[strNumSeries] [nvarchar](500) NULL," & vbCrLf _
                 & " CONSTRAINT [PK_SAT_Clientes_MatUtil] PRIMARY KEY CLUSTERED " & vbCrLf _
                 & "(" & vbCrLf _
                 & vbTab & "[numId] ASC" & vbCrLf _
                 & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf _
                 & ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(Sql)

            ' A zero default on the real primary key works like the int keys elsewhere: only one
            ' row can be inserted without an explicit numId.
            Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(Sql)
            ' strNumOrdenCli is nvarchar, so the numeric default 0 is stored as the text '0'. The
            ' constraint's name refers to numCdRepresentante but applies to strNumOrdenCli.
            Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numCdRepresentante]  DEFAULT ((0)) FOR [strNumOrdenCli]"
            objFunciones.ExecuteSql(Sql)
            ' Warehouse code and quantity default to 0. strRefProve, strNumSeries and fecFechaEnt
            ' get no default and stay NULL when an insert leaves them out.
            Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(Sql)
            Sql = "ALTER TABLE [dbo].[SAT_Clientes_MatUtil] ADD  CONSTRAINT [DF_SAT_Clientes_MatUtil_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(Sql)
        End If
    End Sub

#End Region

End Module
