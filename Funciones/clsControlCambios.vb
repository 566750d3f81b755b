Imports DevExpress.XtraEditors

' Registro de incidencias (tabla Inciden): cambios de los datos de una ficha y avisos directos.
Public Class clsControlCambios

    ' Compara los controles del formulario (Tag = campo) con la fila iPos de sTabla tal como se cargó
    ' y anota en Inciden los campos cambiados. bCodigoTexto toma el número del documento del texto del control.
    Public Sub ControlCambios(ByVal frm As Control, ByVal sModo As String, ByVal sTabla As String, ByVal ds As DataSet, ByVal iPos As Integer,
                              ByVal sUsuario As String, ByVal sTipoDoc As String, ByVal ctlCodigo As Control, Optional ByVal bCodigoTexto As Boolean = False)
        If ds Is Nothing OrElse Not ds.Tables.Contains(sTabla) OrElse iPos < 0 OrElse iPos >= ds.Tables(sTabla).Rows.Count Then Exit Sub
        Dim fila As DataRow = ds.Tables(sTabla).Rows(iPos)
        Dim sCambios As New System.Text.StringBuilder
        Comparar(frm, fila, sCambios)
        If sCambios.Length = 0 Then Exit Sub
        Dim vCodigo As Object = If(Not bCodigoTexto AndAlso TypeOf ctlCodigo Is BaseEdit, CType(ctlCodigo, BaseEdit).EditValue, ctlCodigo.Text)
        IncidenciaDirecta(sUsuario, sTipoDoc, objFun.QuitarNulo(vCodigo), sModo & ":" & vbCrLf & sCambios.ToString)
    End Sub

    Private Sub Comparar(ByVal padre As Control, ByVal fila As DataRow, ByVal sCambios As System.Text.StringBuilder)
        For Each c As Control In padre.Controls
            Dim sCampo As String = TryCast(c.Tag, String)
            If sCampo <> "" AndAlso fila.Table.Columns.Contains(sCampo) AndAlso Not TypeOf c Is PictureEdit Then
                Dim vAntes As Object = fila(sCampo)
                Dim vAhora As Object = If(TypeOf c Is BaseEdit, CType(c, BaseEdit).EditValue, c.Text)
                If Not Iguales(vAntes, vAhora) Then
                    sCambios.AppendLine(sCampo & ": " & objFun.QuitarNulo(vAntes) & " -> " & objFun.QuitarNulo(vAhora))
                End If
            ElseIf c.HasChildren Then
                Comparar(c, fila, sCambios)
            End If
        Next
    End Sub

    Private Function Iguales(ByVal a As Object, ByVal b As Object) As Boolean
        Dim sA As String = Normal(a), sB As String = Normal(b)
        If sA = sB OrElse (sA & sB = "0" AndAlso (sA = "" OrElse sB = "")) Then Return True
        If IsNumeric(sA) AndAlso IsNumeric(sB) Then Return CDbl(sA) = CDbl(sB)
        Return IsDate(sA) AndAlso IsDate(sB) AndAlso CDate(sA) = CDate(sB)
    End Function

    Private Function Normal(ByVal v As Object) As String
        Dim s As String = CStr(objFun.QuitarNulo(v)).Trim
        If TypeOf v Is Boolean OrElse s.ToLower = "true" OrElse s.ToLower = "false" Then Return If(CBool(s), "1", "0")
        Return s
    End Function

    ' Anota una incidencia. Sin número de documento (documento aún sin número) se anota con el
    ' número del usuario, que el formulario cambia por el del documento al validarlo.
    Public Sub IncidenciaDirecta(ByVal sUsuario As String, ByVal sTipoDoc As String, Optional ByVal sNumDoc As Object = Nothing, Optional ByVal sTexto As String = "")
        Dim sNum As String = objFun.QuitarNulo(sNumDoc)
        If sNum = "" Then sNum = CStr(nUsuario())
        objFun.Ejecutar("INSERT INTO Inciden (fecFecha, sHora, strUsuario, strTipoDocumento, nNumDocumento, strDatos) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                        Today, Now.ToString("HH:mm:ss"), sUsuario, sTipoDoc, sNum, sTexto)
    End Sub

End Class
