Imports System.IO
Imports System.Data.SqlClient
Imports Funciones

Module modConexion

    Public Function Obtener_Version(ByVal Path_File As String)
        Dim objSO : objSO = CreateObject("Scripting.FileSystemObject")
        Obtener_Version = objSO.GetFileVersion(Path_File)
        objSO = Nothing
    End Function

    Public Sub CargaSkin()
        Try
            Dim strTema As String = ""
            strTema = objFunciones.Vinculo("ConfiguracionUsuarios", "sSkinGPM", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto, "")
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DevExpress.LookAndFeel.SkinStyle.WXI, CStr(strTema))
            If strTema <> "Calmness" AndAlso strTema <> "Sharpness" Then
                strTema = "Calmness"
                objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET sSkinGPM='Calmness' WHERE numIdUsuario=" & objFunciones.UsuarioNum)
            End If
            If strTema = "Calmness" Then
                frmPrincipal.documentManager.View.Appearance.BackColor = Color.WhiteSmoke
            Else
                Dim bColorSkinGrisOscuro As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bSkinGrisOscuro", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
                objConfiguracion.struConfiUsuarios.bColorSkinGrisOscuro = bColorSkinGrisOscuro
                If bColorSkinGrisOscuro = False Then
                    frmPrincipal.documentManager.View.Appearance.BackColor = Color.Black
                Else
                    frmPrincipal.documentManager.View.Appearance.BackColor = Color.DimGray
                End If
            End If
        Catch ex As SqlException
            objMsgBoxVoz.Show("No se ha podido establecer " & vbNewLine & "la conexión con la base de datos." & ex.ToString, True, False, False, "", "")
        End Try
    End Sub

    Public Sub CrearXMLconexion()
        Dim strStream As Stream = Nothing
        Dim strSWriter As StreamWriter = Nothing

        strStream = File.Create(sRutaExeRendaLin & "\UltimoInicio.xml")
        strSWriter = New StreamWriter(strStream, System.Text.Encoding.Default)

        strSWriter.WriteLine("<?xml version=""1.0"" encoding=""ISO-8859-1""?>")
        strSWriter.WriteLine("<UltimaConexion>")

        strSWriter.WriteLine("<IdUsuario>" & sqlIni.IdUsuario & "</IdUsuario>")
        strSWriter.WriteLine("<NombreUsuario>" & sqlIni.NombreUsuario & "</NombreUsuario>")
        strSWriter.WriteLine("<NombreEmpresa>" & sqlIni.NombreEmpresa & "</NombreEmpresa>")
        strSWriter.WriteLine("<Idioma>" & sqlIni.Idioma & "</Idioma>")
        strSWriter.WriteLine("<ImagenFondo>" & sqlIni.ImagenFondo & "</ImagenFondo>")
        strSWriter.WriteLine("<NombreDepartamento>" & sqlIni.NombreDepartamento & "</NombreDepartamento>")
        strSWriter.WriteLine("<Categoria>" & sqlIni.Categoria & "</Categoria>")
        strSWriter.WriteLine("<RutaExeRendaLin>" & sqlIni.RutaExeRendaLin & "</RutaExeRendaLin>")
        strSWriter.WriteLine("<UConexion>" & sqlIni.UltimaConexion & "</UConexion>")
        strSWriter.WriteLine("<NombrePC>" & sqlIni.NombrePC & "</NombrePC>")
        strSWriter.WriteLine("<Server>" & sqlIni.Server & "</Server>")
        strSWriter.WriteLine("<UseWinAuth>" & sqlIni.UseWinAuth & "</UseWinAuth>")
        strSWriter.WriteLine("<Login>" & sqlIni.Login & "</Login>")
        strSWriter.WriteLine("<Password>" & sqlIni.Password & "</Password>")
        strSWriter.WriteLine("<nAlmacen>" & sqlIni.nAlmacen & "</nAlmacen>")
        strSWriter.WriteLine("</UltimaConexion>")
        strSWriter.Close()

    End Sub

End Module
