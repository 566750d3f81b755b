''' <summary>
''' Sends notification e-mails about material leaving or being returned, in every case to the one
''' address held in objConfiguracion.struConfiUsuarios.AvisoEmailSalMat. Both routines hand a
''' finished body to objEnviarEmails.EnvioEmails. When it returns False, they raise an alert through
''' objMsgBoxVoz that names that address. The outgoing routine first builds its body from the
''' delivery-note header and lines in the database, while the return routine sends the text it is
''' given unchanged.
''' </summary>
Module modEmail
    Public Sub EnviarEmailEntradaMaterial(sBody As String)

        Dim bOKMail As Boolean
        bOKMail = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, "Devolución de Material", sBody, Nothing, Nothing, False, False)

        If bOKMail = False Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " + objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, Nothing)
        End If

    End Sub

    Public Sub EnviarEmailSalidaMaterial(sNumDoc As String)

        Dim bOKMail As Boolean
        Dim bodyToSend, txConsulta As String
        Dim row As DataRow
        Dim tablaMAT As DataTable
        Dim nombreCliente As String

        ' The customer name is looked up in AlbClientes by matching strNumAlbaran to sNumDoc.
        nombreCliente = objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumDoc, 1, 1, "")

        ' Single quotes in sNumDoc are doubled so the number stays inside the SQL string literal.
        txConsulta = "SELECT strReferencia, strDescripcion, numCdAlmacen, numCantidad FROM ConAlbClientes WHERE ConAlbClientes.strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"

        bodyToSend = "Cliente: " & nombreCliente & vbCrLf & "Albarán Nº: " & sNumDoc & vbCrLf & "Usuario " & objFunciones.Usuario & vbCrLf & "Salida de Material" & vbCrLf
        bodyToSend += "Cant.  Referencia      Descripción"

        tablaMAT = objFunciones.LlenarDataTable(txConsulta)
        ' Each row adds one line of quantity, reference and description separated by ten spaces;
        ' with no rows the mail carries only the header lines.
        If tablaMAT.Rows.Count > 0 Then
            For Each row In tablaMAT.Rows
                bodyToSend += vbCrLf & row("numCantidad") & "          " & row("strReferencia") & "          " & row("strDescripcion")
            Next
        End If

        bOKMail = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, "Salida de Material", bodyToSend, Nothing, Nothing, False, False)

        If bOKMail = False Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " + objConfiguracion.struConfiUsuarios.AvisoEmailSalMat, Nothing)
        End If

    End Sub

End Module
