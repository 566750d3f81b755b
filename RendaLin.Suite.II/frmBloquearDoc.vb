' Marks as billed (bolFacturado=1) every unbilled purchase or sale quote, order or delivery note
' in the chosen date range whose lines are all fully served, and lists each marked document. The
' accept button checks both dates, opens the wait form, then calls MarcarDocumento once for each
' ticked document type in a fixed order, and closes the wait form. MarcarDocumento reads the
' header table first, then that document's lines, and updates the header only when no line is
' pending. The date editors and the list box are the only state the two methods share.
Imports Funciones

Public Class frmBloquearDoc

    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click

        '------- Variables de los documentos ---
        Dim sTabla As String
        Dim sTablaCon As String
        Dim sNomCampo As String
        Dim sCliPro As String

        '------ Comprobaciones antes de empezar -----
        If IsDate(Me.fecDeFecha.EditValue) And (IsDate(Me.fecAFecha.EditValue)) Then
        Else
            modInicio.objMsgBoxVoz.Show("Debe introducir las dos fechas para efectuar el filtro", False, False, False, "", "")
            Exit Sub
        End If

        ' Equal dates pass this check, so a single-day range such as 01/03 to 01/03 is allowed,
        ' since BETWEEN includes both ends.
        If CDate(Me.fecDeFecha.EditValue) > CDate(Me.fecAFecha.EditValue) Then
            modInicio.objMsgBoxVoz.Show("La fecha inicial no puede ser posterior a la fecha final", False, False, False, "", "")
            Exit Sub
        End If

        '------ Abrir formulario de espere ----
        modInicio.AbrirFrmEspere()

        '----- Vamos documento por documento, segun los marque -----
        If Me.chkPreCom.Checked = True Then

            ' Each block names the header table, its line table (the "Con" table), the
            ' document-number field both tables share, and the party column, then hands them to
            ' MarcarDocumento with the label shown in the list.
            sTabla = "PreProveedores"
            sTablaCon = "ConPreProveedores"
            sNomCampo = "strNumPresupuesto"
            sCliPro = "numCdProvedor"

            Me.MarcarDocumento(sTabla, sTablaCon, sNomCampo, sCliPro, "Presupuesto de Compras Nº ")

        End If

        If Me.chkPedCom.Checked = True Then

            sTabla = "PedProveedores"
            sTablaCon = "ConPedProveedores"
            sNomCampo = "strNumPedido"
            sCliPro = "numCdProvedor"

            Me.MarcarDocumento(sTabla, sTablaCon, sNomCampo, sCliPro, "Pedido de Compras Nº ")

        End If

        If Me.chkAlbCom.Checked = True Then

            sTabla = "AlbProveedores"
            sTablaCon = "ConAlbProveedores"
            sNomCampo = "strNumAlbaran"
            sCliPro = "numCdProvedor"

            Me.MarcarDocumento(sTabla, sTablaCon, sNomCampo, sCliPro, "Albarán de Compras Nº ")

        End If

        If Me.chkPreVen.Checked = True Then

            sTabla = "PreClientes"
            sTablaCon = "ConPreClientes"
            sNomCampo = "strNumPresupuesto"
            sCliPro = "numCdCliente"

            Me.MarcarDocumento(sTabla, sTablaCon, sNomCampo, sCliPro, "Presupuesto de Venta ó Alquiler Nº ")

        End If

        If Me.chkPedVen.Checked = True Then

            sTabla = "PedClientes"
            sTablaCon = "ConPedClientes"
            sNomCampo = "strNumPedido"
            sCliPro = "numCdCliente"

            Me.MarcarDocumento(sTabla, sTablaCon, sNomCampo, sCliPro, "Pedido de Venta ó Alquiler Nº ")

        End If

        If Me.chkAlbVen.Checked = True Then

            sTabla = "AlbClientes"
            sTablaCon = "ConAlbClientes"
            sNomCampo = "strNumAlbaran"
            sCliPro = "numCdCliente"

            Me.MarcarDocumento(sTabla, sTablaCon, sNomCampo, sCliPro, "Albarán de Venta ó Alquiler Nº ")

        End If

        '------ Cerrar formulario de espere ----
        modInicio.CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Documents are matched to their lines only by the NomCampo value, so that field must exist
    ''' with the same name in both Tabla and TablaCon.
    ''' </summary>
    Private Sub MarcarDocumento(ByVal Tabla As String, ByVal TablaCon As String, ByVal NomCampo As String, ByVal CliPro As String, ByVal sTipoDoc As String)

        Dim strSQL As String
        Dim dtDoc As DataTable
        Dim RowDoc As DataRow
        Dim dtCon As DataTable
        Dim RowCon As DataRow
        Dim sFiltroFechas As String
        Dim bolPendiente As Boolean = False

        '----- Ayudas de filtrado -----
        If IsDate(Me.fecDeFecha.EditValue) And (IsDate(Me.fecAFecha.EditValue)) Then
            ' The dates go into the SQL text as day/month/year string literals, so the comparison
            ' depends on how the database reads that format.
            sFiltroFechas = " AND fecFecha BETWEEN '" & Format(Me.fecDeFecha.EditValue, "dd/MM/yyyy") & "' AND '" & Format(Me.fecAFecha.EditValue, "dd/MM/yyyy") & "'"
        Else
            modInicio.objMsgBoxVoz.Show("Debe introducir las dos fechas para efectuar el filtro", False, False, False, "", "")
            Exit Sub
        End If

        '----- Ir a por los documentos -----
        strSQL = "SELECT * FROM " & Tabla & " WHERE bolFacturado=0 " & sFiltroFechas & " ORDER BY " & NomCampo
        dtDoc = modInicio.objFunciones.LlenarDataTable(strSQL)

        If dtDoc.Rows.Count > 0 Then

            For Each RowDoc In dtDoc.Rows

                '----- Comprobar si el documento tiene líneas pendientes -----
                strSQL = "SELECT * FROM " & TablaCon & " WHERE " & NomCampo & "='" & Replace(RowDoc(NomCampo).ToString(), "'", "''") & "'"
                dtCon = modInicio.objFunciones.LlenarDataTable(strSQL)

                If dtCon.Rows.Count > 0 Then

                    For Each RowCon In dtCon.Rows
                        ' Any line whose ordered quantity differs from the served quantity makes
                        ' the document pending. For example, 5 ordered and 3 served keeps it
                        ' unbilled. A document with no lines is never pending, so it is marked.
                        If RowCon("numCantidad") <> RowCon("numServidas") Then bolPendiente = True
                    Next

                End If

                If bolPendiente = False Then

                    '----- Actualizamos -----
                    strSQL = "UPDATE " & Tabla & " SET bolFacturado=1 WHERE " & NomCampo & "='" & Replace(RowDoc(NomCampo).ToString(), "'", "''") & "'"
                    modInicio.objFunciones.ExecuteSql(strSQL)

                    ' Each entry is the type label followed by the number, for example "Pedido de
                    ' Compras Nº " plus strNumPedido.
                    Me.ListBoxControl1.Items.Add(sTipoDoc & RowDoc(NomCampo))

                End If

                ' The flag is reset here so that one pending document does not stop the next ones
                ' from being marked.
                bolPendiente = False

            Next

        End If

    End Sub

    ''' <summary>
    ''' This method closes the form and has no Handles clause.
    ''' </summary>
    Private Sub cmdSalir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)

        Me.Close()

    End Sub

    Private Sub frmBloquearDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '------- Estandar de los formularios ----
        modInicio.objFunciones.InicializaForm(Me, "")

    End Sub


End Class
