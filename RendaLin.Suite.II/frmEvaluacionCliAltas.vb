''' <summary>
''' Records or edits one client's yearly evaluation: eleven rating controls plus an observations
''' memo, stored as one row per client code and year in Iso9001EvaluacionCliente. The caller sets
''' nCod and sNombre before the form loads. The Load handler shows them, sets the year to the
''' current one and fills the controls from any existing row for that year. Clicking the year
''' control or pressing Enter in it reloads that year's row, or clears the controls when there is
''' none. Accept queries for the row again and either updates it by nId or inserts a new row with
''' contact data copied from Clientes. The form closes only when the save reports success, and
''' bTieneEvaliacion and nId are the state shared by these steps.
''' </summary>
Public Class frmEvaluacionCliAltas
    Dim bTieneEvaliacion As Boolean
    Dim nId As Integer
    Public nCod As Integer
    Public sNombre As String
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' A year of 0 blocks saving, and the year popup is opened so the user can pick one
        ' straight away.
        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            seAño.ShowPopup()
        Else
            ' bTieneEvaliacion and nId are refreshed here for the spinner's current year, keeping
            ' the values on screen. They decide between UPDATE by nId and a new INSERT.
            Dim objData As DataTable = TablaPar("SELECT numID FROM Iso9001EvaluacionCliente WHERE numCdCliente=@p0 AND numAño=@p1", nCod, seAño.EditValue)
            bTieneEvaliacion = objData.Rows.Count > 0
            If bTieneEvaliacion Then nId = objData.Rows(0)("numID")
            ' Both save helpers catch every exception and return False, so a failed save keeps the
            ' form open with the user's input intact.
            Dim bGuardado As Boolean
            If bTieneEvaliacion Then
                bGuardado = ModificarEvaluacion()
            Else
                bGuardado = AltaEvauacion()
            End If

            If bGuardado Then
                Me.Close()
            Else
                objMsgBoxVoz.Show("No se pudo guardar la evaluación", False, False, False, "", "")
            End If
        End If

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub frmEvaluacionPro_CliAltas(sender As Object, e As EventArgs) Handles Me.Load
        ' nCod and sNombre are public and must be assigned before Show, because Load reads them
        ' here and CargarEvaluacion queries by nCod.
        txtCodigo.Text = nCod
        txtNombre.Text = sNombre
        ' Format returns the four-digit year as text, and CargarEvaluacion then appends it to its
        ' query as the numAño filter.
        seAño.EditValue = Format(Now, "yyyy")
        Call CargarEvaluacion()
    End Sub
    ''' <summary>
    ''' Unlike CambioAño, a miss here leaves the rating controls untouched, so a client with no row
    ''' for the current year starts with the controls' designer defaults.
    ''' </summary>
    Private Sub CargarEvaluacion()
        Dim sSQL As String
        Dim objData As DataTable
        Dim objTablaFila As DataRow = Nothing

        sSQL = "SELECT * FROM Iso9001EvaluacionCliente WHERE numCdCliente=" & nCod & " AND numAño=" & seAño.EditValue
        objData = objFunciones.LlenarDataTable(sSQL)
        If objData.Rows.Count > 0 Then
            ' Only the first row is read, so a duplicate row for the same client and year is
            ' ignored.
            objTablaFila = objData.Rows(0)
            bTieneEvaliacion = True
            nId = objTablaFila("numID")
            ' Writing the year back changes nothing in practice, since the row was selected by
            ' this same year.
            seAño.EditValue = objTablaFila("numAño")
            rcCalSer.EditValue = objTablaFila("numCalSer")
            rcCalAcaIns.EditValue = objTablaFila("numCalAcaIns")
            rcCalMatEmp.EditValue = objTablaFila("numCalMatEmp")
            rcAteCom.EditValue = objTablaFila("numAteCom")
            rcAteTec.EditValue = objTablaFila("numAteTec")
            rcResRec.EditValue = objTablaFila("numResRec")
            rcPlaEnt.EditValue = objTablaFila("numPlaEnt")
            rcCumCon.EditValue = objTablaFila("numCumCont")
            rcProPer.EditValue = objTablaFila("numProPer")
            rcRelCalPre.EditValue = objTablaFila("numRelCalPre")
            rcGraRec.EditValue = objTablaFila("numGraRec")
            meObservaciones.Text = objTablaFila("memObservaciones")
        Else
            bTieneEvaliacion = False
        End If
    End Sub

    ''' <summary>
    ''' Both Click and Enter trigger the reload, so a year typed without pressing Enter is not
    ''' loaded, although btnAceptar still looks up the row for it before saving.
    ''' </summary>
    Private Sub seAño_Click(sender As Object, e As EventArgs) Handles seAño.Click
        Call CambioAño()
    End Sub
    Private Sub seAño_KeyDown(sender As Object, e As KeyEventArgs) Handles seAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CambioAño()
        End If
    End Sub
    Private Sub CambioAño()
        Dim sSQL As String
        Dim objData As DataTable
        Dim objTablaFila As DataRow = Nothing

        sSQL = "SELECT * FROM Iso9001EvaluacionCliente WHERE numCdCliente=" & nCod & " AND numAño=" & seAño.EditValue
        objData = objFunciones.LlenarDataTable(sSQL)
        If objData.Rows.Count > 0 Then
            objTablaFila = objData.Rows(0)
            bTieneEvaliacion = True
            nId = objTablaFila("numID")
            seAño.EditValue = objTablaFila("numAño")
            rcCalSer.EditValue = objTablaFila("numCalSer")
            rcCalAcaIns.EditValue = objTablaFila("numCalAcaIns")
            rcCalMatEmp.EditValue = objTablaFila("numCalMatEmp")
            rcAteCom.EditValue = objTablaFila("numAteCom")
            rcAteTec.EditValue = objTablaFila("numAteTec")
            rcResRec.EditValue = objTablaFila("numResRec")
            rcPlaEnt.EditValue = objTablaFila("numPlaEnt")
            rcCumCon.EditValue = objTablaFila("numCumCont")
            rcProPer.EditValue = objTablaFila("numProPer")
            rcRelCalPre.EditValue = objTablaFila("numRelCalPre")
            rcGraRec.EditValue = objTablaFila("numGraRec")
            meObservaciones.Text = objTablaFila("memObservaciones")
        Else
            ' The controls are zeroed here so that a year with no row does not keep showing the
            ' previous year's ratings, which would otherwise be saved under the new year.
            bTieneEvaliacion = False
            rcCalSer.EditValue = 0
            rcCalAcaIns.EditValue = 0
            rcCalMatEmp.EditValue = 0
            rcAteCom.EditValue = 0
            rcAteTec.EditValue = 0
            rcResRec.EditValue = 0
            rcPlaEnt.EditValue = 0
            rcCumCon.EditValue = 0
            rcProPer.EditValue = 0
            rcRelCalPre.EditValue = 0
            rcGraRec.EditValue = 0
            meObservaciones.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Column names and values are built as two parallel lists, so each column appended to sCampos
    ''' must be matched by a value at the same position in sValores.
    ''' </summary>
    Private Function AltaEvauacion() As Boolean
        Dim sCampos As String
        Dim sValores As String
        Dim sSQL As String

        Try

            sCampos = "numId"
            ' The counter key combines the table name with the current calendar year from Now, not
            ' the year chosen in seAño. nId is overwritten, so after a successful insert it holds
            ' the new row's id.
            nId = objFunciones.Contador("Iso9001EvaluacionCliente" & Year(Now), "A")
            sValores = nId & ""

            sCampos += ",numCdCliente"
            sValores += "," & txtCodigo.Text

            sCampos += ",strNombre"
            ' Single quotes are doubled so the text fits inside a quoted SQL literal; for example,
            ' d'Or is written as d''Or.
            sValores += ",'" & Replace(txtNombre.Text, "'", "''") & "'"

            sCampos += ",strTelefono"
            ' Telephone, e-mail and address are looked up in Clientes by the client code and
            ' copied into the evaluation only at insert time. ModificarEvaluacion never refreshes
            ' them.
            Dim sTelefono As String = objFunciones.Vinculo("Clientes", "strTelefo", "numCdCliente", txtCodigo.Text, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            sValores += ",'" & Replace(sTelefono, "'", "''") & "'"

            sCampos += ",strEmail"
            Dim sEmail As String = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", txtCodigo.Text, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            sValores += ",'" & Replace(sEmail, "'", "''") & "'"

            sCampos += ",strDireccion"
            Dim sDireccion As String = objFunciones.Vinculo("Clientes", "strDomici", "numCdCliente", txtCodigo.Text, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            sValores += ",'" & Replace(sDireccion, "'", "''") & "'"

            sCampos += ",numAño"
            ' The year and the ratings are appended as they stand, unquoted, because they are
            ' numeric columns.
            sValores += "," & seAño.EditValue

            sCampos += ",numCalSer"
            sValores += "," & rcCalSer.EditValue

            sCampos += ",numCalAcaIns"
            sValores += "," & rcCalAcaIns.EditValue

            sCampos += ",numCalMatEmp"
            sValores += "," & rcCalMatEmp.EditValue

            sCampos += ",numAteCom"
            sValores += "," & rcAteCom.EditValue

            sCampos += ",numAteTec"
            sValores += "," & rcAteTec.EditValue

            sCampos += ",numResRec"
            sValores += "," & rcResRec.EditValue

            sCampos += ",numPlaEnt"
            sValores += "," & rcPlaEnt.EditValue

            sCampos += ",numCumCont"
            sValores += "," & rcCumCon.EditValue

            sCampos += ",numProPer"
            sValores += "," & rcProPer.EditValue

            sCampos += ",numRelCalPre"
            sValores += "," & rcRelCalPre.EditValue

            sCampos += ",numGraRec"
            sValores += "," & rcGraRec.EditValue

            sCampos += ",memObservaciones"
            sValores += ",'" & Replace(meObservaciones.Text, "'", "''") & "'"

            ' The result has the form INSERT INTO Iso9001EvaluacionCliente
            ' (numId,numCdCliente,...) VALUES (id,code,...).
            sSQL = "INSERT INTO Iso9001EvaluacionCliente (" & sCampos & ") VALUES (" & sValores & ")"
            Call objFunciones.ExecuteSql(sSQL)

            ' True is returned only after ExecuteSql finishes without throwing.
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only the year, the eleven ratings and the observations are rewritten. Client code, name and
    ''' contact columns keep their inserted values.
    ''' </summary>
    Private Function ModificarEvaluacion() As Boolean
        Dim sCampos As String
        Dim sSQL As String
        Try
            sCampos = "numAño=" & seAño.EditValue
            ' Each rating goes through QuitarNuloN before it is concatenated, unlike the insert
            ' path.
            sCampos += ",numCalSer=" & objFunciones.QuitarNuloN(rcCalSer.EditValue)
            sCampos += ",numCalAcaIns=" & objFunciones.QuitarNuloN(rcCalAcaIns.EditValue)
            sCampos += ",numCalMatEmp=" & objFunciones.QuitarNuloN(rcCalMatEmp.EditValue)
            sCampos += ",numAteCom=" & objFunciones.QuitarNuloN(rcAteCom.EditValue)
            sCampos += ",numAteTec=" & objFunciones.QuitarNuloN(rcAteTec.EditValue)
            sCampos += ",numResRec=" & objFunciones.QuitarNuloN(rcResRec.EditValue)
            sCampos += ",numPlaEnt=" & objFunciones.QuitarNuloN(rcPlaEnt.EditValue)
            sCampos += ",numCumCont=" & objFunciones.QuitarNuloN(rcCumCon.EditValue)
            sCampos += ",numProPer=" & objFunciones.QuitarNuloN(rcProPer.EditValue)
            sCampos += ",numRelCalPre=" & objFunciones.QuitarNuloN(rcRelCalPre.EditValue)
            sCampos += ",numGraRec=" & objFunciones.QuitarNuloN(rcGraRec.EditValue)
            sCampos += ",memObservaciones='" & Replace(meObservaciones.Text, "'", "''") & "'"
            ' The row is chosen by nId, which btnAceptar set from its query just before calling
            ' this function.
            sSQL = "UPDATE Iso9001EvaluacionCliente SET " & sCampos & " WHERE numId=" & nId

            Call objFunciones.ExecuteSql(sSQL)
            ' The result is returned by assigning to the function name, and the Catch branch sets
            ' False the same way.
            ModificarEvaluacion = True
        Catch ex As Exception
            ModificarEvaluacion = False
        End Try
    End Function
End Class
