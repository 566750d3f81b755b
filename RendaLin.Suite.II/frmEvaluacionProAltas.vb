''' <summary>
''' Lets the user record or edit one evaluation of a supplier per year in Iso9001EvaluacionProve,
''' with six ratings, observations and the article or service evaluated. The caller sets nCod and
''' sNombre before the form loads; loading shows them, picks the current year and fills the controls
''' from that year's row if one exists. Clicking the year editor or pressing Enter in it reloads the
''' controls for the shown year, or clears them when it has no row. Accept validates year and
''' article, checks again for a row, then updates it by nId or inserts a new one, closing only on
''' success. bTieneEvaliacion and nId record which row, if any, the controls reflect.
''' </summary>
Public Class frmEvaluacionProAltas
    ''' <summary>
    ''' True when a row exists for nCod and the shown year; set by every load and lookup, and read
    ''' by Accept to choose update over insert.
    ''' </summary>
    Private bTieneEvaliacion As Boolean
    ''' <summary>
    ''' numID of that row, used as the UPDATE key; an insert overwrites it with the new counter
    ''' value.
    ''' </summary>
    Private nId As Integer
    ''' <summary>
    ''' Supplier code, set by the caller before the form loads; it filters every query and is copied
    ''' into txtCodigo.
    ''' </summary>
    Public nCod As Integer
    Public sNombre As String


    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        ' A year of 0 counts as none chosen, so the popup is opened for the user to pick one.
        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Año", False, False, False, "", "")
            seAño.ShowPopup()
            Exit Sub
        End If

        ' Only an empty article or service blocks saving; text of spaces alone passes.
        If txtArticuloservicio.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Articulo / Servivio", False, False, False, "", "")
            txtArticuloservicio.Focus()
            Exit Sub
        End If

        ' The flag and nId are looked up again for the year shown now, so a year changed with the
        ' spin buttons or the wheel still chooses between insert and update correctly.
        Dim dttAño As DataTable = TablaPar("SELECT numID FROM Iso9001EvaluacionProve " &
                "WHERE numCdProveedor=@p0 AND numAño=@p1", nCod, seAño.EditValue)
        bTieneEvaliacion = dttAño.Rows.Count > 0
        If bTieneEvaliacion Then nId = dttAño.Rows(0).Item("numID")

        Dim bGuardado As Boolean
        If bTieneEvaliacion = True Then
            bGuardado = ModificarEvaluacion()
        Else
            bGuardado = AltaEvauacion()
        End If

        ' The form closes only when the save returned True.
        If Not bGuardado Then Exit Sub
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub frmEvaluacionPro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.txtCodigo.Text = nCod
        Me.txtNombre.Text = sNombre
        ' Format gives the year as four-digit text, which the spin editor takes as its value
        ' before CargarEvaluacion reads with it.
        seAño.EditValue = Format(Now, "yyyy")


        CargarEvaluacion()
    End Sub

    ''' <summary>
    ''' Fills the controls from the row for nCod and the shown year; unlike CambioAño, it leaves the
    ''' controls as they are when no row exists.
    ''' </summary>
    Private Sub CargarEvaluacion()

        Dim sSql As String = "SELECT * FROM Iso9001EvaluacionProve " &
                "WHERE numCdProveedor=" & nCod & " AND numAño=" & seAño.EditValue
        Dim dttAux As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drwTemp As DataRow

        If dttAux.Rows.Count > 0 Then
            drwTemp = dttAux.Rows(0)
            bTieneEvaliacion = True

            nId = drwTemp.Item("numID")
            ' Writing the year back keeps the editor equal to the stored numAño.
            seAño.EditValue = drwTemp.Item("numAño")
            rcPreCal.EditValue = drwTemp.Item("numPreCal")
            rcCumPla.EditValue = drwTemp.Item("numCumPla")
            rcCapRes.EditValue = drwTemp.Item("numCapRes")
            rcAteCom.EditValue = drwTemp.Item("numAteCom")
            rcCumEsp.EditValue = drwTemp.Item("numCumEsp")
            rcFacPag.EditValue = drwTemp.Item("numFacPag")
            meObservaciones.Text = drwTemp.Item("memObservaciones")
            txtArticuloservicio.Text = drwTemp.Item("strArticuloservicio")
        Else
            bTieneEvaliacion = False
        End If

    End Sub

    ''' <summary>
    ''' Any click on the year editor reloads; a typed year takes effect only on Enter, or through
    ''' Accept's own lookup.
    ''' </summary>
    Private Sub seAño_Click(sender As Object, e As EventArgs) Handles seAño.Click
        CambioAño()
    End Sub

    Private Sub seAño_KeyDown(sender As Object, e As KeyEventArgs) Handles seAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            CambioAño()
        End If
    End Sub

    ''' <summary>
    ''' Loads like CargarEvaluacion, but when the year has no row it resets the six ratings to 0 and
    ''' empties both texts, so values from another year are not saved under this one.
    ''' </summary>
    Private Sub CambioAño()
        Dim sSql As String = "SELECT * FROM Iso9001EvaluacionProve " &
                "WHERE numCdProveedor=" & nCod & " AND numAño=" & seAño.EditValue
        Dim dttAux As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drwTemp As DataRow

        If dttAux.Rows.Count > 0 Then
            drwTemp = dttAux.Rows(0)
            bTieneEvaliacion = True

            nId = drwTemp.Item("numID")
            seAño.EditValue = drwTemp.Item("numAño")
            rcPreCal.EditValue = drwTemp.Item("numPreCal")
            rcCumPla.EditValue = drwTemp.Item("numCumPla")
            rcCapRes.EditValue = drwTemp.Item("numCapRes")
            rcAteCom.EditValue = drwTemp.Item("numAteCom")
            rcCumEsp.EditValue = drwTemp.Item("numCumEsp")
            rcFacPag.EditValue = drwTemp.Item("numFacPag")
            meObservaciones.Text = drwTemp.Item("memObservaciones")
            txtArticuloservicio.Text = drwTemp.Item("strArticuloservicio")
        Else
            bTieneEvaliacion = False

            rcPreCal.EditValue = 0
            rcCumPla.EditValue = 0
            rcCapRes.EditValue = 0
            rcAteCom.EditValue = 0
            rcCumEsp.EditValue = 0
            rcFacPag.EditValue = 0
            meObservaciones.Text = ""
            txtArticuloservicio.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new row and returns True, or shows the error and returns False, leaving the form
    ''' open.
    ''' </summary>
    Private Function AltaEvauacion() As Boolean
        Try
            Dim sSql As String
            Dim sCampos As String = "numID"
            Dim sValores As String
            ' The counter key joins the table name with the clock's year, not seAño, so an
            ' evaluation entered for an earlier year still takes its numID from the current year's
            ' counter.
            nId = objFunciones.Contador("Iso9001EvaluacionProve" & Year(Now), "A")
            sValores = nId & ""
            sCampos = sCampos & ",numCdProveedor"
            sValores = sValores & "," & txtCodigo.Text
            sCampos = sCampos & ",strNombre"
            ' Single quotes are doubled so the text stays inside its SQL literal, e.g. d'Arte
            ' becomes d''Arte.
            sValores = sValores & ",'" & Replace(txtNombre.Text, "'", "''") & "'"
            sCampos = sCampos & ",strTelefono"
            ' Phone, email and address are copied from Proveedores at insert time; later edits
            ' never refresh them, since ModificarEvaluacion does not write these columns.
            Dim sTelefo As String = objFunciones.Vinculo("Proveedores", "strTelefo", "numCdProveedor", txtCodigo.Text, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            sValores = sValores & ",'" & Replace(sTelefo, "'", "''") & "'"
            sCampos = sCampos & ",strEmail"
            Dim sEmailPro As String = objFunciones.Vinculo("Proveedores", "strEmail", "numCdProveedor", txtCodigo.Text, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            sValores = sValores & ",'" & Replace(sEmailPro, "'", "''") & "'"
            sCampos = sCampos & ",strDireccion"
            Dim sDomici As String = objFunciones.Vinculo("Proveedores", "strDomici", "numCdProveedor", txtCodigo.Text, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            sValores = sValores & ",'" & Replace(sDomici, "'", "''") & "'"
            sCampos = sCampos & ",strArticuloservicio"
            sValores = sValores & ",'" & Replace(txtArticuloservicio.Text, "'", "''") & "'"


            sCampos = sCampos & ",numAño"
            ' Year and ratings go in as bare numbers taken straight from the editors' values.
            sValores = sValores & "," & seAño.EditValue
            sCampos = sCampos & ",numPreCal"
            sValores = sValores & "," & rcPreCal.EditValue
            sCampos = sCampos & ",numCumPla"
            sValores = sValores & "," & rcCumPla.EditValue
            sCampos = sCampos & ",numCapRes"
            sValores = sValores & "," & rcCapRes.EditValue


            sCampos = sCampos & ",numAteCom"
            sValores = sValores & "," & rcAteCom.EditValue
            sCampos = sCampos & ",numCumEsp"
            sValores = sValores & "," & rcCumEsp.EditValue
            sCampos = sCampos & ",numFacPag"
            sValores = sValores & "," & rcFacPag.EditValue
            sCampos = sCampos & ",memObservaciones"
            sValores = sValores & ",'" & Replace(meObservaciones.Text, "'", "''") & "'"


            sSql = "INSERT INTO Iso9001EvaluacionProve (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)

            Return True
        Catch ex As Exception
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rewrites year, ratings, observations and article on the row numbered nId; supplier code,
    ''' name and contact columns keep what the insert stored.
    ''' </summary>
    Private Function ModificarEvaluacion() As Boolean
        Try
            Dim sSql As String
            Dim sCambios As String

            sCambios = "numAño=" & seAño.EditValue
            sCambios = sCambios & ",numPreCal=" & objFunciones.QuitarNuloN(rcPreCal.EditValue)
            sCambios = sCambios & ",numCumPla=" & objFunciones.QuitarNuloN(rcCumPla.EditValue)
            sCambios = sCambios & ",numCapRes=" & objFunciones.QuitarNuloN(rcCapRes.EditValue)


            sCambios = sCambios & ",numAteCom=" & objFunciones.QuitarNuloN(rcAteCom.EditValue)
            sCambios = sCambios & ",numCumEsp=" & objFunciones.QuitarNuloN(rcCumEsp.EditValue)
            sCambios = sCambios & ",numFacPag=" & objFunciones.QuitarNuloN(rcFacPag.EditValue)
            sCambios = sCambios & ",memObservaciones='" & Replace(meObservaciones.Text, "'", "''") & "'"
            sCambios = sCambios & ",strArticuloservicio='" & Replace(txtArticuloservicio.Text, "'", "''") & "'"

            ' Only the row whose numID equals nId is changed.
            sSql = "UPDATE Iso9001EvaluacionProve SET " & sCambios & " WHERE numID=" & nId
            objFunciones.ExecuteSql(sSql)

            Return True
        Catch ex As Exception
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            Return False
        End Try
    End Function

End Class
