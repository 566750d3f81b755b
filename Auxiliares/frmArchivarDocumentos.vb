''' <summary>
''' Marks documents and CRM events as archived by setting their bolArchivado flag, and can clear
''' that flag again. Aceptar sends one UPDATE per checked table among the eight Pre/Ped/Alb/Fac
''' Proveedores and Clientes tables. Each update is limited to the chosen date range and, unless
''' chkTodas is checked, to one series. NoArchivar clears the flag on all eight tables. The CRM
''' button flags CRM_Eventos rows before a date, optionally for a single stage picked in the lookup
''' that Load fills.
''' </summary>
Public Class frmArchivarDocumentos

    Private Sub frmArchivarDocumentos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")

        ' The series list holds "#" followed by A to Z, built from character codes 65 to 90, and
        ' starts on A.
        cboSerie.Properties.Items.Add("#")
        For i = 65 To 90
            cboSerie.Properties.Items.Add(Chr(i))
        Next
        cboSerie.Text = "A"

        ' Fills the stage lookup; its focused row later supplies the IdEtapa used by the CRM
        ' archive.
        objSlueGrid.CargarGruposCRM(Me.slueEtapasArchivarView, Me.slueEtapasArchivar)

    End Sub

    ''' <summary>
    ''' Both date bounds are inclusive and are sent as dd/MM/yyyy text, so matching depends on the
    ''' database reading that format; for example, 01/03/2024 to 31/03/2024 with series B flags only
    ''' rows where strSerie='B' and the dates fall within those days.
    ''' </summary>
    Private Sub Aceptar()

        Dim strSql As String
        Dim strWhereSerie As String

        ' An empty series falls back to A, which only matters when chkTodas is unchecked.
        If cboSerie.Text = "" Then cboSerie.Text = "A"
        ' When chkTodas is checked, strWhereSerie stays Nothing, which concatenates as an empty
        ' string, so no series filter is added; otherwise Replace doubles single quotes so the
        ' series stays inside its SQL literal.
        If chkTodas.Checked = False Then
            strWhereSerie = " AND strSerie='" & Replace(cboSerie.Text, "'", "''") & "'"
        End If

        ' Answering No leaves every table unchanged.
        If objMsgBoxVoz.Show("¿Desea Archivar los Documentos?", False, True, False, "", "") = MsgBoxResult.No Then Exit Sub

        ' Each block runs independently, so an unchecked box skips only its own table.
        If chkPreCom.Checked = True Then
            strSql = "UPDATE PreProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        If chkPedCom.Checked = True Then
            strSql = "UPDATE PedProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        If chkAlbCom.Checked = True Then
            strSql = "UPDATE AlbProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        If chkFacCom.Checked = True Then
            strSql = "UPDATE FacProveedores SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        If chkPreVen.Checked = True Then
            strSql = "UPDATE PreClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        If chkPedVen.Checked = True Then
            strSql = "UPDATE PedClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        If chkAlbVen.Checked = True Then
            strSql = "UPDATE AlbClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        If chkFacVen.Checked = True Then
            strSql = "UPDATE FacClientes SET bolArchivado=1 WHERE fecFecha>='" & Format(fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(fecAFecha.EditValue, "dd/MM/yyyy") & "' " & strWhereSerie
            objFunciones.ExecuteSql(strSql)
        End If

        objMsgBoxVoz.Show("Proceso Realizado con Exito", False, False, False, "", "")

    End Sub

    ''' <summary>
    ''' The series combo is disabled while all series are selected, which matches Aceptar ignoring
    ''' it in that case.
    ''' </summary>
    Private Sub ChkTodas_CheckedChanged(sender As Object, e As EventArgs) Handles chkTodas.CheckedChanged

        If chkTodas.Checked = True Then
            cboSerie.Enabled = False
        Else
            cboSerie.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' These updates have no WHERE clause, so after confirmation every row in all eight tables
    ''' becomes unarchived, whatever its date or series.
    ''' </summary>
    Private Sub NoArchivar()

        Dim strSql As String

        If objMsgBoxVoz.Show("¿Desea Anular Todos los Documentos Archivados?", False, True, False, "", "") = MsgBoxResult.No Then Exit Sub

        strSql = "UPDATE PreProveedores SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE PedProveedores SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE AlbProveedores SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE FacProveedores SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)


        strSql = "UPDATE PreClientes SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE PedClientes SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE AlbClientes SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)

        strSql = "UPDATE FacClientes SET bolArchivado=0 "
        objFunciones.ExecuteSql(strSql)

        objMsgBoxVoz.Show("Proceso Reallizado con Exito", False, False, False, "", "")

    End Sub

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub btnNoArchivar_Click(sender As Object, e As EventArgs) Handles btnNoArchivar.Click
        NoArchivar()
    End Sub

    ''' <summary>
    ''' The date bound is strict, so events on the chosen date itself are not flagged; there is no
    ''' confirmation prompt here.
    ''' </summary>
    Private Sub btnArchivarCRM_Click(sender As Object, e As EventArgs) Handles btnArchivarCRM.Click

        ' Empty stage text archives every stage; otherwise the focused row's IdEtapa is appended
        ' unquoted, as a numeric comparison.
        If Me.slueEtapasArchivar.Text = "" Then
            objFunciones.ExecuteSql("Update CRM_Eventos SET bolArchivado = 1 WHERE fFechaEvento < '" & Format(dtFechaCRM.EditValue, "dd/MM/yyyy") & "'")
        Else
            objFunciones.ExecuteSql("Update CRM_Eventos SET bolArchivado = 1 WHERE fFechaEvento < '" & Format(dtFechaCRM.EditValue, "dd/MM/yyyy") & "' AND IdEtapa=" & slueEtapasArchivarView.GetFocusedRowCellValue("IdEtapa"))
        End If
        ' Nothing is refreshed here, so the message asks the user to reopen the CRM events window.
        objMsgBoxVoz.Show("Reinicie la Ventana de Eveentos del C.R.M.", False, False, False, "", "")

    End Sub

End Class
