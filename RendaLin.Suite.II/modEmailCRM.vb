' Builds the body of an outgoing document email as a RichEditControl. The current user's
' ConfiguracionUsuarios row supplies the wording, with built-in Spanish defaults for any empty
' field. The document phrase depends on the source table and on the rental flag held in
' objInformes. The greeting, document line, closing, department and company name are joined in one
' of two layouts, chosen by whether the user is a company user. A per-user HTML signature file
' from the startup folder is then appended as RTF, and Nothing is returned when the user has no
' configuration row.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Module modEmailCRM
    Public Function ComposicionBody(sTablaDoc As String, bAlquiler As Boolean, sNombre As String) As DevExpress.XtraRichEdit.RichEditControl
        Dim oRichEditControl As New DevExpress.XtraRichEdit.RichEditControl
        Dim SQL As String
        Dim dtConfigEmail As DataTable
        Dim drConfigMail As DataRow
        Dim sTexto As String
        Dim sJustificacion As String
        Dim sLeAdjuntamos As String
        Dim sAlAtencion As String
        Dim sDepartamentoComercial As String


        ' Only the first returned row is used.
        SQL = "SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
        dtConfigEmail = objFunciones.LlenarDataTable(SQL)

        ' The bAlquiler argument is replaced here, so the rental or sale choice always follows
        ' struDatosEnvioEmail, whatever the caller passed.
        bAlquiler = objInformes.struDatosEnvioEmail.bAlquiler

        If dtConfigEmail.Rows.Count > 0 Then
            drConfigMail = dtConfigEmail.Rows(0)
            ' For a table name not listed here, sTexto stays Nothing, and the document line ends
            ' with the attachment phrase and a trailing space.
            Select Case sTablaDoc
                Case "PreClientes"
                    If bAlquiler = True Then
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strPresupuesto")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeAlquiler"))
                        ' The result is a single space only when both configured words are empty,
                        ' and only then does the default apply. If only strDeAlquiler is empty, a
                        ' pedido wording "Presupuesto" would give "Presupuesto " with its trailing
                        ' space kept.
                        If sTexto = " " Then
                            sTexto = "Presupuesto Alquiler"
                        End If
                    Else
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strPresupuesto")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeVenta"))
                        If sTexto = " " Then
                            sTexto = "Presupuesto Venta"
                        End If
                    End If
                Case "PedClientes"
                    If bAlquiler = True Then
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strPedido")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeAlquiler"))
                        If sTexto = " " Then
                            sTexto = "Pedido Alquiler"
                        End If
                    Else
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strPedido")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeVenta"))
                        If sTexto = " " Then
                            sTexto = "Pedido Venta"
                        End If
                    End If
                Case "AlbClientes"
                    If bAlquiler = True Then
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strAlbaran")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeAlquiler"))
                        If sTexto = " " Then
                            sTexto = "Albarán Alquiler"
                        End If
                    Else
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strAlbaran")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeVenta"))
                        If sTexto = " " Then
                            sTexto = "Albarán Venta"
                        End If
                    End If
                Case "FacClientes"
                    If bAlquiler = True Then
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strFactura")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeAlquiler"))
                        If sTexto = " " Then
                            sTexto = "Factura Alquiler"
                        End If
                    Else
                        sTexto = objFunciones.QuitarNulo(drConfigMail("strFactura")) & " " & objFunciones.QuitarNulo(drConfigMail("strDeVenta"))
                        If sTexto = " " Then
                            sTexto = "Factura Venta"
                        End If
                    End If
            End Select
            sJustificacion = objFunciones.QuitarNulo(drConfigMail("strSinOtroParti"))
            If sJustificacion = "" Then
                sJustificacion = "Sin Otro Particular"
            End If

            sLeAdjuntamos = objFunciones.QuitarNulo(drConfigMail("strLeAdjuntamos"))
            If sLeAdjuntamos = "" Then
                sLeAdjuntamos = "Le adjuntamos"
            End If

            sAlAtencion = objFunciones.QuitarNulo(drConfigMail("strAlaAtencion"))
            If sAlAtencion = "" Then
                sAlAtencion = "A la atención de: "
            End If

            sDepartamentoComercial = objFunciones.QuitarNulo(drConfigMail("strDepaComercial"))
            If sDepartamentoComercial = "" Then sDepartamentoComercial = "Departamento comercial."

            ' The company-user layout adds a blank line after the name and a line with
            ' objFunciones.Usuario before the department. The other layout puts the attachment
            ' line straight after the name and leaves two blank lines before the closing.
            If objConfiguracion.struConfiUsuarios.UsuarioEmpresa = True Then
                oRichEditControl.Text = sAlAtencion & vbNewLine & sNombre & vbNewLine & vbNewLine & sLeAdjuntamos & " " & sTexto & vbNewLine & vbNewLine & sJustificacion & vbNewLine & objFunciones.Usuario & vbNewLine & sDepartamentoComercial & vbNewLine & objConfiguracion.struConfiGeneral.NombreEmpresa
            Else
                oRichEditControl.Text = sAlAtencion & vbNewLine & sNombre & vbNewLine & sLeAdjuntamos & " " & sTexto & vbNewLine & vbNewLine & vbNewLine & sJustificacion & vbNewLine & sDepartamentoComercial & vbNewLine & objConfiguracion.struConfiGeneral.NombreEmpresa
            End If


            Dim oFirmaEmail As New DevExpress.XtraRichEdit.RichEditControl

            ' If the signature file cannot be built or loaded for any reason, the exception is
            ' swallowed and oFirmaEmail stays empty, so the body is returned without a signature.
            Try
                Dim sXLS As String

                Dim strFicheroRuta As String
                ' The file name is made from the user number and user name. String.Format is given
                ' no arguments, so braces in the user name raise a format error, which the Catch
                ' absorbs.
                strFicheroRuta = String.Format("\---FirmaEmail" & objFunciones.UsuarioNum & "-" & objFunciones.Usuario & ".fir", New Object() {})
                sXLS = Application.StartupPath & strFicheroRuta
                oFirmaEmail.LoadDocument(sXLS, DevExpress.XtraRichEdit.DocumentFormat.Html)


            Catch ex As Exception

            End Try

            ' Inserting the signature's RtfText at Range.End appends it after the composed text
            ' and keeps its formatting.
            DirectCast(oRichEditControl.Document, DevExpress.XtraRichEdit.API.Native.SubDocument).InsertRtfText(DirectCast(oRichEditControl.Document, DevExpress.XtraRichEdit.API.Native.SubDocument).Range.End, oFirmaEmail.RtfText)


            Return oRichEditControl
        Else

            ' Callers must handle Nothing when the current user has no configuration row.
            Return Nothing
        End If
    End Function

End Module
