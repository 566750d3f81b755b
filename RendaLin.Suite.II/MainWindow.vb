' Firma del cliente sobre un documento de venta: se dibuja con el ratón y al aceptar se guarda en picFirma del documento.
Public Class MainWindow

    Public sNumDocumento As String = ""
    Public sTipoDocumento As String = ""
    Private bmpFirma As Bitmap
    ''' <summary>
    ''' ptAnterior holds the last pen point while the left button is down. Nothing means no stroke
    ''' is in progress, so MouseMove draws nothing until a new MouseDown.
    ''' </summary>
    Private ptAnterior As Point?

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The public fields are read here rather than in New, so the caller must set sTipoDocumento
    ''' and sNumDocumento before the form is shown.
    ''' </summary>
    Private Sub MainWindow_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Text = "Firma " & sTipoDocumento & " Nº " & sNumDocumento
        Borrar()
    End Sub

    Private Sub Borrar()
        ' The bitmap matches picFirma's client area, so strokes map one-to-one to mouse
        ' coordinates. A zero width or height would make the Bitmap constructor throw.
        bmpFirma = New Bitmap(picFirma.ClientSize.Width, picFirma.ClientSize.Height)
        Using g As Graphics = Graphics.FromImage(bmpFirma)
            g.Clear(Color.White)
        End Using
        picFirma.Image = bmpFirma
    End Sub

    Private Sub picFirma_MouseDown(sender As Object, e As MouseEventArgs) Handles picFirma.MouseDown
        If e.Button = MouseButtons.Left Then ptAnterior = e.Location
    End Sub

    Private Sub picFirma_MouseMove(sender As Object, e As MouseEventArgs) Handles picFirma.MouseMove
        If Not ptAnterior.HasValue OrElse e.Button <> MouseButtons.Left Then Exit Sub
        Using g As Graphics = Graphics.FromImage(bmpFirma), lapiz As New Pen(Color.Black, 2)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            ' Each move draws one straight segment from the previous point, which joins the
            ' sampled mouse positions into a continuous line.
            g.DrawLine(lapiz, ptAnterior.Value, e.Location)
        End Using
        ptAnterior = e.Location
        ' Drawing into the bitmap does not repaint the PictureBox by itself.
        picFirma.Invalidate()
    End Sub

    Private Sub picFirma_MouseUp(sender As Object, e As MouseEventArgs) Handles picFirma.MouseUp
        ptAnterior = Nothing
    End Sub

    Private Sub cmdBorrar_Click(sender As Object, e As EventArgs) Handles cmdBorrar.Click
        Borrar()
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim sTabla As String, sCampo As String
        ' Any other type, including an empty one, is stored as a delivery note. For example,
        ' "Pedido Venta" saves into PedClientes on the row whose strNumPedido equals
        ' sNumDocumento.
        Select Case sTipoDocumento
            Case "Presupuesto Venta" : sTabla = "PreClientes" : sCampo = "strNumPresupuesto"
            Case "Pedido Venta" : sTabla = "PedClientes" : sCampo = "strNumPedido"
            Case Else : sTabla = "AlbClientes" : sCampo = "strNumAlbaran"
        End Select
        objFunciones.GuardarImagen(sTabla, sCampo, "picFirma", NumTipoDato.Texto, bmpFirma, sNumDocumento, "")
        DialogResult = DialogResult.OK
    End Sub

End Class
