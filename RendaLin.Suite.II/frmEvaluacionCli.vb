' Shows one year's customer-satisfaction evaluations from table Iso9001EvaluacionCliente in a grid
' and keeps their scores up to date. Before each load, RecalculamosTotales rewrites the total, the
' per-criterion percentages and the classification with UPDATE statements that have no WHERE on
' the year, so rows of every year are rewritten. CargarEvaluacion then builds the grid columns and
' binds a query filtered by the year in seAño. A load runs when the form opens, when seAño is
' clicked and when Enter is pressed in it.
Imports Funciones

Public Class frmEvaluacionCli

    Private Sub CargarEvaluacion()
        Dim sSql As String
        Dim DatosGridInst As New DiseñoGrid
        ' Recalculating before the query means the rows read below already carry fresh totals and
        ' classifications.
        RecalculamosTotales()
        ' Val turns non-numeric text into 0, so such input queries year 0 instead of failing. CInt
        ' means only an integer is concatenated into the SQL.
        sSql = "SELECT * FROM Iso9001EvaluacionCliente WHERE numAño=" & CInt(Val(seAño.EditValue)) & " ORDER BY strNombre "
        ' Each row is caption, field name, width and type. The field names must match the table's
        ' columns.
        DatosGridInst.sDatosGridView = {{"ID", "numId", "50", "Entero"},
                                        {"Código", "numCdCliente", "80", "Entero"},
                                        {"Nombre", "strNombre", "200", "Texto"},
                                        {"Dirección", "strDireccion", "150", "Texto"},
                                        {"Teléfono", "strTelefono", "90", "Texto"},
                                        {"Email", "strEmail", "150", "Texto"},
                                        {"Calidad Servicio", "numCalSer", "100", "Entero"},
                                        {"Calidad acabado instalaciones", "numCalAcaIns", "120", "Entero"},
                                        {"Calidad materiales empleados", "numCalMatEmp", "120", "Entero"},
                                        {"Atención comercial", "numAteCom", "100", "Entero"},
                                        {"Atención técnicos", "numAteTec", "140", "Entero"},
                                        {"Respuesta ante reclamaciones", "numResRec", "100", "Entero"},
                                        {"Plazos entrega", "numPlaEnt", "100", "Entero"},
                                        {"Cumplimiento contrato", "numCumCont", "100", "Entero"},
                                        {"Profesionalidad del personal", "numProPer", "100", "Entero"},
                                        {"Relación calidad/precio", "numRelCalPre", "100", "Entero"},
                                        {"Grado Recom.", "numGraRec", "100", "Entero"},
                                        {"TOTAL SAT (ISG)", "numTotalSat", "100", "Entero"},
                                        {"CLASIFICACIÓN", "strClasificacion", "200", "Texto"},
                                        {"OBSERVACIONES", "memObservaciones", "200", "Texto"},
                                        {"% SAT1", "numSat1", "100", "Entero"},
                                        {"% SAT2", "numSat2", "100", "Entero"},
                                        {"% SAT3", "numSat3", "100", "Entero"},
                                        {"% SAT4", "numSat4", "100", "Entero"},
                                        {"% SAT5", "numSat5", "100", "Entero"},
                                        {"% SAT6", "numSat6", "100", "Entero"},
                                        {"% SAT7", "numSat7", "100", "Entero"},
                                        {"% SAT8", "numSat8", "100", "Entero"},
                                        {"% SAT9", "numSat9", "100", "Entero"},
                                        {"% SAT10", "numSat10", "100", "Entero"},
                                        {"% SAT11", "numSat11", "100", "Entero"}}

        ' Creates the columns from the spec above, runs sSql against the named table and binds the
        ' result.
        GridEvaluacion.DataSource = objDesignerGridBand.CrearColumnasGrid(GridEvaluacion, GridEvaluacionView, "Listado de Evaluaciones", DatosGridInst.sDatosGridView, "Listado de Evaluaciones", "Iso9001EvaluacionCliente", sSql, False, False, False, False, False, Nothing)
        ' numId is loaded but hidden from the user.
        GridEvaluacionView.Columns("numId").Visible = False
        RecalculamosTotales()

    End Sub

    Private Sub frmEvaluacionCli_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' Starts on the current year as a four-digit string, which CargarEvaluacion turns into an
        ' integer.
        seAño.EditValue = Format(Now, "yyyy")
        objBuscarGrid.InicializaControlBuscar(GridEvaluacion, GridEvaluacionView, Me.Name, ctlBuscar, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridEvaluacionView, False)
        CargarEvaluacion()

    End Sub

    Private Sub seAño_Click(sender As Object, e As EventArgs) Handles seAño.Click
        CargarEvaluacion()

    End Sub

    Private Sub seAño_KeyDown(sender As Object, e As KeyEventArgs) Handles seAño.KeyDown
        ' Only Enter reloads, so typing a year does not run a query on every keystroke.
        If e.KeyCode = Keys.Enter Then
            CargarEvaluacion()
        End If
    End Sub

    ''' <summary>
    ''' Adds the 11 criterion scores and scales by 100/44, so 4 on every criterion gives 44*100/44 =
    ''' 100 and 2 on every one gives 50. Each numSatN is score*10/40*100, so a score of 4 gives 100.
    ''' </summary>
    Private Sub RecalculamosTotales()
        Dim sSql As String
        'La clasificación del cliente se realizará conforme a los valores de porcentaje de satisfacción obtenidos, siendo:
        '0 – 50	Insatisfecho
        '51 – 70	A mejorar
        '71 – 100	Satisfecho
        'RECALCULAMOS TOTAL SAT:
        sSql = "UPDATE Iso9001EvaluacionCliente SET numTotalSat=(numCalSer + numCalAcaIns + numCalMatEmp + numAteCom + numAteTec + numResRec + numPlaEnt + numCumCont + numProPer + numRelCalPre + numGraRec)*100/44, numSat1=((numCalSer*10)/40)*100, numSat2=((numCalAcaIns*10)/40)*100, numSat3=((numCalMatEmp*10)/40)*100, numSat4=((numAteCom*10)/40)*100, numSat5=((numAteTec*10)/40)*100, numSat6=((numResRec*10)/40)*100, numSat7=((numPlaEnt*10)/40)*100, numSat8=((numCumCont*10)/40)*100, numSat9=((numProPer*10)/40)*100, numSat10=((numRelCalPre*10)/40)*100, numSat11=((numGraRec*10)/40)*100"
        ' The total has to be written first, because the three classification updates below select
        ' rows by numTotalSat.
        objFunciones.ExecuteSql(sSql)
        ' The ranges are inclusive at the top: 50 is INSATISFECHO, 70 is A MEJORAR and 71 is
        ' SATISFECHO. If any score is NULL the sum is NULL, no range matches, and strClasificacion
        ' keeps its old value.
        sSql = "UPDATE Iso9001EvaluacionCliente SET strClasificacion='INSATISFECHO' WHERE numTotalSat<=50"
        objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE Iso9001EvaluacionCliente SET strClasificacion='A MEJORAR' WHERE numTotalSat>50 AND numTotalSat<=70"
        objFunciones.ExecuteSql(sSql)
        sSql = "UPDATE Iso9001EvaluacionCliente SET strClasificacion='SATISFECHO' WHERE numTotalSat>70"
        objFunciones.ExecuteSql(sSql)
        'FIN RECALCULAMOS TOTAL SAT
    End Sub

End Class
