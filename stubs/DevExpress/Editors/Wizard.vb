' Stand-in for DevExpress (area Editors): DevExpress.XtraWizard (WizardControl with its pages and Back/Next/Cancel/Finish buttons).
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraWizard
    Public Enum WizardStyle
        Wizard97
        WizardAero
    End Enum

    Partial Public Class BaseWizardPage
        Inherits XtraEditors.XtraUserControl
        Public Property AllowNext As Boolean = True
        Public Property AllowBack As Boolean = True
        Public Property AllowCancel As Boolean = True
        Public Property AllowFinish As Boolean = True
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
    End Class
    Partial Public Class WizardPage
        Inherits BaseWizardPage
        Public Property DescriptionText As String = ""
    End Class
    Partial Public Class WelcomeWizardPage
        Inherits BaseWizardPage
        Public Property IntroductionText As String = ""
    End Class
    Partial Public Class CompletionWizardPage
        Inherits BaseWizardPage
        Public Property FinishText As String = ""
    End Class

    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
        Public Sub New(ByVal p As BaseWizardPage)
            Page = p
        End Sub
    End Class
    Public Delegate Sub WizardCommandButtonClickEventHandler(ByVal sender As Object, ByVal e As WizardCommandButtonClickEventArgs)

    Partial Public Class WizardControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Private nPagina As Integer = -1
        Private ReadOnly pnlBotones As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        ''' <summary>
        ''' The captions are fixed Spanish text in this stub, unlike the DevExpress control, which
        ''' takes its button texts from its localizer.
        ''' </summary>
        Private ReadOnly btnAtras As New Button With {.Text = "< Atrás"}, btnSiguiente As New Button With {.Text = "Siguiente >"}, btnCancelar As New Button With {.Text = "Cancelar"}
        Public ReadOnly Property Pages As New DXCollection(Of BaseWizardPage)
        ''' <summary>
        ''' This stub only stores the style and lays out both styles the same way, whereas the
        ''' DevExpress control draws Wizard97 and WizardAero differently.
        ''' </summary>
        Public Property WizardStyle As WizardStyle
        ''' <summary>
        ''' This stub never reads either flag, unlike DevExpress, where they make the Next/Finish
        ''' and Cancel buttons the form's accept and cancel buttons.
        ''' </summary>
        Public Property UseAcceptButton As Boolean = True
        Public Property UseCancelButton As Boolean = True
        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event PrevClick As WizardCommandButtonClickEventHandler
        Public Event CancelClick As CancelEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event SelectedPageChanged As EventHandler
        Public Sub New()
            pnlBotones.Controls.AddRange({btnCancelar, btnSiguiente, btnAtras})
            Controls.Add(pnlBotones)
            AddHandler Pages.CollectionChanged, Sub()
                                                    For Each p In Pages
                                                        If p.Parent IsNot Me Then Controls.Add(p)
                                                        p.Dock = DockStyle.Fill
                                                    Next
                                                    If nPagina < 0 AndAlso Pages.Count > 0 Then SelectedPageIndex = 0 Else Mostrar()
                                                End Sub
            AddHandler btnSiguiente.Click, Sub()
                                               If nPagina = Pages.Count - 1 Then
                                                   RaiseEvent FinishClick(Me, New CancelEventArgs)
                                                   Return
                                               End If
                                               Dim e As New WizardCommandButtonClickEventArgs(SelectedPage)
                                               RaiseEvent NextClick(Me, e)
                                               If Not e.Handled Then SetNextPage()
                                           End Sub
            AddHandler btnAtras.Click, Sub()
                                           Dim e As New WizardCommandButtonClickEventArgs(SelectedPage)
                                           RaiseEvent PrevClick(Me, e)
                                           If Not e.Handled Then SetPreviousPage()
                                       End Sub
            AddHandler btnCancelar.Click, Sub() RaiseEvent CancelClick(Me, New CancelEventArgs)
            Size = New Size(400, 300)
        End Sub
        Public Property SelectedPageIndex As Integer
            Get
                Return nPagina
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Pages.Count OrElse value = nPagina Then Return
                nPagina = value
                Mostrar()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property SelectedPage As BaseWizardPage
            Get
                Return If(nPagina >= 0 AndAlso nPagina < Pages.Count, Pages(nPagina), Nothing)
            End Get
            Set(value As BaseWizardPage)
                SelectedPageIndex = Pages.IndexOf(value)
            End Set
        End Property
        Public Sub SetNextPage()
            SelectedPageIndex = nPagina + 1
        End Sub
        Public Sub SetPreviousPage()
            SelectedPageIndex = nPagina - 1
        End Sub
        Private Sub Mostrar()
            Dim p = SelectedPage
            For Each pg In Pages
                pg.Visible = pg Is p
            Next
            If p Is Nothing Then Return
            p.BringToFront()
            btnAtras.Enabled = nPagina > 0 AndAlso p.AllowBack
            btnSiguiente.Enabled = If(nPagina = Pages.Count - 1, p.AllowFinish, p.AllowNext)
            btnSiguiente.Text = If(nPagina = Pages.Count - 1, "Finalizar", "Siguiente >")
            btnCancelar.Enabled = p.AllowCancel
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Mostrar()
        End Sub
    End Class
End Namespace
