' Brings the database schema up to date for tables holding rental notes, route-sheet vehicles,
' vehicle records, CRM commissions, categories, supplier references, availability tracking and
' operator payroll. Each Sub asks objFunciones.existeTabla whether its table exists, sends a
' CREATE TABLE through objFunciones.ExecuteSql only when it does not, and then adds named DEFAULT
' ((0)) constraints with one ALTER TABLE per column. In six Subs those ALTERs come after the If
' and are sent on every call. In CrearControlDisponibles and CrearNominasPagos they are inside the
' If and run only right after creation. The Subs share nothing but objFunciones, and no table
' references another, so their relative order does not matter; within a Sub the CREATE must
' precede its ALTERs, since the server rejects an ALTER on a missing table.
Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler
Imports Google.Apis.Drive.v3.Data

Partial Module modActuBD
    ''' <summary>
    ''' Ensures NotasAlquier holds one dated note per numId, with memNotas as ntext so a note is not
    ''' capped at an nvarchar length.
    ''' </summary>
    Private Sub CrearNotasAlquier()
        Dim sSQL As String
        Dim bExiste As Boolean

        ' This result only decides whether the CREATE runs; the default constraint below is sent
        ' either way.
        bExiste = objFunciones.existeTabla("NotasAlquier")

        If bExiste = False Then
            ' fecFecha is smalldatetime, which keeps minutes only and spans 1900-01-01 to
            ' 2079-06-06, so a time with seconds is rounded to the nearest minute. TEXTIMAGE_ON
            ' places the ntext data in the PRIMARY filegroup.
            sSQL = "CREATE TABLE [dbo].[NotasAlquier](
	                    [numId] [int] NOT NULL,
	                    [fecFecha] [smalldatetime] NULL,
	                    [memNotas] [ntext] NULL,
                     CONSTRAINT [PK_NotasAlquier] PRIMARY KEY CLUSTERED 
                    (
	                    [numId] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL)
        End If

        ' Sent on every call, including when the table already existed. With numId defaulting to
        ' 0, the first insert that omits numId stores 0 and a second such insert collides with
        ' PK_NotasAlquier, so callers must supply numId for every row after the first.
        sSQL = "ALTER TABLE [dbo].[NotasAlquier] ADD  CONSTRAINT [DF_NotasAlquier_numId]  DEFAULT ((0)) FOR [numId]"
        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' Creates CRM_HojasRuta_Vehiculos if it is missing, then sets zero defaults on numID and
    ''' nIdEvento. strNumHojaRuta holds at most 15 characters, so a longer value is rejected on
    ''' insert.
    ''' </summary>
    Private Sub CrearCRM_HojasRuta_Vehiculos()
        Dim sSQL As String
        Dim bExiste As Boolean

        bExiste = objFunciones.existeTabla("CRM_HojasRuta_Vehiculos")

        If bExiste = False Then
            ' strMatricula here allows 50 characters, while ControlVehiculos.strMatricula allows
            ' 15, so a plate moved from this table into that one must fit the shorter column. fDia
            ' is smalldatetime and keeps no seconds.
            sSQL = "CREATE TABLE [dbo].[CRM_HojasRuta_Vehiculos](
	                    [numID] [int] NOT NULL,
	                    [strNumHojaRuta] [nvarchar](15) NULL,
	                    [fDia] [smalldatetime] NULL,
	                    [strMatricula] [nvarchar](50) NULL,
	                    [strTipo] [nvarchar](50) NULL,
	                    [nIdEvento] [int] NULL,
                     CONSTRAINT [PK_CRM_HojasRuta_Vehiculos] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL)
        End If

        ' Both ALTERs below are sent on every call, outside the existence check, just like in the
        ' other Subs before CrearControlDisponibles.
        sSQL = "ALTER TABLE [dbo].[CRM_HojasRuta_Vehiculos] ADD  CONSTRAINT [DF_CRM_HojasRuta_Vehiculos_numID]  DEFAULT ((0)) FOR [numID]"
        objFunciones.ExecuteSql(sSQL)
        ' A DEFAULT only applies when the column is left out of the INSERT, so a row written with
        ' an explicit NULL for nIdEvento keeps NULL. Queries looking for rows with no event
        ' therefore meet both 0 and NULL.
        sSQL = "ALTER TABLE [dbo].[CRM_HojasRuta_Vehiculos] ADD  CONSTRAINT [DF_CRM_HojasRuta_Vehiculos_nIdEvento]  DEFAULT ((0)) FOR [nIdEvento]"
        objFunciones.ExecuteSql(sSQL)
    End Sub

    ''' <summary>
    ''' Ensures ControlVehiculos holds one row per vehicle, with four smalldatetime date columns,
    ''' free-text ntext fields and a photo stored as image.
    ''' </summary>
    Private Sub ControlVehiculos()
        Dim sSQL As String
        Dim bExiste As Boolean

        bExiste = objFunciones.existeTabla("ControlVehiculos")

        If bExiste = False Then
            ' strMatricula takes at most 15 characters and strPMA is text of at most 10, not a
            ' number. The ntext and image columns go to PRIMARY through TEXTIMAGE_ON.
            sSQL = "CREATE TABLE [dbo].[ControlVehiculos](
	                [numId] [int] NOT NULL,
	                [strMarca] [nvarchar](50) NULL,
	                [strModelo] [nvarchar](50) NULL,
	                [strTipoCV] [nvarchar](20) NULL,
	                [strMatricula] [nvarchar](15) NULL,
	                [strBastidor] [nvarchar](50) NULL,
	                [fecFechaITV] [smalldatetime] NULL,
	                [fecFechaUltRev] [smalldatetime] NULL,
	                [fecFechaDesSeg] [smalldatetime] NULL,
	                [fecFechaHasSeg] [smalldatetime] NULL,
	                [strPMA] [nvarchar](10) NULL,
	                [strEncargado] [nvarchar](150) NULL,
	                [strDatosGPS] [ntext] NULL,
	                [strNotas] [ntext] NULL,
	                [imgFoto] [image] NULL,
                 CONSTRAINT [PK_ControlVehiculos] PRIMARY KEY CLUSTERED 
                (
	                [numId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL)
        End If

        ' Sent on every call. numId is the only column given a default, so every other column is
        ' NULL when omitted from an insert.
        sSQL = "ALTER TABLE [dbo].[ControlVehiculos] ADD  CONSTRAINT [DF_ControlVehiculos_numId]  DEFAULT ((0)) FOR [numId]"
        objFunciones.ExecuteSql(sSQL)
    End Sub

    ''' <summary>
    ''' Ensures CRM_Comisiones exists with 27 columns: ids, an event name and two dates, then
    ''' percentage and amount pairs, four of them paired with a bit flag (Cobrado, ValorCli,
    ''' ValorLugar, ValorDevo), the Fecha and Renta pairs without one, and nImporteFinal.
    ''' </summary>
    Private Sub CrearComisionesCRM()
        Dim bExiste As Boolean
        Dim sSQL As String

        bExiste = objFunciones.existeTabla("CRM_Comisiones")

        If bExiste = False Then
            ' Amounts and percentages are real, a 4-byte float with about 7 significant digits.
            ' For example, 1234567.89 is stored as 1234567.875, so totals read back from these
            ' columns can differ from decimal arithmetic in the cents.
            sSQL = "CREATE TABLE [dbo].[CRM_Comisiones](
	                                    [numID] [int] NOT NULL,
	                                    [nIdEvento] [int] NULL,
	                                    [nIdEtapa] [int] NULL,
	                                    [nImporte] [real] NULL,
	                                    [numIdUsuario] [int] NULL,
	                                    [strEvento] [nvarchar](255) NULL,
	                                    [nPorComi] [real] NULL,
	                                    [nImpComi] [real] NULL,
	                                    [fFechaEvento] [datetime] NULL,
	                                    [fFechaPedido] [datetime] NULL,
	                                    [nPorComiFecha] [real] NULL,
	                                    [nImpComiFecha] [real] NULL,
	                                    [bCobrado] [bit] NULL,
	                                    [nPorComiCobrado] [real] NULL,
	                                    [nImpComiCobrado] [real] NULL,
	                                    [bValorCli] [bit] NULL,
	                                    [nPorComiValorCli] [real] NULL,
	                                    [nImpComiValorCli] [real] NULL,
	                                    [bValorLugar] [bit] NULL,
	                                    [nPorComiValorLugar] [real] NULL,
	                                    [nImpComiValorLugar] [real] NULL,
	                                    [bValorDevo] [bit] NULL,
	                                    [nPorComiValorDevo] [real] NULL,
	                                    [nImpComiValorDevo] [real] NULL,
	                                    [nPorRenta] [real] NULL,
	                                    [nImpComiRenta] [real] NULL,
	                                    [nImporteFinal] [real] NULL,
                                     CONSTRAINT [PK_CRM_Comisiones] PRIMARY KEY CLUSTERED 
                                    (
	                                    [numID] ASC
                                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL)
        End If

        ' 22 defaults follow, all sent on every call. numID, nIdEvento, strEvento, fFechaEvento
        ' and fFechaPedido get none. Since numID is NOT NULL with no default, unlike the key of
        ' most tables here, every insert must supply it or the insert fails.
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_IdEtapa]  DEFAULT ((0)) FOR [nIdEtapa]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImporte]  DEFAULT ((0)) FOR [nImporte]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_numIdUsuario]  DEFAULT ((0)) FOR [numIdUsuario]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComi]  DEFAULT ((0)) FOR [nPorComi]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComi]  DEFAULT ((0)) FOR [nImpComi]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiFecha]  DEFAULT ((0)) FOR [nPorComiFecha]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiFecha]  DEFAULT ((0)) FOR [nImpComiFecha]"
        objFunciones.ExecuteSql(sSQL)
        ' For a bit column, default 0 means false, so a new row starts with bCobrado unset until a
        ' caller marks it.
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bCobrado]  DEFAULT ((0)) FOR [bCobrado]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiCobrado]  DEFAULT ((0)) FOR [nPorComiCobrado]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiCobrado]  DEFAULT ((0)) FOR [nImpComiCobrado]"
        objFunciones.ExecuteSql(sSQL)
        ' The three flags that follow (bValorCli, bValorLugar, bValorDevo) likewise start at
        ' false, and each has its percentage and amount pair defaulted to 0 after it.
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bValorCli]  DEFAULT ((0)) FOR [bValorCli]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiValorCli]  DEFAULT ((0)) FOR [nPorComiValorCli]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiValorCli]  DEFAULT ((0)) FOR [nImpComiValorCli]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bValorLugar]  DEFAULT ((0)) FOR [bValorLugar]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiValorLugar]  DEFAULT ((0)) FOR [nPorComiValorLugar]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiValorLugar]  DEFAULT ((0)) FOR [nImpComiValorLugar]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_bValorDevo]  DEFAULT ((0)) FOR [bValorDevo]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorComiValorDevo]  DEFAULT ((0)) FOR [nPorComiValorDevo]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiValorDevo]  DEFAULT ((0)) FOR [nImpComiValorDevo]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nPorRenta]  DEFAULT ((0)) FOR [nPorRenta]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImpComiRenta]  DEFAULT ((0)) FOR [nImpComiRenta]"
        objFunciones.ExecuteSql(sSQL)
        ' nImporteFinal reads 0 rather than NULL for a row inserted without it, so a zero total
        ' does not show whether the total was ever written.
        sSQL = "ALTER TABLE [dbo].[CRM_Comisiones] ADD  CONSTRAINT [DF_CRM_Comisiones_nImporteFinal]  DEFAULT ((0)) FOR [nImporteFinal]"
        objFunciones.ExecuteSql(sSQL)
    End Sub

    ''' <summary>
    ''' Ensures Categorias holds code and name pairs keyed by numCodigo.
    ''' </summary>
    Private Sub CrearCategorias()
        Dim bExiste As Boolean
        Dim sSQL As String
        bExiste = objFunciones.existeTabla("Categorias")

        If bExiste = False Then
            sSQL = "CREATE TABLE [dbo].[Categorias](
	                    [numCodigo] [int] NOT NULL,
	                    [strNombre] [nvarchar](50) NULL,
                     CONSTRAINT [PK_Categorias] PRIMARY KEY CLUSTERED 
                    (
	                    [numCodigo] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL)
        End If

        ' Sent on every call. As with the other zero-default keys, only one row can take the
        ' default 0 code; later inserts must supply numCodigo.
        sSQL = "ALTER TABLE [dbo].[Categorias] ADD  CONSTRAINT [DF_Categorias_numCodigo]  DEFAULT ((0)) FOR [numCodigo]"
        objFunciones.ExecuteSql(sSQL)
    End Sub


    ''' <summary>
    ''' Ensures Proveedores_Ref holds rows pairing strReferenciaVin with strRefProve, both up to 50
    ''' characters, plus a description and a quantity.
    ''' </summary>
    Private Sub CrearRefProve()
        Dim bExiste As Boolean
        Dim sSQL As String

        bExiste = objFunciones.existeTabla("Proveedores_Ref")

        If bExiste = False Then
            ' The mixed-case keywords (Int, Not, Constraint, Asc) behave the same as upper case,
            ' because T-SQL keywords are case-insensitive.
            sSQL = "CREATE TABLE [dbo].[Proveedores_Ref](
                    [numId] [Int] Not NULL,
                    [strReferenciaVin] [nvarchar](50) NULL,
                    [strRefProve] [nvarchar](50) NULL,
                    [strDescripcion] [nvarchar](255) NULL,
                    [numCantidad] [real] NULL,
                 Constraint [PK_Proveedores_Ref] PRIMARY KEY CLUSTERED 
                (
	                [numId] Asc
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(sSQL)
        End If

        ' Both ALTERs are sent on every call. numCantidad is real, so fractional quantities are
        ' kept, and it reads 0 when omitted.
        sSQL = "ALTER TABLE [dbo].[Proveedores_Ref] ADD  CONSTRAINT [DF_Proveedores_Ref_numId]  DEFAULT ((0)) FOR [numId]"
        objFunciones.ExecuteSql(sSQL)
        sSQL = "ALTER TABLE [dbo].[Proveedores_Ref] ADD  CONSTRAINT [DF_Proveedores_Ref_numCantidad]  DEFAULT ((0)) FOR [numCantidad]"
        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' Ensures ControlDisponibles holds rows tying a reference and a storage id to budget, order
    ''' and delivery-note document numbers and line ids, with a quantity for each stage.
    ''' </summary>
    Private Sub CrearControlDisponibles()
        Dim bExiste As Boolean
        Dim sSQL As String

        bExiste = objFunciones.existeTabla("ControlDisponibles")

        If bExiste = False Then
            ' Document numbers (strNumPresupuesto, strNumPedido, strNumAlbaran) allow 12
            ' characters, and with the server's default settings a longer value stops the insert
            ' with a truncation error. numPresupuestadas and numPedidas are int, while
            ' numAlquiladas and numDevoluciones are real and can hold fractions.
            sSQL = "CREATE TABLE [dbo].[ControlDisponibles](
	                        [numID] [int] NOT NULL,
	                        [fecFecha] [smalldatetime] NULL,
	                        [strReferencia] [nvarchar](50) NULL,
	                        [strDescripcion] [nvarchar](255) NULL,
	                        [nIdAlmacen] [int] NULL,
	                        [strNumPresupuesto] [nvarchar](12) NULL,
	                        [numPresupuestadas] [int] NULL,
	                        [nIdLinPresupuesto] [int] NULL,
	                        [strNumPedido] [nvarchar](12) NULL,
	                        [numPedidas] [int] NULL,
	                        [nIdLinPedido] [int] NULL,
	                        [strNumAlbaran] [nvarchar](12) NULL,
	                        [numAlquiladas] [real] NULL,
	                        [numDevoluciones] [real] NULL,
	                        [nIdLinAlbaran] [int] NULL,
	                        [sDispo] [nvarchar](50) NULL,
                         CONSTRAINT [PK_ControlDisponibles] PRIMARY KEY CLUSTERED 
                        (
	                        [numID] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]
                        "
            ' Unlike the Subs above, the defaults below sit inside the If and are only added to a
            ' table created in this same call. A table that already existed keeps the defaults it
            ' had.
            objFunciones.ExecuteSql(sSQL)

            ' Eight defaults follow. numID, fecFecha, strReferencia, strDescripcion, the three
            ' document numbers and sDispo get none, so each is NULL when omitted, except numID,
            ' which is NOT NULL and must be supplied.
            sSQL = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdAlmacen]  DEFAULT ((0)) FOR [nIdAlmacen]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numPresupuestadas]  DEFAULT ((0)) FOR [numPresupuestadas]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdLinPresupuesto]  DEFAULT ((0)) FOR [nIdLinPresupuesto]"
            objFunciones.ExecuteSql(sSQL)
            ' The leading space in this statement makes no difference to the server.
            sSQL = " ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numPedidas]  DEFAULT ((0)) FOR [numPedidas]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdLinPedido]  DEFAULT ((0)) FOR [nIdLinPedido]"
            objFunciones.ExecuteSql(sSQL)
            ' numAlquiladas and numDevoluciones default to 0, so a line with nothing rented or
            ' returned yet reads zero rather than NULL in sums.
            sSQL = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numAlquiladas]  DEFAULT ((0)) FOR [numAlquiladas]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_numDevoluciones]  DEFAULT ((0)) FOR [numDevoluciones]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[ControlDisponibles] ADD  CONSTRAINT [DF_ControlDisponibles_nIdLinAlbaran]  DEFAULT ((0)) FOR [nIdLinAlbaran]"
            objFunciones.ExecuteSql(sSQL)
        End If


    End Sub

    ''' <summary>
    ''' Ensures CRM_Nomina_Operarios holds, per row, an operator code and a year with twelve month
    ''' triples of amount, paid flag and payment date.
    ''' </summary>
    Private Sub CrearNominasPagos()
        Dim bExiste As Boolean
        Dim sSQL As String

        bExiste = objFunciones.existeTabla("CRM_Nomina_Operarios")

        If bExiste = False Then

            ' Amounts use money, a fixed-point type with four decimal places, so unlike the real
            ' columns in CRM_Comisiones they add up exactly. The payment dates are datetime, which
            ' starts at 1753-01-01. Only numId is unique, so nothing in the schema stops two rows
            ' for the same numCdOperario and numAño.
            sSQL = "CREATE TABLE [dbo].[CRM_Nomina_Operarios](
	                                [numId] [int] NOT NULL,
	                                [numCdOperario] [int] NULL,
	                                [numAño] [int] NULL,
	                                [nEnero] [money] NULL,
	                                [bPagadoEne] [bit] NULL,
	                                [fFechaPagoEne] [datetime] NULL,
	                                [nFebrero] [money] NULL,
	                                [bPagadoFeb] [bit] NULL,
	                                [fFechaPagoFeb] [datetime] NULL,
	                                [nMarzo] [money] NULL,
	                                [bPagadoMar] [bit] NULL,
	                                [fFechaPagoMar] [datetime] NULL,
	                                [nAbril] [money] NULL,
	                                [bPagadoAbr] [bit] NULL,
	                                [fFechaPagoAbr] [datetime] NULL,
	                                [nMayo] [money] NULL,
	                                [bPagadoMay] [bit] NULL,
	                                [fFechaPagoMay] [datetime] NULL,
	                                [nJunio] [money] NULL,
	                                [bPagadoJun] [bit] NULL,
	                                [fFechaPagoJun] [datetime] NULL,
	                                [nJulio] [money] NULL,
	                                [bPagadoJul] [bit] NULL,
	                                [fFechaPagoJul] [datetime] NULL,
	                                [nAgosto] [money] NULL,
	                                [bPagadoAgo] [bit] NULL,
	                                [fFechaPagoAgo] [datetime] NULL,
	                                [nSeptiembre] [money] NULL,
	                                [bPagadoSep] [bit] NULL,
	                                [fFechaPagoSep] [datetime] NULL,
	                                [nOctubre] [money] NULL,
	                                [bPagadoOct] [bit] NULL,
	                                [fFechaPagoOct] [datetime] NULL,
	                                [nNoviembre] [money] NULL,
	                                [bPagadoNov] [bit] NULL,
	                                [fFechaPagoNov] [datetime] NULL,
	                                [nDiciembre] [money] NULL,
	                                [bPagadoDic] [bit] NULL,
	                                [fFechaPagoDic] [datetime] NULL,
                                 CONSTRAINT [PK_CRM_Nomina_Operarios] PRIMARY KEY CLUSTERED 
                                (
	                                [numId] ASC
                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"

            ' The defaults below sit inside the If, so they are added only when this call created
            ' the table.
            objFunciones.ExecuteSql(sSQL)

            ' 26 defaults follow: operator code, year, and each month's amount and paid flag. The
            ' fFechaPago columns get none and stay NULL until a payment date is written, and numId
            ' gets none, so every insert must supply it.
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_numCdOperario]  DEFAULT ((0)) FOR [numCdOperario]"
            objFunciones.ExecuteSql(sSQL)
            ' A row inserted without numAño reads year 0, which matches no real year in a filter
            ' on numAño.
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nEnero]  DEFAULT ((0)) FOR [nEnero]"
            objFunciones.ExecuteSql(sSQL)
            ' Each paid flag defaults to 0, false, so a month counts as unpaid until a caller sets
            ' it, even when its amount is nonzero.
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoEne]  DEFAULT ((0)) FOR [bPagadoEne]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nFebrero]  DEFAULT ((0)) FOR [nFebrero]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoFeb]  DEFAULT ((0)) FOR [bPagadoFeb]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nMarzo]  DEFAULT ((0)) FOR [nMarzo]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoMar]  DEFAULT ((0)) FOR [bPagadoMar]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nAbril]  DEFAULT ((0)) FOR [nAbril]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoAbr]  DEFAULT ((0)) FOR [bPagadoAbr]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nMayo]  DEFAULT ((0)) FOR [nMayo]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoMay]  DEFAULT ((0)) FOR [bPagadoMay]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nJunio]  DEFAULT ((0)) FOR [nJunio]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoJun]  DEFAULT ((0)) FOR [bPagadoJun]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nJulio]  DEFAULT ((0)) FOR [nJulio]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoJul]  DEFAULT ((0)) FOR [bPagadoJul]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nAgosto]  DEFAULT ((0)) FOR [nAgosto]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoAgo]  DEFAULT ((0)) FOR [bPagadoAgo]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nSeptiembre]  DEFAULT ((0)) FOR [nSeptiembre]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoSep]  DEFAULT ((0)) FOR [bPagadoSep]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nOctubre]  DEFAULT ((0)) FOR [nOctubre]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoOct]  DEFAULT ((0)) FOR [bPagadoOct]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nNoviembre]  DEFAULT ((0)) FOR [nNoviembre]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoNov]  DEFAULT ((0)) FOR [bPagadoNov]"
            objFunciones.ExecuteSql(sSQL)
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_nDiciembre]  DEFAULT ((0)) FOR [nDiciembre]"
            objFunciones.ExecuteSql(sSQL)
            ' Last of the month pairs; December's amount and flag follow the same 0 and false
            ' starting values as the other months.
            sSQL = "ALTER TABLE [dbo].[CRM_Nomina_Operarios] ADD  CONSTRAINT [DF_CRM_Nomina_Operarios_bPagadoDic]  DEFAULT ((0)) FOR [bPagadoDic]"
            objFunciones.ExecuteSql(sSQL)
        End If



    End Sub

End Module
