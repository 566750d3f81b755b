Imports DevExpress.XtraEditors

' Búsqueda desde la propia ficha: en modo consulta, Intro arma el filtro con los campos escritos.
Public Class clsBusquedasForm

    ' Filtro resultante: vacío o " WHERE ...", para ir tras el nombre de la tabla.
    Public sWhereDevuelto As String = ""

    ' Cada control con Tag = campo de sTabla y valor escrito pone una condición: los textos por
    ' contenido si la tabla Busquedas marca el campo con sContiene, si no por comienzo; el resto por igualdad.
    Public Sub ProcesosKeyDownForm(ByVal frm As Control, ByVal sTabla As String, ByVal sModo As String)
        sWhereDevuelto = ""
        If sModo <> "CONSULTAS" Then Exit Sub
        Dim dtCampos As DataTable = objFun.Tabla("SELECT * FROM " & sTabla & " WHERE 1=0")
        Dim dtContiene As DataTable = objFun.Tabla("SELECT sCampo FROM Busquedas WHERE sTabla=@p0 AND sContiene=1", sTabla)
        Dim lstCondiciones As New List(Of String)
        Condiciones(frm, dtCampos, dtContiene, lstCondiciones)
        If lstCondiciones.Count > 0 Then sWhereDevuelto = " WHERE " & String.Join(" AND ", lstCondiciones)
    End Sub

    Private Sub Condiciones(ByVal padre As Control, ByVal dtCampos As DataTable, ByVal dtContiene As DataTable, ByVal lst As List(Of String))
        For Each c As Control In padre.Controls
            Dim sCampo As String = TryCast(c.Tag, String)
            If sCampo <> "" AndAlso dtCampos.Columns.Contains(sCampo) Then
                If TypeOf c Is CheckEdit OrElse TypeOf c Is PictureEdit Then Continue For
                Dim sValor As String = CStr(objFun.QuitarNulo(If(TypeOf c Is BaseEdit, CType(c, BaseEdit).EditValue, c.Text))).Trim
                If sValor = "" Then Continue For
                Dim tipo As Type = dtCampos.Columns(sCampo).DataType
                If tipo Is GetType(String) Then
                    Dim bContiene As Boolean = dtContiene.Select("sCampo='" & sCampo.Replace("'", "''") & "'").Length > 0
                    lst.Add(sCampo & " LIKE '" & If(bContiene, "%", "") & sValor.Replace("'", "''") & "%'")
                ElseIf tipo Is GetType(DateTime) AndAlso IsDate(sValor) Then
                    lst.Add(sCampo & "='" & CDate(sValor).ToString("dd/MM/yyyy") & "'")
                ElseIf IsNumeric(sValor) AndAlso sValor <> "0" Then
                    lst.Add(sCampo & "=" & objFun.PuntosXComas(sValor))
                End If
            ElseIf c.HasChildren Then
                Condiciones(c, dtCampos, dtContiene, lst)
            End If
        Next
    End Sub

End Class
