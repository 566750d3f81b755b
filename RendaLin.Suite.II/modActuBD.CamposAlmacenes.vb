' Reshapes the per-warehouse tables, one per row of Almacenes and named Almacen followed by that
' row's numCdAlmacen. Both routines read the same ascending list of codes through
' objFunciones.LlenarDataTable. One routine removes a fixed set of columns, each with its default
' constraint, by sending ALTER TABLE statements through objFunciones.ExecuteSql. The other adds
' five numeric columns through AñadirCampoNumero. Nothing here sets the order in which the two
' run, and neither checks whether a column already exists or is already gone.
Partial Module modActuBD
    ''' <summary>
    ''' Drops 24 columns from every warehouse table, two statements per column, so each table gets
    ''' 48 statements.
    ''' </summary>
    Private Sub EliminarCamposAlmacenes()
        Dim drAlmacen As DataRow
        Dim dtAlmacenes As DataTable

        ' The list comes from Almacenes at call time. If that table is empty, the loop never runs
        ' and nothing is changed.
        Dim strSql As String = "Select numCdAlmacen FROM Almacenes ORDER BY numCdAlmacen"
        dtAlmacenes = objFunciones.LlenarDataTable(strSql)

        ' Names are built by concatenation. For numCdAlmacen 3 the table is dbo.Almacen3, and the
        ' first constraint is DF_Almacen3_numStokMax.
        For Each drAlmacen In dtAlmacenes.Rows
            ' The default constraint is dropped before its column because SQL Server will not drop
            ' a column that a default constraint still refers to. Reversing a pair makes the
            ' column drop fail.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numStokMax")
            ' This succeeds only if the constraint above was dropped. A table whose default was
            ' created under another name keeps both its constraint and its column. What happens on
            ' such a failure is up to ExecuteSql.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numStokMax ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numStokMin")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numStokMin ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_monUltPreEnt")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN monUltPreEnt ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_monUltPreVen")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN monUltPreVen ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_fecUltFecEnt")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN fecUltFecEnt ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_fecUltFecVen")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN fecUltFecVen ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numPMC")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numPMC ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numPMV")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numPMV ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_bolAvisaStockMin")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN bolAvisaStockMin ")
            ' Every pair follows the same pattern, DF_Almacen<code>_<column> and then <column>.
            ' Adding a column to the removal list needs both lines with matching spellings.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numDepositos")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numDepositos ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numRegEntrada")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numRegEntrada ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numRegSalida")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numRegSalida ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numMovAlqVen")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numMovAlqVen ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numMovAlqCom")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numMovAlqCom ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numDepositosPro")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numDepositosPro ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_strMotivoTemp")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN strMotivoTemp ")
            ' Each statement is sent separately with no enclosing transaction here. A table can
            ' therefore end up with some of these columns dropped and others still present.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_nCantidadEans")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN nCantidadEans ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_nAlquiEans")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN nAlquiEans ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_nDescuadreEans")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN nDescuadreEans ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numPendEntra")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numPendEntra ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numPendSali")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numPendSali ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numReservados")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numReservados ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numMovSali")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numMovSali ")
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP CONSTRAINT DF_Almacen" & drAlmacen("numCdAlmacen") & "_numMovEntr")
            ' This is the last pair. Once the loop has moved past a table, a second run sends the
            ' same statements again against columns that no longer exist.
            objFunciones.ExecuteSql("ALTER TABLE dbo.Almacen" & drAlmacen("numCdAlmacen") & " DROP COLUMN numMovEntr ")
        Next
    End Sub
    ''' <summary>
    ''' Adds five columns to every warehouse table. Each call passes the same trailing arguments
    ''' (True, "0", "real", False), so all five columns are defined identically. Only the column
    ''' name differs.
    ''' </summary>
    Private Sub ActualizarCamposAlmacenes()
        Dim drAlmacen As DataRow
        Dim dtAlmacenes As DataTable
        ' This is the same query as in the removal routine. Warehouses created after this runs are
        ' not covered unless the routine is called again.
        Dim strSql As String = "Select numCdAlmacen FROM Almacenes ORDER BY numCdAlmacen"
        dtAlmacenes = objFunciones.LlenarDataTable(strSql)

        ' Each warehouse table gets all five calls before the loop moves to the next code, in
        ' ascending order of numCdAlmacen.
        For Each drAlmacen In dtAlmacenes.Rows
            ' The table name is passed without the dbo. prefix that the ALTER statements above
            ' use. For numCdAlmacen 3 the argument is Almacen3.
            AñadirCampoNumero("Almacen" & drAlmacen("numCdAlmacen"), "numAlquiladasVen", True, "0", "real", False)
            AñadirCampoNumero("Almacen" & drAlmacen("numCdAlmacen"), "nDisponibleEans", True, "0", "real", False)
            AñadirCampoNumero("Almacen" & drAlmacen("numCdAlmacen"), "nAgendaPend", True, "0", "real", False)
            AñadirCampoNumero("Almacen" & drAlmacen("numCdAlmacen"), "nReparaciones", True, "0", "real", False)
            ' A new column for every table is added with one more call here, keeping the same
            ' "Almacen" & code pattern for the table name.
            AñadirCampoNumero("Almacen" & drAlmacen("numCdAlmacen"), "numEnRevision", True, "0", "real", False)
        Next
    End Sub
End Module
