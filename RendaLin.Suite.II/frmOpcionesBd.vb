' Builds a separate HTML-templated DirectX form in the constructor and shows that form, not this
' one, as the user's window. When the hosted form loads, it takes over this class's four command
' buttons. DoShow opens it modally. The template's close button and three of the buttons close it;
' the connections button leaves it open. Disposing this class also disposes the hosted form.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports RendaLin.Suite.II.Funciones.GraphEventsFunctions
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraBars.FluentDesignSystem
Imports System.Drawing
Imports DevExpress.Spreadsheet.FormulaParsing
Imports DevExpress.Data.Svg
Imports DevExpress.Utils
Imports DevExpress.Utils.Html

Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler.Internal
Imports DevExpress.XtraScheduler.Localization.Internal
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.MVVM
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils.Html.Internal

Public Class frmOpcionesBd

    ''' <summary>
    ''' The hosted window: every handler below shows or closes this instance, so its handlers must
    ''' be attached before DoShow runs.
    ''' </summary>
    Dim form As DirectXForm = New DemoDirectXForm()

    Private employeesOnline As Dictionary(Of Integer, Boolean) = New Dictionary(Of Integer, Boolean)()
    Private nIndice As Integer
    Public Sub New()
        InitializeComponent()

        form.Text = "Control de Acceso a usuarios"
        form.Size = New Size(900, 650)
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(Me.htmlTemplateForm.HtmlTemplate)
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick
        AddHandler form.Load, AddressOf frmConexionNew_Load
        AddHandler form.Activated, AddressOf frmConexionNew_Activated
        ' Ties the hosted form's lifetime to this component, which is never shown itself.
        AddHandler Me.Disposed, Sub(s, ev) form.Dispose()

    End Sub
    Public Sub DoShow() ' Muestra el formulario
        ' Skips ShowDialog when the form is already visible, since WinForms rejects showing a
        ' visible form modally.
        If form IsNot Nothing AndAlso Not form.Visible Then
            form.StartPosition = FormStartPosition.CenterScreen
            form.ShowDialog()
        End If
    End Sub
    Private Sub frmConexionNew_Activated(sender As Object, e As EventArgs)
    End Sub
    Private Sub frmConexionNew_Load(sender As Object, e As EventArgs)
        CargaControles()
    End Sub
    Private Sub CargaControles()
        ' Adding a control to another form's collection moves it off this form, because a control
        ' has only one parent.
        form.Controls.Add(Me.cmdActuBD)
        form.Controls.Add(Me.cmdActuTodaBD)
        form.Controls.Add(Me.cmdServiciosBroker)
        form.Controls.Add(Me.cmdConexiones)
    End Sub
    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        Dim ea As DevExpress.Utils.DXMouseEventArgs = TryCast(e.MouseArgs, DevExpress.Utils.DXMouseEventArgs)

        ' Ignores clicks that hit no template element or carry no DevExpress mouse arguments.
        If e.Element Is Nothing OrElse ea Is Nothing Then
            Return
        End If
        Dim id As String = e.Element.Id

        ' The mouse click handler logic goes here.
        If Object.Equals(id, "closebutton") Then
            ' Reached only for the element whose id is exactly "closebutton".
            form.Close()
        End If
    End Sub
    Private Sub cmdActuBD_Click(sender As Object, e As EventArgs) Handles cmdActuBD.Click
        modActuBD.ActualizaBD()
        form.Close()
    End Sub
    Private Sub cmdActuTodaBD_Click(sender As Object, e As EventArgs) Handles cmdActuTodaBD.Click
        ' The wait form stays open for the whole full update and closes before the options form.
        modInicio.AbrirFrmEspere()
        modActuBD.ActualizaTodoBD()
        modInicio.CerrarFrmEspere()
        form.Close()
    End Sub
    Private Sub cmdServiciosBroker_Click(sender As Object, e As EventArgs) Handles cmdServiciosBroker.Click
        ' Doubles each "]" so the name stays inside its brackets; "a]b" becomes [a]]b]. The batch
        ' resets and enables Service Broker and creates the queue and service for query
        ' notifications.
        modInicio.objFunciones.ExecuteSql("USE [" & modInicio.sqlIni.DbName.Replace("]", "]]") & "];
                                ALTER DATABASE [" & modInicio.sqlIni.DbName.Replace("]", "]]") & "] SET  new_BROKER
                                CREATE QUEUE NameChangeQueue;
                                CREATE SERVICE NameChangeService ON QUEUE NameChangeQueue ([http://schemas.microsoft.com/SQL/Notifications/PostQueryNotification]);
                                GRANT SUBSCRIBE QUERY NOTIFICATIONS TO guest;
                                ALTER DATABASE [" & modInicio.sqlIni.DbName.Replace("]", "]]") & "] SET ENABLE_BROKER;")
        form.Close()
    End Sub
    Private Sub cmdConexiones_Click(sender As Object, e As EventArgs) Handles cmdConexiones.Click
        ' Opens the connections dialog on top, leaving this form open.
        Dim frm As frmConexionesNew = New frmConexionesNew()
        frm.DoShow()
    End Sub
End Class
