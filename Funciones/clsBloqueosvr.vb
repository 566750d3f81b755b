' Bloqueo de registros en edición (tabla Bloqueos): un registro que edita un usuario no lo edita otro.
Public Class clsBloqueosvr

    ' True si otro usuario tiene bloqueado el registro (se avisa y no se bloquea);
    ' False si queda bloqueado para el usuario conectado.
    Public Function BloqueoDeRegistro(ByVal sTabla As String, ByVal sRegistro As Object) As Boolean
        Dim dt As DataTable = objFun.Tabla("SELECT IdUsuario, strUsuario, fecFecha FROM Bloqueos WHERE strTabla=@p0 AND strRegistro=@p1 AND IdUsuario<>@p2",
                                           sTabla, CStr(sRegistro), nUsuario())
        If dt.Rows.Count > 0 Then
            objMsg.Show("Este Registro está siendo Modificado por el Usuario " & objFun.QuitarNulo(dt.Rows(0)("strUsuario")),
                        False, False, False, "Desde: " & objFun.QuitarNulo(dt.Rows(0)("fecFecha")), "")
            Return True
        End If
        EliminaBloqueo(sTabla, sRegistro, nUsuario())
        objFun.Ejecutar("INSERT INTO Bloqueos (strTabla, strRegistro, IdUsuario, strUsuario, fecFecha) VALUES (@p0, @p1, @p2, @p3, @p4)",
                        sTabla, CStr(sRegistro), nUsuario(), clsFunciones.Usuario, Now)
        Return False
    End Function

    Public Sub EliminaBloqueo(ByVal sTabla As String, ByVal sRegistro As Object, ByVal nIdUsuario As Object)
        objFun.Ejecutar("DELETE FROM Bloqueos WHERE strTabla=@p0 AND strRegistro=@p1 AND IdUsuario=@p2", sTabla, CStr(sRegistro), CLng(objFun.QuitarNuloN(nIdUsuario)))
    End Sub

    Public Sub EliminaTodosLosbloqueos()
        objFun.Ejecutar("DELETE FROM Bloqueos WHERE IdUsuario=@p0", nUsuario())
    End Sub

End Class
