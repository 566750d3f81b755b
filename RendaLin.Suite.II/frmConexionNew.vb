' Runs the login screen: a DirectX form drawn from an HTML template hosts this form's controls,
' lists the users of the chosen company database and signs one of them in. On first load it reads
' the saved connections file and the last-start file. Picking a company maps it to a connection
' ID, repoints the shared SQL connection, upgrades the schema when the stored version differs, and
' reloads the users. The users list, the employeesOnline map and nIndice stay aligned by list
' position and are shared by the list box handlers, GuardaUsuarioEmpresa and Conectar. Conectar
' checks the typed key, marks the user connected, sets up the main window's ribbon, opens startup
' windows, flags pending reminders and closes the dialog, which lets DoShow2 return.
Imports System.Xml

Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Funciones

Public Class frmConexionNew
    ''' <summary>
    ''' The window actually shown to the user. CargaControles moves this form's controls onto it,
    ''' and its Load, Activated and HTML click events are routed to this class.
    ''' </summary>
    Dim form As DevExpress.XtraEditors.DirectXForm = New DemoDirectXForm()
    ''' <summary>
    ''' Maps a list position to that user's connected flag as read from the database. CustomizeItem
    ''' looks it up by item index, so it must hold one entry per entry in users, in the same order.
    ''' </summary>
    Private employeesOnline As Dictionary(Of Integer, Boolean) = New Dictionary(Of Integer, Boolean)()
    ''' <summary>
    ''' Position in users of the user being worked on. CargaUsuarios sets it to the last user who
    ''' started a session, and clicking a user updates it. Conectar reads users(nIndice), and a
    ''' click on empty space restores the selection to it.
    ''' </summary>
    Private nIndice As Integer
    ''' <summary>
    ''' False until the first Load has read the connection files. After that, Load only reloads the
    ''' user list.
    ''' </summary>
    Dim bPrimeraVez As Boolean = False
    ''' <summary>
    ''' Users of the current database in numIdUsuario order. It is the list box data source, so item
    ''' indexes match positions here.
    ''' </summary>
    Private users As List(Of cUser) = New List(Of cUser)()
    ''' <summary>
    ''' Holds the last "status" element found by CustomizeItem. It is typed Object, so the style
    ''' call on it is resolved late.
    ''' </summary>
    Private statusBadge As Object

    Public Sub New()
        InitializeComponent()

        ' The size is fixed in pixels; the template images come from this form's svgImages
        ' collection.
        form.Text = "Control de Acceso a usuarios"
        form.Size = New Size(900, 650)
        form.HtmlImages = Me.svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick
        AddHandler form.Load, AddressOf frmConexionNew_Load
        AddHandler form.Activated, AddressOf frmConexionNew_Activated
        ' The list box handlers are wired here because the list box is moved onto the DirectX form
        ' and is used there.
        AddHandler listBoxControl.HtmlElementMouseClick, AddressOf ListBoxControl_HtmlElementMouseClick
        AddHandler listBoxControl.CustomizeItem, AddressOf ListBoxControl1_CustomizeItem

    End Sub
    Public Sub DoShow2()
        ' Returns without doing anything if the dialog is already on screen, so a second call
        ' cannot open it again.
        If form Is Nothing OrElse form.Visible Then Return
        form.StartPosition = FormStartPosition.CenterScreen
        ' bNoMensaje is raised only while the modal login is open. ShowDialog blocks until
        ' Conectar or the close button ends the dialog, and then the flag is lowered.
        objFunciones.bNoMensaje = True
        form.ShowDialog()
        form.Update()
        objFunciones.bNoMensaje = False
    End Sub

    Private Sub frmConexionNew_Activated(sender As Object, e As EventArgs)
        txtClave.Focus()

    End Sub

    ''' <summary>
    ''' The controls are moved onto the DirectX form on every Load, before any data is read.
    ''' </summary>
    Private Sub frmConexionNew_Load(sender As Object, e As EventArgs)
        CargaControles()


        ' On later loads the connection is already set up, so only the user list is refreshed from
        ' the database.
        If bPrimeraVez = True Then
            CargaUsuarios()

        Else
            Application.DoEvents()

            Dim bCargaCon As Boolean
            ' A missing connections file, or one with no usable entries, opens the connection
            ' editor. Its list is then read again so the company box is not left empty.
            If System.IO.File.Exists(sRutaExeRendaLin & "\Conexiones.xml") = True Then
                CargaDatosConexiones()
                Application.DoEvents()
                ' bCargaCon records whether the last-start file was applied; the code does not use
                ' it afterwards.
                bCargaCon = CargaDatosXML()
                Application.DoEvents()
                If cboEmpresa.Properties.Items.Count = 0 Then
                    Dim objFrm As New frmConexionesNew
                    objFrm.DoShow()

                    CargaDatosConexiones()
                    bCargaCon = CargaDatosXML()
                End If
            Else
                Dim objFrm As New frmConexionesNew
                objFrm.DoShow()

                CargaDatosConexiones()
                bCargaCon = CargaDatosXML()

            End If
            Application.DoEvents()
            ' Set only after the connection files have been handled, so a failure above leaves the
            ' next Load on the first-time path.
            bPrimeraVez = True


            txtClave.Focus()
        End If

    End Sub

    Private Sub cboEmpresa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmpresa.SelectedIndexChanged
        ' An empty company text means nothing real was picked, so no connection switch happens.
        If cboEmpresa.Text = "" Then Exit Sub
        ' cboOculto holds the connection IDs in the same order as the company names in cboEmpresa.
        ' Copying the index turns the chosen name into its ID, which BuscaCon uses to find the
        ' connection.
        cboOculto.SelectedIndex = cboEmpresa.SelectedIndex
        BuscaCon(cboOculto.Text)

        ' The company box is shown only while choosing (see lblNombreEmpresa_Click). Photo and
        ' labels are cleared until a user of the new database is picked.
        cboEmpresa.Visible = False
        pePhoto.Image = Nothing
        lblCategoria.Text = ""
        lblDepartamento.Text = ""


    End Sub
    ''' <summary>
    ''' Fills the two parallel combos from each child of the connections file's root. Every child
    ''' must contain DbName, ConexionID and Empresa elements; a missing one gives Nothing and the
    ''' InnerText call fails.
    ''' </summary>
    Private Sub CargaDatosConexiones()
        Dim sXmlConexiones As String = sRutaExeRendaLin & "\Conexiones.xml"
        Dim xmlReader As New XmlDocument
        Dim xmlPpalNode As XmlNode
        xmlReader.Load(sXmlConexiones)
        xmlPpalNode = xmlReader.DocumentElement
        cboOculto.Properties.Items.Clear()
        cboEmpresa.Properties.Items.Clear()

        ' The root's ChildNodes collection is taken before xmlPpalNode is reused as the current
        ' child, so reassigning the variable does not change what is being looped over.
        For Each xmlHijoNode In xmlPpalNode.ChildNodes
            xmlPpalNode = xmlHijoNode
            ' Entries with an empty DbName are skipped in both combos together, which keeps their
            ' indexes matched.
            If xmlPpalNode("DbName").InnerText <> "" Then
                cboOculto.Properties.Items.Add(xmlPpalNode("ConexionID").InnerText)
                cboEmpresa.Properties.Items.Add(xmlPpalNode("Empresa").InnerText)
            End If

        Next


    End Sub

    ''' <summary>
    ''' Moves the controls from this designer form onto the DirectX form. A control can have only
    ''' one parent, so after this they belong to form.
    ''' </summary>
    Private Sub CargaControles()

        form.Controls.Add(Me.listBoxControl)
        form.Controls.Add(Me.pePhoto)
        form.Controls.Add(Me.txtClave)
        form.Controls.Add(Me.lblCategoria)
        form.Controls.Add(Me.lblDepartamento)
        form.Controls.Add(Me.LabelControl9)
        form.Controls.Add(Me.LabelControl11)
        form.Controls.Add(Me.lblNombreEmpresa)
        form.Controls.Add(Me.lblInfo)
        form.Controls.Add(Me.TileNavPane2)
        form.Controls.Add(Me.cboOculto)
        form.Controls.Add(Me.lblDelegación)
        form.Controls.Add(Me.lblInfoDelegacion)

    End Sub

    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        Dim args As DXMouseEventArgs = TryCast(e.MouseArgs, DXMouseEventArgs)
        If e.Element Is Nothing OrElse args Is Nothing Then Return

        Select Case e.Element.Id
            ' End stops the whole application at once, not just this dialog, so closing the login
            ' exits the program.
            Case "closebutton"
                End

            Case "infobutton"
                ' After the database options window closes, the company list is read again so any
                ' change to the connections file shows up.
                Dim objFrm As New frmOpcionesBd
                objFrm.DoShow()
                objFrm.Dispose()
                CargaDatosConexiones()
        End Select
    End Sub

    Private Sub CargaUsuarios()

        ' Both collections are cleared together so list positions and map keys start again from
        ' zero.
        users.Clear()
        employeesOnline.Clear()
        ' Before loading, every user marked as connected from this machine name is released. A
        ' previous session on this computer that did not log out would otherwise block its user.
        Dim sSql As String = "UPDATE ConfiguracionUsuarios SET bolConectado=0,strOrdenador='' WHERE strOrdenador='" & Environment.MachineName & "'"
        Dim bError As Boolean = objFunciones.ExecuteSql(sSql)
        ' When the release call returns False, the user list is not loaded and stays empty.
        If bError = False Then
            Exit Sub
        End If
        sSql = "SELECT numIdUsuario, strUsuario, strDepartamento, strCategoria, strOrdenador, bolConectado, strClave, strEmail FROM ConfiguracionUsuarios ORDER BY numIdUsuario "
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            Dim nCont As Integer = 0
            For Each dr In dt.Rows
                ' Each row makes one cUser, including its photo read from the database. Nullable
                ' text columns go through QuitarNulo before being stored.
                users.Add(New cUser With {.idUsuario = dr("numIdUsuario"), .Usuario = dr("strUsuario"), .sClave = dr("strClave"), .Departamento = objFunciones.QuitarNulo((dr("strDepartamento"))), .Photo = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFoto", "numIdUsuario", dr("numIdUsuario"), NumTipoDato.Numerico, NumTipoDato.Imagen, ""), .bConectado = dr("bolConectado"), .Email = objFunciones.QuitarNulo(dr("strEmail")), .Ordenador = objFunciones.QuitarNulo(dr("strOrdenador"))})
                ' The key is the running position nCont, not the user ID. With IDs 3, 7 and 9, the
                ' keys are 0, 1 and 2, matching the list box item indexes.
                employeesOnline.Add(nCont, dr("bolConectado"))
                ' The user saved as last to start a session has its stored key copied into sqlIni,
                ' and its position becomes nIndice. If no row matches, nIndice keeps its previous
                ' value.
                If sqlIni.IdUsuario = dr("numIdUsuario") Then
                    sqlIni.sClave = dr("strClave")
                    txtClave.Focus()

                    nIndice = nCont

                End If
                nCont = nCont + 1
            Next
        End If
        ' Binding after the loop shows all users at once; setting SelectedIndex then highlights
        ' the remembered user.
        listBoxControl.DataSource = users
        listBoxControl.Refresh()
        listBoxControl.SelectedIndex = nIndice
        txtClave.Focus()

    End Sub

    Private Sub ListBoxControl1_CustomizeItem(ByVal sender As Object, ByVal e As CustomizeTemplatedItemEventArgs)
        statusBadge = If(CType(e.HtmlElement, DxHtmlElement)?.FindElementById("status"), Nothing)
        ' The lookup throws if e.Index has no entry, so items must never be drawn before
        ' CargaUsuarios has filled the map.
        Dim isOnline As Boolean = employeesOnline(e.Index)
        If (statusBadge Is Nothing OrElse Not isOnline) Then Return
        statusBadge.Style.SetBackgroundColor("@Red")
    End Sub
    Private Sub ListBoxControl_HtmlElementMouseClick(ByVal sender As Object, ByVal e As ListBoxHtmlElementMouseEventArgs)

        ' Clicking an item outside any named element puts the selection back on nIndice. That
        ' keeps the highlight on the user who will be signed in.
        If e.ElementId = "" Then
            listBoxControl.SelectedIndex = nIndice
        Else

            If e.ElementId = "status" Then


                ' The connected flag and key are read fresh from the database instead of from the
                ' cached cUser, so a change made at another computer is seen.
                Dim bolUltimoAcceso As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bolConectado", "numIdUsuario", users(e.Index).idUsuario, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
                Dim sClave As String = objFunciones.Vinculo("ConfiguracionUsuarios", "strClave", "numIdUsuario", users(e.Index).idUsuario, NumTipoDato.Numerico, NumTipoDato.Caracter, "")


                ' Only a user shown as connected can be released; the flag and computer name are
                ' cleared only if the typed key matches that user's stored key.
                If bolUltimoAcceso = True Then

                    Dim iResp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Liberar el Usuario?", False, True, False, "", "")

                    If iResp = vbNo Then Exit Sub
                    Dim sClave2 As String = InputBox("Introduzca su Contraseña", "Proceso de Desbloqueo", "", -1, -1)
                    If sClave2 = sClave Then
                        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios Set bolConectado=0, strOrdenador ='' WHERE numIdUsuario=" & users(e.Index).idUsuario)
                        users(e.Index).bConectado = False
                        txtClave.Text = sClave
                        ' After the release, Conectar still works on users(nIndice) and checks
                        ' against sqlIni.sClave, not against the clicked row.
                        Conectar()

                    Else
                        objMsgBoxVoz.Show("Contraseña Incorrecta", False, False, False, "", "")

                    End If


                End If

            ElseIf e.ElementId = "info" Then

                ' The popup is sized for the current DPI and placed just right of the item's info
                ' element. Example at 100% with an item at Y=100 and height 40: (360-40)\2 = 160,
                ' so top = 100+8-160 = -52 in list coordinates. The popup is centred on the item
                ' and moved 8 pixels down.
                Dim size As Size = ScaleDPI.ScaleSize(New Size(352, 360))
                Dim point As Point = New Point(e.Bounds.Right - ScaleDPI.ScaleHorizontal(6), e.Bounds.Y + ScaleDPI.ScaleHorizontal(8) - (size.Height - e.Bounds.Height) \ 2)
                Dim rectangle As Rectangle = listBoxControl.RectangleToScreen(New Rectangle(point, size))
                ' The clicked item becomes the popup's data context, so the popup template binds
                ' to that user's fields.
                htmlContentPopup.DataContext = e.Item


                htmlContentPopup.Show(Me, rectangle)


            ElseIf e.ElementId <> "" Then
                ' Any other element ID is treated as a user ID. It acts only when it matches the
                ' user at the clicked index; the integer ID is compared with the string ID through
                ' a VB conversion.
                If users(e.Index).idUsuario = e.ElementId Then

                    ' A user without a stored photo gets the built-in placeholder image.
                    pePhoto.Image = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFoto", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Imagen, "")
                    If IsNothing(pePhoto.Image) Then
                        pePhoto.Image = My.Resources.sinfoto
                    End If

                    lblCategoria.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strCategoria", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Caracter, "")
                    lblDepartamento.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strDepartamento", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Caracter, "")
                    Dim nAlma As Integer = objFunciones.Vinculo("ConfiguracionUsuarios", "numAlmaPredetV", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                    ' A default store code of 0 or less means the user has no store, so both store
                    ' labels are hidden instead of filled.
                    If nAlma > 0 Then
                        lblDelegación.Text = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", nAlma, NumTipoDato.Numerico, NumTipoDato.Caracter, "")
                    Else
                        lblDelegación.Visible = False
                        lblInfoDelegacion.Visible = False

                    End If


                    ' UsuarioNum is set before CargarUsuario and CargaSkin run, so both see the
                    ' clicked user.
                    objFunciones.UsuarioNum = e.ElementId
                    CargarUsuario()

                    CargaSkin()
                    txtClave.Focus()

                    ' GuardaUsuarioEmpresa reads listBoxControl.SelectedIndex, so the saved user
                    ' is the one the list shows as selected.
                    GuardaUsuarioEmpresa()


                    nIndice = e.Index

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Applies per-user menu limits to the main window. Each ConfiguracionBarra row names a ribbon
    ''' item to hide, and ConfiguracionUsuarios flags decide which ribbon pages are visible.
    ''' </summary>
    Private Sub AccesoBarraMenu()
        Dim sSql As String = "SELECT * FROM ConfiguracionBarra WHERE numIdUsuario=" & objFunciones.UsuarioNum

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                ' For each row, every item link on every page and group is checked. The work is
                ' rows times links, and every link whose item name matches is hidden, even if the
                ' item appears in more than one group.
                For Each pagX As DevExpress.XtraBars.Ribbon.RibbonPage In frmPrincipal.RibbonControl1.Pages
                    For Each grpX As DevExpress.XtraBars.Ribbon.RibbonPageGroup In pagX.Groups
                        For Each btnX As BarItemLink In grpX.ItemLinks

                            Dim nX As BarItem

                            nX = btnX.Item
                            If nX.Name = dr("strNombreBoton") Then
                                nX.Visibility = BarItemVisibility.Never

                            End If
                        Next
                    Next
                Next
            Next
        End If
        ' Each page visibility comes straight from a bit column of the user's row. Those columns
        ' must not be null, or the conversion to Boolean fails.
        sSql = "SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            frmPrincipal.rpFicheros.Visible = dr("bolTabFicheros")
            frmPrincipal.rpAlmacen.Visible = dr("bolTabAlmacen")
            frmPrincipal.rpFacturacion.Visible = dr("bolTabFacturacion")
            frmPrincipal.rpContabilidad.Visible = dr("bolTabContabilidad")
            frmPrincipal.rpEstadisticas.Visible = dr("bolTabEstadisticas")
            frmPrincipal.rpUtilidades.Visible = dr("bolTabUtilidades")
            frmPrincipal.rpHerramientas.Visible = dr("bolTabHerramientas")
            frmPrincipal.rpCalendarios.Visible = dr("bolTabCalendarios")
            frmPrincipal.rpAplicaciones.Visible = dr("bolTabGPS")
            frmPrincipal.rpCRM.Visible = dr("bolTabCRM")
            frmPrincipal.rpInformes.Visible = dr("bolTabInformes")
        End If

    End Sub
    ''' <summary>
    ''' Signs in the user at nIndice. The typed key is compared with the one held in sqlIni, which
    ''' comes from the selected user or the last session.
    ''' </summary>
    Private Sub Conectar()
        If sqlIni.sClave = txtClave.Text Then

            objFunciones.Usuario = sqlIni.NombreUsuario
            objFunciones.UsuarioNum = sqlIni.IdUsuario
            objFunciones.NombreEmpresa = sqlIni.NombreEmpresa
            ' The live database flag is read here and compared with the cached one below. The
            ' cache is tested first: if it is set, the user was already connected when the list
            ' loaded.
            Dim bConectado As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bolConectado", "numIdUsuario", users(nIndice).idUsuario, NumTipoDato.Numerico, NumTipoDato.Booleano, "")

            If users(nIndice).bConectado = True Then
                objMsgBoxVoz.Show("El usuario ya está conectado.", False, False, False, "", "")
                Exit Sub
            ElseIf bConectado = True Then
                objMsgBoxVoz.Show("El usuario acaba de conectarse.", False, False, False, "", "")
                CargaUsuarios()
                Exit Sub

            End If

            ' The photo currently shown is written back to the user's row before the user and
            ' general configuration are loaded.
            objFunciones.GuardarImagen("ConfiguracionUsuarios", "numIdUsuario", "imgFoto", 0, pePhoto.Image, objFunciones.UsuarioNum, "")
            CargarUsuario()
            AccesoBarraMenu()
            CargarConfiguracionGeneral()

            Dim strHostName As String = System.Net.Dns.GetHostName()
            Dim serverIPs As System.Net.IPAddress() = System.Net.Dns.GetHostEntry(strHostName).AddressList
            Dim resultadoIp As String
            ' Each address is checked, and the last one starting with "192." is kept. If none
            ' matches, resultadoIp stays Nothing and is added to the SQL as empty text.
            For Each addr As System.Net.IPAddress In serverIPs
                'Se puede dar el caso de que la IP del servidor sea 127.0.0.1 que no es valida
                If addr.ToString().StartsWith("192.") Then
                    resultadoIp = addr.ToString()

                End If
            Next

            ' Marks this user as connected from this machine. CargaUsuarios on a later start
            ' releases it again by machine name.
            Dim sSql As String = "UPDATE ConfiguracionUsuarios Set bolConectado=1, strOrdenador ='" & Environment.MachineName & "', sIP='" & resultadoIp & "' WHERE numIdUsuario=" & objFunciones.UsuarioNum
            objFunciones.ExecuteSql(sSql)
            GuardaUsuarioEmpresa()

            ' Clears document locks held under this user's name; quotes in the name are doubled so
            ' the SQL text literal stays intact. Rows in Bloqueos for the user's ID are deleted
            ' too.
            objFunciones.ExecuteSql("UPDATE Docu_Fotos SET strBloqUsuario='' WHERE strBloqUsuario='" & Replace(objFunciones.Usuario, "'", "''") & "'")
            objFunciones.ExecuteSql("DELETE FROM  Bloqueos WHERE IdUsuario=" & objFunciones.UsuarioNum)
            ' Google Calendar and Google Drive are connected after the lock clean-up and before
            ' the ribbon is shown.
            objGoogleCalendario.ConectarGoogleCalendario()
            objGoogleDrive.ConectarGoogleDrive()
            frmPrincipal.RibbonControl1.Visible = True
            Dim sAlmacen As String
            Application.DoEvents()

            frmPrincipal.RibbonControl1.Minimized = True
            Application.DoEvents()

            ' sAlmacen is filled only when multiple stores are enabled. Otherwise it stays Nothing
            ' and adds nothing to the caption.
            If objConfiguracion.struConfiGeneral.bMultiAlmacen = True Then sAlmacen = "    Delegación: " & objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", objConfiguracion.struConfiUsuarios.AlmaPredetV, NumTipoDato.Numerico, NumTipoDato.Caracter, "")


            ' The status caption joins the exe's version, user name, department label, company
            ' and, when set, the store name.
            frmPrincipal.bbiCambioConexion.Caption = "Versión: " & Obtener_Version(Application.StartupPath & "\" & "RendaLin.Suite.II.exe") & "    Usuario: " & sqlIni.NombreUsuario & " (" & lblDepartamento.Text & ")" & "    Empresa: " & objConfiguracion.struConfiGeneral.NombreEmpresa & sAlmacen

            ' A user with outgoing-store blocking gets only the blocking window. After it closes,
            ' the login ends here and none of the startup windows or reminders below are run.
            Dim bBloqueoSalidasAlma As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Caracter, "")
            If bBloqueoSalidasAlma = True Then
                Dim objFrm As New frmBloqueoAlmacen
                objFrm.ShowDialog()
                form.Close()
                Exit Sub
            End If

            ' The startup windows are checked only if at least one of the five user options is on.
            ' Each shown window becomes an MDI child of the main form, and lblInfo shows what is
            ' loading.
            If objConfiguracion.struConfiUsuarios.bSat = True Or objConfiguracion.struConfiUsuarios.bEntSalMatAlq = True Or objConfiguracion.struConfiUsuarios.bAutoCRM = True Or objConfiguracion.struConfiUsuarios.Calendario = True Or objConfiguracion.struConfiUsuarios.EventosActivos = True Then
                lblInfo.Text = ""

                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.bSat = True Then
                    lblInfo.Visible = True

                    lblInfo.Text = "CARGANDO ORDENES DE REPARACION..."
                    Application.DoEvents()
                    frmSAT.MdiParent = frmPrincipal
                    frmSAT.Show()
                End If

                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.Calendario = True Then

                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO CALENDARIO CRM..."
                    Application.DoEvents()


                    frmCalendarioCRM.MdiParent = frmPrincipal
                    frmCalendarioCRM.Show()

                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.EventosActivos = True Then
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO EVENTOS ACTIVOS..."
                    Application.DoEvents()


                    frmControlEventos.MdiParent = frmPrincipal
                    frmControlEventos.Show()

                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.bEntSalMatAlq = True Then
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO CONTROL MATERIAL ALQUILADO..."
                    Application.DoEvents()


                    frmAvisosAlquilerNEW.MdiParent = frmPrincipal
                    frmAvisosAlquilerNEW.Show()
                    frmAvisosAlquilerNEW.Focus()

                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.bAutoCRM = True Then
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO EVENTOS C.R.M..."
                    Application.DoEvents()

                    frmPrincipal.CRM()

                End If

            End If

            ' With availability control on, data from before today is removed or reset. Now is
            ' formatted as an eight-digit year-month-day string, so the less-than comparison
            ' against the date columns uses that text.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then


                lblInfo.Text = "ACTUALIZANDO DISPONIBILIDAD..."
                Application.DoEvents()

                objFunciones.ExecuteSql("DELETE FROM ControlDisponibles WHERE fecfecha<'" & Format(Now, "yyyyMMdd") & "'")
                objFunciones.ExecuteSql("UPDATE ConPreClientes SET sDispo = '' WHERE fecFechaInicio <'" & Format(Now, "yyyyMMdd") & "'")
                objFunciones.ExecuteSql("UPDATE ConPedClientes SET sDispo = '' WHERE fecFechaInicio <'" & Format(Now, "yyyyMMdd") & "'")
                objFunciones.ExecuteSql("UPDATE ConAlbClientes SET sDispo = '' WHERE fecFechaInicio <'" & Format(Now, "yyyyMMdd") & "'")
                objFunciones.ExecuteSql("UPDATE ConPedProveedores SET sDispo = '' WHERE fecFechaInicio <'" & Format(Now, "yyyyMMdd") & "'")
                objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET sDispo = '' WHERE fecFechaInicio <'" & Format(Now, "yyyyMMdd") & "'")

            End If


            Dim sOperacion As String = "Inicio de Sesión de RendaLin3 "

            ' Records the session start under the user's name with the CONEXIÓN type.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CONEXIÓN", "", sOperacion)

            ' If the user has any unfinished task assigned to them, the task window opens modally
            ' before the login continues.
            Dim dt As DataTable = objFunciones.LlenarDataTable("SELECT strTarea FROM TareasUsuarios WHERE nIdUsuarioRecibe=" & objFunciones.UsuarioNum & " AND bolRealizada=0")
            If dt.Rows.Count > 0 Then

                Dim objFrm As New frmTareas
                objFrm.ShowDialog()
            End If
            lblInfo.Visible = True

            lblInfo.Text = "COMPROBANDO AVISOS PENDIENTES..."
            Application.DoEvents()



            ' Only the first unseen row of the backup log is shown in the notice window.
            If objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP = True Then
                dt = objFunciones.LlenarDataTable("SELECT * FROM InfoCopiaFTP WHERE bolVisto=0")
                If dt.Rows.Count > 0 Then
                    Dim drFTP As DataRow = dt.Rows(0)

                    Dim objFrm As New frmMensajeGPS
                    objFrm.memInfoCopia.Text = "Copia de Seguridad Realizada con éxito" & Chr(13) & Chr(10) & "Día: " & Format(drFTP("fecFecha"), "") & Chr(13) & Chr(10) & "Hora: " & drFTP("Hora") & " am" & Chr(13) & Chr(10) & "Copia Enviada a BRANELIX para realizarle el Testeo " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "NOTA:" & Chr(13) & Chr(10) & "Si encontramos cualquier problema con su copia de seguridad le avisaremos a lo largo del día"
                    objFrm.DoShow()

                End If
            End If

            ' nENV becomes True if any of the checks below finds an upcoming due date. It is never
            ' reset, so a single hit is enough to highlight the notices button.
            Dim nENV As Boolean

            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                ' Article revision dates are checked over today through 15 days ahead, and only
                ' when EAN use is enabled.
                sSql = "Select DISTINCT fecFechaRevision FROM Articulos_Ean WHERE (fecFechaRevision >= CONVERT(Date, GETDATE())) And (fecFechaRevision <= CONVERT(Date, DATEADD(dd, 15, GETDATE())))"
                Dim dtE As DataTable = objFunciones.LlenarDataTable(sSql)
                If dtE.Rows.Count > 0 Then
                    nENV = True
                End If

            End If

            ' ITV, insurance and vehicle service dates are checked over today through 30 days
            ' ahead.
            sSql = "Select DISTINCT fecFechaITV FROM ControlVehiculos WHERE (fecFechaITV >= CONVERT(Date, GETDATE())) And (fecFechaITV <= CONVERT(Date, DATEADD(dd, 30, GETDATE())))"
            Dim dtR As DataTable = objFunciones.LlenarDataTable(sSql)
            If dtR.Rows.Count > 0 Then
                nENV = True

            End If


            sSql = "Select DISTINCT fecFechaHasSeg, strMarca, strTipoCV, strMatricula FROM ControlVehiculos WHERE (fecFechaHasSeg >= CONVERT(Date, GETDATE())) And (fecFechaHasSeg <= CONVERT(Date, DATEADD(dd, 30, GETDATE())))"
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                nENV = True

            End If
            sSql = "Select DISTINCT fecProximaRev, strMarca, strTipoCV, strMatricula FROM ControlVehiculos WHERE (fecProximaRev >= CONVERT(Date, GETDATE())) And (fecProximaRev <= CONVERT(Date, DATEADD(dd, 30, GETDATE())))"
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                nENV = True

            End If

            ' Operator reviews due within 15 days count only when bAvisar is 1 on the review.
            sSql = "SELECT Operarios_Revisiones.fecFecha, Operarios.strNombre, Operarios_Revisiones.strNotas, Operarios.strApellidos, Operarios_Revisiones.numIdRevision, Revisiones.strRevision, Operarios_Revisiones.bAvisar FROM Operarios_Revisiones INNER JOIN Operarios ON Operarios_Revisiones.numCdOperario = Operarios.numCodigo INNER JOIN Revisiones ON Operarios_Revisiones.numIdRevision = Revisiones.numId WHERE Operarios_Revisiones.fecFecha >= CONVERT(date, GETDATE()) AND Operarios_Revisiones.fecFecha <= CONVERT(date, DATEADD(dd, 15, GETDATE())) AND Operarios_Revisiones.bAvisar=1"
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                nENV = True
            End If

            ' The notices button is made visible and coloured only when there is something to
            ' show. With no hits it keeps its current look.
            If nENV = True Then
                frmPrincipal.bbiAvisos.Visibility = BarItemVisibility.Always
                frmPrincipal.bbiAvisos.ItemAppearance.Normal.BackColor = Color.Red
                frmPrincipal.bbiAvisos.ItemAppearance.Normal.ForeColor = Color.White
            End If


            ' Closing the DirectX form ends the ShowDialog in DoShow2, which then lowers
            ' bNoMensaje.
            form.Close()


        Else

            ' On a wrong key the box is cleared, so the next attempt starts from empty.
            objMsgBoxVoz.Show("!!!Contraseña Incorrecta!!!", False, False, False, "", "")
            txtClave.Text = ""

        End If


    End Sub

    ''' <summary>
    ''' Enter in the key box is the keyboard way to sign in.
    ''' </summary>
    Private Sub txtClave_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClave.KeyDown
        If e.KeyCode = Keys.Enter Then
            Conectar()

        End If

    End Sub
    Private Sub Revisiones()
        Dim strSql As String
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim dr As DataRow
        Dim strMensaje As String
        If dt.Rows.Count > 0 Then
            For Each dr In dt.Rows
                strMensaje = strMensaje & dr("strNombre") & dr("strApellidos") & " Aviso: " & dr("strRevision") & " " & dr("fecFecha") & " " & dr("strNotas") & Chr(13) & Chr(10)

            Next
        End If
        If strMensaje <> "" Then
            objMsgBoxVoz.Show(strMensaje, False, False, False, "", "")

        End If

    End Sub

    ''' <summary>
    ''' Copies the selected user into sqlIni, then calls CrearXMLconexion. SelectedIndex must point
    ''' into users; with no selection (-1) the lookup fails.
    ''' </summary>
    Private Sub GuardaUsuarioEmpresa()
        Dim nItem = listBoxControl.SelectedIndex

        sqlIni.IdUsuario = users(nItem).idUsuario
        sqlIni.NombreUsuario = users(nItem).Usuario
        sqlIni.sClave = users(nItem).sClave
        sqlIni.NombreEmpresa = cboEmpresa.Text
        ' The company label is read from ConfiguracionGeneral row id 1 and upper-cased. "..." is
        ' shown when the name is empty.
        lblNombreEmpresa.Text = UCase(objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "id", "1", NumTipoDato.Numerico, NumTipoDato.Caracter, ""))
        If lblNombreEmpresa.Text = "" Then lblNombreEmpresa.Text = "..."

        ' These sqlIni fields get fixed literal text here, not values read from the machine or the
        ' user.
        sqlIni.NombrePC = "NombrePC"
        sqlIni.RutaExeRendaLin = sRutaExeRendaLin
        sqlIni.Categoria = "Categoria"
        sqlIni.Idioma = "idioma"
        sqlIni.ImagenFondo = "ImagenFondo"
        sqlIni.NombreDepartamento = "departamento"
        ' The last database name is taken from txtBaseDatos, which BuscaCon and CargaDatosXML both
        ' fill.
        sqlIni.UltimaConexion = txtBaseDatos.Text

        CrearXMLconexion()
        txtClave.Focus()

    End Sub

    ''' <summary>
    ''' Applies the last-start file to sqlIni and the form. It returns True only when the file
    ''' exists and every read succeeds; a missing file returns False, and any exception shows its
    ''' message and a generic error before returning False.
    ''' </summary>
    Private Function CargaDatosXML() As Boolean

        Try

            If System.IO.File.Exists(sRutaExeRendaLin & "\UltimoInicio.xml") = True Then
                Dim sXmlConexiones As String = sRutaExeRendaLin & "\UltimoInicio.xml"
                Dim xmlReader As New XmlDocument
                Dim xmlPpalNode As XmlNode

                xmlReader.Load(sXmlConexiones)
                xmlPpalNode = xmlReader.DocumentElement
                ' Each named element must exist under the root; a missing one throws and goes to
                ' the Catch.
                sqlIni.IdUsuario = xmlPpalNode("IdUsuario").InnerText
                sqlIni.NombreUsuario = xmlPpalNode("NombreUsuario").InnerText
                sqlIni.NombreEmpresa = xmlPpalNode("NombreEmpresa").InnerText
                sqlIni.Idioma = xmlPpalNode("Idioma").InnerText
                sqlIni.ImagenFondo = xmlPpalNode("ImagenFondo").InnerText
                sqlIni.NombreDepartamento = xmlPpalNode("NombreDepartamento").InnerText
                sqlIni.Categoria = xmlPpalNode("Categoria").InnerText
                sqlIni.RutaExeRendaLin = xmlPpalNode("RutaExeRendaLin").InnerText
                sqlIni.UltimaConexion = xmlPpalNode("UConexion").InnerText
                sqlIni.NombrePC = xmlPpalNode("NombrePC").InnerText
                sqlIni.Server = xmlPpalNode("Server").InnerText
                ' DbName is filled from UConexion, the same element used for UltimaConexion, so
                ' the last database name doubles as the database to open.
                sqlIni.DbName = xmlPpalNode("UConexion").InnerText
                sqlIni.UseWinAuth = xmlPpalNode("UseWinAuth").InnerText
                sqlIni.Login = xmlPpalNode("Login").InnerText
                sqlIni.Password = xmlPpalNode("Password").InnerText
                sqlIni.nAlmacen = 1

                Application.DoEvents()

                cboEmpresa.Text = sqlIni.NombreEmpresa
                txtBaseDatos.Text = sqlIni.UltimaConexion
                ' The photo, category, store and department come from the database through the
                ' open connection, so this needs a working connection.
                pePhoto.Image = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFoto", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Imagen, "")
                If IsNothing(pePhoto.Image) Then
                    pePhoto.Image = My.Resources.sinfoto
                End If
                lblCategoria.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strCategoria", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Caracter, "")


                Dim nAlma As Integer = objFunciones.Vinculo("ConfiguracionUsuarios", "numAlmaPredetV", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                If nAlma > 0 Then
                    lblDelegación.Text = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", nAlma, NumTipoDato.Numerico, NumTipoDato.Caracter, "")
                Else
                    lblDelegación.Visible = False
                    lblInfoDelegacion.Visible = False

                End If

                lblDepartamento.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strDepartamento", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Caracter, "")
                ' UsuarioNum is set before CargaSkin so the skin loads for the remembered user.
                objFunciones.UsuarioNum = sqlIni.IdUsuario


                CargaSkin()

                lblNombreEmpresa.Text = UCase(objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "id", "1", NumTipoDato.Numerico, NumTipoDato.Caracter, ""))
                If lblNombreEmpresa.Text = "" Then lblNombreEmpresa.Text = "..."
                txtClave.Focus()

                Return True
            End If
        Catch ex As Exception

            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            objMsgBoxVoz.Show("Error Acceso Usuario Última Conexión", False, False, False, "", "")
            Return False
        End Try

        Return False
    End Function
    ''' <summary>
    ''' Finds the connection whose ConexionID equals sId, loads its settings into sqlIni and opens
    ''' it. It stops at the first match; with no match, nothing changes.
    ''' </summary>
    Private Sub BuscaCon(ByVal sId As String)
        Dim sXmlConexiones As String = sRutaExeRendaLin & "\Conexiones.xml"
        Dim xmlReader As New XmlDocument
        Dim xmlPpalNode As XmlNode


        xmlReader.Load(sXmlConexiones)
        xmlPpalNode = xmlReader.DocumentElement
        For Each xmlHijoNode In xmlPpalNode.ChildNodes

            xmlPpalNode = xmlHijoNode

            If xmlPpalNode("ConexionID").InnerText = sId Then
                sqlIni.NombreEmpresa = xmlPpalNode("Empresa").InnerText
                sqlIni.Server = xmlPpalNode("Server").InnerText
                sqlIni.DbName = xmlPpalNode("DbName").InnerText
                sqlIni.UseWinAuth = xmlPpalNode("UseWinAuth").InnerText
                sqlIni.Login = xmlPpalNode("Login").InnerText
                sqlIni.Password = xmlPpalNode("Password").InnerText
                txtBaseDatos.Text = sqlIni.DbName
                ' Opens the chosen database and reloads its users before the company name is read.
                ' The name query therefore runs against the new database.
                SqlDbCargaUsuarios(sqlIni)

                lblNombreEmpresa.Text = UCase(objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "id", "1", NumTipoDato.Numerico, NumTipoDato.Caracter, ""))
                If lblNombreEmpresa.Text = "" Then lblNombreEmpresa.Text = "..."


                Exit Sub

            End If
        Next

    End Sub
    ''' <summary>
    ''' Points the shared connection at sqlDb and reloads users. It returns True on success and
    ''' False on any SqlException.
    ''' </summary>
    Public Function SqlDbCargaUsuarios(ByVal sqlDb As SqlDbConfi) As Boolean

        Try

            ' The shared connection is closed before its connection string can be changed. The
            ' same string is then stored in sConexionString and passed to objFunciones, so later
            ' queries use the new database.
            Conexion.Close()
            Conexion.ConnectionString = sqlDb.ConnectionString
            Conexion.Open()
            sConexionString = sqlDb.ConnectionString
            objFunciones.Conexion(Conexion, sqlDb.ConnectionString)
            Application.DoEvents()
            Dim version As String = objFunciones.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", NumTipoDato.Numerico, NumTipoDato.Caracter, "")
            ' When the stored schema version differs from the fixed string this code expects,
            ' ActualizaBD runs and the version is then stamped. The stamp comes after the update,
            ' so a failure in ActualizaBD leaves the old version in place for the next attempt.
            If version <> "0.2.2.5" Then
                Application.DoEvents()


                lblInfo.Text = "CARGANDO CALENDARIO CRM..."
                Application.DoEvents()


                ActualizaBD()
                Dim sSql As String = "UPDATE ConfiguracionGeneral Set strVersionBD='0.2.2.5' WHERE Id=1"
                objFunciones.ExecuteSql(sSql)


            End If
            CargaUsuarios()


        Catch ex As System.Data.SqlClient.SqlException

            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")

            ' For error number 4060 the function returns right away without reloading users. For
            ' any other SQL error it reloads users if the connection still opened.
            Select Case ex.Number

                Case 4060
                    Return False
                Case Else
            End Select

            If Conexion.State = ConnectionState.Open Then CargaUsuarios()
            Return False

        End Try
        Return True

    End Function

    ''' <summary>
    ''' Clicking the company name shows the hidden company combo and opens its list. A new selection
    ''' then goes through cboEmpresa_SelectedIndexChanged.
    ''' </summary>
    Private Sub lblNombreEmpresa_Click(sender As Object, e As EventArgs) Handles lblNombreEmpresa.Click
        cboEmpresa.Visible = True
        cboEmpresa.ShowPopup()

    End Sub
End Class
