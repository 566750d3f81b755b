' Stand-in for DevExpress (area Bars): DevExpress.XtraBars.Alerter (AlertControl shows a small window near the tray that closes by itself).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Alerter
    Partial Public Class AlertControl
        Inherits Component
        Public Property AutoFormDelay As Integer = 7000
        Public Sub New()
        End Sub
        Public Sub New(ByVal contenedor As IContainer)
            If contenedor IsNot Nothing Then contenedor.Add(Me)
        End Sub
        ''' <summary>
        ''' The owner argument is ignored in this stub, whereas DevExpress makes that form the owner
        ''' of the alert window.
        ''' </summary>
        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, Optional ByVal imagen As Image = Nothing)
            Dim r = Screen.PrimaryScreen.WorkingArea
            Dim frm As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .Text = caption, .ShowInTaskbar = False, .TopMost = True,
                .StartPosition = FormStartPosition.Manual, .Size = New Size(320, 110), .Location = New Point(r.Right - 330, r.Bottom - 120)}
            frm.Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(8), .Image = imagen, .ImageAlign = ContentAlignment.MiddleLeft})
            Dim t As New Timer With {.Interval = Math.Max(1, AutoFormDelay)}
            AddHandler t.Tick, Sub()
                                   t.Stop() : frm.Close()
                               End Sub
            AddHandler frm.FormClosed, Sub() t.Dispose()
            frm.Show()
            t.Start()
        End Sub
    End Class
End Namespace
