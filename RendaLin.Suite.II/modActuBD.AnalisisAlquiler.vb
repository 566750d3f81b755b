' Creates the Analisis_Alquiler table in the SQL Server database when it is absent, then gives its
' columns default values of zero. Everything goes through objFunciones, which checks whether the
' table exists and runs each statement. The CREATE TABLE must succeed before the ALTER statements,
' since each of them references the new table. Once the table exists, later calls change nothing,
' so columns added to this definition reach only databases that do not have the table yet.
Partial Module modActuBD

    ''' <summary>
    ''' Builds the table only when existeTabla reports it missing. Each statement is run separately
    ''' rather than as one batch.
    ''' </summary>
    Private Sub CrearAnalisis_Alquiler()
        Dim strSql As String
        Dim blnExiste As Boolean
        blnExiste = objFunciones.existeTabla("Analisis_Alquiler")
        If blnExiste = False Then
            ' numId is the only NOT NULL column and the clustered primary key. The year, store
            ' number and month columns numMes1 to numMes12 are nullable, so NULL can still be
            ' written to them explicitly. The constraint names are database objects in their own
            ' right, so any other constraint with the same name would make this statement fail.
            strSql = "CREATE TABLE [dbo].[Analisis_Alquiler](
                                [numId] [Int] Not NULL,
                                [numAño] [Int] NULL,
                                [strReferencia] [nvarchar](150) NULL,
                                [strDescripcion] [nvarchar](255) NULL,
                                [numCdAlmacen] [Int] NULL,
                                [numMes1] [money] NULL,
                                [numMes2] [money] NULL,
                                [numMes3] [money] NULL,
                                [numMes4] [money] NULL,
                                [numMes5] [money] NULL,
                                [numMes6] [money] NULL,
                                [numMes7] [money] NULL,
                                [numMes8] [money] NULL,
                                [numMes9] [money] NULL,
                                [numMes10] [money] NULL,
                                [numMes11] [money] NULL,
                                [numMes12] [money] NULL,
                                [numTotal] [money] NULL,
                             Constraint [PK_Analisis_Ven] PRIMARY KEY CLUSTERED 
                            (
	                            [numId] Asc
                            )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]
                                ) ON [PRIMARY]"
            ' This runs first because each following ALTER needs the table to exist.
            objFunciones.ExecuteSql(strSql)
            ' A default applies only when an INSERT leaves the column out. Because numId defaults
            ' to 0, a second insert that also omits numId breaks the primary key, so callers must
            ' supply distinct ids.
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numId]  DEFAULT ((0)) FOR [numId]"
            objFunciones.ExecuteSql(strSql)
            strSql = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAño]  DEFAULT ((0)) FOR [numAño]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_numCdAlmacen]  DEFAULT ((0)) FOR [numCdAlmacen]"
            objFunciones.ExecuteSql(strSql)
            ' The FOR clause, not the constraint name, decides which column gets the default. For
            ' example, DF_Analisis_Ven_numMarzo is attached to numMes4.
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numEnero]  DEFAULT ((0)) FOR [numMes1]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numFebrero]  DEFAULT ((0)) FOR [numMes2]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Alquiler_numMes3]  DEFAULT ((0)) FOR [numMes3]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMarzo]  DEFAULT ((0)) FOR [numMes4]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAbril]  DEFAULT ((0)) FOR [numMes5]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numMayo]  DEFAULT ((0)) FOR [numMes6]"
            objFunciones.ExecuteSql(strSql)
            strSql = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numJunio_]  DEFAULT ((0)) FOR [numMes7]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numJulio]  DEFAULT ((0)) FOR [numMes8]"
            objFunciones.ExecuteSql(strSql)
            strSql = "ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numAgosto]  DEFAULT ((0)) FOR [numMes9]"
            objFunciones.ExecuteSql(strSql)
            strSql = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numSeptiembre]  DEFAULT ((0)) FOR [numMes10]"
            objFunciones.ExecuteSql(strSql)
            strSql = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numOctubre]  DEFAULT ((0)) FOR [numMes11]"
            objFunciones.ExecuteSql(strSql)
            strSql = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numNoviembre]  DEFAULT ((0)) FOR [numMes12]"
            objFunciones.ExecuteSql(strSql)
            ' numTotal only defaults to 0 here. Nothing in this code keeps it equal to the sum of
            ' the twelve month columns.
            strSql = " ALTER TABLE [dbo].[Analisis_Alquiler] ADD  CONSTRAINT [DF_Analisis_Ven_numTotal]  DEFAULT ((0)) FOR [numTotal]"
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

End Module
