' Actualización de la estructura de la base de datos: añade las columnas que falten y crea claves.
' Los errores se muestran o no según clsFunciones.bNoMensaje.
Public Module modFunciones

    Private ReadOnly objBD As New clsFunciones

    Private Function ExisteCampo(ByVal sTabla As String, ByVal sCampo As String) As Boolean
        Return objBD.SeEjecuta("SELECT " & sCampo & " FROM " & sTabla & " WHERE 1=0")
    End Function

    ' Añade sCampo a sTabla si la tabla existe y no lo tiene; con bDefecto la columna lleva DEFAULT sDefecto y las filas
    ' que ya había toman ese valor.
    Private Sub AñadirCampo(ByVal sTabla As String, ByVal sCampo As String, ByVal sTipo As String, ByVal bDefecto As Boolean,
                            ByVal sDefecto As String, Optional ByVal bNulos As Boolean = True)
        If Not objBD.existeTabla(sTabla) OrElse ExisteCampo(sTabla, sCampo) Then Exit Sub
        If objBD.ExecuteSql("ALTER TABLE " & sTabla & " ADD " & sCampo & " " & sTipo & If(bNulos, " NULL", " NOT NULL") &
                             If(bDefecto, " CONSTRAINT DF_" & sTabla & "_" & sCampo & " DEFAULT " & sDefecto, "")) AndAlso bDefecto Then
            objBD.ExecuteSql("UPDATE " & sTabla & " SET " & sCampo & "=" & sDefecto & " WHERE " & sCampo & " IS NULL")
        End If
    End Sub

    Public Sub AñadirCampoNumero(ByVal sTabla As String, ByVal sCampo As String, ByVal bDefecto As Boolean, ByVal sDefecto As String,
                                 ByVal sTipo As String, Optional ByVal bNulos As Boolean = True)
        AñadirCampo(sTabla, sCampo, sTipo, bDefecto, If(sDefecto = "", "0", sDefecto), bNulos)
    End Sub

    ' Texto de sLongitud caracteres (sin longitud, el tipo tal cual: ntext).
    Public Sub AñadirCampoTexto(ByVal sTabla As String, ByVal sCampo As String, ByVal sLongitud As String, Optional ByVal bDefecto As Boolean = False,
                                Optional ByVal sDefecto As String = "", Optional ByVal sTipo As String = "nvarchar", Optional ByVal bNulos As Boolean = True)
        AñadirCampo(sTabla, sCampo, sTipo & If(sLongitud = "", "", "(" & sLongitud & ")"), bDefecto, "'" & Replace(sDefecto, "'", "''") & "'", bNulos)
    End Sub

    Public Sub AñadirCampoFecha(ByVal sTabla As String, ByVal sCampo As String, Optional ByVal sTipo As String = "datetime")
        AñadirCampo(sTabla, sCampo, sTipo, False, "")
    End Sub

    Public Sub AñadirCampoImagen(ByVal sTabla As String, ByVal sCampo As String)
        AñadirCampo(sTabla, sCampo, "image", False, "")
    End Sub

    Public Sub AñadirCampoArchivo(ByVal sTabla As String, ByVal sCampo As String)
        AñadirCampo(sTabla, sCampo, "varbinary(max)", False, "")
    End Sub

    ' Hace de sCampo (de tipo sTipo, sin nulos) la clave primaria de sTabla si aún no tiene ninguna.
    Public Sub CreaIndex(ByVal sTabla As String, ByVal sCampo As String, ByVal sTipo As String)
        Dim dt As DataTable = objBD.Esquema(sTabla, True)
        If Not dt.Columns.Contains(sCampo) OrElse dt.PrimaryKey.Length > 0 Then Exit Sub
        If objBD.ExecuteSql("ALTER TABLE " & sTabla & " ALTER COLUMN " & sCampo & " " & sTipo & " NOT NULL") Then
            objBD.ExecuteSql("ALTER TABLE " & sTabla & " ADD CONSTRAINT PK_" & sTabla & " PRIMARY KEY (" & sCampo & ")")
        End If
    End Sub

End Module
