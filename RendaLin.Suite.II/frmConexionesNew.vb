' Manages a list of SQL Server connection entries stored in an XML file beside the executable,
' shown through an HTML-templated DirectX form that hosts this class's panel. On load the file is
' created with a placeholder entry if it is missing, then read into dsCust, and the company names
' fill cboEmpresas; choosing one copies its fields into the editors. The editors feed the shared
' _csb builder, which drives server discovery and database listing. Template clicks create, delete
' or accept an entry; accepting test-opens a connection, then either rewrites the node with the
' matching ConexionID or appends a new Conexion node, and reloads the data set.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.Utils.Internal
Imports Document = DevExpress.Spreadsheet.Document
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Public Class frmConexionesNew
    ''' <summary>
    ''' The window actually shown: CargaControles moves this class's panel onto it, and the
    ''' constructor routes its Load and HtmlElementMouseClick events to handlers here.
    ''' </summary>
    Dim form As DirectXForm = New DemoDirectXForm()
    Dim ServersTable As DataTable

    ''' <summary>
    ''' Kept in step with the editors by UpdateCSB and read by LoadDatabases; LastCnn holds the
    ''' string used for the last database listing so cboBDName_ButtonPressed can skip reconnecting
    ''' when nothing relevant changed.
    ''' </summary>
    Dim _csb As SqlConnectionStringBuilder = New SqlConnectionStringBuilder

    Dim LastCnn As String
    Const strEmpty As String = ""
    Friend WithEvents dsCust As DataSet

    Public CurrentRow As Integer
    ''' <summary>
    ''' bAutWin mirrors the authentication radio group; bEditar becomes True when an existing entry
    ''' is selected, which makes Aceptar overwrite that entry instead of appending one.
    ''' </summary>
    Dim bAutWin As Boolean
    Dim bEditar As Boolean
    Public Sub New()

        InitializeComponent()
        form.Text = "Control de Acceso a usuarios"
        form.Size = New System.Drawing.Size(900, 650)
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        ' Must be attached before DoShow, because Load is what creates and reads the connections
        ' file.
        AddHandler form.Load, AddressOf frmConexionesNew_Load
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick


        'Crear el DS
        dsCust = New DataSet()
        dsCust.DataSetName = "Customers"
        dsCust.Locale = New System.Globalization.CultureInfo("en-US")
        CType(dsCust, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Public Sub DoShow()
        ' ShowDialog cannot be called on a form that is already visible, so a second call simply
        ' returns.
        If form Is Nothing OrElse form.Visible Then

            Return

        End If
        form.StartPosition = FormStartPosition.CenterScreen
        form.ShowDialog()
    End Sub

    Private Sub frmConexionesNew_Load(ByVal sender As Object, ByVal e As EventArgs)
        CargaControles()

        objFunciones.LoadForm(Me)

        'Si no hay archivo de conexiones, creamos una.
        If IO.File.Exists(sRutaExeRendaLin & m_connConexiones) = False Then

            Dim objStream As System.IO.Stream = Nothing
            objStream = System.IO.File.Create(sRutaExeRendaLin & m_connConexiones)
            Dim objStreamWriter As New System.IO.StreamWriter(objStream, System.Text.Encoding.Default)
            objStreamWriter.WriteLine("<?xml version=""1.0"" encoding=""ISO-8859-1""?>")
            objStreamWriter.WriteLine("<Conexiones>")
            objStreamWriter.WriteLine("<Conexion>")
            objStreamWriter.WriteLine("<ConexionID></ConexionID>")
            objStreamWriter.WriteLine("<Empresa>Eliminar</Empresa>")
            objStreamWriter.WriteLine("<Server></Server>")
            ' False concatenates as the text "False", which CBool in
            ' cboEmpresas_SelectedIndexChanged turns back into a Boolean.
            objStreamWriter.WriteLine("<UseWinAuth>" & False & "</UseWinAuth>")
            objStreamWriter.WriteLine("<Login></Login>")
            objStreamWriter.WriteLine("<Password></Password>")
            objStreamWriter.WriteLine("<DbName></DbName>")
            objStreamWriter.WriteLine("</Conexion>")
            objStreamWriter.WriteLine("</Conexiones>")
            objStreamWriter.Close()
        End If
        ' Runs after the file check so FillDataSet always finds a file to read.
        LoadDataSet()


    End Sub

    Private Sub CargaControles()
        form.Controls.Add(PanelControl1)
    End Sub

    ''' <summary>
    ''' Each id is tested separately; "delbutton" asks for confirmation first, and any answer other
    ''' than Yes leaves the entry untouched.
    ''' </summary>
    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        Dim mouseArgs As DXMouseEventArgs = TryCast(e.MouseArgs, DXMouseEventArgs)
        If e.Element Is Nothing OrElse mouseArgs Is Nothing Then
            Return
        End If

        Dim id As String = e.Element.Id
        If Object.Equals(id, "closebutton") Then
            form.Close()
        End If
        If Object.Equals(id, "newbutton") Then
            Nueva()
        End If
        If Object.Equals(id, "delbutton") Then

            Dim resuido As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar la Conexión de Empresa?", False, True, False, "", "")
            If resuido <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            Eliminar()
        End If

        If Object.Equals(id, "ok") Then
            Aceptar()
        End If
    End Sub


    ''' <summary>
    ''' EditValue True means Windows authentication, so login and password editors are disabled.
    ''' </summary>
    Private Sub rgSqlConnect_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgSqlConnect.EditValueChanged
        bAutWin = rgSqlConnect.EditValue
        UpdateLoginPassword()
    End Sub
    Private Sub UpdateLoginPassword()
        If bAutWin Then
            teLogin.Enabled = False
            tePassword.Enabled = False
        Else
            teLogin.Enabled = True
            tePassword.Enabled = True
        End If
    End Sub

    'UpdateDataSet
    Sub UpdateDataSet()

        'Get the changes from the dataset
        Dim dsChanges As DataSet = New DataSet()

        ' Pushes any pending bound edit into dsCust; without it, GetChanges would miss the row
        ' being edited.
        BindingContext(dsCust).EndCurrentEdit()

        ' GetChanges returns Nothing when no row changed; otherwise the changes are merged back
        ' and AcceptChanges marks every row unchanged. Nothing is written to the file here.
        dsChanges = dsCust.GetChanges()
        If Not dsChanges Is Nothing Then
            Try
                dsCust.Merge(dsChanges)
                dsCust.AcceptChanges()

            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub 'UpdateDataSet

    'FillDataSet
    'Description:
    '  Resets and fills the dataset with the latest data.
    Function FillDataSet() As DataSet
        ' A local set that shadows the field; LoadDataSet merges the returned set into the field.
        Dim dsCust As DataSet = New DataSet()
        'set the null constraint of the table to false
        'because we do not want errors related to the constraints
        'while changing the values of the dataset's record(s)
        'we do not need to enforce constraints for the 
        'in-memory dataset 
        dsCust.EnforceConstraints = False
        Try

            ' ReadXml infers one table from the repeated Conexion element, with columns in element
            ' order: ConexionID, Empresa, Server, UseWinAuth, Login, Password, DbName. Aceptar
            ' relies on this order for dr(0) to dr(6).
            dsCust.ReadXml(sRutaExeRendaLin & m_connConexiones)
            ' Fill the dataset.
        Catch ex As Exception
            Throw ex
        Finally
            ' Turned back on whether or not the read succeeds.
            dsCust.EnforceConstraints = True

        End Try
        Return dsCust

    End Function 'FillDataSet

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Restores every row to its state at the last AcceptChanges.
        dsCust.RejectChanges()

    End Sub 'btnCancelAll_Click

    Private Sub cboEmpresas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboEmpresas.SelectedIndexChanged
        ' Ignored while nothing is selected or while the first combo button is hidden, which Nueva
        ' does so that typing a new name does not load an existing row. Row index equals item
        ' index because LoadDataSet adds items in row order.
        If cboEmpresas.SelectedIndex = -1 Or cboEmpresas.Properties.Buttons(0).Visible = False Then Exit Sub

        txtIDcon.Text = dsCust.Tables(0).Rows(cboEmpresas.SelectedIndex).Item("ConexionID").ToString
        cboServer.Text = dsCust.Tables(0).Rows(cboEmpresas.SelectedIndex).Item("Server").ToString
        ' UseWinAuth is stored as the text "True" or "False"; CBool converts it, and a value it
        ' cannot parse throws.
        rgSqlConnect.EditValue = CBool(dsCust.Tables(0).Rows(cboEmpresas.SelectedIndex).Item("UseWinAuth").ToString)
        teLogin.Text = dsCust.Tables(0).Rows(cboEmpresas.SelectedIndex).Item("Login").ToString
        tePassword.Text = dsCust.Tables(0).Rows(cboEmpresas.SelectedIndex).Item("Password").ToString
        cboBDName.Text = dsCust.Tables(0).Rows(cboEmpresas.SelectedIndex).Item("DbName").ToString
        bEditar = True
    End Sub

    Sub LoadDataSet()

        Try

            ' Clear then Merge replaces the rows but keeps the same table, so combo indexes still
            ' match row indexes.
            dsCust.Clear()
            dsCust.Merge(Me.FillDataSet)

            cboEmpresas.Properties.Items.Clear()
            For i As Integer = 0 To dsCust.Tables(0).Rows.Count - 1
                cboEmpresas.Properties.Items.Add(dsCust.Tables(0).Rows(i).Item("Empresa").ToString)
            Next
            ' Selecting index 0 raises SelectedIndexChanged, which fills the editors from the
            ' first row and sets bEditar.
            cboEmpresas.SelectedIndex = 0

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub txtEmpresa_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)
        ' While the ID still shows the "(Auto)" marker and the name is longer than 4 characters,
        ' previews the first 7 characters of GenerateID's result in upper case.
        If txtIDcon.Text = "(Auto)" And Len(cboEmpresas.Text) > 4 Then
            Dim id As String = GenerateID(cboEmpresas.Text, 2)
            txtIDcon.Text = UCase(Strings.Left(id, 7))
        End If

    End Sub

    ''' <summary>
    ''' Resizing is delegated entirely to objFunciones.ResirceForm.
    ''' </summary>
    Private Sub frmConexiones_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        objFunciones.ResirceForm(Me)

    End Sub

    ''' <summary>
    ''' Enumerating servers queries the network; the result is kept in ServersTable so the dropdown
    ''' only enumerates once, while RefreshButton forces a new scan.
    ''' </summary>
    Private Sub LoadServers()
        Dim myWorkstationName As String
        Dim bHasLocal As Boolean

        Dim mySqlClientFactory As SqlClientFactory = SqlClientFactory.Instance
        If mySqlClientFactory.CanCreateDataSourceEnumerator Then
            ' Column 0 is the server name and column 1 the instance name: a default instance lists
            ' as "PC1", a named one as "PC1\SQLEXPRESS". A default instance on this machine also
            ' adds "(Local)" at the top.
            ServersTable = mySqlClientFactory.CreateDataSourceEnumerator.GetDataSources
            cboServer.Properties.Items.Clear()
            For Each dr As DataRow In ServersTable.Rows
                If dr(1) Is DBNull.Value Then
                    myWorkstationName = dr(0)
                    If myWorkstationName = My.Computer.Name Then bHasLocal = True
                Else
                    myWorkstationName = dr(0) & "\" & dr(1)
                End If
                cboServer.Properties.Items.Add(myWorkstationName)
            Next

            If bHasLocal Then
                cboServer.Properties.Items.Insert(0, "(Local)")
            End If
        End If

    End Sub

    Private Sub LoadDatabases()


        Dim cnn As SqlConnection = New SqlConnection
        ' Works on a copy so the 5-second timeout stays out of _csb; LastCnn stores the string
        ' without the timeout, matching what cboBDName_ButtonPressed rebuilds.
        Dim csb As SqlConnectionStringBuilder = New SqlConnectionStringBuilder(_csb.ConnectionString)
        LastCnn = _csb.ConnectionString
        csb.ConnectTimeout = 5
        cnn.ConnectionString = csb.ConnectionString

        Try

            cboBDName.Properties.Items.Clear()
            cnn.Open()
            ' The "Databases" schema collection has one row per database, with the name in the
            ' database_name column.
            Dim dbTbl As DataTable = cnn.GetSchema("Databases")

            For Each row In dbTbl.Rows()
                cboBDName.Properties.Items.Add(row("database_name").ToString())
            Next

        Catch ex As Exception
            ' On failure the message is shown and the list stays empty; the connection is disposed
            ' in either case.
            MessageBox.Show(ex.Message, "Error de conexión", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            cnn.Dispose()

        End Try

    End Sub

    Private Sub cboServer_TextChanged(sender As System.Object, e As System.EventArgs) Handles cboServer.TextChanged
        ' The database picker is enabled only while a server name is present.
        cboBDName.Enabled = cboServer.Text <> strEmpty
        UpdateCSB()
    End Sub

    Private Sub cboBDName_ButtonPressed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cboBDName.ButtonPressed
        ' Snapshot of the settings from the last listing, taken before UpdateCSB refreshes _csb;
        ' the list reloads only if server, authentication mode, user or password differ.
        Dim temp As SqlConnectionStringBuilder = New SqlConnectionStringBuilder(LastCnn)
        UpdateCSB()
        If temp.DataSource <> _csb.DataSource Or
            temp.IntegratedSecurity <> _csb.IntegratedSecurity Or
            temp.UserID <> _csb.UserID Or
            temp.Password <> _csb.Password Then
            LoadDatabases()
        End If
    End Sub

    Private Sub cboServer_ButtonPressed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles cboServer.ButtonPressed
        If ServersTable Is Nothing Then
            LoadServers()
        End If
    End Sub

    ''' <summary>
    ''' Exceptions from the builder are swallowed, so _csb keeps its earlier values when an editor
    ''' holds a value the builder rejects. With integrated security, User ID and Password keys are
    ''' removed so they are not carried over from SQL authentication.
    ''' </summary>
    Private Sub UpdateCSB()
        Try
            _csb.DataSource = cboServer.Text
            _csb.IntegratedSecurity = rgSqlConnect.EditValue
            If rgSqlConnect.EditValue = False Then
                _csb.UserID = teLogin.Text
                _csb.Password = tePassword.Text
            Else
                If _csb.ContainsKey("User ID") Then
                    _csb.Remove("User ID")
                End If
                If _csb.ContainsKey("Password") Then
                    _csb.Remove("Password")
                End If
            End If
            _csb.InitialCatalog = cboBDName.Text

        Catch ex As Exception

        End Try

    End Sub

    Private Sub RefreshButton_Click(sender As System.Object, e As System.EventArgs) Handles RefreshButton.Click

        LoadServers()

    End Sub

    ''' <summary>
    ''' Copies the builder back into the editors; setting cboServer.Text last raises TextChanged,
    ''' which runs UpdateCSB on the values just set.
    ''' </summary>
    Private Sub UpdateControls()
        rgSqlConnect.EditValue = _csb.IntegratedSecurity
        teLogin.Text = _csb.UserID
        tePassword.Text = _csb.Password
        cboBDName.Text = _csb.InitialCatalog
        cboServer.Text = _csb.DataSource
    End Sub

    ''' <summary>
    ''' Hides the first cboEmpresas button while the form is cleared so SelectedIndexChanged ignores
    ''' the edits, and sets the "(Auto)" marker that tells Aceptar to generate an ID. The default
    ''' server is ".\SQLExpress".
    ''' </summary>
    Private Sub Nueva()
        bEditar = False
        cboEmpresas.Properties.Buttons(0).Visible = True
        Try
            Text = "Nueva Conexión"

            cboServer.Text = ".\SQLExpress"
            cboEmpresas.Text = strEmpty
            rgSqlConnect.EditValue = True
            teLogin.Text = strEmpty
            tePassword.Text = strEmpty
            txtIDcon.Text = "(Auto)"
            cboBDName.Text = strEmpty
            cboEmpresas.Properties.Buttons(0).Visible = False
            cboEmpresas.Select()
            bEditar = False

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the root's child whose ConexionID equals txtIDcon, saves, reloads, and leaves
    ''' CurrentRow on the last row.
    ''' </summary>
    Private Sub Eliminar()
        Dim sRuta As String = sRutaExeRendaLin & "\" & "Conexiones.xml"

        Dim oDocument As New Xml.XmlDocument
        oDocument.Load(sRuta)

        Dim oNode As Xml.XmlNode = oDocument.DocumentElement
        ' Its ParentNode is the document element, so RemoveChild acts on the root's direct
        ' children.
        Dim oNodeRoot As Xml.XmlNode = oDocument.DocumentElement.SelectSingleNode("Conexion")

        For Each oNode In oNode.ChildNodes
            If oNode("ConexionID").InnerText = txtIDcon.Text Then
                oNodeRoot.ParentNode.RemoveChild(oNode)
            End If
        Next

        oDocument.Save(sRutaExeRendaLin & m_connConexiones)
        objMsgBoxVoz.Show("Conexión de empresa eliminada.", False, False, False, "", "")
        LoadDataSet()
        CurrentRow = dsCust.Tables(0).Rows.Count - 1
    End Sub


    ''' <summary>
    ''' Matches nodes by ConexionID and overwrites every field; the ID itself is the match key, so
    ''' it stays the same. UseWinAuth is written as the text of the Boolean EditValue.
    ''' </summary>
    Private Sub Editar()



        Dim sRuta As String = sRutaExeRendaLin & "\" & "Conexiones.xml"

        Dim oDocument As New Xml.XmlDocument
        oDocument.Load(sRuta)

        Dim oNode As Xml.XmlNode = oDocument.DocumentElement
        For Each oNode In oNode.ChildNodes
            If oNode("ConexionID").InnerText = txtIDcon.Text Then
                oNode("ConexionID").InnerText = txtIDcon.Text
                oNode("Empresa").InnerText = cboEmpresas.Text
                oNode("Server").InnerText = cboServer.Text
                oNode("UseWinAuth").InnerText = rgSqlConnect.EditValue
                oNode("Login").InnerText = teLogin.Text
                oNode("Password").InnerText = tePassword.Text
                oNode("DbName").InnerText = cboBDName.Text
            End If
        Next

        oDocument.Save(sRutaExeRendaLin & m_connConexiones)
        LoadDataSet()
        LoadDataSet()


    End Sub

    Private Function ValidateValues() As Boolean
        ' True only when server, company and database are all non-empty; login and password are
        ' not checked.
        Dim iResult As Boolean = IIf(Len(cboServer.Text) > 0 And Len(cboEmpresas.Text) > 0 And Len(cboBDName.Text) > 0, True, False)

        Return iResult
    End Function

    ''' <summary>
    ''' Checks name and database, test-opens a connection from the editor values, then updates or
    ''' appends. Only SqlException is caught during the test, and it ends the method.
    ''' </summary>
    Private Sub Aceptar()
        Dim oConexion As New SqlDbConfi

        Dim cnn As SqlConnection = New SqlConnection
        If cboEmpresas.Text = strEmpty Then
            objMsgBoxVoz.Show("Introduzca el nombre de la Empresa", False, False, False, "", "")
            cboEmpresas.Focus()
            Exit Sub
        End If
        If cboBDName.Text = strEmpty Then
            objMsgBoxVoz.Show("Seleccione una base de datos", False, False, False, "", "")
            cboBDName.Focus()
            Exit Sub
        End If

        oConexion.Server = cboServer.Text
        oConexion.UseWinAuth = rgSqlConnect.EditValue
        oConexion.Login = teLogin.Text
        oConexion.Password = tePassword.Text
        oConexion.DbName = cboBDName.Text

        ' The connection string comes from SqlDbConfi, built from the same editor values that will
        ' be stored.
        cnn.ConnectionString = oConexion.ConnectionString

        Try
            cnn.Open()
            cnn.Close()

        Catch ex As SqlException

            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            Return

        End Try

        ' Edit mode overwrites the selected entry and closes without the append path below.
        If bEditar = True Then
            Editar()
            form.Close()
            bEditar = False
            Exit Sub
        End If

        If ValidateValues() = False Then
            objMsgBoxVoz.Show("Faltan datos, por favor reviselo.", False, False, False, "", "")
        Else


            Dim dr As DataRow

            ' The new row only holds values for building the fragment and is not added to the
            ' table; positions follow the inferred column order.
            dr = dsCust.Tables(0).NewRow

            ' With the "(Auto)" marker the ID is the first 7 characters of GenerateID(company, 2);
            ' otherwise the ID shown is kept.
            dr(0) = IIf(txtIDcon.Text = "(Auto)", Strings.Left(GenerateID(cboEmpresas.Text, 2), 7), txtIDcon.Text)
            dr(1) = cboEmpresas.Text
            dr(2) = cboServer.Text
            dr(3) = rgSqlConnect.EditValue
            dr(4) = teLogin.Text
            dr(5) = tePassword.Text
            dr(6) = cboBDName.Text


            ' Load XML file into XmlDocument. 
            Dim xmlDoc As Xml.XmlDocument = New Xml.XmlDocument()
            Dim xmlReader As Xml.XmlTextReader =
            New Xml.XmlTextReader(sRutaExeRendaLin & m_connConexiones)
            ' No resolver means no external DTDs or entities are fetched while reading; Read moves
            ' to the first node before Load.
            xmlReader.XmlResolver = Nothing
            xmlReader.Read()
            xmlDoc.Load(xmlReader)
            xmlReader.Close()

            ' Create fragment. 
            Dim nodes As String = "<Conexion><ConexionID>" &
            "" & System.Security.SecurityElement.Escape(dr(0).ToString) & "" &
            "</ConexionID><Empresa>" &
            "" & System.Security.SecurityElement.Escape(dr(1).ToString) & "" &
            "</Empresa><Server>" &
            "" & System.Security.SecurityElement.Escape(dr(2).ToString) & "" &
            "</Server><UseWinAuth>" &
            "" & System.Security.SecurityElement.Escape(dr(3).ToString) & "" &
            "</UseWinAuth><Login>" &
            "" & System.Security.SecurityElement.Escape(dr(4).ToString) & "" &
            "</Login><Password>" &
            "" & System.Security.SecurityElement.Escape(dr(5).ToString) & "" &
            "</Password><DbName>" &
            "" & System.Security.SecurityElement.Escape(dr(6).ToString) & "" &
            "</DbName></Conexion>"
            ' Assign markup to InnerXml of 
            ' document fragment. 
            Dim fragment As Xml.XmlDocumentFragment = xmlDoc.CreateDocumentFragment()
            ' SecurityElement.Escape turned <, >, &, " and ' into entities above, so field values
            ' cannot break the fragment markup.
            fragment.InnerXml = nodes
            ' Append fragment to end of XmlDocument. 
            xmlDoc.DocumentElement.AppendChild(fragment)

            ' Save data 
            xmlDoc.Save(sRutaExeRendaLin & m_connConexiones)

            LoadDataSet()
            ' The appended entry is the last row after reloading; selecting it with the button
            ' visible raises SelectedIndexChanged, which refills the editors and sets bEditar.
            CurrentRow = dsCust.Tables(0).Rows.Count - 1
            cboEmpresas.Properties.Buttons(0).Visible = True
            cboEmpresas.SelectedIndex = CurrentRow
            form.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing the hosting form ends the ShowDialog call made in DoShow.
    ''' </summary>
    Private Sub cmdSalir_ElementClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        form.Close()
    End Sub
End Class
