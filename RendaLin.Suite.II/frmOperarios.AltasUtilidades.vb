' Handles the operator's secondary tabs: medical reviews, delivered samples, work history and
' courses, plus a postcode lookup and an uppercase pass on Enter. Each add routine first checks
' that txtCodigo holds an operator code. It then takes the next numID from ContadorPorMaximo and
' builds a matching column list and value list. The INSERT runs through ExecuteSql, after which
' the routine reloads the matching grid and clears its inputs. Delete in each grid asks for
' confirmation, removes the focused row by its numID and reloads. Sample entry starts when a
' reference is chosen in slueRef and ends in AceptaMuestra, by button or by Enter in the quantity
' box.
Imports System.ComponentModel

Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Imports Funciones

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the medical review grid for the operator in txtCodigo, so it must run after
    ''' txtCodigo holds a code; the code is appended to the WHERE clause without quotes, so it has
    ''' to be numeric.
    ''' </summary>
    Private Sub RevMedica()
        Dim objDataSet As New DataSet
        Dim clsDiseñoGrid1 As New Funciones.DiseñoGrid
        Dim sSql As String

        sSql = "SELECT strExt, numID, numCdOperario, strNotas, fecFecha, bArchivo, numIdRevision, bAvisar, bolNoEnviarCRM FROM " &
               "Operarios_Revisiones WHERE numCdOperario=" & txtCodigo.EditValue

        ' Each row gives a caption, a source field, a number and a type name for
        ' CrearColumnasGrid; the column lookups by name below depend on these field names.
        clsDiseñoGrid1.sDatosGridView = New String(,) {
            {"Archivo", "bArchivo", "95", "CheckBox"},
            {" ", "imgPDF", "25", "Object"},
            {"Revisión", "numIdRevision", "150", "Entero"},
            {"Fecha", "fecFecha", "95", "Fecha"},
            {"Avisar 15 Días Antes", "bAvisar", "95", "CheckBox"},
            {"No Enviar a Evento", "bolNoEnviarCRM", "95", "CheckBox"},
            {"Observaciones", "strNotas", "1200", "Texto"},
            {"Ext", "strExt", "1200", "Texto"},
            {"numID", "numID", "95", "Entero"},
            {"Operario", "numCdOperario", "95", "Entero"}
        }

        grdRevMedica.DataSource = objDesignerGridBand.CrearColumnasGrid(grdRevMedica, grdRevMedicaView, "Revisiones Médicas", clsDiseñoGrid1.sDatosGridView,
            "Revisiones Médicas del Operario " & txtNombre.Text, "Operarios_Revisiones", sSql, False, False, False, False, False, Nothing)
        ' numID is hidden but stays in the grid because grdRevMedicaView_KeyDown reads it from the
        ' focused row to delete.
        grdRevMedicaView.Columns("numID").Visible = False
        grdRevMedicaView.Columns("strExt").Visible = False
        grdRevMedicaView.Columns("numCdOperario").Visible = False

        ' The view is made editable and these five columns are explicitly opened for editing.
        grdRevMedicaView.OptionsBehavior.Editable = True
        grdRevMedicaView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("numIdRevision").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("bolNoEnviarCRM").OptionsColumn.AllowEdit = True
        grdRevMedicaView.Columns("bAvisar").OptionsColumn.AllowEdit = True

        ' The Revisiones list, keyed by numId, is attached to the numIdRevision column of the
        ' grid.
        sSql = "SELECT numId, strRevision FROM Revisiones"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdRevMedicaView,
                                             "numId", "Código", 80,
                                             "strRevision", "Revisión", 150,
                                             "numIdRevision", False, False, False, "", "", 0, False, Nothing)
    End Sub

    Private Sub cmdCancelarMuestra_Click(sender As Object, e As EventArgs) Handles cmdCancelarMuestra.Click
        CancelarMuestra()
    End Sub

    ''' <summary>
    ''' Resets the sample inputs and hides the accept and cancel buttons until slueRef_QueryCloseUp
    ''' shows them again; reopening the reference popup lets the user start the next sample straight
    ''' away, including after a successful save.
    ''' </summary>
    Private Sub CancelarMuestra()
        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtCantidad.EditValue = 0
        slueAlmacen.Text = ""

        cmdCancelarMuestra.Visible = False
        cmdAceptarMuestra.Visible = False

        slueRef.ShowPopup()
    End Sub

    ''' <summary>
    ''' Validates operator, reference, warehouse and a nonzero quantity in that order, focusing the
    ''' first one that fails and stopping there.
    ''' </summary>
    Private Sub AceptaMuestra()
        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario para ver las Muestras Entregadas", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub
        End If

        If slueRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef.Focus()
            Exit Sub
        End If

        If slueAlmacen.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Almacen", False, False, False, "", "")
            slueAlmacen.Focus()
            Exit Sub
        End If

        If txtCantidad.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Referencias de Muestras Entregadas", False, False, False, "", "")
            txtCantidad.Focus()
            Exit Sub
        End If

        ' A missing or invalid sample date is replaced with the current time.
        If Not IsDate(dtFechaMuestra.EditValue) Then
            dtFechaMuestra.EditValue = Now
        End If

        ' sFase1 collects column names and sFase2 the values in the same order; each step appends
        ' a comma and a name to one and a comma and a value to the other, so the two must stay in
        ' step.
        Dim sFase1 As String = "numID"
        Dim sFase2 As String
        Dim i As Long = objFunciones.ContadorPorMaximo("Operarios_Material", "numID")
        sFase2 = CStr(i)

        sFase1 = sFase1 & ",numCdOperario"
        sFase2 = sFase2 & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)

        sFase1 = sFase1 & ",numCdAlmacen"
        sFase2 = sFase2 & "," & objFunciones.QuitarNuloN(slueAlmacen.EditValue)

        sFase1 = sFase1 & ",strReferencia"
        ' Text is wrapped in single quotes with embedded quotes doubled, e.g. L'Escala is written
        ' as 'L''Escala'.
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(slueRef.Text), "'", "''") & "'"

        sFase1 = sFase1 & ",strDescripcion"
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(txtDescripcion.Text), "'", "''") & "'"

        sFase1 = sFase1 & ",numCantidad"
        ' The quantity goes in without quotes, after passing through PuntosXComas.
        sFase2 = sFase2 & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        Dim sqlVentas As String
        sqlVentas = "INSERT INTO Operarios_Material (" & sFase1 & ") VALUES (" & sFase2 & ")"
        objFunciones.ExecuteSql(sqlVentas)

        ' The grid reloads before the inputs are cleared, so the new row is visible when the
        ' reference popup reopens.
        Muestras()
        CancelarMuestra()
    End Sub

    Private Sub cmdAceptarMuestra_Click(sender As Object, e As EventArgs) Handles cmdAceptarMuestra.Click
        AceptaMuestra()
    End Sub

    Private Sub grdMuestrasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMuestrasView.KeyDown
        Dim lResp As MsgBoxResult

        ' An empty grid exits before any focused-row value is read.
        If grdMuestrasView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            ' Si se pulsó la tecla suprimir
            lResp = objMsgBoxVoz.Show("¿Desea Eliminar la Muestra Entregada al Comercial?", False, True, False, "", "")
            ' Only a Yes answer deletes; the row is found by its hidden numID and the grid is then
            ' reloaded from the database.
            If lResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Material WHERE numID=" & grdMuestrasView.GetFocusedRowCellValue("numID"))
                Muestras()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the reference popup closes, the focused row of slueRefView supplies the description and
    ''' the warehouse. The accept and cancel buttons are then shown and focus moves to the quantity,
    ''' where Enter calls AceptaMuestra.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueRef.QueryCloseUp
        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueAlmacen.EditValue = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCdAlmacen"))

        cmdAceptarMuestra.Visible = True
        cmdCancelarMuestra.Visible = True

        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Both lookup popups share the same sluePopupIntro handling.
    ''' </summary>
    Private Sub slueRef_Popup(sender As Object, e As EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Adds a medical review. It needs an operator and a review type, and the type's EditValue is
    ''' written without quotes into numIdRevision.
    ''' </summary>
    Private Sub cmdOKmedica_Click(sender As Object, e As EventArgs) Handles cmdOKmedica.Click
        Dim sSql As String, i As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Empleado.", False, False, False, "", "")
            Exit Sub
        End If

        If slueRevisiones.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Revisión.", False, False, False, "", "")
            slueRevisiones.ShowPopup()
            Exit Sub
        End If

        i = objFunciones.ContadorPorMaximo("Operarios_Revisiones", "numID")

        Dim sFase1 As String
        Dim sFase2 As String

        sFase1 = "numID"
        sFase2 = CStr(i)

        sFase1 = sFase1 & ",numCdOperario"
        sFase2 = sFase2 & "," & txtCodigo.EditValue

        sFase1 = sFase1 & ",numIdRevision"
        sFase2 = sFase2 & "," & slueRevisiones.EditValue

        sFase1 = sFase1 & ",strNotas"
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(txtDescriRevisiones.Text), "'", "''") & "'"

        ' fecFecha is listed only when the picker holds a valid date, so an empty date leaves the
        ' column out of the INSERT. A picked date is written as quoted dd/MM/yyyy text.
        If IsDate(dtpFecRevisiones.EditValue) Then
            sFase1 = sFase1 & ",fecFecha"
            sFase2 = sFase2 & ",'" & Format(dtpFecRevisiones.EditValue, "dd/MM/yyyy") & "'"
        End If

        sSql = "INSERT INTO Operarios_Revisiones (" & sFase1 & ") VALUES (" & sFase2 & ")"
        objFunciones.ExecuteSql(sSql)

        RevMedica()
        LimpiarRevisiones()
    End Sub

    ''' <summary>
    ''' Setting the date to an empty string makes the IsDate check fail next time, so the following
    ''' review is saved without a date unless one is picked; slueRevisiones keeps its selection.
    ''' </summary>
    Private Sub LimpiarRevisiones()
        dtpFecRevisiones.EditValue = ""
        txtDescriRevisiones.Text = ""
    End Sub

    Private Sub grdRevMedicaView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdRevMedicaView.KeyDown
        Dim lResp As Byte

        ' Same delete pattern as the samples grid; the reply is held in a Byte and compared with
        ' vbYes.
        If grdRevMedicaView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            ' Si se pulsó la tecla suprimir
            lResp = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If lResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Revisiones WHERE numID=" & grdRevMedicaView.GetFocusedRowCellValue("numID"))
                RevMedica()
            End If
        End If
    End Sub

    Private Sub cmdCancelmedica_Click(sender As Object, e As EventArgs) Handles cmdCancelmedica.Click
        LimpiarRevisiones()
    End Sub

    ''' <summary>
    ''' Clears the work history inputs after a save or on cancel; empty dates make
    ''' cmdOKLaboral_Click omit fecInicio and fecFin.
    ''' </summary>
    Private Sub LimpiarHistoricoLaboral()
        txtModelo.EditValue = 0
        cboTipoContrato.Text = ""
        dtpInicio.EditValue = ""
        dtpFin.EditValue = ""
        txtTipoTrabajo.Text = ""
        txtDescriTrabajo.Text = ""
    End Sub

    ''' <summary>
    ''' Stores a work history entry; only the operator is required, and every text field may be
    ''' blank.
    ''' </summary>
    Private Sub cmdOKLaboral_Click(sender As Object, e As EventArgs) Handles cmdOKLaboral.Click
        Dim sSql As String, i As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario.", False, False, False, "", "")
            Exit Sub
        End If

        i = objFunciones.ContadorPorMaximo("Operarios_Laboral", "numID")

        Dim sFase1 As String, sFase2 As String
        sFase1 = "numID"
        sFase2 = CStr(i)

        sFase1 = sFase1 & ",numCdOperario"
        sFase2 = sFase2 & "," & txtCodigo.EditValue

        sFase1 = sFase1 & ",strTipo"
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(cboTipoContrato.Text), "'", "''") & "'"

        sFase1 = sFase1 & ",strModelo"
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(txtModelo.Text), "'", "''") & "'"

        ' Start and end dates are each added on their own, so either may be stored without the
        ' other, and their order is not checked.
        If IsDate(dtpInicio.EditValue) Then
            sFase1 = sFase1 & ",fecInicio"
            sFase2 = sFase2 & ",'" & Format(dtpInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtpFin.EditValue) Then
            sFase1 = sFase1 & ",fecFin"
            sFase2 = sFase2 & ",'" & Format(dtpFin.EditValue, "dd/MM/yyyy") & "'"
        End If

        sFase1 = sFase1 & ",strTrabajo"
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(txtTipoTrabajo.Text), "'", "''") & "'"

        sFase1 = sFase1 & ",strDescriTrabajo"
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(txtDescriTrabajo.Text), "'", "''") & "'"

        sSql = "INSERT INTO Operarios_Laboral (" & sFase1 & ") VALUES (" & sFase2 & ")"
        objFunciones.ExecuteSql(sSql)

        Laboral()
        LimpiarHistoricoLaboral()
    End Sub

    Private Sub cmdCancelLaboral_Click(sender As Object, e As EventArgs) Handles cmdCancelLaboral.Click
        LimpiarHistoricoLaboral()
    End Sub

    ''' <summary>
    ''' Stores a course; the course description comes from txtDescriLaboral and is saved into
    ''' strTipo.
    ''' </summary>
    Private Sub cmdOKCursos_Click(sender As Object, e As EventArgs) Handles cmdOKCursos.Click
        Dim sSql As String, i As Long

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Operario.", False, False, False, "", "")
            Exit Sub
        End If

        i = objFunciones.ContadorPorMaximo("Operarios_Cursos", "numID")

        Dim sFase1 As String, sFase2 As String
        sFase1 = "numID"
        sFase2 = CStr(i)

        sFase1 = sFase1 & ",numCdOperario"
        sFase2 = sFase2 & "," & txtCodigo.EditValue

        sFase1 = sFase1 & ",strTipo"
        sFase2 = sFase2 & ",'" & Replace(objFunciones.QuitarNulo(txtDescriLaboral.Text), "'", "''") & "'"

        ' Start and end dates are each optional and are included only when they hold valid dates.
        If IsDate(dtpFecLaboral.EditValue) Then
            sFase1 = sFase1 & ",fecFecha"
            sFase2 = sFase2 & ",'" & Format(dtpFecLaboral.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtpFecHastaLaboral.EditValue) Then
            sFase1 = sFase1 & ",fecFechaFin"
            sFase2 = sFase2 & ",'" & Format(dtpFecHastaLaboral.EditValue, "dd/MM/yyyy") & "'"
        End If

        sFase1 = sFase1 & ",numAsistentes"
        ' The attendee count is written without quotes from EditValue; LimpiarCursos resets it to
        ' 0.
        sFase2 = sFase2 & "," & txtAsistentesCurso.EditValue

        sSql = "INSERT INTO Operarios_Cursos (" & sFase1 & ") VALUES (" & sFase2 & ")"
        objFunciones.ExecuteSql(sSql)

        Cursos()
        LimpiarCursos()
    End Sub

    Private Sub grdLaboralView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdLaboralView.KeyDown
        Dim lResp As Byte

        ' Same delete pattern, removing the focused work history row by numID and reloading.
        If grdLaboralView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            ' Si se pulsó la tecla suprimir
            lResp = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If lResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Laboral WHERE numID=" & grdLaboralView.GetFocusedRowCellValue("numID"))
                Laboral()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the course inputs; the empty dates make the next course omit fecFecha and fecFechaFin
    ''' unless they are set again.
    ''' </summary>
    Private Sub LimpiarCursos()
        dtpFecLaboral.EditValue = ""
        dtpFecHastaLaboral.EditValue = ""
        txtAsistentesCurso.EditValue = 0
        txtDescriLaboral.Text = ""
    End Sub

    Private Sub grdCursosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCursosView.KeyDown
        Dim lResp As Byte

        ' Same delete pattern for the courses grid.
        If grdCursosView.RowCount = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            ' Si se pulsó la tecla suprimir
            lResp = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If lResp = vbYes Then
                objFunciones.ExecuteSql("DELETE FROM Operarios_Cursos WHERE numID=" & grdCursosView.GetFocusedRowCellValue("numID"))
                Cursos()
            End If
        End If
    End Sub

    Private Sub cmdCancelarCursos_Click(sender As Object, e As EventArgs) Handles cmdCancelarCursos.Click
        LimpiarCursos()
    End Sub

    ''' <summary>
    ''' Fills town, province and country from the postcode table once the postcode box loses focus.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text = "" Then Exit Sub

        ' In CONSULTAS mode nothing is looked up, so browsing a record does not overwrite its
        ' stored address.
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Exit Sub

        txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, "")
        txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, "")

        ' The country column name is taken from txtPais.Tag rather than written out here.
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, "")

        ' A validation error is cleared only on a field that the lookup filled, so an unknown
        ' postcode leaves existing errors in place.
        If txtPoblacion.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtPoblacion)
        End If

        If txtProvincia.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtProvincia)
        End If

        If txtPais.Text <> "" Then
            DxValidationProvider1.RemoveControlError(txtPais)
        End If
    End Sub

    ''' <summary>
    ''' Enter in the quantity box saves the sample without needing the accept button.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then AceptaMuestra()
    End Sub

    ''' <summary>
    ''' On Enter, if the configuration asks for uppercase, ConverMinusMayus runs over the whole
    ''' form.
    ''' </summary>
    Private Sub frmOperarios_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If objConfiguracion.struConfiGeneral.Mayusculas Then
                objFunciones.ConverMinusMayus(Me)
            End If
        End If
    End Sub
End Class
