' Creates a set of SQL Server tables on demand, one private routine per table, all following the
' same pattern. Each routine asks objFunciones.existeTabla whether its table is there and, only
' when the answer is False, sends a CREATE TABLE statement through objFunciones.ExecuteSql. It
' then sends one ALTER TABLE per column that should default to zero. The single local string
' Cadena is overwritten and executed statement by statement, so the CREATE must run before any
' ALTER that names the table. The routines share no state beyond objFunciones and do not depend on
' each other, so they can run in any order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.CodeParser
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports Funciones.clases
Imports System.Net.Mail

Partial Module modActuBD

    ''' <summary>
    ''' Builds the CRM_CheckList table when it is absent: an int key, an event id, a description of
    ''' up to 100 characters, a checklist id and a bit flag, with the three numeric/bit columns and
    ''' the key defaulting to zero.
    ''' </summary>
    Private Sub CrearCRM_CheckList()
        Dim Cadena As String
        ' The guard covers only the table itself; once the table exists, none of the ALTER
        ' statements below run again, so a default added to this routine later will not reach
        ' databases where the table already exists.
        Dim Existe As Boolean = objFunciones.existeTabla("[CRM_CheckList]")

        ' Comparing to False means any True result skips the whole block, leaving an existing
        ' table and its data untouched.
        If Existe = False Then
            ' The multi-line literal keeps its line breaks and tab indentation, which SQL Server
            ' treats as ordinary whitespace. IGNORE_DUP_KEY = OFF makes an insert with an existing
            ' numID fail with an error instead of being silently dropped.
            Cadena = "CREATE TABLE [dbo].[CRM_CheckList](
	                [numID] [int] NOT NULL,
	                [nIdEvento] [int] NULL,
	                [sDescripcionCL] [nvarchar](100) NULL,
	                [nIdChecList] [int] NULL,
	                [bIdChecList] [bit] NULL,
                 CONSTRAINT [PK_CRM_CheckList] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            ' The table must exist before the default constraints below can be attached to its
            ' columns.
            objFunciones.ExecuteSql(Cadena)

            ' numID is NOT NULL and the primary key, so this zero default lets an insert omit it,
            ' but only one row can hold 0; a second insert that relies on the default is rejected
            ' as a duplicate key.
            Cadena = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_nIdEvento]  DEFAULT ((0)) FOR [nIdEvento]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_nIdChecList]  DEFAULT ((0)) FOR [nIdChecList]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_CheckList] ADD  CONSTRAINT [DF_CRM_CheckList_bIdChecList]  DEFAULT ((0)) FOR [bIdChecList]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds CategoriasAyto_Hucha, a ledger-style table with origin and destination document
    ''' numbers, amounts, debit and credit columns and the user name. All money columns and the
    ''' client code default to zero.
    ''' </summary>
    Private Sub CrearCategoriasAyto_Hucha()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("[CategoriasAyto_Hucha]")

        If Existe = False Then
            ' money stores a fixed four decimal places, so an amount such as 1234567.89 in numDebe
            ' is kept exactly, unlike the real columns used by several other tables here. The
            ' document number columns accept at most 12 characters; longer values are rejected by
            ' default.
            Cadena = "CREATE TABLE [dbo].[CategoriasAyto_Hucha](
	                            [numId] [int] NOT NULL,
	                            [numCdCliente] [int] NULL,
	                            [strNumPreOrigen] [nvarchar](12) NULL,
	                            [numBiOrigen] [money] NULL,
	                            [strCategoria] [nvarchar](150) NULL,
	                            [strEvento] [nvarchar](150) NULL,
	                            [strNumPreDestino] [nvarchar](12) NULL,
	                            [numBiDestino] [money] NULL,
	                            [numDebe] [money] NULL,
	                            [numHaber] [money] NULL,
	                            [strUsuario] [nvarchar](50) NULL,
                             CONSTRAINT [PK_CategoriasAyto_Hucha] PRIMARY KEY CLUSTERED 
                            (
	                            [numId] ASC
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY]"

            ' Sends the table definition; every ALTER that follows refers to this table by name
            ' and depends on it.
            objFunciones.ExecuteSql(Cadena)

            ' Each default constraint name starts with the table name because constraint names
            ' must be unique within the schema, not just within one table; a new default needs a
            ' name not used anywhere else.
            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Hucha] ADD  CONSTRAINT [DF_CategoriasAyto_Hucha_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Hucha] ADD  CONSTRAINT [DF_CategoriasAyto_Hucha_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Hucha] ADD  CONSTRAINT [DF_CategoriasAyto_Hucha_numBiOrigen]  DEFAULT ((0)) FOR [numBiOrigen]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Hucha] ADD  CONSTRAINT [DF_CategoriasAyto_Hucha_numBiDestino]  DEFAULT ((0)) FOR [numBiDestino]"
            objFunciones.ExecuteSql(Cadena)

            ' numDebe and numHaber both default to zero, so a row inserted with only one side
            ' filled in still has a 0 on the other side rather than NULL, and sums over either
            ' column do not skip it.
            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Hucha] ADD  CONSTRAINT [DF_CategoriasAyto_Hucha_numDebe]  DEFAULT ((0)) FOR [numDebe]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Hucha] ADD  CONSTRAINT [DF_CategoriasAyto_Hucha_numHaber]  DEFAULT ((0)) FOR [numHaber]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds CategoriasAyto_Detall, the smallest table in this group, with just a key, a client
    ''' code and a category name of up to 150 characters; the key and client code default to zero.
    ''' </summary>
    Private Sub CrearCategoriasAyto_Detall()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("[CategoriasAyto_Detall]")

        If Existe = False Then
            ' strCategoria has the same nvarchar(150) length used for strCategoria in
            ' CategoriasAyto and CategoriasAyto_Hucha, so a value that fits one of these columns
            ' fits the others.
            Cadena = "CREATE TABLE [dbo].[CategoriasAyto_Detall](
	                [numId] [int] NOT NULL,
	                [numCdCliente] [int] NULL,
	                [strCategoria] [nvarchar](150) NULL,
                 CONSTRAINT [PK_CategoriasAyto_Detall] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(Cadena)

            ' This default makes numId optional on insert, subject to the same single-zero-row
            ' limit imposed by the primary key.
            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Detall] ADD  CONSTRAINT [DF_CategoriasAyto_Detall_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto_Detall] ADD  CONSTRAINT [DF_CategoriasAyto_Detall_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds CategoriasAyto, which holds per-category line items with reference, description,
    ''' quantity, two expense percentages, price, amount and a bit flag. Every numeric and bit
    ''' column, plus the key and client code, defaults to zero.
    ''' </summary>
    Private Sub CrearCategoriasAyto()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("[CategoriasAyto]")

        If Existe = False Then
            ' real is a 4-byte floating type with about seven significant digits, so large values
            ' lose cents: 1234567.89 stored in numImporte comes back as 1234567.875. Code reading
            ' these columns receives Single values, not Decimal.
            Cadena = "CREATE TABLE [dbo].[CategoriasAyto](
	                [numId] [int] NOT NULL,
	                [numCdCliente] [int] NULL,
	                [strCategoria] [nvarchar](150) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](250) NULL,
	                [numCantidad] [real] NULL,
	                [nPorGastos1] [real] NULL,
	                [nPorGastos2] [real] NULL,
	                [numPrecio] [real] NULL,
	                [numImporte] [real] NULL,
	                [bMediosHumanos] [bit] NULL,
                 CONSTRAINT [PK_CategoriasAyto] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            ' Runs the CREATE before the eight default constraints below, which all target this
            ' table.
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(Cadena)

            ' The column is declared as numCdCliente; the lower-case l in the constraint name does
            ' not matter because the FOR clause is what names the column.
            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_numCdcliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_nPorGastos1]  DEFAULT ((0)) FOR [nPorGastos1]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_nPorGastos2]  DEFAULT ((0)) FOR [nPorGastos2]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_numPrecio]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(Cadena)

            ' A bit default of 0 means rows inserted without bMediosHumanos read as False rather
            ' than NULL.
            Cadena = "ALTER TABLE [dbo].[CategoriasAyto] ADD  CONSTRAINT [DF_CategoriasAyto_bMediosHumanos]  DEFAULT ((0)) FOR [bMediosHumanos]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds Disponibilidad_Incid, a table keyed by numID that records a user, item reference and
    ''' description, warehouse id, quantity, document type and number, a two-character code and
    ''' several smalldatetime values. Only the key, warehouse id and quantity get zero defaults;
    ''' every other column stays NULL unless supplied.
    ''' </summary>
    Private Sub CrearDisponibilidad_Incid()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("[Disponibilidad_Incid]")

        If Existe = False Then

            ' smalldatetime keeps minutes only: seconds of 29.998 or less round down and 29.999 or
            ' more round up, so 10:15:29 is stored as 10:15 and 10:15:30 as 10:16. Hora is also
            ' smalldatetime, so it carries a date part as well as the time.
            Cadena = "CREATE TABLE [dbo].[Disponibilidad_Incid](
	                [numID] [int] NOT NULL,
	                [strUsuario] [nvarchar](50) NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [nIdAlmacen] [int] NULL,
	                [nCanti] [int] NULL,
	                [fecFecha] [smalldatetime] NULL,
	                [Hora] [smalldatetime] NULL,
	                [strTipoDoc] [nvarchar](25) NULL,
	                [strNumDoc] [nvarchar](12) NULL,
	                [sDispo] [nvarchar](2) NULL,
	                [fInicio] [smalldatetime] NULL,
	                [fFin] [smalldatetime] NULL,
	                [fDia] [smalldatetime] NULL,
                 CONSTRAINT [PK_Disponibilidad_Incid] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(Cadena)

            ' Only three defaults are added, so an insert that omits sDispo or any date column
            ' stores NULL there, and readers of this table must allow for that.
            Cadena = "ALTER TABLE [dbo].[Disponibilidad_Incid] ADD  CONSTRAINT [DF_Disponibilidad_Incid_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[Disponibilidad_Incid] ADD  CONSTRAINT [DF_Disponibilidad_Incid_nIdAlmacen]  DEFAULT ((0)) FOR [nIdAlmacen]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[Disponibilidad_Incid] ADD  CONSTRAINT [DF_Disponibilidad_Incid_nCanti]  DEFAULT ((0)) FOR [nCanti]"
            objFunciones.ExecuteSql(Cadena)

        End If

    End Sub

    ''' <summary>
    ''' Builds CRM_ResumenGastosEventos, one summary row per event and user with dates, place, space
    ''' and real-valued totals for staff costs, purchases, other costs, total amount and profit.
    ''' Defaults of zero cover the ids and the cost and profit columns.
    ''' </summary>
    Private Sub CrearCRM_ResumenGastosEventos()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("[CRM_ResumenGastosEventos]")

        If Existe = False Then
            ' The totals are real like those in CategoriasAyto, so sums built from these columns
            ' carry float rounding rather than the exact four-decimal arithmetic of the money
            ' columns in ResumenGastosEventoTemp.
            Cadena = "CREATE TABLE [dbo].[CRM_ResumenGastosEventos](
	                [numID] [int] NOT NULL,
	                [numIDEvento] [int] NULL,
	                [nIdUsuario] [int] NULL,
	                [strEvento] [nvarchar](150) NULL,
	                [fFecFechaInicio] [smalldatetime] NULL,
	                [fFecFechaFin] [smalldatetime] NULL,
	                [strLugar] [nvarchar](150) NULL,
	                [strEspacio] [nvarchar](150) NULL,
	                [numGastosPersonal] [real] NULL,
	                [numCompras] [real] NULL,
	                [numOtrosGastos] [real] NULL,
	                [numImporteTotal] [real] NULL,
	                [numBeneficio] [real] NULL,
                 CONSTRAINT [PK_CRM_ResumenGastosEventos] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(Cadena)

            ' numID, numIDEvento and nIdUsuario all default to zero, so a row inserted without
            ' them still satisfies the NOT NULL key, as long as no other row already holds 0.
            Cadena = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numIDEvento]  DEFAULT ((0)) FOR [numIDEvento]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numGastosPersonal]  DEFAULT ((0)) FOR [numGastosPersonal]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numCompras]  DEFAULT ((0)) FOR [numCompras]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numOtrosGastos]  DEFAULT ((0)) FOR [numOtrosGastos]"
            objFunciones.ExecuteSql(Cadena)

            ' numImporteTotal is the one numeric column here without a default, so it stays NULL
            ' unless the insert sets it.
            Cadena = "ALTER TABLE [dbo].[CRM_ResumenGastosEventos] ADD  CONSTRAINT [DF_CRM_ResumenGastosEventos_numBeneficio]  DEFAULT ((0)) FOR [numBeneficio]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds SaldoClientes, a list of dated amounts with an invoice reference, notes of up to 500
    ''' characters and a client code. Only the amount and client code receive zero defaults.
    ''' </summary>
    Private Sub CrearSaldoCli()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("[SaldoClientes]")

        If Existe = False Then
            ' numId is NOT NULL with no default added below, so every insert into this table must
            ' supply a key value itself or it fails.
            Cadena = "CREATE TABLE [dbo].[SaldoClientes](
	                    [numId] [int] NOT NULL,
	                    [fecFecha] [smalldatetime] NULL,
	                    [numImporte] [real] NULL,
	                    [strFactura] [nvarchar](50) NULL,
	                    [strNotas] [nvarchar](500) NULL,
	                    [numCdCli] [int] NULL,
                     CONSTRAINT [PK_SaldoClientes] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"

            objFunciones.ExecuteSql(Cadena)

            ' The defaults cover numImporte and numCdCli only; fecFecha, strFactura and strNotas
            ' remain NULL when omitted.
            Cadena = "ALTER TABLE [dbo].[SaldoClientes] ADD  CONSTRAINT [DF_SaldoClientes_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[SaldoClientes] ADD  CONSTRAINT [DF_SaldoClientes_numCdCli]  DEFAULT ((0)) FOR [numCdCli]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds SaldoProveedores, the supplier counterpart of SaldoClientes with the same columns
    ''' except that numCdProve replaces numCdCli. The amount and supplier code default to zero.
    ''' </summary>
    Private Sub CrearSaldoProve()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("[SaldoProveedores]")

        If Existe = False Then
            ' As with SaldoClientes, numId has no default, so inserts must provide it explicitly.
            Cadena = "CREATE TABLE [dbo].[SaldoProveedores](
	                    [numId] [int] NOT NULL,
	                    [fecFecha] [smalldatetime] NULL,
	                    [numImporte] [real] NULL,
	                    [strFactura] [nvarchar](50) NULL,
	                    [strNotas] [nvarchar](500) NULL,
	                    [numCdProve] [int] NULL,
                     CONSTRAINT [PK_SaldoProveedores] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"

            objFunciones.ExecuteSql(Cadena)

            ' Mirrors the two defaults of SaldoClientes, keeping the two tables aligned so rows
            ' can be handled by the same column list apart from the party code.
            Cadena = "ALTER TABLE [dbo].[SaldoProveedores] ADD  CONSTRAINT [DF_SaldoProveedores_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[SaldoProveedores] ADD  CONSTRAINT [DF_SaldoProveedores_numCdProve]  DEFAULT ((0)) FOR [numCdProve]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds ResumenGastosEventoTemp, a per-line table of references, prices, quantities,
    ''' discounts, amounts, subtotals and profit tagged with a budget number, client name, event id
    ''' and user id. Defaults of zero cover the numeric columns but not the key.
    ''' </summary>
    Private Sub CrearControlResumenGastosEventoTemp()
        Dim Cadena As String
        ' The name is passed without brackets here, unlike most routines in this module; whatever
        ' form existeTabla receives, the CREATE below always uses the bracketed dbo name.
        Dim Existe As Boolean = objFunciones.existeTabla("ResumenGastosEventoTemp")

        If Existe = False Then
            ' strNumPresupuesto allows 11 characters, one fewer than the 12 used for document
            ' numbers in CategoriasAyto_Hucha and Disponibilidad_Incid, so a 12-character number
            ' fits those tables but is rejected here. numID has no default, so inserts must set
            ' it.
            Cadena = "CREATE TABLE [dbo].[ResumenGastosEventoTemp](
	                [numID] [int] NOT NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [numPrecio] [money] NULL,
	                [numCantidad] [real] NULL,
	                [numDto] [money] NULL,
	                [numImporte] [money] NULL,
	                [numSubTotal] [money] NULL,
	                [numBeneficio] [money] NULL,
	                [strGrupoRef] [nvarchar](255) NULL,
	                [strNumPresupuesto] [nvarchar](11) NULL,
	                [strNombreCliente] [nvarchar](255) NULL,
	                [numIDEvento] [int] NULL,
	                [nIdUsuario] [int] NULL,
                 CONSTRAINT [PK_ResumenGastosEventoTemp] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            objFunciones.ExecuteSql(Cadena)

            ' Eight defaults follow, one per numeric column other than the key; with numPrecio and
            ' numCantidad both defaulting to zero, a row inserted with neither set still
            ' multiplies out to 0 instead of NULL.
            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numPrecio]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numDto]  DEFAULT ((0)) FOR [numDto]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numImporte]  DEFAULT ((0)) FOR [numImporte]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numSubTotal]  DEFAULT ((0)) FOR [numSubTotal]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numBeneficio]  DEFAULT ((0)) FOR [numBeneficio]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_numIDEvento]  DEFAULT ((0)) FOR [numIDEvento]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ResumenGastosEventoTemp] ADD  CONSTRAINT [DF_ResumenGastosEventoTemp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

    ''' <summary>
    ''' Builds ClientesArticulos, which links items to clients and warehouses with serial numbers,
    ''' EAN, price, rental and deposit flags, a start and end date, notes, a billing month text and
    ''' a year. Zero defaults cover the key, group, client, warehouse and price.
    ''' </summary>
    Private Sub CrearcLIENTESArticulos()
        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("ClientesArticulos")

        If Existe = False Then
            ' The bit columns bAlquiler, bFianza, bFacturada, bCambiado and bolAnual get no
            ' defaults below, so an insert that omits them leaves NULL rather than False, and
            ' readers must treat NULL separately.
            Cadena = "CREATE TABLE [dbo].[ClientesArticulos](
	                [numID] [int] NOT NULL,
	                [numIdGrupo] [int] NULL,
	                [numCdCliente] [int] NULL,
	                [numCdAlmacen] [int] NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [strNumSerieTpv] [nvarchar](50) NULL,
	                [strNumSeriePlaca] [nvarchar](50) NULL,
	                [strEan] [nvarchar](50) NULL,
	                [numPrecio] [money] NULL,
	                [bAlquiler] [bit] NULL,
	                [fFechaInicio] [smalldatetime] NULL,
	                [fFechaFin] [smalldatetime] NULL,
	                [bFianza] [bit] NULL,
	                [strNotas] [nvarchar](255) NULL,
	                [bFacturada] [bit] NULL,
	                [strMesFactuFianza] [nvarchar](25) NULL,
	                [bCambiado] [bit] NULL,
	                [numAño] [int] NULL,
	                [bolAnual] [bit] NULL,
                 CONSTRAINT [PK_ClientesArticulos] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numIdGrupo]  DEFAULT ((0)) FOR [numIdGrupo]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numCdCliente]  DEFAULT ((0)) FOR [numCdCliente]"
            objFunciones.ExecuteSql(Cadena)

            Cadena = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(Cadena)

            ' This constraint, named DF_ClientesArticulos_numCantidad, is attached to numPrecio;
            ' the FOR clause decides the column, and the name is what must be used to drop or
            ' replace it later.
            Cadena = "ALTER TABLE [dbo].[ClientesArticulos] ADD  CONSTRAINT [DF_ClientesArticulos_numCantidad]  DEFAULT ((0)) FOR [numPrecio]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub


    ''' <summary>
    ''' Builds WeddingPlanners, a contact table with name, address, e-mail, phone numbers, notes, a
    ''' web address and an image column, keyed by numIdWPlanner, which alone gets a zero default.
    ''' </summary>
    Private Sub CrearWeddingPlaners()

        Dim Cadena As String
        Dim Existe As Boolean = objFunciones.existeTabla("WeddingPlanners")

        If Existe = False Then
            ' TEXTIMAGE_ON places the large-object data of the image column imgFoto on the PRIMARY
            ' filegroup; it is needed only because this table, unlike the others here, has such a
            ' column.
            Cadena = "CREATE TABLE [dbo].[WeddingPlanners](
	                [numIdWPlanner] [int] NOT NULL,
	                [strWeddingPlanner] [nvarchar](255) NULL,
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
	                [strWeb] [nvarchar](100) NULL,
                 CONSTRAINT [PK_numIdWPlaners] PRIMARY KEY CLUSTERED 
                (
	                [numIdWPlanner] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"

            objFunciones.ExecuteSql(Cadena)

            ' The only default added here; every text field and the image remain NULL when an
            ' insert leaves them out, and the key default of 0 can serve only one row.
            Cadena = "ALTER TABLE [dbo].[WeddingPlanners] ADD  CONSTRAINT [DF_WeddingPlaners_numIdWPlanner]  DEFAULT ((0)) FOR [numIdWPlanner]"
            objFunciones.ExecuteSql(Cadena)
        End If

    End Sub

End Module
