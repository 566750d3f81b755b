''' <summary>
''' Form that collects the data for one new customer receipt and hands it to GeneraVencimientos to
''' create its due entries. Load fills the collection-month list and sets the issue place and issue
''' date defaults. The first activation copies nCdCodigo into the customer code box. The create
''' button checks the fields in order, takes the next value of a per-year counter to build the
''' reference, generates the entries and closes the form.
''' </summary>
Public Class frmGenRecibos

    Public nCdCodigo As Int64

    Dim aIntModo As Integer

    Dim bCodigoCargado As Boolean = False

    Private Sub nbCrear_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCrear.ElementClick

        ' Checks stop at the first failing field and move focus to it, so each click reports only
        ' one problem.
        If txtImporte.EditValue = 0 Then

            objMsgBoxVoz.Show("Introduzca un importe para el Recibo", False, False, False, "", "")
            txtImporte.Focus()
            Exit Sub

        End If

        If slueFormaPago.EditValue = 0 Then

            objMsgBoxVoz.Show("Introduzca una Forma de Pago para el Recibo", False, False, False, "", "")
            slueFormaPago.Focus()
            Exit Sub

        End If

        If txtCodigo.EditValue = 0 Then

            objMsgBoxVoz.Show("Introduzca un ClienteCódigo para el Recibo", False, False, False, "", "")
            txtCodigo.Focus()
            Exit Sub

        End If


        If txtNombre.Text = "" Then

            objMsgBoxVoz.Show("Introduzca un Código para el Recibo", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub

        End If

        If Not IsDate(dtpFecLibra.EditValue) Then

            objMsgBoxVoz.Show("Introduzca la Fecha de Libramiento para el Recibo", False, False, False, "", "")
            dtpFecLibra.Focus()
            Exit Sub

        End If

        If Not IsDate(dtpFecVto.EditValue) Then

            objMsgBoxVoz.Show("Introduzca la Fecha de Vencimiento para el Recibo", False, False, False, "", "")
            dtpFecVto.Focus()
            Exit Sub

        End If

        ' The counter key includes the current year, so each year keeps its own receipt sequence.
        Dim nCodigoRecibo As Int64 = objFunciones.Contador("RECIBONUEVO" & CStr(Year(Now())), "A")

        nCodigoRecibo = Format(nCodigoRecibo, "0#####")

        ' The reference is "RN/", then the year, then the counter padded to six places by the
        ' format pattern.
        Dim strReferViejo As String = "RN/" & CStr(Year(Now())) & Format(nCodigoRecibo, "0#####")

        ' The month goes in as the first two characters of the combo text, so "03-Marzo" becomes
        ' "03" and "00-Ninguno" becomes "00". The due date goes in as a dd/MM/yyyy string.
        GeneraVencimientos("VtosClientes", slueFormaPago.EditValue, txtDiasCobro1.EditValue, txtDiasCobro2.EditValue, Strings.Left(cboMesNcobro.Text, 2), strReferViejo, txtImporte.Text, Format(dtpFecVto.EditValue, "dd/MM/yyyy"), txtCodigo.EditValue, txtNombre.Text, slueIdBanco.EditValue)

        Me.Close()


    End Sub

    Private Sub txtImporte_TextChanged(sender As Object, e As EventArgs) Handles txtImporte.TextChanged
        ' The spelled-out amount is rebuilt on every change, and the euro sign (code point 8364)
        ' plus "uros" makes it read "€uros".
        txtImpoLetras.Text = objFunciones.NumeroaLetra(txtImporte.EditValue, 2) & " " & ChrW(8364) & "uros"
    End Sub

    Private Sub frmGenRecibos_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")

        txtEmpresa.Text = objConfiguracion.struConfiGeneral.NombreEmpresa

        ' Each item starts with a two-digit code, which the create handler cuts off with Left.
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        cboMesNcobro.Properties.Items.Add("01-Enero")
        cboMesNcobro.Properties.Items.Add("02-Febrero")
        cboMesNcobro.Properties.Items.Add("03-Marzo")
        cboMesNcobro.Properties.Items.Add("04-Abril")
        cboMesNcobro.Properties.Items.Add("05-Mayo")
        cboMesNcobro.Properties.Items.Add("06-Junio")
        cboMesNcobro.Properties.Items.Add("07-Julio")
        cboMesNcobro.Properties.Items.Add("08-Agosto")
        cboMesNcobro.Properties.Items.Add("09-Septiembre")
        cboMesNcobro.Properties.Items.Add("10-Octubre")
        cboMesNcobro.Properties.Items.Add("11-Noviembre")
        cboMesNcobro.Properties.Items.Add("12-Diciembre")

        ' The place of issue defaults to the company's province in upper case, and the issue date
        ' defaults to now.
        txtLugarLib.Text = UCase(objConfiguracion.struConfiGeneral.ProvinciaEmp)
        dtpFecLibra.EditValue = Now

    End Sub

    Private Sub frmGenRecibos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated runs every time the form regains focus, so the code is set from nCdCodigo only
        ' the first time; the caller must set it before showing the form.
        If Not bCodigoCargado Then
            bCodigoCargado = True
            txtCodigo.EditValue = nCdCodigo
        End If
    End Sub

    Private Sub cmdSalir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdSalir.ElementClick
        ' Closes without generating anything.
        Me.Close()
    End Sub
End Class
