' Creates a set of SQL Server tables in the modActuBD database update module, each only when it is
' missing. Each private procedure follows the same path: it asks objFunciones.existeTabla whether
' its table is present, and only when the answer is False does it build a CREATE TABLE statement
' as a multi-line string and pass it to objFunciones.ExecuteSql. The procedures share no state
' besides objFunciones and reference no other table, so they can run in any order and can be
' called repeatedly. A table that already exists is left untouched, even if its columns differ
' from the statement here. Every table declares its defaults of 0 as named constraints.
Partial Module modActuBD

#Region "Creadas"

    ''' <summary>
    ''' Builds the CRM_Gastos_Nomina table when it is not yet in the database. Each row has a fixed
    ''' set of header columns followed by one group of three columns for every day number from 1 to
    ''' 31.
    ''' </summary>
    Private Sub CrearCRM_Gastos_Nomina()
        '---------------------------------------
        'Creamos la tabla de CRM_Gastos_Nomina
        '---------------------------------------
        Dim strSql As String
        Dim existe As Boolean

        ' Checking first makes the routine repeatable: on a second run the CREATE TABLE is skipped
        ' instead of failing because the table already exists. As a result, edits to the column
        ' list below never reach databases where the table was already created; adding a column
        ' there needs a separate ALTER TABLE step.
        existe = objFunciones.existeTabla("CRM_Gastos_Nomina")

        ' Only the False branch does any work, so when the table exists the procedure returns
        ' without touching it and repeated calls have no effect.
        If existe = False Then
            ' The statement declares 104 columns: 11 header columns (numID through
            ' numImpPendiente) plus 31 groups of numDiaN (money), numEventoDiaN (int) and
            ' bolPagadoDiaN (bit), giving 11 + 31 × 3 = 104. For example, day 15 maps to numDia15,
            ' numEventoDia15 and bolPagadoDia15. There is no primary key, and numID is nullable
            ' with a default of 0, so every row inserted without an explicit numID gets 0 and
            ' duplicates are accepted.
            strSql = "CREATE TABLE [dbo].[CRM_Gastos_Nomina](
	                            [numID] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numID]  DEFAULT ((0)),
	                            [fecFechaEvento] [smalldatetime] NULL,
	                            [numCdOperario] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numCdOperario]  DEFAULT ((0)),
	                            [sLugar] [nvarchar](255) NULL,
	                            [strNomOperario] [nvarchar](50) NULL,
	                            [numMes] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numMes]  DEFAULT ((0)),
	                            [numAño] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numAño]  DEFAULT ((0)),
	                            [strNombreMes] [nvarchar](50) NULL,
	                            [numImporteMes] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numImporteMes]  DEFAULT ((0)),
	                            [numImpPagado] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numImpPagado]  DEFAULT ((0)),
	                            [numImpPendiente] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numImpPendiente]  DEFAULT ((0)),
	                            [numDia1] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia1]  DEFAULT ((0)),
	                            [numEventoDia1] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia1]  DEFAULT ((0)),
	                            [bolPagadoDia1] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia1]  DEFAULT ((0)),
	                            [numDia2] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia2]  DEFAULT ((0)),
	                            [numEventoDia2] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia2]  DEFAULT ((0)),
	                            [bolPagadoDia2] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia11]  DEFAULT ((0)),
	                            [numDia3] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia3]  DEFAULT ((0)),
	                            [numEventoDia3] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia3]  DEFAULT ((0)),
	                            [bolPagadoDia3] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia11_1]  DEFAULT ((0)),
	                            [numDia4] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia4]  DEFAULT ((0)),
	                            [numEventoDia4] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia4]  DEFAULT ((0)),
	                            [bolPagadoDia4] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia11_2]  DEFAULT ((0)),
	                            [numDia5] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia5]  DEFAULT ((0)),
	                            [numEventoDia5] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia5]  DEFAULT ((0)),
	                            [bolPagadoDia5] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia41]  DEFAULT ((0)),
	                            [numDia6] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia6]  DEFAULT ((0)),
	                            [numEventoDia6] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia6]  DEFAULT ((0)),
	                            [bolPagadoDia6] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia51]  DEFAULT ((0)),
	                            [numDia7] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia7]  DEFAULT ((0)),
	                            [numEventoDia7] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia7]  DEFAULT ((0)),
	                            [bolPagadoDia7] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia51_1]  DEFAULT ((0)),
	                            [numDia8] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia8]  DEFAULT ((0)),
	                            [numEventoDia8] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia8]  DEFAULT ((0)),
	                            [bolPagadoDia8] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia71]  DEFAULT ((0)),
	                            [numDia9] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia71]  DEFAULT ((0)),
	                            [numEventoDia9] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia9]  DEFAULT ((0)),
	                            [bolPagadoDia9] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia71_1]  DEFAULT ((0)),
	                            [numDia10] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia10]  DEFAULT ((0)),
	                            [numEventoDia10] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia10]  DEFAULT ((0)),
	                            [bolPagadoDia10] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia71_2]  DEFAULT ((0)),
	                            [numDia11] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia11]  DEFAULT ((0)),
	                            [numEventoDia11] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia]  DEFAULT ((0)),
	                            [bolPagadoDia11] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101]  DEFAULT ((0)),
	                            [numDia12] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia12]  DEFAULT ((0)),
	                            [numEventoDia12] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia12]  DEFAULT ((0)),
	                            [bolPagadoDia12] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_1]  DEFAULT ((0)),
	                            [numDia13] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia13]  DEFAULT ((0)),
	                            [numEventoDia13] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia13]  DEFAULT ((0)),
	                            [bolPagadoDia13] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_2]  DEFAULT ((0)),
	                            [numDia14] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia14]  DEFAULT ((0)),
	                            [numEventoDia14] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia14]  DEFAULT ((0)),
	                            [bolPagadoDia14] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_3]  DEFAULT ((0)),
	                            [numDia15] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia15]  DEFAULT ((0)),
	                            [numEventoDia15] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia15]  DEFAULT ((0)),
	                            [bolPagadoDia15] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_4]  DEFAULT ((0)),
	                            [numDia16] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia16]  DEFAULT ((0)),
	                            [numEventoDia16] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia16]  DEFAULT ((0)),
	                            [bolPagadoDia16] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_5]  DEFAULT ((0)),
	                            [numDia17] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia17]  DEFAULT ((0)),
	                            [numEventoDia17] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia17]  DEFAULT ((0)),
	                            [bolPagadoDia17] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_6]  DEFAULT ((0)),
	                            [numDia18] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia18]  DEFAULT ((0)),
	                            [numEventoDia18] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia18]  DEFAULT ((0)),
	                            [bolPagadoDia18] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_7]  DEFAULT ((0)),
	                            [numDia19] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia19]  DEFAULT ((0)),
	                            [numEventoDia19] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia19]  DEFAULT ((0)),
	                            [bolPagadoDia19] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_8]  DEFAULT ((0)),
	                            [numDia20] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia20]  DEFAULT ((0)),
	                            [numEventoDia20] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia20]  DEFAULT ((0)),
	                            [bolPagadoDia20] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia101_9]  DEFAULT ((0)),
	                            [numDia21] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia21]  DEFAULT ((0)),
	                            [numEventoDia21] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia21]  DEFAULT ((0)),
	                            [bolPagadoDia21] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201]  DEFAULT ((0)),
	                            [numDia22] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia22]  DEFAULT ((0)),
	                            [numEventoDia22] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia22]  DEFAULT ((0)),
	                            [bolPagadoDia22] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_1]  DEFAULT ((0)),
	                            [numDia23] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia23]  DEFAULT ((0)),
	                            [numEventoDia23] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia23]  DEFAULT ((0)),
	                            [bolPagadoDia23] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_2]  DEFAULT ((0)),
	                            [numDia24] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia24]  DEFAULT ((0)),
	                            [numEventoDia24] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia24]  DEFAULT ((0)),
	                            [bolPagadoDia24] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_3]  DEFAULT ((0)),
	                            [numDia25] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia25]  DEFAULT ((0)),
	                            [numEventoDia25] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia25]  DEFAULT ((0)),
	                            [bolPagadoDia25] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_4]  DEFAULT ((0)),
	                            [numDia26] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia26]  DEFAULT ((0)),
	                            [numEventoDia26] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia26]  DEFAULT ((0)),
	                            [bolPagadoDia26] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_5]  DEFAULT ((0)),
	                            [numDia27] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia27]  DEFAULT ((0)),
	                            [numEventoDia27] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia27]  DEFAULT ((0)),
	                            [bolPagadoDia27] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_6]  DEFAULT ((0)),
	                            [numDia28] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia28]  DEFAULT ((0)),
	                            [numEventoDia28] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia28]  DEFAULT ((0)),
	                            [bolPagadoDia28] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_7]  DEFAULT ((0)),
	                            [numDia29] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia29]  DEFAULT ((0)),
	                            [numEventoDia29] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia29]  DEFAULT ((0)),
	                            [bolPagadoDia29] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_8]  DEFAULT ((0)),
	                            [numDia30] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia30]  DEFAULT ((0)),
	                            [numEventoDia30] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia30]  DEFAULT ((0)),
	                            [bolPagadoDia30] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_9]  DEFAULT ((0)),
	                            [numDia31] [money] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numDia31]  DEFAULT ((0)),
	                            [numEventoDia31] [int] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_numEventoDia31]  DEFAULT ((0)),
	                            [bolPagadoDia31] [bit] NULL CONSTRAINT [DF_CRM_Gastos_Nomina_bolPagadoDia201_10]  DEFAULT ((0))
                            ) ON [PRIMARY]"

            ' SQL Server rejects the statement if any default-constraint name above is already
            ' used in the schema, and because CREATE TABLE is atomic, no part of the table is then
            ' created. These names do not follow the column numbers (bolPagadoDia2 uses
            ' ..._bolPagadoDia11, numDia9 uses ..._numDia71), so any added column must take a name
            ' checked against this whole list.
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates ConfiUsu_ColumnasGrid when it is missing. The table stores a position, a width and a
    ''' visibility flag per row, together with a user code and the names of the window, grid, grid
    ''' view and column.
    ''' </summary>
    Private Sub CrearConfiUsu_ColumnasGrid()
        '---------------------------------------------------
        'Creamos la tabla de ConfiUsu_ColumnasGrid
        '---------------------------------------------------
        Dim strSql As String
        Dim existe As Boolean

        existe = objFunciones.existeTabla("ConfiUsu_ColumnasGrid")

        If existe = False Then
            ' numID is the clustered primary key, NOT NULL with default 0, so only one row can
            ' ever be inserted without an explicit numID; a second such insert violates
            ' PK_Table_1. bVisible defaults to 0 (false) and nPosicion and nAncho default to 0, so
            ' a row that sets only the names is stored as hidden with zero width. The generic
            ' DF_Table_1_* and PK_Table_1 names are unique per schema, so no other table can reuse
            ' them.
            strSql = "CREATE TABLE [dbo].[ConfiUsu_ColumnasGrid](
	                [numID] [int] NOT NULL CONSTRAINT [DF_Table_1_numID]  DEFAULT ((0)),
	                [sNombreGrid] [nvarchar](100) NULL,
	                [sNombreGridView] [nvarchar](100) NULL,
	                [nPosicion] [int] NULL CONSTRAINT [DF_Table_1_nPosicion]  DEFAULT ((0)),
	                [nAncho] [int] NULL CONSTRAINT [DF_Table_1_nAncho]  DEFAULT ((0)),
	                [bVisible] [bit] NULL CONSTRAINT [DF_Table_1_bVisible]  DEFAULT ((0)),
	                [nCdUsuario] [int] NULL CONSTRAINT [DF_Table_1_nCdUsuario]  DEFAULT ((0)),
	                [sNombreVentana] [nvarchar](100) NULL,
	                [sNombreColumna] [nvarchar](100) NULL,
                 CONSTRAINT [PK_Table_1] PRIMARY KEY CLUSTERED 
                (
	                [numID] ASC
                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                ) ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates Ventas_Clientes_Nuevos when the table is missing. It holds a client code, name,
    ''' total, registration date, representative code and zone code.
    ''' </summary>
    Private Sub CrearVentas_Clientes_Nuevos()
        '---------------------------------------------------
        'Creamos la tabla de Ventas_Clientes_Nuevos
        '---------------------------------------------------
        Dim strSql As String
        Dim existe As Boolean

        existe = objFunciones.existeTabla("Ventas_Clientes_Nuevos")

        If existe = False Then
            ' This table has no primary key, so the same numCdCliente can appear in several rows.
            ' nTotal is real, an approximate floating-point type, so sums can differ slightly from
            ' exact decimal arithmetic, unlike the money columns of CRM_Gastos_Nomina. The line
            ' breaks and tabs inside this multi-line literal become part of the SQL text, and SQL
            ' Server reads them as plain whitespace.
            strSql = "CREATE TABLE [dbo].[Ventas_Clientes_Nuevos](
                    [numCdCliente] [Int] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_numCdCliente]  DEFAULT ((0)),
	                [strNombre] [nvarchar](255) NULL,
                    [nTotal] [real] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_nTotal]  DEFAULT ((0)),
	                [fecFechaAlta] [smalldatetime] NULL,
                    [numCdRepresentante] [Int] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_numCdRepresentante]  DEFAULT ((0)),
	                [numCdZona] [Int] NULL CONSTRAINT [DF_Ventas_Clientes_Nuevos_numCdZona]  DEFAULT ((0))) ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates Traspasos_Lineas when it is absent. Each row pairs a source and a destination
    ''' almacen code (numCdDelAlmacen, numCdAlAlmacen), each with a name column, with a reference,
    ''' manufacturer reference, description and quantity.
    ''' </summary>
    Private Sub CrearTraspasos_Lineas()
        '-------------------------------------
        'Creamos la tabla de Traspasos_Lineas
        '-------------------------------------
        Dim strSql As String
        Dim existe As Boolean

        existe = objFunciones.existeTabla("Traspasos_Lineas")

        If existe = False Then
            ' nIdConTraspaso is the clustered primary key, NOT NULL with default 0, so every
            ' inserted line needs its own value. strNumTraspaso is not part of the key, so several
            ' lines may share one value, and it is limited to 11 characters. The almacen codes are
            ' smallint (range −32768 to 32767), whereas numCdAlmacen is int in the other tables
            ' here. The default for numCdAlAlmacen is named ..._numCdAlmacen, and that name must
            ' be used when the default is dropped or altered by name.
            strSql = "CREATE TABLE [dbo].[Traspasos_Lineas](
	                                [strNumTraspaso] [nvarchar](11) NULL,
	                                [nIdConTraspaso] [int] NOT NULL CONSTRAINT [DF_Traspasos_Lineas_nIdConTraspaso]  DEFAULT ((0)),
	                                [nNumLineaDocumento] [int] NULL CONSTRAINT [DF_Traspasos_Lineas_nNumLineaDocumento]  DEFAULT ((0)),
	                                [strReferencia] [nvarchar](20) NULL,
	                                [strRefFabricante] [nvarchar](20) NULL,
	                                [strDescripcion] [nvarchar](50) NULL,
	                                [numCdAlAlmacen] [smallint] NULL CONSTRAINT [DF_Traspasos_Lineas_numCdAlmacen]  DEFAULT ((0)),
	                                [numCdDelAlmacen] [smallint] NULL CONSTRAINT [DF_Traspasos_Lineas_numCdDelAlmacen]  DEFAULT ((0)),
	                                [strAlAlmacen] [nvarchar](150) NULL,
	                                [strDelAlmacen] [nvarchar](150) NULL,
	                                [numCantidad] [real] NULL CONSTRAINT [DF_Traspasos_Lineas_numCantidad]  DEFAULT ((0)),
                                 CONSTRAINT [PK_Traspasos_Lineas] PRIMARY KEY CLUSTERED 
                                (
	                                [nIdConTraspaso] ASC
                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates ConAlbClientes_Pendientes_Dev when it is missing. The table ties an albaran number
    ''' to a reference, EAN, pedido, lot, almacen, line id and two real quantities, plus a bit flag.
    ''' </summary>
    Private Sub CrearConAlbClientes_Pendientes_Dev()
        '-------------------------------------
        'Creamos la tabla de ConAlbClientes_Pendientes_Dev
        '-------------------------------------

        Dim strSql As String
        Dim existe As Boolean

        existe = objFunciones.existeTabla("ConAlbClientes_Pendientes_Dev")

        If existe = False Then
            ' Besides numID, the clustered primary key with default 0, strNumAlbaran is NOT NULL
            ' with no default, so any insert that omits it is rejected. numCantidad is also NOT
            ' NULL but falls back to 0 when omitted. nCantiLeida and bolSelDelColector start at 0.
            ' Both quantities are real, so equality tests between them can be thrown off by
            ' floating-point rounding.
            strSql = "CREATE TABLE [dbo].[ConAlbClientes_Pendientes_Dev](
	                        [numID] [int] NOT NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numID]  DEFAULT ((0)),
	                        [strReferencia] [nvarchar](50) NULL,
	                        [strEan] [nvarchar](50) NULL,
	                        [strNumPedido] [nvarchar](50) NULL,
	                        [strNumAlbaran] [nvarchar](50) NOT NULL,
	                        [numCantidad] [real] NOT NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numCantidad]  DEFAULT ((0)),
	                        [strDescripcion] [nvarchar](255) NULL,
	                        [nCantiLeida] [real] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_nCantiLeida]  DEFAULT ((0)),
	                        [numCdAlmacen] [int] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numCdAlmacen]  DEFAULT ((0)),
	                        [strLote] [nvarchar](50) NULL,
	                        [numIdLinea] [int] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_numIdLinea]  DEFAULT ((0)),
	                        [bolSelDelColector] [bit] NULL CONSTRAINT [DF_ConAlbClientes_Pendientes_Dev_bolSelDelColector]  DEFAULT ((0)),
                         CONSTRAINT [PK_ConAlbClientes_Pendientes_Dev] PRIMARY KEY CLUSTERED 
                        (
	                        [numID] ASC
                        )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                        ) ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates Articulos_Ean when the table is not there. Each row carries a reference,
    ''' description, EAN, serial number, and family and subfamily codes.
    ''' </summary>
    Private Sub CrearArticulos_Ean()
        '--------------------------------------------
        'Creamos la tabla de Articulos_Ean
        '--------------------------------------------
        Dim strSql As String
        Dim existe As Boolean

        existe = objFunciones.existeTabla("Articulos_Ean")

        If existe = False Then
            ' Only numID is constrained: it is the clustered primary key, NOT NULL with default 0,
            ' so callers must supply distinct numID values. strReferencia and strEan carry no
            ' unique constraint, so one reference can have several EAN rows and the same EAN can
            ' repeat across rows.
            strSql = "CREATE TABLE [dbo].[Articulos_Ean](
	                                [numID] [int] NOT NULL CONSTRAINT [DF_Articulos_Ean_numID]  DEFAULT ((0)),
	                                [strReferencia] [nvarchar](50) NULL,
	                                [strDescripcion] [nvarchar](255) NULL,
	                                [strEan] [nvarchar](50) NULL,
	                                [strNumSerie] [nvarchar](255) NULL,
	                                [strCodFamilia] [nvarchar](30) NULL,
	                                [strCodSubFamilia] [nvarchar](30) NULL,
                                 CONSTRAINT [PK_Articulos_Ean] PRIMARY KEY CLUSTERED 
                                (
	                                [numID] ASC
                                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

    ''' <summary>
    ''' Creates ConPedClientes_Devol_Temp when it is absent. The table holds pedido lines with a
    ''' reference, EAN, almacen, lot and three real quantities (numCantidad, nCantiLeida,
    ''' numServidas).
    ''' </summary>
    Private Sub CrearConPedClientes_Devol_Temp()
        '-------------------------------------
        'Creamos la tabla de ConPedClientes_Devol_Temp
        '-------------------------------------

        Dim strSql As String
        Dim existe As Boolean

        existe = objFunciones.existeTabla("ConPedClientes_Devol_Temp")

        If existe = False Then
            ' The primary key is numID (default 0), and numIdLinea is a separate nullable int. The
            ' default constraints of numIdLinea and nCantiLeida are named ..._nIdConPedCliente and
            ' ..._numCantidadLeida, so scripts that drop defaults by name must use these names
            ' rather than ones built from the column names. strNumPedido is capped at 12
            ' characters here, compared with 50 in ConAlbClientes_Pendientes_Dev, so values copied
            ' from there must fit in 12.
            strSql = "CREATE TABLE [dbo].[ConPedClientes_Devol_Temp](
	                            [numID] [int] NOT NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numID]  DEFAULT ((0)),
	                            [strNumPedido] [nvarchar](12) NULL,
	                            [numIdLinea] [int] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_nIdConPedCliente]  DEFAULT ((0)),
	                            [strReferencia] [nvarchar](50) NULL,
	                            [strEan] [nvarchar](50) NULL,
	                            [strDescripcion] [nvarchar](255) NULL,
	                            [numCdAlmacen] [int] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numCdAlmacen]  DEFAULT ((0)),
	                            [numCantidad] [real] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numCantidad]  DEFAULT ((0)),
	                            [nCantiLeida] [real] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numCantidadLeida]  DEFAULT ((0)),
	                            [numServidas] [real] NULL CONSTRAINT [DF_ConPedClientes_Devol_Temp_numServidas]  DEFAULT ((0)),
	                            [strLote] [nvarchar](50) NULL,
                             CONSTRAINT [PK_ConPedClientes_Devol_Temp] PRIMARY KEY CLUSTERED 
                            (
	                            [numID] ASC
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                            ) ON [PRIMARY]"

            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

#End Region

End Module
