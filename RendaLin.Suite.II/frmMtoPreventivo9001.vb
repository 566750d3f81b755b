''' <summary>
''' Keeps a yearly plan of preventive maintenance jobs, each row holding an item, its action,
''' frequency, internal or external provider and twelve monthly cells. On load and whenever the year
''' changes, CargarMtoPrev rebuilds the grid from Iso9001MtoPreventivo, filtered by the year in
''' seAño. nbAceptar checks the entry fields, inserts a new row under an ID from
''' objFunciones.Contador, and reloads the grid. nbEditar1 switches the grid between read-only and
''' editable. While editable, each cell change is written straight back to the database, matched on
''' the hidden numID column.
''' </summary>
Public Class frmMtoPreventivo9001
    ''' <summary>
    ''' Stays False until the first grid build finishes, so the first call to CrearColumnasGrid gets
    ''' False and every later reload gets True.
    ''' </summary>
    Dim bPrimera As Boolean

    Private Sub frmMtoPreventivo9001_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        ' Defaults the filter to the current year, so the first load shows only that year's rows.
        seAño.EditValue = Format(Now, "yyyy")

        objBuscarGrid.InicializaControlBuscar(grdMtoPrev, grdMtoPrevView, Me.Name, ctlBuscar, True)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdMtoPrevView, False)
        grdMtoPrevView.OptionsBehavior.Editable = False
        ' The grid is built before the entry combos are filled; CargarMtoPrev does not read those
        ' combos.
        CargarMtoPrev()

        cboEmpresa.Properties.Items.Add("EXTERNO")
        cboEmpresa.Properties.Items.Add("INTERNO")

        cboFrecuencia.Properties.Items.Add("MENSUAL")
        cboFrecuencia.Properties.Items.Add("TRIMESTRAL")
        cboFrecuencia.Properties.Items.Add("SEMESTRAL")
        cboFrecuencia.Properties.Items.Add("ANUAL")

    End Sub

    ''' <summary>
    ''' Clicking the year editor or pressing Enter in it reloads the grid for the year now shown.
    ''' </summary>
    Private Sub seAño_Click(sender As Object, e As EventArgs) Handles seAño.Click
        CargarMtoPrev()
    End Sub

    Private Sub seAño_KeyDown(sender As Object, e As KeyEventArgs) Handles seAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            CargarMtoPrev()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid and its in-cell combo editors on every call, so it is run again after each
    ''' insert and year change.
    ''' </summary>
    Private Sub CargarMtoPrev()
        Dim strSQL As String
        Dim EstDisGrid As New Funciones.DiseñoGrid

        ' The year is appended without quotes, so the SQL compares it as a number, e.g. a value of
        ' 2 gives "WHERE numAño=2".
        strSQL = "SELECT numID, numAño, fecFechaActu, strEquipo, strActuacion, strFrecuencia, strEmpresa, " &
        "sEne, sFeb, sMar, sAbr, sMay, sJun, sJul, sAgo, sSep, sOct, sNov, sDic " &
        "FROM Iso9001MtoPreventivo WHERE numAño=" & seAño.EditValue & " ORDER BY numID  "

        With EstDisGrid
            ' Each row is caption, field name, width and data type; the field names must match the
            ' SELECT columns above.
            .sDatosGridView = {{"ID", "numID", "50", "Entero"},
                                {"Año", "numAño", "100", "Entero"},
                                {"F. Actualización", "fecFechaActu", "150", "Fecha"},
                                {"Equipo / Instalación", "strEquipo", "150", "Texto"},
                                {"Actuación", "strActuacion", "150", "Texto"},
                                {"Frecuencia", "strFrecuencia", "150", "Texto"},
                                {"Empresa", "strEmpresa", "90", "Texto"},
                                {"Enero", "sEne", "90", "Texto"},
                                {"Febrero", "sFeb", "90", "Texto"},
                                {"Marzo", "sMar", "90", "Texto"},
                                {"Abril", "sAbr", "90", "Texto"},
                                {"Mayo", "sMay", "90", "Texto"},
                                {"Junio", "sJun", "90", "Texto"},
                                {"Julio", "sJul", "90", "Texto"},
                                {"Agosto", "sAgo", "90", "Texto"},
                                {"Septiembre", "sSep", "90", "Texto"},
                                {"Octubre", "sOct", "90", "Texto"},
                                {"Noviembre", "sNov", "90", "Texto"},
                                {"Diciembre", "sDic", "90", "Texto"}}
        End With

        'Columnas del Grid
        grdMtoPrev.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMtoPrev, grdMtoPrevView, "Mantenimiento Preventivo",
                                                              EstDisGrid.sDatosGridView, "Mantenimiento Preventivo",
                                                              "Contratos", strSQL, False, bPrimera, False, False, False, Nothing)

        ' numID stays in the data even though it is hidden, because
        ' grdMtoPrevView_CellValueChanged reads it to find the row to update.
        grdMtoPrevView.Columns("numID").Visible = False

        bPrimera = True

        ' These combo editors give in-grid editing the same choices as cboFrecuencia and
        ' cboEmpresa on the entry form.
        Dim editFrecuencia As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        editFrecuencia.Items.Add("MENSUAL")
        editFrecuencia.Items.Add("TRIMESTRAL")
        editFrecuencia.Items.Add("SEMESTRAL")
        editFrecuencia.Items.Add("ANUAL")
        grdMtoPrevView.Columns("strFrecuencia").ColumnEdit = editFrecuencia

        Dim editEmpresa As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        editEmpresa.Items.Add("EXTERNO")
        editEmpresa.Items.Add("INTERNO")
        grdMtoPrevView.Columns("strEmpresa").ColumnEdit = editEmpresa


    End Sub

    Private Sub nbAceptar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAceptar.ElementClick

        ' Checks run in screen order; the first failure shows a message, moves the user to that
        ' control, and stops without inserting.
        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            seAño.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtFechaActu.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha de Actualización", False, False, False, "", "")
            dtFechaActu.ShowPopup()
            Exit Sub
        End If

        If txtEquipo.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Equipo / Instalación", False, False, False, "", "")
            txtEquipo.Focus()
            Exit Sub
        End If

        If txtActuacion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Actuación", False, False, False, "", "")
            txtActuacion.Focus()
            Exit Sub
        End If

        If cboEmpresa.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Empresa", False, False, False, "", "")
            cboEmpresa.ShowPopup()
            Exit Sub
        End If

        If cboFrecuencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una frecuencia", False, False, False, "", "")
            cboFrecuencia.ShowPopup()
            Exit Sub
        End If

        Dim strCampos As String
        Dim strValores As String
        Dim strSQL As String
        Dim numID As Long

        ' Takes the next ID from a counter keyed on the table name rather than from the database,
        ' and numID is always the first pair in the field and value lists.
        numID = objFunciones.Contador("Iso9001MtoPreventivo", "A")

        strValores = numID
        strCampos = "numID"

        'Construimos la SQL
        ' ********************************
        strValores = strValores + "," & seAño.EditValue
        strCampos = strCampos + ",numAño"
        ' *******************************
        If IsDate(dtFechaActu.EditValue) Then
            strValores = strValores + ",'" + Format(dtFechaActu.EditValue, "dd/MM/yyyy") + "'"
            strCampos = strCampos + ",fecFechaActu"
        End If
        ' *******************************
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtEquipo.Text) & "'"
        strCampos = strCampos + ",strEquipo"
        ' *******************************
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtActuacion.Text) & "'"
        strCampos = strCampos + ",strActuacion"
        ' *******************************
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboFrecuencia.Text) & "'"
        strCampos = strCampos + ",strFrecuencia"
        ' *******************************
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboEmpresa.Text) & "'"
        strCampos = strCampos + ",strEmpresa"


        ' Insertamos nuevo registro
        strSQL = "INSERT INTO Iso9001MtoPreventivo " & "(" & strCampos & ")" & " VALUES " & "(" & strValores & ")"
        objFunciones.ExecuteSql(strSQL)

        CargarMtoPrev()

        ' Only equipment and action are cleared, so year, date, provider and frequency carry over
        ' to the next entry.
        txtEquipo.Text = ""
        txtActuacion.Text = ""

    End Sub

    Private Sub nbEditar1_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditar1.ElementClick

        ' Acts as a toggle, and the button caption shows which action the next click will take.
        If Not grdMtoPrevView.OptionsBehavior.Editable Then
            grdMtoPrevView.OptionsBehavior.Editable = True

            grdMtoPrevView.Columns("strEquipo").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("strActuacion").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("strFrecuencia").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("strEmpresa").OptionsColumn.AllowEdit = True

            grdMtoPrevView.Columns("sEne").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sFeb").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sMar").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sAbr").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sMay").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sJun").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sJul").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sAgo").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sSep").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sOct").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sNov").OptionsColumn.AllowEdit = True
            grdMtoPrevView.Columns("sDic").OptionsColumn.AllowEdit = True

            nbEditar1.Caption = "Cancelar Edición"

        Else
            ' Turning editing off does not reset the AllowEdit flags; the grid-wide Editable flag
            ' alone blocks edits, and the flags are set again on the next enable.
            grdMtoPrevView.OptionsBehavior.Editable = False
            nbEditar1.Caption = "Editar Rejilla"
        End If

    End Sub

    ''' <summary>
    ''' Saves each edit as soon as the cell value changes, with no separate save step.
    ''' </summary>
    Private Sub grdMtoPrevView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdMtoPrevView.CellValueChanged
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim strSQL As String = Nothing

        ' The SQL text depends on the column's data type. String and DateTime values are quoted,
        ' and Single and Decimal values go through PuntosXComas. Only these four types get an
        ' UPDATE statement built here.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                ' The column's field name is used directly as the SQL column, so grid field names
                ' must match table columns.
                strSQL = "UPDATE Iso9001MtoPreventivo SET " & e.Column.FieldName & "='" + objFunciones.CaracterNoValido(e.Value) + "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")

            Case Type.GetType("System.Single"), Type.GetType("System.Decimal")
                strSQL = "UPDATE Iso9001MtoPreventivo SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")

        End Select

        objFunciones.ExecuteSql(strSQL)
    End Sub

End Class
