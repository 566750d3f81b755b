' Calendario de operarios: un mes, con una fila por operario activo (o sólo los freelance) y una
' columna por día; cada celda lleva los eventos de las hojas de ruta en que trabaja ese día.
Public Class frmCalOper
    Public nAño As Integer
    ' Mes como índice de cboMes (0 = enero)
    Public nnMes As Integer

    Private Sub frmCalOper_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Defaults apply only when the caller has not set the year or month before the form loads;
        ' cboMes is zero-based, so March (month 3) selects index 2.
        If nAño = 0 Then nAño = Now.Year
        If cboMes.SelectedIndex < 0 Then cboMes.SelectedIndex = Now.Month - 1
        txtAño.EditValue = nAño
        Cargar()
    End Sub

    Private Sub btnVer_Click(sender As Object, e As EventArgs) Handles btnVer.Click
        Cargar()
    End Sub

    Private Sub Cargar()
        ' The year typed in txtAño always wins over the public field, so later reloads follow the
        ' box.
        nAño = CInt(objFunciones.QuitarNuloN(txtAño.EditValue))
        nnMes = cboMes.SelectedIndex
        ' A year below 1900 or no month selected leaves the grid as it was.
        If nAño < 1900 OrElse nnMes < 0 Then Exit Sub
        Dim dIni As New Date(nAño, nnMes + 1, 1)
        Dim dt As New DataTable
        dt.Columns.Add("numCdOperario", GetType(Integer))
        dt.Columns.Add("strOperario")
        ' Adds one text column per day, named "1" up to the month's length, so February 2024 gets
        ' columns "1" to "29".
        For nDia As Integer = 1 To Date.DaysInMonth(nAño, nnMes + 1)
            dt.Columns.Add(CStr(nDia))
        Next
        ' Maps each operator code to its grid row, so assignments can be placed without searching
        ' the table.
        Dim dicFilas As New Dictionary(Of Integer, DataRow)
        For Each r As DataRow In TablaPar("SELECT numCodigo, strNombre, strApellidos FROM Operarios WHERE bolActivo=1" & If(chkFreelance.Checked, " AND bolFreelance=1", "") & " ORDER BY strNombre").Rows
            dicFilas(CInt(r("numCodigo"))) = dt.Rows.Add(r("numCodigo"), Trim(objFunciones.QuitarNulo(r("strNombre")) & " " & objFunciones.QuitarNulo(r("strApellidos"))))
        Next
        ' The range runs from the first of the month up to, but not including, the first of the
        ' next month, so any time on the last day still counts.
        For Each r As DataRow In TablaPar("SELECT o.numCdOperario, o.fecFechaDia, h.strEvento FROM CRM_HojasRuta_Operarios o LEFT JOIN CRM_HojasRuta h ON h.strNumHojaRuta=o.strNumHojaRuta " &
                                          "WHERE o.fecFechaDia>=@p0 AND o.fecFechaDia<@p1 ORDER BY o.fecFechaDia", dIni, dIni.AddMonths(1)).Rows
            Dim fila As DataRow = Nothing
            ' Assignments for operators not listed (inactive, or not freelance when the filter is
            ' on) are dropped.
            If Not dicFilas.TryGetValue(CInt(objFunciones.QuitarNuloN(r("numCdOperario"))), fila) Then Continue For
            Dim sDia As String = CStr(CDate(r("fecFechaDia")).Day)
            ' Several events on one day are joined with line breaks; Trim removes the leading
            ' break the first one would leave.
            fila(sDia) = (objFunciones.QuitarNulo(fila(sDia)) & vbCrLf & objFunciones.QuitarNulo(r("strEvento"))).Trim()
        Next
        GridCalendario.DataSource = dt
        GridCalendarioView.OptionsBehavior.Editable = False
    End Sub
End Class
