' Fills the form's fiscal, payer and receiver centre boxes for the current client and delivery
' address, and also handles the btnFacElec click, which calls Crear. CrearConsulta first reads the
' three centre ids from DomEnvioClien, then queries FE_CentrosAdmin once per id, writing the row's
' fields into that role's boxes (suffix F, P or R). numCdCliente and nIdDomicilio must be set
' before it runs. It then calls CargarDatosFactura, CargarDatosEmpresa and CargarBanco.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.Spreadsheet

Partial Public Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CrearConsulta()

        ' Only the first matching row is used, even if the client and address pair matches several
        ' rows.
        Dim strSQL As String = "SELECT numCdFiscal, numCdPagador, numCdReceptor FROM DomEnvioClien " &
                "WHERE numIdCliente=" & numCdCliente & " AND numIdDomEnvio=" & nIdDomicilio
        Dim dtFE As DataTable = objFunciones.LlenarDataTable(strSQL)
        Dim dr As DataRow
        Dim drCentro As DataRow
        ' With no DomEnvioClien row, nothing below runs: all boxes keep their earlier contents and
        ' the three loaders are skipped.
        If dtFE.Rows.Count > 0 Then
            dr = dtFE.Rows(0)
            ' If several centres share the id, ordering by strNumero picks the one with the lowest
            ' number.
            strSQL = "SELECT * FROM FE_CentrosAdmin WHERE numId=" & dr("numCdFiscal") & " ORDER BY strNumero ASC"
            dtFE = objFunciones.LlenarDataTable(strSQL)
            ' A centre id with no match leaves that role's boxes unchanged rather than cleared.
            If dtFE.Rows.Count > 0 Then
                drCentro = dtFE.Rows(0)
                txtIdF.Text = objFunciones.QuitarNulo(drCentro("numId"))
                txtNumeroF.Text = objFunciones.QuitarNulo(drCentro("strNumero"))
                txtRolF.Text = objFunciones.QuitarNulo(drCentro("strTipoRol"))
                txtPobF.Text = objFunciones.QuitarNulo(drCentro("strPoblaci"))
                txtProvF.Text = objFunciones.QuitarNulo(drCentro("strProvinc"))
                txtCPF.Text = objFunciones.QuitarNulo(drCentro("strCodPos"))
                txtDirF.Text = objFunciones.QuitarNulo(drCentro("strDomici"))
                ' Drops ª and º and turns uppercase Ñ into N, so "Cª Ñora 3º" becomes "C Nora 3";
                ' lowercase ñ is kept.
                txtDirF.Text = Replace(txtDirF.Text, "ª", "")
                txtDirF.Text = Replace(txtDirF.Text, "º", "")
                txtDirF.Text = Replace(txtDirF.Text, "Ñ", "N")
            End If

            ' Same lookup and clean-up for the payer centre.
            strSQL = "SELECT * FROM FE_CentrosAdmin WHERE numId=" & dr("numCdPagador") & " ORDER BY strNumero ASC"
            dtFE = objFunciones.LlenarDataTable(strSQL)
            If dtFE.Rows.Count > 0 Then
                drCentro = dtFE.Rows(0)
                txtIdP.Text = objFunciones.QuitarNulo(drCentro("numId"))
                txtNumeroP.Text = objFunciones.QuitarNulo(drCentro("strNumero"))
                txtRolP.Text = objFunciones.QuitarNulo(drCentro("strTipoRol"))
                txtPobP.Text = objFunciones.QuitarNulo(drCentro("strPoblaci"))
                txtProvP.Text = objFunciones.QuitarNulo(drCentro("strProvinc"))
                txtCPP.Text = objFunciones.QuitarNulo(drCentro("strCodPos"))
                txtDirP.Text = objFunciones.QuitarNulo(drCentro("strDomici"))
                txtDirP.Text = Replace(txtDirP.Text, "ª", "")
                txtDirP.Text = Replace(txtDirP.Text, "º", "")
                txtDirP.Text = Replace(txtDirP.Text, "Ñ", "N")
            End If

            ' Same lookup and clean-up for the receiver centre.
            strSQL = "SELECT * FROM FE_CentrosAdmin WHERE numId=" & dr("numCdReceptor") & " ORDER BY strNumero ASC"
            dtFE = objFunciones.LlenarDataTable(strSQL)
            If dtFE.Rows.Count > 0 Then
                drCentro = dtFE.Rows(0)
                txtIdR.Text = objFunciones.QuitarNulo(drCentro("numId"))
                txtNumeroR.Text = objFunciones.QuitarNulo(drCentro("strNumero"))
                txtRolR.Text = objFunciones.QuitarNulo(drCentro("strTipoRol"))
                txtPobR.Text = objFunciones.QuitarNulo(drCentro("strPoblaci"))
                txtProvR.Text = objFunciones.QuitarNulo(drCentro("strProvinc"))
                txtCPR.Text = objFunciones.QuitarNulo(drCentro("strCodPos"))
                txtDirR.Text = objFunciones.QuitarNulo(drCentro("strDomici"))
                txtDirR.Text = Replace(txtDirR.Text, "ª", "")
                txtDirR.Text = Replace(txtDirR.Text, "º", "")
                txtDirR.Text = Replace(txtDirR.Text, "Ñ", "N")
            End If


            ' These calls run whenever the DomEnvioClien row exists, even if none of the three
            ' centres were found.
            CargarDatosFactura()
            CargarDatosEmpresa()
            CargarBanco()
        End If
    End Sub

    Private Sub btnFacElec_ElementClick(sender As Object, e As NavElementEventArgs) Handles btnFacElec.ElementClick
        Crear()
    End Sub

End Class
