' Startup helpers that read a file's version through the COM FileSystemObject, apply the user's
' stored DevExpress skin, and save the last session's connection details to an XML file. CargaSkin
' reads and may rewrite the current user's ConfiguracionUsuarios row, so objFunciones must be
' connected and UsuarioNum set before it runs. CrearXMLconexion writes the sqlIni values into the
' sRutaExeRendaLin folder, so both must be filled first.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Security
Imports Funciones

Module modConexion

    ''' <summary>
    ''' Uses late binding on the Scripting runtime, so it returns an Object and needs that COM
    ''' component registered on the machine.
    ''' </summary>
    Public Function Obtener_Version(ByVal Path_File As String)
        Dim objSO : objSO = CreateObject("Scripting.FileSystemObject")
        Obtener_Version = objSO.GetFileVersion(Path_File)
        objSO = Nothing
    End Function

    Public Sub CargaSkin()
        Try
            Dim strTema As String = ""
            strTema = objFunciones.Vinculo("ConfiguracionUsuarios", "sSkinGPM", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto, "")
            ' Only the two WXI palettes are accepted. An empty or unknown value is replaced by
            ' Calmness and written back, so the next start reads a valid setting.
            If strTema <> "Calmness" AndAlso strTema <> "Sharpness" Then
                strTema = "Calmness"
                objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET sSkinGPM='Calmness' WHERE numIdUsuario=" & objFunciones.UsuarioNum)
            End If
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DevExpress.LookAndFeel.SkinStyle.WXI, strTema)
            If strTema = "Calmness" Then
                frmPrincipal.documentManager.View.Appearance.BackColor = Color.WhiteSmoke
            Else
                ' The grey-background flag is read only for the Sharpness palette and cached in
                ' objConfiguracion; with Calmness the cached value is left unchanged.
                Dim bColorSkinGrisOscuro As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bSkinGrisOscuro", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
                objConfiguracion.struConfiUsuarios.bColorSkinGrisOscuro = bColorSkinGrisOscuro
                If bColorSkinGrisOscuro = False Then
                    frmPrincipal.documentManager.View.Appearance.BackColor = Color.Black
                Else
                    frmPrincipal.documentManager.View.Appearance.BackColor = Color.DimGray
                End If
            End If
        Catch ex As SqlException
            ' Only SQL errors are caught and shown, with the full exception text; other exceptions
            ' reach the caller.
            objMsgBoxVoz.Show("No se ha podido establecer " & vbNewLine & "la conexión con la base de datos." & ex.ToString, True, False, False, "", "")
        End Try
    End Sub

    Public Sub CrearXMLconexion()
        Dim strStream As Stream = Nothing
        Dim strSWriter As StreamWriter = Nothing

        ' File.Create overwrites any earlier UltimoInicio.xml, so only the latest session is kept.
        strStream = File.Create(sRutaExeRendaLin & "\UltimoInicio.xml")
        strSWriter = New StreamWriter(strStream, System.Text.Encoding.Default)

        strSWriter.WriteLine("<?xml version=""1.0"" encoding=""ISO-8859-1""?>")
        strSWriter.WriteLine("<UltimaConexion>")

        ' SecurityElement.Escape replaces <, >, &, quotes and apostrophes with entities so values
        ' cannot break the markup. CStr first turns each sqlIni field into text; for example, a
        ' Boolean UseWinAuth becomes True or False.
        strSWriter.WriteLine("<IdUsuario>" & SecurityElement.Escape(CStr(sqlIni.IdUsuario)) & "</IdUsuario>")
        strSWriter.WriteLine("<NombreUsuario>" & SecurityElement.Escape(CStr(sqlIni.NombreUsuario)) & "</NombreUsuario>")
        strSWriter.WriteLine("<NombreEmpresa>" & SecurityElement.Escape(CStr(sqlIni.NombreEmpresa)) & "</NombreEmpresa>")
        strSWriter.WriteLine("<Idioma>" & SecurityElement.Escape(CStr(sqlIni.Idioma)) & "</Idioma>")
        strSWriter.WriteLine("<ImagenFondo>" & SecurityElement.Escape(CStr(sqlIni.ImagenFondo)) & "</ImagenFondo>")
        strSWriter.WriteLine("<NombreDepartamento>" & SecurityElement.Escape(CStr(sqlIni.NombreDepartamento)) & "</NombreDepartamento>")
        strSWriter.WriteLine("<Categoria>" & SecurityElement.Escape(CStr(sqlIni.Categoria)) & "</Categoria>")
        strSWriter.WriteLine("<RutaExeRendaLin>" & SecurityElement.Escape(CStr(sqlIni.RutaExeRendaLin)) & "</RutaExeRendaLin>")
        strSWriter.WriteLine("<UConexion>" & SecurityElement.Escape(CStr(sqlIni.UltimaConexion)) & "</UConexion>")
        strSWriter.WriteLine("<NombrePC>" & SecurityElement.Escape(CStr(sqlIni.NombrePC)) & "</NombrePC>")
        strSWriter.WriteLine("<Server>" & SecurityElement.Escape(CStr(sqlIni.Server)) & "</Server>")
        strSWriter.WriteLine("<UseWinAuth>" & SecurityElement.Escape(CStr(sqlIni.UseWinAuth)) & "</UseWinAuth>")
        strSWriter.WriteLine("<Login>" & SecurityElement.Escape(CStr(sqlIni.Login)) & "</Login>")
        strSWriter.WriteLine("<Password>" & SecurityElement.Escape(CStr(sqlIni.Password)) & "</Password>")
        strSWriter.WriteLine("<nAlmacen>" & SecurityElement.Escape(CStr(sqlIni.nAlmacen)) & "</nAlmacen>")
        strSWriter.WriteLine("</UltimaConexion>")
        ' Closing the writer flushes its buffer and also closes the underlying file stream.
        strSWriter.Close()

    End Sub

End Module
