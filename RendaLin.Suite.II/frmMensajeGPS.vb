' Builds a separate DirectX form from an HTML template, moves this form's panel into it, and shows
' it as a centered modal dialog. Clicking the element with id "closebutton" logs an incident,
' marks every InfoCopiaFTP row as seen, and closes the dialog.
Imports DevExpress.Utils
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors

Public Class frmMensajeGPS

    ''' <summary>
    ''' The dialog that is actually displayed; this class acts as a holder for its designer
    ''' resources.
    ''' </summary>
    Dim form As DirectXForm = New DemoDirectXForm

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        form.Size = New Size(800, 540)
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)

        AddHandler form.Load, AddressOf frmMensajeGPS_Load
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick


        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CargaControles()
    End Sub

    Public Sub DoShow()
        ' The visibility check avoids calling ShowDialog on a form already shown, which would
        ' throw.
        If form IsNot Nothing AndAlso Not form.Visible Then
            form.StartPosition = FormStartPosition.CenterScreen
            form.ShowDialog()
        End If
    End Sub

    Private Sub CargaControles()
        ' Adding the panel moves it out of this form and into the dialog.
        form.Controls.Add(Me.PanelControl1)
    End Sub

    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        Dim OriginalEventArgs As DXMouseEventArgs = TryCast(e.MouseArgs, DXMouseEventArgs)

        ' Clicks that land on no element, or that lack DX mouse arguments, are ignored.
        If e.Element Is Nothing OrElse OriginalEventArgs Is Nothing Then
            Return
        End If

        Dim name As String = e.Element.Id
        Select Case name
            Case "closebutton"
                Dim tInciden As String = "Recibió Aviso de Copia de Seguridad en el Servidor SRVCOPIAS01"
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "COPIA SEGURIDAD", "", tInciden)
                ' With no WHERE clause, all rows are flagged as seen.
                objFunciones.ExecuteSql("UPDATE InfoCopiaFTP SET bolVisto=1")
                form.Close()
        End Select
    End Sub

    Private Sub frmMensajeGPS_Load(sender As Object, e As EventArgs)

        objFunciones.InicializaFormHTML(form, "")

    End Sub
End Class
