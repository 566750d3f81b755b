' Creates and seeds the database tables for configuration, CRM, events, document lines, stock and
' user tasks, so that a database which lacks them gains them. Each Crear routine first asks
' objFunciones.existeTabla whether its table is present and, only when it returns False, sends a
' T-SQL CREATE TABLE through objFunciones.ExecuteSql. Running a routine again therefore leaves an
' existing table and its rows as they are. Three routines also insert starter rows right after
' creating their table, so those rows are written only on the run that creates the table. The
' routines share no state besides objFunciones, and they can run in any order because no foreign
' keys tie the tables together.
Partial Module modActuBD


    Private Sub ActualizarCdRepreVtos()

        On Error Resume Next
        Exit Sub
        Dim strSql As String
        Dim nCdRepre As Long
        Dim drP As DataRow
        strSql = "Select numCdCliente, strNumRecibo FROM VtosClientes "
        Dim dtCarpPadre As DataTable = objFunciones.LlenarDataTable(strSql)
        If dtCarpPadre.Rows.Count > 0 Then
            For Each drP In dtCarpPadre.Rows
                nCdRepre = objFunciones.Vinculo("Clientes", "numCdRepresentante", "numCdCliente", drP("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
                strSql = "UPDATE VtosClientes Set numCdRepresentante=" & nCdRepre & " WHERE strNumRecibo='" & Replace(drP("strNumRecibo").ToString(), "'", "''") & "'"
                objFunciones.ExecuteSql(strSql)
            Next
        End If


        Dim strNumFactura As String

        objFunciones.ExecuteSql("UPDATE ConPreClientes SET numServidas=numCantidad WHERE strReferencia='.'")
        objFunciones.ExecuteSql("UPDATE ConPedClientes SET numServidas=numCantidad WHERE strReferencia='.'")
        objFunciones.ExecuteSql("UPDATE ConAlbClientes SET numServidas=numCantidad WHERE strReferencia='.'")
        objFunciones.ExecuteSql("UPDATE ConFacClientes SET numServidas=numCantidad WHERE strReferencia='.'")
        objFunciones.ExecuteSql("UPDATE ConPreProveedores SET numServidas=numCantidad WHERE strReferencia='.'")
        objFunciones.ExecuteSql("UPDATE ConPedProveedores SET numServidas=numCantidad WHERE strReferencia='.'")
        objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET numServidas=numCantidad WHERE strReferencia='.'")
        objFunciones.ExecuteSql("UPDATE ConFacProveedores SET numServidas=numCantidad WHERE strReferencia='.'")


        strSql = "SELECT strNumFactura FROM FacClientes "
        Dim dtCliVtos As DataTable = objFunciones.LlenarDataTable(strSql)
        If dtCliVtos.Rows.Count > 0 Then
            For Each drP In dtCliVtos.Rows
                strNumFactura = objFunciones.Vinculo("VtosClientes", "strNumFactura", "strNumFactura", drP("strNumFactura"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                If strNumFactura <> "" Then
                    strSql = "UPDATE FacClientes SET bolRecibos=1 WHERE strNumFactura='" & Replace(drP("strNumFactura").ToString(), "'", "''") & "'"
                    objFunciones.ExecuteSql(strSql)
                Else
                End If
            Next
        End If
        strSql = "SELECT strNumFactura FROM FacProveedores "
        Dim dtProVtos As DataTable = objFunciones.LlenarDataTable(strSql)
        If dtProVtos.Rows.Count > 0 Then
            For Each drP In dtProVtos.Rows
                strNumFactura = objFunciones.Vinculo("VtosProveedores", "strNumFactura", "strNumFactura", drP("strNumFactura"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                If strNumFactura <> "" Then
                    strSql = "UPDATE FacProveedores SET bolRecibos=1 WHERE strNumFactura='" & Replace(drP("strNumFactura").ToString(), "'", "''") & "'"
                    objFunciones.ExecuteSql(strSql)
                Else
                End If
            Next
        End If

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            objFunciones.ExecuteSql("UPDATE PreClientes SET bolAlquiler = 1 WHERE strSerie = 'A'")
            objFunciones.ExecuteSql("UPDATE PedClientes SET bolAlquiler = 1 WHERE strSerie = 'A'")
            objFunciones.ExecuteSql("UPDATE AlbClientes SET bolAlquiler = 1 WHERE strSerie = 'A'")
            objFunciones.ExecuteSql("UPDATE FacClientes SET bolAlquiler = 1 WHERE strSerie = 'A'")
        End If


        strSql = "SELECT * INTO BancosClientes FROM  Bancos_Sucursales WHERE strTipo = 'Cliente'"
        objFunciones.ExecuteSql(strSql)
        strSql = "SELECT * INTO BancosProveedores FROM Bancos_Sucursales WHERE strTipo = 'Proveedor'"
        objFunciones.ExecuteSql(strSql)
        strSql = "SELECT * INTO BancosRemesas FROM Bancos_Sucursales WHERE strTipo = 'Remesa'"
        objFunciones.ExecuteSql(strSql)
        strSql = "SELECT * INTO BancosRepresentantes FROM  Bancos_Sucursales WHERE strTipo = 'Representante'"
        objFunciones.ExecuteSql(strSql)
        strSql = "SELECT * INTO BancosTransportistas FROM  Bancos_Sucursales WHERE strTipo = 'Transportista'"
        objFunciones.ExecuteSql(strSql)
        strSql = "SELECT * INTO BancosOperarios FROM Bancos_Sucursales WHERE strTipo = 'Operario'"
        objFunciones.ExecuteSql(strSql)

    End Sub

    ''' <summary>
    ''' Creates ConfiguracionBarra when it is absent; each row pairs a button name with a user id.
    ''' </summary>
    Private Sub CrearConfiguracionBarra()
        Dim strSql As String
        ' When existeTabla returns True the whole block is skipped, so this routine never alters
        ' the columns or data of a table that already exists.
        Dim bExiste As Boolean = objFunciones.existeTabla("ConfiguracionBarra")
        If Not bExiste Then

            ' numID is the clustered primary key but has no IDENTITY, and it defaults to 0. Each
            ' insert must therefore supply a distinct numID, or a second row that omits it
            ' collides on 0. numIdUsuario also defaults to 0 when it is left out.
            strSql = "   CREATE TABLE [dbo].[ConfiguracionBarra](
                [numID] [Int] Not NULL CONSTRAINT [DF_ConfiguracionBarra_numID]  DEFAULT ((0)),
	            [numIdUsuario] [Int] NULL CONSTRAINT [DF_ConfiguracionBarra_numIdUsuario]  DEFAULT ((0)),
	            [strNombreBoton] [nvarchar](100) NULL,
             Constraint [PK_ConfiguracionBarra] PRIMARY KEY CLUSTERED 
            (
	            [numID] Asc
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)

        End If
    End Sub
    ''' <summary>
    ''' Creates the per-user settings table and its first user row. It has no access modifier, which
    ''' makes it Public in a Module, so other code can call it, unlike the Private creators here.
    ''' </summary>
    Sub CrearConfiguracionUsuario()
        Dim strSql As String
        ' The existence check also gates the seed insert below, so the starter user is added only
        ' on the run that creates the table.
        Dim bExiste As Boolean = objFunciones.existeTabla("ConfiguracionUsuarios")
        If Not bExiste Then

            ' One row per user holds the login, the mail account and SMTP settings, several path
            ' or text columns for document types, and the behaviour flags. Every BIT column has a
            ' named default of 0, so a row inserted with only a few columns reads as all flags
            ' off. numIdUsuario defaults to 0 but is not declared as a key, so the database does
            ' not enforce its uniqueness.
            strSql = "CREATE TABLE [dbo].[ConfiguracionUsuarios] (
                [numIdUsuario]        INT            CONSTRAINT [DF_ConfiguracionUsuarios_numIdUsuario] DEFAULT ((0)) NOT NULL,
                [strUsuario]          NVARCHAR (50)  NULL,
                [sCuentaEmailUsuario] NVARCHAR (150) NULL,
                [sContraseña]         NVARCHAR (50)  NULL,
                [nPuerto]             Int            NULL,
                [bSSL]                BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bSSL] DEFAULT ((0)) NULL,
                [sSMTP]               NVARCHAR (50)  NULL,                
                [strClave]            NVARCHAR (30)  NULL,
                [strDepartamento]     NVARCHAR (50)  NULL,
                [strCategoria]        NVARCHAR (50)  NULL,
                [strOrdenador]        NVARCHAR (50)  NULL,
                [bolConectado]        BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bolConectado] DEFAULT ((0)) NULL,
                [sRutaPDF]             NVARCHAR(150) NULL,
                [sSkinGPM]            NVARCHAR (150) NULL,
                [strPresuVentas]      NVARCHAR (150) NULL,
                [strPediVentas]       NVARCHAR (150) NULL,
                [strAlbaVentas]       NVARCHAR (150) NULL,
                [strFactuVentas]      NVARCHAR (150) NULL,
                [strTermiVentas]      NVARCHAR (150) NULL,
                [strRecibos]          NVARCHAR (150) NULL,
                [strPresuCompras]     NVARCHAR (150) NULL,
                [strPedidoCompras]    NVARCHAR (150) NULL,
                [strAlbaCompra]       NVARCHAR (150) NULL,
                [strFactuCompra]      NVARCHAR (150) NULL,
                [strEtiqueta]         NVARCHAR (150) NULL,
                [strRestoDocu]        NVARCHAR (150) NULL,
                [strAlaAtencion]      NVARCHAR (MAX) NULL,
                [strLeAdjuntamos]     NVARCHAR (MAX) NULL,
                [strSinOtroParti]     NVARCHAR (MAX) NULL,
                [strDepaComercial]    NVARCHAR (MAX) NULL,
                [strPresupuesto]      NVARCHAR (150) NULL,
                [strPedido]           NVARCHAR (150) NULL,
                [strAlbaran]          NVARCHAR (150) NULL,
                [strFactura]          NVARCHAR (150) NULL,
                [strOrdenRepa]        NVARCHAR (150) NULL,
                [strDeCompra]         NVARCHAR (150) NULL,
                [strDeVenta]          NVARCHAR (150) NULL,
                [strDeAlquiler]       NVARCHAR (150) NULL,
                [bFirmaUsuarioEmpresa]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bFirmaUsuarioEmpresa] DEFAULT ((0)) NULL,
                [bEntSalMatAlq]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bEntSalMatAlq] DEFAULT ((0)) NULL,
                [bModoTPV]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bModoTPV] DEFAULT ((0)) NULL,
                [bAutoCRM]       BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bAutoCRM] DEFAULT ((0)) NULL,
                [bMostrarSTGrid]      BIT            CONSTRAINT [DF_ConfiguracionUsuarios_bMostrarSTGrid] DEFAULT ((0)) NULL)"
            ' The CREATE runs before the INSERT below because the insert needs the table to exist.
            objFunciones.ExecuteSql(strSql)

            ' Seeds user 1 with the administrator category, so the table is not empty after
            ' creation. Columns not listed take NULL, or 0 for the BIT columns through their
            ' defaults.
            strSql = "INSERT INTO ConfiguracionUsuarios (numIdUsuario,strUsuario,strClave,strCategoria) VALUES (1,'Administrador','1','ADMINISTRADOR')"
            objFunciones.ExecuteSql(strSql)


        End If
    End Sub


    ''' <summary>
    ''' Creates Coeficientes and fills it with one coefficient for each day from 1 to 60.
    ''' </summary>
    Private Sub CrearCoeficientes()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("Coeficientes")
        If Not bExiste Then

            ' numDia is the clustered primary key, so each day can appear once. numCoef is
            ' single-precision real, which holds the half-step values inserted below exactly.
            strSql = "CREATE TABLE [dbo].[Coeficientes] (
                [numDia]                   Int           Not NULL,
                [numCoef]                  real           Not NULL,

                PRIMARY KEY CLUSTERED ([numDia] ASC));"

            objFunciones.ExecuteSql(strSql)
            ' The loop inserts exactly 60 rows with numDia 1 to 60, one ExecuteSql call per row.
            ' Re-running the routine never repeats them, because the loop sits inside the
            ' existence check.
            For n As Integer = 1 To 60
                If n = 1 Then
                    ' Day 1 is a special case with coefficient 1. The general formula below would
                    ' give it 0.5.
                    objFunciones.ExecuteSql("INSERT INTO Coeficientes (numDia,numCoef) VALUES (" & n & "," & n & ")")
                Else
                    ' From day 2 on the coefficient is the day minus a half: day 2 gives 1.5, day
                    ' 10 gives 9.5 and day 60 gives 59.5. Because n is an Integer, n - 0.5 is a
                    ' Double. The value passes through objFunciones.PuntosXComas before it is
                    ' joined into the SQL text.
                    objFunciones.ExecuteSql("INSERT INTO Coeficientes (numDia,numCoef) VALUES (" & n & "," & objFunciones.PuntosXComas(n - 0.5, False) & ")")
                End If
            Next


        End If
    End Sub

    ''' <summary>
    ''' Creates the single-row general settings table and inserts that row.
    ''' </summary>
    Private Sub CrearConfiGeneral()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("ConfiguracionGeneral")
        If Not bExiste Then

            ' Id is the clustered primary key. The other columns are all nullable and have no
            ' defaults, so a freshly created row carries NULL for company data, decimal counts,
            ' ledger accounts, the feature flags, the logo image and the database version until
            ' something writes them.
            strSql = "CREATE TABLE [dbo].[ConfiguracionGeneral] (
                [Id]                   Int           Not NULL,
                [nDivisaBase]          Int           NULL,
                [bNoMostrarCostes]     BIT           NULL,
                [sNombreEmpresa]       NVARCHAR(150) NULL,
                [sCifEmp]              NVARCHAR(50) NULL,
                [sDirEmp]              NVARCHAR(MAX) NULL,
                [sCodPosEmp]           NVARCHAR(10)  NULL,
                [sPoblacionEmp]        NVARCHAR(50)  NULL,
                [sProvinciaEmp]        NVARCHAR(50)  NULL,
                [strEmail]             NVARCHAR(150)  NULL,
                [strTel1]              NVARCHAR(50)  NULL,
                [strTel2]              NVARCHAR(50)  NULL,
                [strFax]               NVARCHAR(50)  NULL,
                [nDiaDefectoVtoCli]    Int           NULL,
                [nDecimalPre]          Int           NULL,
                [nDecimalImp]          Int           NULL,
                [nDecimalCant]         Int           NULL,
                [nDecimalPorcent]      Int           NULL,
                [bRestaDiaFebrero]     BIT           NULL,
                [bRedonDiaVto]         BIT           NULL,
                [bDesgloAsien]         BIT           NULL,
                [sCtaVentaPortes]      NVARCHAR(50)  NULL,
                [sCtaCompraPortes]     NVARCHAR(50)  NULL,
                [sCtaRectencion]       NVARCHAR(50)  NULL,
                [sCtaRecFinan]         NVARCHAR(50)  NULL,
                [strFtp]               NVARCHAR(2)   NULL,
                [bNoVenderSTcero]      BIT           NULL,
                [sRutaArchivoColector] NVARCHAR(MAX) NULL,
                [sLicencia]            NVARCHAR(5)   NULL,
	            [imgFoto]              Image         NULL,
                [bEsEmpresaAlquiler]   BIT           NULL,
                [bCalcularSobreCoste]  BIT           NULL,
                [bolDivisa]            BIT           NULL,
                [bolDomi]              BIT           NULL,
                [bolFormaPago]         BIT           NULL,
                [bolPortes]            BIT           NULL,
                [bolRepre]             BIT           NULL,
                [bolTranspo]           BIT           NULL,
                [bolPartEstad]         BIT           NULL,
                [bolPedirNumSeries]    BIT           NULL,
                [strVersionBD]         NVARCHAR(5) NULL,
                PRIMARY KEY CLUSTERED ([Id] ASC));"

            objFunciones.ExecuteSql(strSql)
            ' Inserts the one settings row with Id 1, which later updates can target. The primary
            ' key rejects a second row with Id 1.
            strSql = "INSERT INTO ConfiguracionGeneral (Id) VALUES (1)"
            objFunciones.ExecuteSql(strSql)

        End If

    End Sub

    ''' <summary>
    ''' Creates CRM_GastosEvento, where each row is one expense concept and amount tied to an event
    ''' through numIdEvento.
    ''' </summary>
    Private Sub CrearCRM_GastosEvento()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("CRM_GastosEvento")
        If Not bExiste Then
            ' numGastos is money and defaults to 0, so an expense inserted without an amount
            ' counts as zero, not NULL. numID is the key with no IDENTITY and a default of 0, so
            ' callers must supply distinct ids. No foreign key links numIdEvento to an event
            ' table, so that link depends on the code that writes the rows.
            strSql = "CREATE TABLE [dbo].[CRM_GastosEvento](
	            [numID] [int] NOT NULL CONSTRAINT [DF_CRM_GastosEvento_numID]  DEFAULT ((0)),
	            [numIdEvento] [int] NULL CONSTRAINT [DF_CRM_GastosEvento_numIdEvento]  DEFAULT ((0)),
	            [strConcepto] [nvarchar](250) NULL,
	            [numGastos] [money] NULL CONSTRAINT [DF_CRM_GastosEvento_numGastos]  DEFAULT ((0)),
             CONSTRAINT [PK_CRM_GastosEvento] PRIMARY KEY CLUSTERED 
            (
	            [numID] ASC
            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
            ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

        End If
    End Sub

    ''' <summary>
    ''' Creates ImagenesLineasDoc, which stores images linked to a document line by reference,
    ''' document number, line id and document type.
    ''' </summary>
    Private Sub CrearImagenesLineasDoc()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("ImagenesLineasDoc")
        If Not bExiste Then

            ' nID has no default and no IDENTITY, so every insert must give it explicitly.
            ' nIdConLinea defaults to 0 when no line id is given. TEXTIMAGE_ON places the Image
            ' column's large-object data on the PRIMARY filegroup with the rest of the table.
            strSql = "  CREATE TABLE [dbo].[ImagenesLineasDoc](
            [nID] [Int] Not NULL,
            [imgFoto] [Image] NULL,
            [strReferencia] [nvarchar](50) NULL,
            [strNumDocumento] [nvarchar](12) NULL,
            [nIdConLinea] [Int] NULL CONSTRAINT [DF_ImagenesLineasDoc_nIdConLinea]  DEFAULT ((0)),
	        [sTipoDoc] [nvarchar](50) NULL,
         Constraint [PK_ImagenesLineasDoc_1] PRIMARY KEY CLUSTERED 
        (
	        [nID] Asc
        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
        ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates ConAlbClientes_Material, which records material quantities per warehouse and
    ''' reference against a document and a route sheet.
    ''' </summary>
    Private Sub CrearConAlbClientes_Material()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("ConAlbClientes_Material")
        If Not bExiste Then
            ' strNumDocumento and strNumHojaRuta are nvarchar(12), so longer document numbers are
            ' rejected when written. numCantidad is real with a default of 0. bProtegido and
            ' nIdAlbPed default to 0, and strTipoAlbPed is the text column that carries the
            ' document type beside nIdAlbPed. numID is the key with a default of 0 and no
            ' IDENTITY.
            strSql = "CREATE TABLE [dbo].[ConAlbClientes_Material](
	                    [numID] [int] NOT NULL CONSTRAINT [DF_ConAlbClientes_Material_numID]  DEFAULT ((0)),
	                    [numCdAlmacen] [int] NULL CONSTRAINT [DF_ConAlbClientes_Material_numCdAlmacen]  DEFAULT ((0)),
	                    [strReferencia] [nvarchar](100) NULL,
	                    [strDescripcion] [nvarchar](150) NULL,
	                    [numCantidad] [real] NULL CONSTRAINT [DF_ConAlbClientes_Material_numCantidad]  DEFAULT ((0)),
	                    [strNumHojaRuta] [nvarchar](12) NULL,
	                    [strNumDocumento] [nvarchar](12) NULL,
	                    [strTipoAlbPed] [nvarchar](10) NULL,
	                    [bProtegido] [bit] NULL CONSTRAINT [DF_ConAlbClientes_Material_bProtegido]  DEFAULT ((0)),
	                    [nIdAlbPed] [int] NULL CONSTRAINT [DF_ConAlbClientes_Material_nIdAlbPed]  DEFAULT ((0)),
                     CONSTRAINT [PK_ConAlbClientes_Material] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)

        End If
    End Sub
    ''' <summary>
    ''' Creates ConPedCliente_Reservas, which holds quantity counters per reference and warehouse
    ''' for a date.
    ''' </summary>
    Private Sub CrearConPedCliente_Reservas()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("ConPedCliente_Reservas")
        If Not bExiste Then
            ' The four quantity columns (reserved, pending, quoted, in transit) are real and
            ' default to 0, so a row inserted with only a reference starts with all counters at
            ' zero. numCdAlmacen is smallint, which limits warehouse codes to 32767. nId is the
            ' key, defaults to 0 and has no IDENTITY.
            strSql = "CREATE TABLE [dbo].[ConPedCliente_Reservas](
	                [nId] [int] NOT NULL CONSTRAINT [DF_ConPedCliente_Reservas_nId]  DEFAULT ((0)),
	                [fecFecha] [smalldatetime] NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](255) NULL,
	                [numCdAlmacen] [smallint] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numCdAlmacen]  DEFAULT ((0)),
	                [numReservadas] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numReservadas]  DEFAULT ((0)),
	                [numPendientes] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numPendientes]  DEFAULT ((0)),
	                [numPresupuestadas] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numPresupuestadas]  DEFAULT ((0)),
	                [numEnRuta] [real] NULL CONSTRAINT [DF_ConPedCliente_Reservas_numEnRuta]  DEFAULT ((0)),
                 CONSTRAINT [PK_ConPedCliente_Reservas] PRIMARY KEY CLUSTERED 
                (
	                [nId] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If

    End Sub
    ''' <summary>
    ''' Creates Inventario, which records stock, unit cost and total cost per reference, with
    ''' supplier, family, subfamily and warehouse.
    ''' </summary>
    Private Sub CrearInventario()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("Inventario")
        If Not bExiste Then
            ' numID has no default and no IDENTITY, so each insert must set it. numStock,
            ' numCoste, numTotCoste and numCdProveedor default to 0. numIdAlmacen has no default
            ' and stays NULL when it is omitted. numTotCoste is a stored column and is not
            ' computed from stock and cost by the database.
            strSql = "CREATE TABLE [dbo].[Inventario](
	                [numID] [int] NOT NULL,
	                [strReferencia] [nvarchar](50) NULL,
	                [strDescripcion] [nvarchar](150) NULL,
	                [numStock] [real] NULL CONSTRAINT [DF_Inventario_numStock]  DEFAULT ((0)),
	                [numCoste] [money] NULL CONSTRAINT [DF_Inventario_numCoste]  DEFAULT ((0)),
	                [numTotCoste] [money] NULL CONSTRAINT [DF_Inventario_numTotCoste]  DEFAULT ((0)),
	                [numCdProveedor] [int] NULL CONSTRAINT [DF_Inventario_numCdProveedor]  DEFAULT ((0)),
	                [strCodFamilia] [nvarchar](50) NULL,
	                [strCodSubFamilia] [nvarchar](50) NULL,
	                [numIdAlmacen] [int] NULL,
                 CONSTRAINT [PK_Inventario] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates InformesClasi, which maps a report id to a table field, its alias, its real field
    ''' name and its type.
    ''' </summary>
    Private Sub CrearInformesClasiNew()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("InformesClasi")
        If Not bExiste Then
            ' The clustered primary key covers IdInforme alone, so each IdInforme can hold only
            ' one row, and a second field for the same id fails on insert. CampoReal is NOT NULL,
            ' so each row must name its real field. The key constraint is named
            ' PK_InformesClasiNew, a name that must not clash with another constraint in the
            ' schema.
            strSql = " CREATE TABLE [dbo].[InformesClasi] (
            [IdInforme]  NVARCHAR(150) NOT NULL,
            [NombreInforme]  NVARCHAR(150) NULL,
            [TablaCampo]        NVARCHAR(150) NULL,
            [CampoAlias]        NVARCHAR(150) NULL,
            [CampoReal] NVARCHAR(150) NOT NULL,
            [TipoCampo]        NVARCHAR(150) NULL,
            Constraint [PK_InformesClasiNew] PRIMARY KEY CLUSTERED ([IdInforme] ASC));"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub
    ''' <summary>
    ''' Creates TareasUsuarios, which records tasks sent from one user to another with date, text,
    ''' priority, confirmation and a done flag.
    ''' </summary>
    Private Sub CrearTareasUsuarios()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("TareasUsuarios")
        If Not bExiste Then
            ' Each task keeps both the ids and the names of the sending and receiving users, so
            ' names shown later are the ones stored at write time. The default on bolRealizada is
            ' named DF_TareasUsuarios_bolNormal; SQL Server constraint names are unique per
            ' schema, so renaming or adding constraints must avoid that name. strTarea is ntext,
            ' which TEXTIMAGE_ON places on PRIMARY.
            strSql = "CREATE TABLE [dbo].[TareasUsuarios](
	                [numID] [int] NOT NULL CONSTRAINT [DF_TareasUsuarios_numID]  DEFAULT ((0)),
	                [fecFecha] [smalldatetime] NULL,
	                [strTarea] [ntext] NULL,
	                [nIdUsuarioEnvia] [int] NULL CONSTRAINT [DF_TareasUsuarios_nIdUsuarioEnvia]  DEFAULT ((0)),
	                [strNombreUsuEnvia] [nvarchar](50) NULL,
	                [nIdUsuarioRecibe] [int] NULL CONSTRAINT [DF_TareasUsuarios_nIdUsuarioRecibe]  DEFAULT ((0)),
	                [strNombreUsuRecibe] [nvarchar](50) NULL,
	                [strPrioridad] [nvarchar](50) NULL,
	                [strConfirmar] [nvarchar](50) NULL,
	                [bolRealizada] [bit] NULL CONSTRAINT [DF_TareasUsuarios_bolNormal]  DEFAULT ((0)),
                 CONSTRAINT [PK_TareasUsuarios] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates the CRM table, which describes stages by id, name, user, two colours, a text colour,
    ''' a size text and an image.
    ''' </summary>
    Private Sub CrearCRM()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("CRM")
        If Not bExiste Then
            ' The table declares no primary key and ID is nullable with a default of 0, so the
            ' database enforces neither uniqueness nor presence of ID or IdEtapa. The default on
            ' IdEtapa is named DF_CRM_IdGrupo, and the colour defaults are named DF_CRM_nColor11
            ' and DF_CRM_nColor11_1. Any added default must use a different name.
            strSql = "CREATE TABLE [dbo].[CRM](
                    [ID] [Int] NULL CONSTRAINT [DF_CRM_ID]  DEFAULT ((0)),
	                [IdEtapa] [Int] NULL CONSTRAINT [DF_CRM_IdGrupo]  DEFAULT ((0)),
	                [sNombreEtapa] [nvarchar](50) NULL,
                    [nCdUsuario] [Int] NULL CONSTRAINT [DF_CRM_nCdUsuario]  DEFAULT ((0)),
	                [nColor1] [Int] NULL CONSTRAINT [DF_CRM_nColor1]  DEFAULT ((0)),
	                [nColor2] [Int] NULL CONSTRAINT [DF_CRM_nColor11]  DEFAULT ((0)),
	                [nColorTexto] [Int] NULL CONSTRAINT [DF_CRM_nColor11_1]  DEFAULT ((0)),
	                [sTamaño] [nvarchar](50) NULL,
                    [imgFoto] [Image] NULL
                ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates CRM_Eventos, where each row is one scheduled event with stage, user, customer,
    ''' representative, event type, contact, place, advance payment and time range.
    ''' </summary>
    Private Sub CrearCRMEventos()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("CRM_Eventos")
        If Not bExiste Then
            ' numID is the only required column and has no default, so every insert must set it.
            ' IdEtapa and nCdEvento hold the same kind of codes as the IdEtapa column of CRM and
            ' the key of Eventos, but no foreign keys are declared. The key constraint is named
            ' PK_CRM_Registros. The event date is datetime, while the start and end times are
            ' smalldatetime, which stores minutes and no seconds.
            strSql = "CREATE TABLE [dbo].[CRM_Eventos](
	                [numID] [int] NOT NULL,
	                [IdEtapa] [int] NULL,
	                [nCdUsuario] [int] NULL,
	                [nCdCliente] [nchar](10) NULL,
	                [numCdRepresentante] [int] NULL,
	                [nCdEvento] [int] NULL,
	                [sContacto] [nvarchar](100) NULL,
	                [sLugar] [nvarchar](50) NULL,
	                [nAnticipo] [money] NULL,
	                [sEmail] [nvarchar](50) NULL,
	                [fFechaEvento] [datetime] NULL,
	                [sTelefono1] [nvarchar](50) NULL,
	                [hTimeIni] [smalldatetime] NULL,
	                [hTimeFin] [smalldatetime] NULL,
                 CONSTRAINT [PK_CRM_Registros] PRIMARY KEY CLUSTERED 
                    (
	                    [numID] ASC
                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                    ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub
    ''' <summary>
    ''' Creates Eventos, the list of event types that pairs a code with a name.
    ''' </summary>
    Private Sub CrearEventos()
        Dim strSql As String
        Dim bExiste As Boolean = objFunciones.existeTabla("Eventos")
        If Not bExiste Then
            ' nCdEvento is the clustered primary key with no default and no IDENTITY, so each
            ' event type must be inserted with its own unique code. That code is what CRM_Eventos
            ' stores in its nCdEvento column.
            strSql = "CREATE TABLE [dbo].[Eventos](
	                    [nCdEvento] [int] NOT NULL,
	                    [sNombreEvento] [nvarchar](50) NULL,
                     CONSTRAINT [PK_Eventos] PRIMARY KEY CLUSTERED 
                        (
	                        [nCdEvento] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

End Module
