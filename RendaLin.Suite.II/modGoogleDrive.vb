' Actualiza en Google Calendar y Google Drive lo que cambia al guardar un documento de venta ligado a un evento.
Imports System.IO

Module modGoogleDrive

    ' Vuelve a escribir la cita del evento: borra la que tenía (strIdEventoCalendario) y la crea con los datos
    ' de ahora, como al cambiar de etapa en el CRM. La cita toma el cliente del propio evento.
    Public Sub ActualizarEventoCalendarioGoogle(sNombreCliente As String, nIdEvento As Long)
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = False Then Exit Sub
        Dim sIdCita As String = objFunciones.QuitarNulo(objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Texto, ""))
        If sIdCita <> "" Then
            Dim sCalendario As String
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento Then
                sCalendario = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Numero, ""), NumTipoDato.Numero, NumTipoDato.Texto, "")
            Else
                sCalendario = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", nIdEvento, NumTipoDato.Numero, NumTipoDato.Numero, ""), NumTipoDato.Numero, NumTipoDato.Texto, "")
            End If
            EliminarEventoGoogle(sCalendario, sIdCita)
        End If
        CrearEventoGoogle(nIdEvento)
    End Sub

    ' Vuelve a subir el PDF del documento ("<número> - <tipo>.pdf", con el formato de impresión del cliente) a la
    ' carpeta del evento, en lugar del que ya había con ese nombre.
    Public Sub ActualizarDocumentoGoogleDrive(nIdEvento As Long, sNumDoc As String, sIdCarpeta As String, nCdCliente As Long, sTipoDoc As String, sTabla As String)
        Dim sCampoFormato As String, sCampoDoc As String, sGrupo As String
        Select Case sTabla
            Case "PreClientes" : sCampoFormato = "strFormatoPresu" : sCampoDoc = "strNumPresupuesto" : sGrupo = "Presupuesto de Ventas"
            Case "PedClientes" : sCampoFormato = "strFormatoPedi" : sCampoDoc = "strNumPedido" : sGrupo = "Pedido de Ventas"
            Case "AlbClientes" : sCampoFormato = "strFormatoAlba" : sCampoDoc = "strNumAlbaran" : sGrupo = "Albarán de Ventas"
            Case Else : sCampoFormato = "strFormatoFactu" : sCampoDoc = "strNumFactura" : sGrupo = "Factura de Ventas"
        End Select
        Dim sFormato As String = objFunciones.QuitarNulo(objFunciones.Vinculo("Clientes", sCampoFormato, "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Texto, ""))
        If sFormato = "" Then Exit Sub
        If objGoogleDrive.service Is Nothing Then objGoogleDrive.ConectarGoogleDrive()
        If objGoogleDrive.service Is Nothing Then Exit Sub

        Dim sNombre As String = sNumDoc & " - " & sTipoDoc & ".pdf"
        Dim sRuta As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & sNombre
        Try
            Using fs As New FileStream(sRuta, FileMode.Create)
                objInformes.DameRpt(sFormato, sGrupo, " WHERE " & sTabla & "." & sCampoDoc & "='" & Replace(sNumDoc, "'", "''") & "'", True).ExportToPdf(fs)
            End Using
            Dim lista = objGoogleDrive.service.Files.List()
            lista.Q = "'" & sIdCarpeta.Replace("\", "\\").Replace("'", "\'") & "' in parents and trashed = false"
            For Each fich In lista.Execute().Files.Where(Function(f) f.Name = sNombre).ToList()
                objGoogleDrive.service.Files.Delete(fich.Id).Execute()
            Next
            Using fs As New FileStream(sRuta, FileMode.Open, FileAccess.Read)
                objGoogleDrive.service.Files.Create(New Google.Apis.Drive.v3.Data.File With {.Name = sNombre, .Parents = New List(Of String) From {sIdCarpeta}}, fs, "application/pdf").Execute()
            End Using
        Catch ex As Exception
            objMsgBoxVoz.Show("Problemas al Actualizar en Google Drive el Documento Nº: " & sNumDoc, False, False, False, "", "")
        End Try
    End Sub

End Module
