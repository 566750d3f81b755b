' Creates six SQL Server tables, each only when it is missing. Every Sub follows the same path: it
' asks objFunciones.existeTabla whether the table is present and, only when it is not, sends one
' CREATE TABLE statement and then one ALTER TABLE ... ADD CONSTRAINT ... DEFAULT statement per
' defaulted column through objFunciones.ExecuteSql. Within a Sub the CREATE must run first,
' because each ALTER names the new table and one of its columns. The Subs share no state except
' objFunciones, so their order relative to each other does not matter. A table that already exists
' is left exactly as it is, including its columns and defaults.
Partial Module modActuBD

    ''' <summary>
    ''' Builds a table keyed by numID that holds a user id, a reference, a description, stock, a
    ''' year and a month. These are followed by 31 pairs of columns, numDiaN (int) and strIdDiaN
    ''' (nvarchar(10)), with N running from 1 to 31. For example, N = 17 gives numDia17 and
    ''' strIdDia17.
    ''' </summary>
    Private Sub CrearMaterialPedido_tmp()
        Dim sSql As String
        
        ' This check is the only guard. When it returns True the whole Sub is skipped, so editing
        ' the column list below affects newly created databases only. It never reshapes a table
        ' that is already there.
        Dim existeTabla As Boolean = objFunciones.existeTabla("[MaterialPedido_tmp]")
        If Not existeTabla  Then
            ' All columns except numID are nullable. The clustered primary key on numID has
            ' IGNORE_DUP_KEY = OFF, so inserting a numID that already exists raises an error
            ' instead of the row being silently dropped. The vbNewLine pieces only lay out the
            ' text, and the server reads them as whitespace.
            sSql = "CREATE TABLE [dbo].[MaterialPedido_tmp](" & vbNewLine & _
                    "	[numID] [int] NOT NULL," & vbNewLine & _
                    "	[nIdUsuario] [int] NULL," & vbNewLine & _
                    "	[strReferencia] [nvarchar](50) NULL," & vbNewLine & _
                    "	[strDescripcion] [nvarchar](255) NULL," & vbNewLine & _
                    "	[numStock] [int] NULL," & vbNewLine & _
                    "	[numAño] [int] NULL," & vbNewLine & _
                    "	[numMes] [int] NULL," & vbNewLine & _
                    "	[strMes] [nvarchar](15) NULL," & vbNewLine & _
                    "	[numDia1] [int] NULL," & vbNewLine & _
                    "	[strIdDia1] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia2] [int] NULL," & vbNewLine & _
                    "	[strIdDia2] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia3] [int] NULL," & vbNewLine & _
                    "	[strIdDia3] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia4] [int] NULL," & vbNewLine & _
                    "	[strIdDia4] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia5] [int] NULL," & vbNewLine & _
                    "	[strIdDia5] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia6] [int] NULL," & vbNewLine & _
                    "	[strIdDia6] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia7] [int] NULL," & vbNewLine & _
                    "	[strIdDia7] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia8] [int] NULL," & vbNewLine & _
                    "	[strIdDia8] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia9] [int] NULL," & vbNewLine & _
                    "	[strIdDia9] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia10] [int] NULL," & vbNewLine & _
                    "	[strIdDia10] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia11] [int] NULL," & vbNewLine & _
                    "	[strIdDia11] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia12] [int] NULL," & vbNewLine & _
                    "	[strIdDia12] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia13] [int] NULL," & vbNewLine & _
                    "	[strIdDia13] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia14] [int] NULL," & vbNewLine & _
                    "	[strIdDia14] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia15] [int] NULL," & vbNewLine & _
                    "	[strIdDia15] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia16] [int] NULL," & vbNewLine & _
                    "	[strIdDia16] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia17] [int] NULL," & vbNewLine & _
                    "	[strIdDia17] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia18] [int] NULL," & vbNewLine & _
                    "	[strIdDia18] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia19] [int] NULL," & vbNewLine & _
                    "	[strIdDia19] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia20] [int] NULL," & vbNewLine & _
                    "	[strIdDia20] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia21] [int] NULL," & vbNewLine & _
                    "	[strIdDia21] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia22] [int] NULL," & vbNewLine & _
                    "	[strIdDia22] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia23] [int] NULL," & vbNewLine & _
                    "	[strIdDia23] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia24] [int] NULL," & vbNewLine & _
                    "	[strIdDia24] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia25] [int] NULL," & vbNewLine & _
                    "	[strIdDia25] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia26] [int] NULL," & vbNewLine & _
                    "	[strIdDia26] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia27] [int] NULL," & vbNewLine & _
                    "	[strIdDia27] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia28] [int] NULL," & vbNewLine & _
                    "	[strIdDia28] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia29] [int] NULL," & vbNewLine & _
                    "	[strIdDia29] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia30] [int] NULL," & vbNewLine & _
                    "	[strIdDia30] [nvarchar](10) NULL," & vbNewLine & _
                    "	[numDia31] [int] NULL," & vbNewLine & _
                    "	[strIdDia31] [nvarchar](10) NULL," & vbNewLine & _
                    " CONSTRAINT [PK_MaterialPedido_tmp] PRIMARY KEY CLUSTERED " & vbNewLine & _
                    "(" & vbNewLine & _
                    "	[numID] ASC" & vbNewLine & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
                    ") ON [PRIMARY]"
            ' The table has to exist before the ALTER statements below run, since each one
            ' attaches a named default to one of its columns.
            objFunciones.ExecuteSql(sSql)
            
            ' numID gets default 0 even though it is the primary key. An INSERT that omits numID
            ' stores 0, so a second INSERT that also omits it collides with the first on the key.
            ' Callers therefore have to supply distinct numID values themselves.
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql)
            ' A default applies only when an INSERT leaves the column out. Because these columns
            ' are nullable, an INSERT that passes NULL explicitly still stores NULL, not 0.
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numStock]  DEFAULT ((0)) FOR [numStock]"
            objFunciones.ExecuteSql(sSql)
            ' Each constraint name follows the pattern DF_<table>_<column>, and names must be
            ' unique within the schema. That is why the table name is part of every name.
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numMes]  DEFAULT ((0)) FOR [numMes]"
            objFunciones.ExecuteSql(sSql)
            ' Each of the 31 numDiaN columns gets its own statement. The text columns strIdDiaN,
            ' strReferencia, strDescripcion and strMes get no default, so they hold NULL when
            ' omitted.
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia1]  DEFAULT ((0)) FOR [numDia1]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia2]  DEFAULT ((0)) FOR [numDia2]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia3]  DEFAULT ((0)) FOR [numDia3]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia4]  DEFAULT ((0)) FOR [numDia4]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia5]  DEFAULT ((0)) FOR [numDia5]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia6]  DEFAULT ((0)) FOR [numDia6]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia7]  DEFAULT ((0)) FOR [numDia7]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia8]  DEFAULT ((0)) FOR [numDia8]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia9]  DEFAULT ((0)) FOR [numDia9]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia10]  DEFAULT ((0)) FOR [numDia10]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia11]  DEFAULT ((0)) FOR [numDia11]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia12]  DEFAULT ((0)) FOR [numDia12]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia13]  DEFAULT ((0)) FOR [numDia13]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia14]  DEFAULT ((0)) FOR [numDia14]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia15]  DEFAULT ((0)) FOR [numDia15]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia16]  DEFAULT ((0)) FOR [numDia16]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia17]  DEFAULT ((0)) FOR [numDia17]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia18]  DEFAULT ((0)) FOR [numDia18]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia19]  DEFAULT ((0)) FOR [numDia19]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia20]  DEFAULT ((0)) FOR [numDia20]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia21]  DEFAULT ((0)) FOR [numDia21]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia22]  DEFAULT ((0)) FOR [numDia22]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia23]  DEFAULT ((0)) FOR [numDia23]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia24]  DEFAULT ((0)) FOR [numDia24]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia25]  DEFAULT ((0)) FOR [numDia25]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia26]  DEFAULT ((0)) FOR [numDia26]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia27]  DEFAULT ((0)) FOR [numDia27]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia28]  DEFAULT ((0)) FOR [numDia28]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia29]  DEFAULT ((0)) FOR [numDia29]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia30]  DEFAULT ((0)) FOR [numDia30]"
            objFunciones.ExecuteSql(sSql)
            ' numDia31 ends the series. A day column added to the CREATE above needs its own
            ' matching statement here if it should also default to 0.
            sSql = "ALTER TABLE [dbo].[MaterialPedido_tmp] ADD  CONSTRAINT [DF_MaterialPedido_tmp_numDia31]  DEFAULT ((0)) FOR [numDia31]"
            objFunciones.ExecuteSql(sSql)
            
        End If
    End Sub
    ''' <summary>
    ''' Builds a table keyed by numID that holds a user id, a document number, a date, several short
    ''' texts, sTecnicos, sTextoLeido and a block of bit flags. Its layout follows the same
    ''' create-then-default pattern as the previous Sub.
    ''' </summary>
    Private Sub CrearAvisosAlquiler_tmp()
        Dim sSql As String
        
        Dim existeTabla As Boolean = objFunciones.existeTabla("[AvisosAlquiler_tmp]")
        ' An existing table short-circuits everything here, including any default that is added to
        ' the list below later.
        If Not existeTabla  Then
            ' fFecha is smalldatetime, which stores values to the nearest minute, so any seconds
            ' written into it are rounded away. Text widths vary: strNumDocumento holds up to 12
            ' characters and sTexto up to 300.
            sSql = "CREATE TABLE [dbo].[AvisosAlquiler_tmp](" & vbNewLine & _
                "	                [numID] [int] NOT NULL," & vbNewLine & _
                "	                [nIdUsuario] [int] NULL," & vbNewLine & _
                "	                [strNumDocumento] [nvarchar](12) NULL," & vbNewLine & _
                "	                [fFecha] [smalldatetime] NULL," & vbNewLine & _
                "	                [strEvento] [nvarchar](150) NULL," & vbNewLine & _
                "	                [strNombre] [nvarchar](150) NULL," & vbNewLine & _
                "	                [strNotas] [nvarchar](150) NULL," & vbNewLine & _
                "	                [sTexto] [nvarchar](300) NULL," & vbNewLine & _
                "	                [bAvisos] [bit] NULL," & vbNewLine & _
                "	                [sTecnicos] [nvarchar](50) NULL," & vbNewLine & _
                "	                [bDocProvisional] [bit] NULL," & vbNewLine & _
                "	                [bDocModificado] [bit] NULL," & vbNewLine & _
                "	                [bAnotaciones] [bit] NULL," & vbNewLine & _
                "	                [bAsistencia] [bit] NULL," & vbNewLine & _
                "	                [bFaltanLeer] [bit] NULL," & vbNewLine & _
                "	                [sTextoLeido] [nvarchar](50) NULL," & vbNewLine & _
                "	                [bPresuConfirmados] [bit] NULL," & vbNewLine & _
                "	                [bSalidasPend] [bit] NULL," & vbNewLine & _
                "	                [bLeidos] [bit] NULL," & vbNewLine & _
                "	                [bDevolPend] [bit] NULL," & vbNewLine & _
                "	                [bRecogidasPend] [bit] NULL," & vbNewLine & _
                "	                [bEntregasPend] [bit] NULL," & vbNewLine & _
                "	                [bFecDevRecoPend] [bit] NULL," & vbNewLine & _
                "	                [bFaltaStock] [bit] NULL," & vbNewLine & _
                "                 CONSTRAINT [PK_AvisosAlquiler_tmp] PRIMARY KEY CLUSTERED " & vbNewLine & _
                "                (" & vbNewLine & _
                "	                [numID] ASC" & vbNewLine & _
                "                )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
                "                ) ON [PRIMARY]"
            ' This runs first so that the default constraints that follow have a table to attach
            ' to.
            objFunciones.ExecuteSql(sSql)
            
            ' As in the previous table, the primary key numID defaults to 0, so only one row at a
            ' time can rely on that default.
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_nIdUsuario]  DEFAULT ((0)) FOR [nIdUsuario]"
            objFunciones.ExecuteSql(sSql)
            ' From bAvisos onward, every bit column in the CREATE gets default 0, so an omitted
            ' flag reads as False rather than NULL. None of the nvarchar columns gets a default.
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAvisos]  DEFAULT ((0)) FOR [bAvisos]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocProvisional]  DEFAULT ((0)) FOR [bDocProvisional]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bDocModificado]  DEFAULT ((0)) FOR [bDocModificado]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAnotaciones]  DEFAULT ((0)) FOR [bAnotaciones]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bAsistencia]  DEFAULT ((0)) FOR [bAsistencia]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFaltanLeer]  DEFAULT ((0)) FOR [bFaltanLeer]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bPresuConfirmados]  DEFAULT ((0)) FOR [bPresuConfirmados]"
            objFunciones.ExecuteSql(sSql)
            ' From here on, a constraint name does not always match its column.
            ' DF_AvisosAlquiler_tmp_bSalidas belongs to bSalidasPend, DF_AvisosAlquiler_tmp_bLeido
            ' to bLeidos, DF_AvisosAlquiler_tmp_bEntradasCli to bDevolPend, and
            ' DF_AvisosAlquiler_tmp_bNoDisponible to bFaltaStock. Dropping or altering one of
            ' these columns means first dropping its constraint by that constraint's own name.
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bSalidas]  DEFAULT ((0)) FOR [bSalidasPend]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bLeido]  DEFAULT ((0)) FOR [bLeidos]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntradasCli]  DEFAULT ((0)) FOR [bDevolPend]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bRecogidasPend]  DEFAULT ((0)) FOR [bRecogidasPend]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bEntregasPend]  DEFAULT ((0)) FOR [bEntregasPend]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bFecDevRecoPend]  DEFAULT ((0)) FOR [bFecDevRecoPend]"
            objFunciones.ExecuteSql(sSql)
            ' This is the last default for the table. bFaltaStock is covered here under the name
            ' DF_AvisosAlquiler_tmp_bNoDisponible.
            sSql = "ALTER TABLE [dbo].[AvisosAlquiler_tmp] ADD  CONSTRAINT [DF_AvisosAlquiler_tmp_bNoDisponible]  DEFAULT ((0)) FOR [bFaltaStock]"
            objFunciones.ExecuteSql(sSql)        
            
        End If
    End Sub
    ''' <summary>
    ''' Builds a table keyed by numCodigo that holds a name, one money column per year from n2010
    ''' through n2040, and numTotal.
    ''' </summary>
    Private Sub CrearFacturacionPoraños()
        Dim sSql As String
        
        Dim existeTabla As Boolean = objFunciones.existeTabla("[FacturacionPorAños]")
        If Not existeTabla  Then
            ' numCodigo is NOT NULL and gets no default, so every INSERT must name it. strNombre
            ' is varchar rather than nvarchar, so it holds only characters of the database's code
            ' page. The money type keeps four decimal places.
            sSql = "CREATE TABLE [dbo].[FacturacionPorAños](" & vbNewLine & _
                    "	[numCodigo] [int] NOT NULL," & vbNewLine & _
                    "	[strNombre] [varchar](200) NULL," & vbNewLine & _
                    "	[n2010] [money] NULL," & vbNewLine & _
                    "	[n2011] [money] NULL," & vbNewLine & _
                    "	[n2012] [money] NULL," & vbNewLine & _
                    "	[n2013] [money] NULL," & vbNewLine & _
                    "	[n2014] [money] NULL," & vbNewLine & _
                    "	[n2015] [money] NULL," & vbNewLine & _
                    "	[n2016] [money] NULL," & vbNewLine & _
                    "	[n2017] [money] NULL," & vbNewLine & _
                    "	[n2018] [money] NULL," & vbNewLine & _
                    "	[n2019] [money] NULL," & vbNewLine & _
                    "	[n2020] [money] NULL," & vbNewLine & _
                    "	[n2021] [money] NULL," & vbNewLine & _
                    "	[n2022] [money] NULL," & vbNewLine & _
                    "	[n2023] [money] NULL," & vbNewLine & _
                    "	[n2024] [money] NULL," & vbNewLine & _
                    "	[n2025] [money] NULL," & vbNewLine & _
                    "	[n2026] [money] NULL," & vbNewLine & _
                    "	[n2027] [money] NULL," & vbNewLine & _
                    "	[n2028] [money] NULL," & vbNewLine & _
                    "	[n2029] [money] NULL," & vbNewLine & _
                    "	[n2030] [money] NULL," & vbNewLine & _
                    "	[n2031] [money] NULL," & vbNewLine & _
                    "	[n2032] [money] NULL," & vbNewLine & _
                    "	[n2033] [money] NULL," & vbNewLine & _
                    "	[n2034] [money] NULL," & vbNewLine & _
                    "	[n2035] [money] NULL," & vbNewLine & _
                    "	[n2036] [money] NULL," & vbNewLine & _
                    "	[n2037] [money] NULL," & vbNewLine & _
                    "	[n2038] [money] NULL," & vbNewLine & _
                    "	[n2039] [money] NULL," & vbNewLine & _
                    "	[n2040] [money] NULL," & vbNewLine & _
                    "	[numTotal] [money] NULL," & vbNewLine & _
                    " CONSTRAINT [PK_FacturacionPorAños] PRIMARY KEY CLUSTERED " & vbNewLine & _
                    "(" & vbNewLine & _
                    "	[numCodigo] ASC" & vbNewLine & _
                    ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
                    ") ON [PRIMARY]"
            ' The CREATE has to succeed before the loop below adds defaults to the year columns.
            objFunciones.ExecuteSql(sSql)
            
            ' The loop takes the place of 31 hand-written statements. The bounds 2010 To 2040 are
            ' inclusive at both ends, so it runs 31 times, once for each year column in the
            ' CREATE. The bounds must match that column list. If the loop is widened without
            ' adding the columns, ExecuteSql is asked to run an ALTER against a column that does
            ' not exist.
            For i As Integer = 2010 To 2040
                ' The Integer i is concatenated into both the constraint name and the bracketed
                ' column name. For i = 2015, the statement adds constraint
                ' DF_FacturacionPorAños_n2015 with DEFAULT ((0)) FOR [n2015].
                sSql = "ALTER TABLE [dbo].[FacturacionPorAños] ADD  CONSTRAINT [DF_FacturacionPorAños_n" & i & "]  DEFAULT ((0)) FOR [n" & i & "]"
                objFunciones.ExecuteSql(sSql)
            Next
            ' numTotal is outside the year range, so its default is added separately after the
            ' loop. Nothing in this table keeps it equal to the sum of the year columns.
            sSql = "ALTER TABLE [dbo].[FacturacionPorAños] ADD  CONSTRAINT [DF_FacturacionPorAños_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(sSql)
            
        End If
    End Sub
    ''' <summary>
    ''' Builds a table keyed by numID that holds numCodigo, a name, two identifier strings, two
    ''' dates, a user name, an acceptance flag and a binary payload in memFichero.
    ''' </summary>
    Private Sub CrearLlamamientos()
        Dim sSql As String
        
        Dim existeTabla As Boolean = objFunciones.existeTabla("[Operarios_Llamamientos]")
        If Not existeTabla  Then
            ' memFichero is varbinary(max), a large-value column, and that is why this CREATE ends
            ' with TEXTIMAGE_ON [PRIMARY], which names the filegroup for such data. numID is NOT
            ' NULL and, unlike the other key columns in this module, receives no default, so each
            ' INSERT must supply it.
            sSql = "CREATE TABLE [dbo].[Operarios_Llamamientos](" & vbNewLine & _
                "	                    [numID] [int] NOT NULL," & vbNewLine & _
                "	                    [numCodigo] [int] NULL," & vbNewLine & _
                "	                    [strNombre] [nvarchar](150) NULL," & vbNewLine & _
                "	                    [strCif] [nvarchar](50) NULL," & vbNewLine & _
                "	                    [strSS] [nvarchar](50) NULL," & vbNewLine & _
                "	                    [fLlamamiento] [smalldatetime] NULL," & vbNewLine & _
                "	                    [fEnvio] [smalldatetime] NULL," & vbNewLine & _
                "	                    [strUsuario] [nvarchar](50) NULL," & vbNewLine & _
                "	                    [bAceptado] [bit] NULL," & vbNewLine & _
                "	                    [memFichero] [varbinary](max) NULL," & vbNewLine & _
                "                     CONSTRAINT [PK_Operarios_Llamamientos] PRIMARY KEY CLUSTERED " & vbNewLine & _
                "                    (" & vbNewLine & _
                "	                    [numID] ASC" & vbNewLine & _
                "                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
                "                    ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]"
            ' The table must exist before the two defaults below are added.
            objFunciones.ExecuteSql(sSql)
            ' Only numCodigo and bAceptado are defaulted here. An omitted bAceptado reads as 0
            ' (False), while the dates, the strings and memFichero stay NULL unless supplied.
            sSql = "ALTER TABLE [dbo].[Operarios_Llamamientos] ADD  CONSTRAINT [DF_Operarios_Llamamientos_numCodigo]  DEFAULT ((0)) FOR [numCodigo]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[Operarios_Llamamientos] ADD  CONSTRAINT [DF_Operarios_Llamamientos_bAceptado]  DEFAULT ((0)) FOR [bAceptado]"
            objFunciones.ExecuteSql(sSql)
            
        End If
    End Sub
    ''' <summary>
    ''' The table this Sub creates is named Eventos_CheckList. Its check-list entries are keyed by
    ''' nIdCheckList and carry nIdTipoEvento, a 50-character description and three int colour
    ''' values.
    ''' </summary>
    Private Sub CrearCRM_Eventos_CheckList()
        Dim sSql As String
        
        Dim existeTabla As Boolean = objFunciones.existeTabla("[Eventos_CheckList]")
        If Not existeTabla  Then
            ' The primary key constraint is named PK_Eventos_CheckList_1, with a suffix the other
            ' key names here lack. That exact name is needed to drop or rebuild the key.
            sSql = "CREATE TABLE [dbo].[Eventos_CheckList](" & vbNewLine & _
                "	                    [nIdCheckList] [int] NOT NULL," & vbNewLine & _
                "	                    [nIdTipoEvento] [int] NULL," & vbNewLine & _
                "	                    [sDescriCheckList] [nvarchar](50) NULL," & vbNewLine & _
                "	                    [nColor1] [int] NULL," & vbNewLine & _
                "	                    [nColor2] [int] NULL," & vbNewLine & _
                "	                    [nColorTexto] [int] NULL," & vbNewLine & _
                "                     CONSTRAINT [PK_Eventos_CheckList_1] PRIMARY KEY CLUSTERED " & vbNewLine & _
                "                    (" & vbNewLine & _
                "	                    [nIdCheckList] ASC" & vbNewLine & _
                "                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
                "                    ) ON [PRIMARY]"
            ' The table has to be in place before the five defaults below are added.
            objFunciones.ExecuteSql(sSql)
            
            ' The key nIdCheckList defaults to 0. As with numID elsewhere, a second row that omits
            ' it collides with the first row stored under 0.
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nIdCheckList]  DEFAULT ((0)) FOR [nIdCheckList]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nIdTipoEvento]  DEFAULT ((0)) FOR [nIdTipoEvento]"
            objFunciones.ExecuteSql(sSql)
            ' The three colour columns are plain int and default to 0 when omitted. Nothing in the
            ' table restricts their range.
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nColor1]  DEFAULT ((0)) FOR [nColor1]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nColor2]  DEFAULT ((0)) FOR [nColor2]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[Eventos_CheckList] ADD  CONSTRAINT [DF_Eventos_CheckList_nColorTexto]  DEFAULT ((0)) FOR [nColorTexto]"
            objFunciones.ExecuteSql(sSql)            
            
        End If
    End Sub
    ''' <summary>
    ''' Builds a table keyed by numID in which each row pairs numIdEvento with nIdCheckList. Each
    ''' row also holds a description, a bEstado flag, a date, a time and a user name.
    ''' </summary>
    Private Sub CrearCRM_CheckList_Incid()
        Dim sSql As String
        
        Dim existeTabla As Boolean = objFunciones.existeTabla("[CRM_CheckList_Incid]")
        If Not existeTabla  Then
            ' numIdEvento and nIdCheckList have no FOREIGN KEY constraint, so the server does not
            ' check that matching rows exist in any other table. sDescripcionCL allows 100
            ' characters, while Eventos_CheckList.sDescriCheckList allows 50. fFecha and Hora are
            ' both smalldatetime, so each stores a full date and time to the minute.
            sSql = "CREATE TABLE [dbo].[CRM_CheckList_Incid](" & vbNewLine & _
                "	                    [numID] [int] NOT NULL," & vbNewLine & _
                "	                    [numIdEvento] [int] NULL," & vbNewLine & _
                "	                    [nIdCheckList] [int] NULL," & vbNewLine & _
                "	                    [sDescripcionCL] [nvarchar](100) NULL," & vbNewLine & _
                "	                    [bEstado] [bit] NULL," & vbNewLine & _
                "	                    [fFecha] [smalldatetime] NULL," & vbNewLine & _
                "	                    [Hora] [smalldatetime] NULL," & vbNewLine & _
                "	                    [Usuario] [nvarchar](50) NULL," & vbNewLine & _
                "                     CONSTRAINT [PK_CRM_CheckList_Incid] PRIMARY KEY CLUSTERED " & vbNewLine & _
                "                    (" & vbNewLine & _
                "	                    [numID] ASC" & vbNewLine & _
                "                    )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine & _
                "                    ) ON [PRIMARY]"
            ' The table has to be created before the four defaults below are added.
            objFunciones.ExecuteSql(sSql)
            
            ' numID is the primary key yet defaults to 0, so callers must assign distinct ids
            ' themselves.
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_numID]  DEFAULT ((0)) FOR [numID]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_numIdEvento]  DEFAULT ((0)) FOR [numIdEvento]"
            objFunciones.ExecuteSql(sSql)
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_nIdCheckList]  DEFAULT ((0)) FOR [nIdCheckList]"
            objFunciones.ExecuteSql(sSql)
            ' bEstado defaults to 0, so a row inserted without it reads as False. fFecha, Hora,
            ' Usuario and sDescripcionCL get no default and stay NULL unless supplied.
            sSql = "ALTER TABLE [dbo].[CRM_CheckList_Incid] ADD  CONSTRAINT [DF_CRM_CheckList_Incid_bEstado]  DEFAULT ((0)) FOR [bEstado]"
            objFunciones.ExecuteSql(sSql)
            
        End If
    End Sub


End Module
