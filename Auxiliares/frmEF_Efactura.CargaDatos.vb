' Fills the electronic-invoice form with customer, company and bank data. Customer and
' shipping-address fields come from a query over the table named in sTabla, company fields from
' objConfiguracion, and bank fields from BancosRemesas. The loaders read shared fields set
' elsewhere: sTabla, sNombreCampo, sNumDocumento, nIdDomicilio and nIdBancoRemesa. Load runs once
' to set up the bank lookup and batch identifier, while Activated calls CrearConsulta on every
' activation.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Funciones
Partial Public Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CargarDatosFactura()
        Dim strSql As String
        Dim myDr As DataRow
        Dim dtSel As DataTable

        ' Joins the document table to DomEnvioClien on the client id, filtering by the document
        ' number in the column named by sNombreCampo and by the shipping-address id. Single quotes
        ' in the number are doubled, so O'Neil becomes O''Neil inside the literal.
        strSql = "SELECT DomEnvioClien.strNombre, DomEnvioClien.strNif, DomEnvioClien.strDomici, " &
                 "DomEnvioClien.strCodPos, DomEnvioClien.strPoblaci, DomEnvioClien.strProvinc, " &
                 "DomEnvioClien.strPais, DomEnvioClien.strTelefo, DomEnvioClien.strMovil, DomEnvioClien.strFax, " &
                 "DomEnvioClien.strEmail, DomEnvioClien.strContacto, " &
                 sTabla & ".fecFecha, " & sTabla & ".strNifCif, " &
                 sTabla & "." & sNombreCampo & ", " &
                 sTabla & ".numCdCtaBancaria " &
                 "FROM " & sTabla &
                 " INNER JOIN DomEnvioClien ON " & sTabla & ".numCdCliente = DomEnvioClien.numIdCliente " &
                 "WHERE " & sTabla & "." & sNombreCampo & "='" & Replace(sNumDocumento, "'", "''") & "' AND DomEnvioClien.numIdDomEnvio=" & nIdDomicilio

        dtSel = objFunciones.LlenarDataTable(strSql)
        ' With several matching rows the last one wins, because each pass overwrites the same
        ' boxes. With no rows the boxes keep their previous text.
        For Each myDr In dtSel.Rows
            txtNombre.Text = objFunciones.QuitarNulo(myDr.Item("strNombre"))
            txtCif.Text = objFunciones.QuitarNulo(myDr.Item("strNif"))
            ' If the shipping address has no NIF, the NIF/CIF stored on the document itself is
            ' used instead.
            If txtCif.Text = "" Then
                txtCif.Text = objFunciones.QuitarNulo(myDr.Item("strNifCif"))
            End If

            txtDomicilio.Text = objFunciones.QuitarNulo(myDr.Item("strDomici"))
            ' Removes the ordinal marks and turns uppercase Ñ into N. Lowercase ñ is left as it
            ' is. The same clean-up is applied to the company and bank addresses.
            txtDomicilio.Text = Replace(txtDomicilio.Text, "ª", "")
            txtDomicilio.Text = Replace(txtDomicilio.Text, "º", "")
            txtDomicilio.Text = Replace(txtDomicilio.Text, "Ñ", "N")
            txtCodPos.Text = objFunciones.QuitarNulo(myDr.Item("strCodPos"))
            txtPoblacion.Text = objFunciones.QuitarNulo(myDr.Item("strPoblaci"))
            txtProvincia.Text = objFunciones.QuitarNulo(myDr.Item("strProvinc"))
            txtPais.Text = objFunciones.QuitarNulo(myDr.Item("strPais"))
            txtEmail.Text = objFunciones.QuitarNulo(myDr.Item("strEmail"))
            txtTel.Text = objFunciones.QuitarNulo(myDr.Item("strTelefo"))
            txtFax.Text = objFunciones.QuitarNulo(myDr.Item("strFax"))
            txtMovil.Text = objFunciones.QuitarNulo(myDr.Item("strMovil"))
        Next
    End Sub
    ''' <summary>
    ''' Copies the company's own details from the general configuration structure without querying
    ''' the database. Only the address gets the character clean-up.
    ''' </summary>
    Private Sub CargarDatosEmpresa()
        txtNombreEmpresa.Text = objConfiguracion.struConfiGeneral.NombreEmpresa
        txtCifEmpresa.Text = objConfiguracion.struConfiGeneral.CifEmp
        txtDireccionEmpresa.Text = objConfiguracion.struConfiGeneral.DirEmp
        txtDireccionEmpresa.Text = Replace(txtDireccionEmpresa.Text, "ª", "")
        txtDireccionEmpresa.Text = Replace(txtDireccionEmpresa.Text, "º", "")
        txtDireccionEmpresa.Text = Replace(txtDireccionEmpresa.Text, "Ñ", "N")
        txtCodPosEmpresa.Text = objConfiguracion.struConfiGeneral.CodPosEmp
        txtPoblacionEmpresa.Text = objConfiguracion.struConfiGeneral.PoblacionEmp
        txtProvinciaEmpresa.Text = objConfiguracion.struConfiGeneral.ProvinciaEmp
        txtEmailEmpresa.Text = objConfiguracion.struConfiGeneral.EmailEmp
        txtTel1Empresa.Text = objConfiguracion.struConfiGeneral.Tel1Emp
        txtTel2Empresa.Text = objConfiguracion.struConfiGeneral.Tel2Emp
        txtFaxEmpresa.Text = objConfiguracion.struConfiGeneral.FaxEmp
    End Sub
    Private Sub CargarBanco()
        Dim strSql As String
        Dim myDr As DataRow
        Dim dtSel As DataTable

        ' Looks up the remittance bank by nIdBancoRemesa. The same loop pattern applies, so the
        ' last row wins and an empty result leaves the fields unchanged.
        strSql = "SELECT * FROM BancosRemesas WHERE numID=" & nIdBancoRemesa
        dtSel = objFunciones.LlenarDataTable(strSql)
        For Each myDr In dtSel.Rows


            txtDomicilioB.Text = objFunciones.QuitarNulo(myDr.Item("strDomBanco"))
            txtDomicilioB.Text = Replace(txtDomicilioB.Text, "ª", "")
            txtDomicilioB.Text = Replace(txtDomicilioB.Text, "º", "")
            txtDomicilioB.Text = Replace(txtDomicilioB.Text, "Ñ", "N")
            txtCodPosB.Text = objFunciones.QuitarNulo(myDr.Item("strCpBanco"))
            txtPoblacionB.Text = objFunciones.QuitarNulo(myDr.Item("strPobBanco"))
            txtProvinciaB.Text = objFunciones.QuitarNulo(myDr.Item("strProvBanco"))
            txtPaisB.Text = objFunciones.QuitarNulo(myDr.Item("strPaisBanco"))
            txtEmailB.Text = objFunciones.QuitarNulo(myDr.Item("strEmailBan"))
            txtIban.Text = objFunciones.QuitarNulo(myDr.Item("strIBAN"))
            ' Strips every space from the IBAN, so "ES12 3456" becomes "ES123456".
            txtIban.Text = Replace(txtIban.Text, " ", "")
            txtSucursal.Text = objFunciones.QuitarNulo(myDr.Item("strSucursal"))
            txtEntidad.Text = objFunciones.QuitarNulo(myDr.Item("strEntidad"))
            ' Moves the bank lookup to the loaded bank's id, replacing the default of 1 set in
            ' Load.
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(myDr.Item("numID"))

        Next
    End Sub


    Private Sub frmEF_Efactura_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Runs on every activation, not just the first, so CrearConsulta repeats each time the
        ' form regains focus.
        CrearConsulta()
    End Sub

    Private Sub frmEF_Efactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        txtIdentiLote.Text = sNumDocumento
        ' The lookup must be filled before EditValue is assigned, so that id 1 can resolve to an
        ' existing row.
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, 0, "Remesas", "BancosRemesas")
        slueIdBanco.EditValue = 1
        slueIdBanco.Refresh()
    End Sub
End Class
