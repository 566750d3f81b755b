' Creates a set of SQL Server tables in the connected database when they are absent, one private
' routine per table. Every routine follows the same pattern: it asks objFunciones.existeTabla for
' the table name and, only if that returns False, sends a CREATE TABLE statement through
' objFunciones.ExecuteSql, in some cases followed by ALTER TABLE statements that attach zero
' defaults. The routines share no state besides objFunciones and none reads another's table, so
' their relative order does not matter. Running any of them again once its table exists does
' nothing, which lets the whole set run repeatedly against the same database.
Imports Funciones.clsFunciones
Imports System.Data.SqlClient

Partial Module modActuBD

    ''' <summary>
    ''' Builds the Chat table with an integer key, sender and receiver given both as names and as
    ''' numeric IDs, the message body and subject, a read flag and a priority value.
    ''' </summary>
    Private Sub CrearChat()
        Dim existeTabla As Boolean
        Dim strSql As String

        ' The existence check guards the whole block, including the ALTER statements. The defaults
        ' below are therefore only added in the same call that creates the table. If the table
        ' already exists, no column or default is touched.
        existeTabla = objFunciones.existeTabla("Chat")
        If Not existeTabla Then
            ' strMensaje and strAsunto are max-length columns, so SQL Server accepts the
            ' TEXTIMAGE_ON clause here. That clause is rejected on tables with no large-value
            ' columns, which is why most tables below end at ON [PRIMARY]. IGNORE_DUP_KEY = OFF
            ' makes an insert with an existing numID fail instead of being skipped silently.
            strSql = "CREATE TABLE [dbo].[Chat](
	                [numID] [int] NOT NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [strUsuarioEnvia] [nvarchar](50) NULL,
	                [strUsuarioRecibe] [nvarchar](50) NULL,
	                [numIdUsuarioEnvia] [int] NULL,
	                [numIdUsuarioRecibe] [int] NULL,
	                [strMensaje] [varchar](max) NULL,
	                [strAsunto] [nvarchar](max) NULL,
	                [bLeido] [bit] NULL,
	                [bPrioridad] [int] NULL,
                 CONSTRAINT [PK_Chat] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' The table has to exist before any ALTER TABLE below can attach a default to it, so
            ' this statement must run first.
            objFunciones.ExecuteSql(strSql)

            ' The default of 0 on numID only applies when an insert leaves the column out. Because
            ' numID is also the primary key, only one row can hold 0. Any second insert that omits
            ' the ID fails, so callers need to supply their own ID values.
            strSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql)

            ' Default constraint names are unique per schema in SQL Server, not per table. This
            ' name must stay different from the one used on numIdUsuarioRecibe just below, or the
            ' next ALTER fails. The name does not have to match the column it is attached to.
            strSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_numIdUsuarioRecibe1]  DEFAULT ((0)) FOR [numIdUsuarioEnvia]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_numIdUsuarioRecibe]  DEFAULT ((0)) FOR [numIdUsuarioRecibe]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_bLeido]  DEFAULT ((0)) FOR [bLeido]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Chat] ADD  CONSTRAINT [DF_Chat_bPrioridad]  DEFAULT ((0)) FOR [bPrioridad]"
            objFunciones.ExecuteSql(strSql)

        End If
    End Sub

    ''' <summary>
    ''' Builds the Lotes_Eans_Relacion table, where each row ties a lot code and description to an
    ''' article reference, an EAN, two serial number fields, a warehouse code and a quantity.
    ''' </summary>
    Private Sub CrearLotes_Eans_Relacion()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("Lotes_Eans_Relacion")
        If Not existeTabla Then
            ' numCantidad is a single-precision real, so fractional quantities are stored only
            ' approximately. For example, 0.1 comes back as a nearby binary value, and sums over
            ' many rows can drift slightly from exact decimal totals.
            strSql = "CREATE TABLE [dbo].[Lotes_Eans_Relacion](
	                                    [numID] [int] NOT NULL,
	                                    [strLote] [nvarchar](50) NULL,
	                                    [strDescriLote] [nvarchar](255) NULL,
	                                    [strReferencia] [nvarchar](50) NULL,
	                                    [strDescripcion] [nvarchar](255) NULL,
	                                    [strEan] [nvarchar](50) NULL,
	                                    [strNumSerie] [nvarchar](255) NULL,
	                                    [strNumSerieFabrica] [nvarchar](150) NULL,
	                                    [numCdAlmacen] [int] NULL,
	                                    [numCantidad] [real] NULL,
                                     CONSTRAINT [PK_Lotes_Eans_Relacion] PRIMARY KEY CLUSTERED 
                                    (
	                                    [numID] ASC
                                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Lotes_Eans_Relacion] ADD  CONSTRAINT [DF_Lotes_Eans_Relacion_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Lotes_Eans_Relacion] ADD  CONSTRAINT [DF_Lotes_Eans_Relacion_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(strSql)

            ' numCantidad is given a zero default here, like numCdAlmacen, so rows inserted
            ' without a quantity or warehouse read 0 rather than NULL.
            strSql = " ALTER TABLE [dbo].[Lotes_Eans_Relacion] ADD  CONSTRAINT [DF_Lotes_Eans_Relacion_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Builds the ControlAlquiler table, a log of actions: document type and number, user, the
    ''' customer or supplier name, an event text, the action, and three smalldatetime values for the
    ''' record date and a start and end date.
    ''' </summary>
    Private Sub CrearControlAlquiler()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("ControlAlquiler")
        If Not existeTabla Then
            ' smalldatetime keeps precision only to the minute, so seconds passed in are rounded.
            ' The only default added afterwards is on numId, so the other columns stay NULL unless
            ' the insert fills them.
            strSql = "CREATE TABLE [dbo].[ControlAlquiler](
	                    [numId] [int] NOT NULL,
	                    [sTipoDocumento] [nvarchar](50) NULL,
	                    [sNumDocumento] [nvarchar](50) NULL,
	                    [sUsuario] [nvarchar](50) NULL,
	                    [sCliePro] [nvarchar](150) NULL,
	                    [sEvento] [nvarchar](255) NULL,
	                    [fFecha] [smalldatetime] NULL,
	                    [fFechaIni] [smalldatetime] NULL,
	                    [fFechaFin] [smalldatetime] NULL,
	                    [sAccion] [nvarchar](50) NULL,
                     CONSTRAINT [PK_ControlAlquiler] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[ControlAlquiler] ADD  CONSTRAINT [DF_ControlAlquiler_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Builds Disponibilidad_Pre, one row per quoted article, with the quote number, customer,
    ''' notes, article reference and description, date, quoted quantity and the user ID.
    ''' </summary>
    Private Sub CrearDisponibilidad_Pre()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("Disponibilidad_Pre")
        If Not existeTabla Then
            ' strNumPresupuesto is limited to 11 characters. An insert with a longer quote number
            ' is rejected with a truncation error rather than being cut short.
            strSql = "CREATE TABLE [dbo].[Disponibilidad_Pre](
	                [numID] [int] NOT NULL,
	                [strNumPresupuesto] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numPresupuestadas] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Pre] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Pre] ADD  CONSTRAINT [DF_Disponibilidad_Pre_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql)

            ' numPresupuestadas and numIdUsuario default to 0, so a row inserted without them
            ' reads zero quantity and user 0 instead of NULL.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Pre] ADD  CONSTRAINT [DF_Disponibilidad_Pre_numPresupuestadas]  DEFAULT ((0)) FOR [numPresupuestadas]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Pre] ADD  CONSTRAINT [DF_Disponibilidad_Pre_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Builds Disponibilidad_Ped, which has the same shape as Disponibilidad_Pre with strNumPedido
    ''' and numPedidas in place of the quote columns. Its defaults follow the same pattern on numID,
    ''' the quantity and numIdUsuario.
    ''' </summary>
    Private Sub CrearDisponibilidad_Ped()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("Disponibilidad_Ped")
        If Not existeTabla Then
            ' strNumPedido shares the 11-character limit of the other document-number columns in
            ' the Disponibilidad_ tables. Widening one of them does not widen the others.
            strSql = "CREATE TABLE [dbo].[Disponibilidad_Ped](
	                [numID] [int] NOT NULL,
	                [strNumPedido] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numPedidas] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Ped] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Ped] ADD  CONSTRAINT [DF_Disponibilidad_Ped_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Ped] ADD  CONSTRAINT [DF_Disponibilidad_Ped_numPedidas]  DEFAULT ((0)) FOR [numPedidas]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Ped] ADD  CONSTRAINT [DF_Disponibilidad_Ped_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub
    ''' <summary>
    ''' Builds Disponibilidad_Dev with the same layout again, keyed by numID, with a delivery-note
    ''' number strNumAlbaran and the quantity column numDevoluciones.
    ''' </summary>
    Private Sub CrearDisponibilidad_Dev()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("Disponibilidad_Dev")
        If Not existeTabla Then

            strSql = "CREATE TABLE [dbo].[Disponibilidad_Dev](
	                [numID] [int] NOT NULL,
	                [strNumAlbaran] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numDevoluciones] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Dev] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Dev] ADD  CONSTRAINT [DF_Disponibilidad_Dev_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql)

            ' The constraint name carries an extra trailing letter compared with its column. Any
            ' statement that later drops or alters this default has to use the name exactly as
            ' written here.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Dev] ADD  CONSTRAINT [DF_Disponibilidad_Dev_numDevolucioness]  DEFAULT ((0)) FOR [numDevoluciones]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Dev] ADD  CONSTRAINT [DF_Disponibilidad_Dev_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql)
        End If

    End Sub
    ''' <summary>
    ''' Builds Disponibilidad_Alq, which matches Disponibilidad_Dev except that its quantity column
    ''' is numAlquiladas.
    ''' </summary>
    Private Sub CrearDisponibilidad_Alq()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("Disponibilidad_Alq")
        If Not existeTabla Then
            strSql = "CREATE TABLE [dbo].[Disponibilidad_Alq](
	                [numID] [int] NOT NULL,
	                [strNumAlbaran] [nvarchar](11) NULL,
	                [strNomCliente] [nvarchar](150) NULL,
	                [strObserva] [nvarchar](255) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [numAlquiladas] [real] NULL,
	                [numIdUsuario] [int] NULL,
                 CONSTRAINT [PK_Disponibilidad_Alq] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Alq] ADD  CONSTRAINT [DF_Disponibilidad_Alq_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql)

            ' This constraint name lacks the DF_ prefix used by the other defaults in this file.
            ' Code that looks up defaults by that prefix will not find this one.
            strSql = "ALTER TABLE [dbo].[Disponibilidad_Alq] ADD  CONSTRAINT [Disponibilidad_Alq_numAlquiladass]  DEFAULT ((0)) FOR [numAlquiladas]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad_Alq] ADD  CONSTRAINT [DF_Disponibilidad_Alq_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql)
        End If

    End Sub
    ''' <summary>
    ''' Builds the Disponibilidad table, which keeps per-user, per-date figures for each article
    ''' reference. It holds own stock, current stock, and the quoted, ordered, rented, returned and
    ''' available quantities side by side as real columns.
    ''' </summary>
    Private Sub CrearDisponibilidad()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("Disponibilidad")
        If Not existeTabla Then
            ' numStockActual is the only quantity column that gets no default in the ALTER
            ' statements below. A row inserted without it holds NULL there, while every other
            ' quantity column reads 0.
            strSql = "CREATE TABLE [dbo].[Disponibilidad](
	            [numID] [int] NOT NULL,
	            [numIdUsuario] [int] NULL,
	            [fecFecha] [smalldatetime] NULL,
	            [strReferencia] [nvarchar](50) NULL,
	            [strDescripcion] [nvarchar](255) NULL,
	            [numStockPropio] [real] NULL,
	            [numStockActual] [real] NULL,
	            [numPresupuestadas] [real] NULL,
	            [numPedidas] [real] NULL,
	            [numAlquiladas] [real] NULL,
	            [numDevoluciones] [real] NULL,
	            [numDisponibles] [real] NULL,
             CONSTRAINT [PK_Disponibilidad] PRIMARY KEY CLUSTERED 
            (
	            [numID] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numStockPropio]  DEFAULT ((0)) FOR [numStockPropio]"
            objFunciones.ExecuteSql(strSql)

            ' The constraint names on numPresupuestadas and numPedidas use a DF_Table_1 prefix
            ' rather than the table name. Since default names are schema-wide, a second table
            ' using these same names could not be created in the same database.
            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Table_1_Presupuestadas]  DEFAULT ((0)) FOR [numPresupuestadas]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Table_1_Pedidas]  DEFAULT ((0)) FOR [numPedidas]"
            objFunciones.ExecuteSql(strSql)

            ' This default is attached to numAlquiladas even though its name refers to a different
            ' column. Any statement that drops it must use this name.
            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numDevolPend]  DEFAULT ((0)) FOR [numAlquiladas]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numDevoluciones]  DEFAULT ((0)) FOR [numDevoluciones]"
            objFunciones.ExecuteSql(strSql)

            strSql = "ALTER TABLE [dbo].[Disponibilidad] ADD  CONSTRAINT [DF_Disponibilidad_numDisponibles]  DEFAULT ((0)) FOR [numDisponibles]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub
    ''' <summary>
    ''' Builds the OrdenReparacion table, keyed by the text order number strNumOrden rather than an
    ''' integer. It holds the article, serial, warehouse, dates, operator, status, diagnosis, work
    ''' done, invoice, customer, taxable base, a send flag with its date, and the supplier.
    ''' </summary>
    Private Sub CrearOrdenReparacion()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("OrdenReparacion")
        If Not existeTabla Then
            ' Here the defaults on numCdAlmacen, numCdCliente and numCdProveedor are declared
            ' inline, so a single CREATE statement is enough. strNumOrden has no default and is
            ' NOT NULL, so every insert must give a distinct order number of at most 12
            ' characters. strSerie holds a single character.
            strSql = "CREATE TABLE [dbo].[OrdenReparacion](
	                        [strNumOrden] [nvarchar](12) NOT NULL,
	                        [strReferencia] [nvarchar](60) NULL,
	                        [strEan] [nvarchar](50) NULL,
	                        [strNumSerie] [nvarchar](50) NULL,
	                        [strDescripcion] [nvarchar](255) NULL,
	                        [numCdAlmacen] [int] CONSTRAINT [DF_OrdenReparacion_numCdAlmacen]  DEFAULT ((0)),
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
	                        [numCdCliente] [int] CONSTRAINT [DF_OrdenReparacion_numCdCliente]  DEFAULT ((0)),
	                        [strNomCliente] [nvarchar](150) NULL,
	                        [numBaseImponible] [money] NULL,
	                        [bolEnvioSat] [bit] NULL,
	                        [fecEnvioSat] [smalldatetime] NULL,
	                        [numCdProveedor] [int] CONSTRAINT [DF_OrdenReparacion_numCdProveedor]  DEFAULT ((0)),
	                        [strNombrePro] [nvarchar](150) NULL,
                         CONSTRAINT [PK_OrdenReparacion] PRIMARY KEY CLUSTERED 
                        (
	                        [strNumOrden] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]  "
            objFunciones.ExecuteSql(strSql)

        End If
    End Sub

    ''' <summary>
    ''' Builds AgendaPendienteDev, with one row per article line on a delivery note that has an
    ''' expected return date, plus the customer, EAN, quantity and event place, space and name.
    ''' </summary>
    Private Sub CrearAgendaPend()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("AgendaPendienteDev")
        If Not existeTabla Then
            ' Id is NOT NULL with no default, so every insert must provide a unique value.
            ' numCantidad and IdEvento are real with inline zero defaults, so rows inserted
            ' without them read 0.
            strSql = "CREATE TABLE [dbo].[AgendaPendienteDev](
                        [Id] [int] NOT NULL,
	                    [fecPrevistaDevo] [smalldatetime] NULL,
	                    [strNumAlbaran] [nvarchar](50) NULL,
	                    [numCdCliente] [int] NULL,
	                    [strNombre] [nvarchar](150) NULL,
	                    [strReferencia] [nvarchar](50) NULL,
	                    [strEan] [nvarchar](50) NULL,
	                    [strDescripcion] [nvarchar](250) NULL,
	                    [numCantidad] [real] NULL CONSTRAINT [DF_AgendaPendienteDev_numCantidad]  DEFAULT ((0)),
	                    [IdEvento] [real] NULL CONSTRAINT [DF_AgendaPendienteDev_IdEvento]  DEFAULT ((0)),
	                    [strLugar] [nvarchar](150) NULL,
	                    [strNombreEspacio] [nvarchar](150) NULL,
	                    [strNombreEvento] [nvarchar](150) NULL,
                     CONSTRAINT [PK_AgendaPendienteDev] PRIMARY KEY CLUSTERED 
                    (
	                    [Id] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Builds InfoCopiaFTP, which stores a message, a date, a short time text and a seen flag.
    ''' Unlike the other tables in this file, it is created without a primary key.
    ''' </summary>
    Private Sub CrearInfoCopiaFTP()
        Dim strSql As String
        Dim existeTabla As Boolean

        existeTabla = objFunciones.existeTabla("InfoCopiaFTP")
        If Not existeTabla Then
            ' With no primary key and a nullable numID that defaults to 0, duplicate rows are
            ' accepted. strMensaje is nchar(255), so stored text is padded with trailing spaces to
            ' 255 characters and comes back at that length. Hora holds at most five characters.
            strSql = "CREATE TABLE [dbo].[InfoCopiaFTP](
	        [numID] [int] NULL CONSTRAINT [DF_InfoCopiaFTP_numID]  DEFAULT ((0)),
	        [strMensaje] [nchar](255) NULL,
	        [fecFecha] [smalldatetime] NULL,
	        [Hora] [nvarchar](5) NULL,
	        [bolVisto] [bit] NULL CONSTRAINT [DF_InfoCopiaFTP_bolVisto]  DEFAULT ((0))
        ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

        End If
    End Sub


    ''' <summary>
    ''' Builds CRM_Espacios, keyed by numIdEspacio, with name, postal address, contact, email and
    ''' phone details, notes, and a picture.
    ''' </summary>
    Private Sub CrearCRM_Espacios()
        Dim existeTabla As Boolean
        Dim strSql As String

        existeTabla = objFunciones.existeTabla("CRM_Espacios")
        If Not existeTabla Then
            ' imgFoto uses the image type, which is why this table also carries TEXTIMAGE_ON. The
            ' key default's constraint name is used as written, and it must not collide with any
            ' other default name in the schema.
            strSql = "CREATE TABLE [dbo].[CRM_Espacios](
	                [numIdEspacio] [int] NOT NULL CONSTRAINT [DF_Table_1_nuumID]  DEFAULT ((0)),
	                [strEspacio] [nvarchar](255) NULL,
	                [strDireccion] [nvarchar](255) NULL,
	                [strPoblacion] [nvarchar](150) NULL,
	                [strCodPos] [nvarchar](25) NULL,
	                [strProvincia] [nvarchar](150) NULL,
	                [strPais] [nvarchar](50) NULL,
	                [strEmail] [nvarchar](255) NULL,
	                [strContacto] [nvarchar](255) NULL,
	                [strTelContacto] [nvarchar](25) NULL,
	                [strTel] [nvarchar](25) NULL,
	                [strMovil] [nvarchar](25) NULL,
	                [memNotas] [nvarchar](255) NULL,
	                [imgFoto] [image] NULL,
                 CONSTRAINT [PK_CRM_Espacios] PRIMARY KEY CLUSTERED 
                (
	                [numIdEspacio] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

        End If
    End Sub

End Module
