' Shows a year's supplier evaluations in a banded grid. On load the form sets the year to the
' current one, sets up grid search and row colouring, and loads the data. Each load first
' recalculates totals for the whole table and then selects the chosen year's rows. Clicking the
' year editor or pressing Enter in it reloads the grid.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid

Public Class frmEvaluacionPro

#Region "Variables Locales"

#End Region


#Region "Metodos de Crear Editar y Cargas Frecuentes"
    ''' <summary>
    ''' Rebuilds the grid for the year in seAño, so the total and percentage columns show freshly
    ''' computed values.
    ''' </summary>
    Private Sub CargarEvaluacion()
        Dim sSql As String
        Dim sDatosGridView As Funciones.DiseñoGrid = Nothing
        RecalculamosTotales()
        ' The year is converted to an integer and concatenated into the query, and rows are sorted
        ' by supplier name.
        sSql = "SELECT * FROM Iso9001EvaluacionProve WHERE numAño=" & CInt(seAño.Value) & " ORDER BY strNombre "
        ' Each row gives a column caption, field name, width in pixels and data type.
        sDatosGridView.sDatosGridView = {
                                         {"ID", "numID", "50", "Entero"},
                                         {"Código", "numCdProveedor", "80", "Entero"},
                                         {"Nombre", "strNombre", "200", "Texto"},
                                         {"Articulo / Servivio", "strArticuloservicio", "150", "Texto"},
                                         {"Dirección", "strDireccion", "150", "Texto"},
                                         {"Teléfono", "strTelefono", "90", "Texto"},
                                         {"Email", "strEmail", "150", "Texto"},
                                         {"Precio / Calidad", "numPreCal", "100", "Entero"},
                                         {"Cumplimiento Plazos", "numCumPla", "120", "Entero"},
                                         {"Respuesta ante Incidencias ", "numCapRes", "120", "Entero"},
                                         {"Atención comercial", "numAteCom", "100", "Entero"},
                                         {"Cumplimiento Especificaciones", "numCumEsp", "140", "Entero"},
                                         {"Facilidades de Pago", "numFacPag", "100", "Entero"},
                                         {"Total Puntuación", "numTotal", "100", "Entero"},
                                         {"Suma máxima 30", "numSumaMax", "100", "Entero"},
                                         {"% Puntuación ", "numPorcentaje", "120", "Entero"},
                                         {"Observaciones", "memObservaciones", "200", "Texto"}
                                         }
        GridEvaluacion.DataSource = objDesignerGridBand.CrearColumnasGrid(GridEvaluacion, GridEvaluacionView, "Listado de Evaluaciones", sDatosGridView.sDatosGridView, "Listado de Evaluaciones", "Iso9001EvaluacionProve", sSql, False, False, False, False, False, Nothing)
        ' The ID and the fixed maximum of 30 stay loaded but hidden.
        GridEvaluacionView.Columns("numID").Visible = False
        GridEvaluacionView.Columns("numSumaMax").Visible = False
    End Sub

#End Region

#Region "Metodos del Formulario"
    Private Sub frmEvaluacionPro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' The current year, formatted as four digits, is the default filter.
        seAño.EditValue = Format(Now, "yyyy")
        objBuscarGrid.InicializaControlBuscar(GridEvaluacion, GridEvaluacionView, Me.Name, ctlBuscar, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridEvaluacionView, False)
        Call CargarEvaluacion()

    End Sub


    Private Sub seAño_Click(sender As Object, e As EventArgs) Handles seAño.Click
        CargarEvaluacion()
    End Sub

    ''' <summary>
    ''' Typing a year reloads only on Enter, not on each keystroke.
    ''' </summary>
    Private Sub seAño_KeyDown(sender As Object, e As KeyEventArgs) Handles seAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargarEvaluacion()
        End If
    End Sub

    Private Sub RecalculamosTotales()
        Dim sSql As String
        ' Updates every row in all years. Dividing by 30.0 keeps the division decimal, so scores
        ' summing to 26 give 26/30*100 = 86.67, stored as 87.
        sSql = "UPDATE Iso9001EvaluacionProve SET numSumaMax=30, numTotal=numPreCal+numCumPla+numCapRes+numAteCom+numCumEsp+numFacPag, numPorcentaje=ROUND(((numPreCal+numCumPla+numCapRes+numAteCom+numCumEsp+numFacPag)/30.0)*100,0)"
        objFunciones.ExecuteSql(sSql)
    End Sub

#End Region

End Class
