' Builds a horizontal header of CRM stage tiles and controls which tile shows its selection bar.
' CrearHtmlControl reads the CRM table in nPosicion order, clones the hidden designer tile hccTile
' once per stage, fills each clone with the stage name, picture and an event count, colours it and
' docks it into PanelCabecera. SeleccionarTile and ApagaBarra toggle the "Barra" element across
' those tiles, matching on the Tag taken from IdEtapa, and EliminarBarra removes the tiles again.
' chkArchivados must be set before CrearHtmlControl runs, because it decides whether archived or
' active events are counted.
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors

Public Class ctlBarraCrm
    ' Eventos

    Public Event ClickBotonBarraArriba(sender As Object, args As DxHtmlElementMouseEventArgs)
    Public Event ClickBotonBarraAbajo(sender As Object, args As DxHtmlElementMouseEventArgs)
    ''' <summary>
    ''' When True, the counts cover archived events (bolArchivado=1); when False, they cover
    ''' non-archived ones.
    ''' </summary>
    Public chkArchivados As Boolean
    Private htmlControl As New HtmlContentControl()

    Public Sub CrearHtmlControl()

        'hacemos invisible el html que nos hemos creado a Mano en el diseñador
        hccTile.Visible = False

        Dim htmlControl As New HtmlContentControl()
        Dim EtapaList As New List(Of Etapa)
        Dim sSentencia As String = "SELECT * FROM CRM ORDER BY nPosicion"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSentencia)
        If dtDatos.Rows.Count > 0 Then
            Dim foto As Image
            For Each dr As DataRow In dtDatos.Rows
                'Obtenemos la foto de la etapa
                foto = objFunciones.Vinculo("CRM", "imgFoto", "ID", dr("ID"), Funciones.NumTipoDato.CadenaCaracteres, Funciones.NumTipoDato.Imagen, "")


                'Creamos el HTMLCONTENTcONTROL

                htmlControl = New HtmlContentControl()
                ' Each tile must get its own copy of the template, because the code below hides
                ' and colours elements on each tile separately.
                htmlControl.HtmlTemplate.Template = hccTile.HtmlTemplate.Template
                htmlControl.HtmlTemplate.Styles = hccTile.HtmlTemplate.Styles

                ' For IdEtapa 3 this gives Name "htmlControl3" and Tag 3; SeleccionarTile later
                ' finds the tile by that Tag.
                htmlControl.Name = "htmlControl" & dr("IdEtapa")
                htmlControl.Tag = dr("IdEtapa")
                'obtenemos las cantidad de registros para la etapa 
                If chkArchivados = False Then
                    ' SINO CHEQUEANDO EL ARCHIVADOS, SACARÁ LOS MIOS, Y LOS NO ARCHIVADOS.
                    If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
                        ' In multi-user mode the count covers every user's events with a non-zero
                        ' user; otherwise it covers only the current user's.
                        sSentencia = "SELECT COUNT(IdEtapa) AS nReg FROM CRM_Eventos WHERE IdEtapa= " & dr("IdEtapa") & " AND CRM_Eventos.numIdUsuario <> 0 And bolArchivado = 0 GROUP BY IdEtapa "
                    Else
                        sSentencia = "SELECT COUNT(IdEtapa) As nReg FROM CRM_Eventos WHERE IdEtapa=" & dr("IdEtapa") & " AND CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum & " And bolArchivado=0 GROUP BY IdEtapa "
                    End If
                Else
                    ' CHEQUEANDO ARCHIVADOS, SACARÁ LOS MIOS Y LOS ARCHIVADOS.
                    If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
                        sSentencia = "SELECT COUNT(IdEtapa) As nReg " _
                                          & "FROM CRM_Eventos " _
                                          & "WHERE IdEtapa=" & dr("IdEtapa") & " AND CRM_Eventos.numIdUsuario<>0 " _
                                          & "AND bolArchivado=1 GROUP BY IdEtapa "
                    Else
                        sSentencia = "SELECT COUNT(IdEtapa) As nReg " _
                                          & "FROM CRM_Eventos " _
                                          & "WHERE IdEtapa=" & dr("IdEtapa") _
                                          & " AND CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum & " And bolArchivado=1 GROUP BY IdEtapa "
                    End If
                End If
                Dim dtSql As DataTable = objFunciones.LlenarDataTable(sSentencia)
                Dim drSql As DataRow
                Dim CantReg As String = ""
                ' With GROUP BY, a stage with no matching events returns no row, so CantReg stays
                ' an empty string and the tile shows nothing instead of 0.
                If dtSql.Rows.Count > 0 Then
                    drSql = dtSql.Rows(0)
                    CantReg = drSql("nReg")
                End If
                'pasamos los datos
                EtapaList = New List(Of Etapa)
                ' DataContext receives a one-item list, so each tile binds only its own stage.
                EtapaList.Add(New Etapa() With {.NombreEtapa = dr("sNombreEtapa"), .Foto = foto, .CantReg = CantReg})
                htmlControl.DataContext = EtapaList


                'Añadimos el htmlControl al panel
                PanelCabecera.Controls.Add(htmlControl)

                'pintamos cabecera
                Dim elemen As DevExpress.Utils.Html.DxHtmlElement = htmlControl.FindElementById("BarraBajo")
                ' The colour columns hold packed ARGB integers, so &HFF0000FF gives opaque blue.
                elemen.Style.SetBackgroundColor(System.Drawing.Color.FromArgb(dr("nColor1")))
                Dim eleMent As DevExpress.Utils.Html.DxHtmlElement = htmlControl.FindElementById("CantReg")
                eleMent.Style.SetForeColor(System.Drawing.Color.FromArgb(dr("nColorTexto")))
                elemen = htmlControl.FindElementById("card")
                elemen.Style.SetBackgroundColor(System.Drawing.Color.FromArgb(dr("nColor1")))
                elemen = htmlControl.FindElementById("Barra")
                elemen.Hidden = True
                Dim elem As DevExpress.Utils.Html.DxHtmlElement = htmlControl.FindElementById("img")
                elem.Hidden = True
                Dim elem2 As DevExpress.Utils.Html.DxHtmlElement = htmlControl.FindElementById("img2")
                elem2.Hidden = True
                Dim tituloh As DevExpress.Utils.Html.DxHtmlElement = htmlControl.FindElementById("Titulo")
                tituloh.Style.SetForeColor(System.Drawing.Color.FromArgb(dr("nColorTexto")))
                tituloh.Hidden = True
                ' The picture element is shown when text is hidden; otherwise the title is shown.
                ' The template must contain every element id looked up here, or a Nothing element
                ' will throw.
                If dr("bNoMostrarTexto") = True Then
                    elem.Hidden = False
                Else
                    tituloh.Hidden = False
                    elem2.Hidden = True
                End If
                If foto Is Nothing Then
                    elem2.Hidden = True
                End If
                htmlControl.Width = 160
                ' Left-docked controls are laid out in reverse z-order, so bringing each new tile
                ' to the front places it to the right of the earlier ones. The tiles therefore
                ' read left to right in nPosicion order.
                htmlControl.Dock = DockStyle.Left
                htmlControl.BringToFront()
            Next
        End If
    End Sub
    Public Sub ActualizarCantiReg()

    End Sub
    Public Sub SeleccionarTile(ByVal nIdEtapa As Integer)
        ' All bars are hidden first, so at most the tiles matching nIdEtapa show a bar afterwards.
        ApagaBarra()

        For Each ctl In PanelCabecera.Controls
            If TypeOf (ctl) Is HtmlContentControl Then
                ' The match is late-bound, so a Tag that holds a database value is compared with
                ' the integer ID.
                If ctl.tag = nIdEtapa Then
                    Dim eleMent As Object = ctl.FindElementById("Barra")
                    eleMent.Hidden = False
                End If
            End If
        Next
    End Sub

    Public Sub EliminarBarra()
        Try
            If Me.PanelCabecera.Controls.Count = 0 Then
                Exit Sub
            End If
            For Each ctl In Me.PanelCabecera.Controls

                ' Enumeration stops at the first control with an empty name.
                If ctl.Name = "" Then
                    Exit Sub
                End If

                If TypeOf (ctl) Is HtmlContentControl Then
                    ' Removing controls while the collection is being enumerated can skip some
                    ' entries.
                    Me.PanelCabecera.Controls.RemoveByKey(ctl.Name)
                    Application.DoEvents()
                End If
            Next
            ' The method therefore calls itself again while any control is left. Any exception
            ' ends the removal silently.
            If Me.PanelCabecera.Controls.Count > 0 Then
                EliminarBarra()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Holds the values of one stage tile; CrearHtmlControl assigns a one-item list of it as the
    ''' DataContext.
    ''' </summary>
    Public Class Etapa
        Public Property NombreEtapa As String
        Public Property CantReg As String
        Public Property Foto As Image
    End Class
    ''' <summary>
    ''' Relays an element click to ClickBotonBarraArriba, so the containing form can react to it.
    ''' </summary>
    Private Sub OnClickArriba(sender As Object, args As DxHtmlElementMouseEventArgs)
        RaiseEvent ClickBotonBarraArriba(sender, args)
    End Sub

    ''' <summary>
    ''' Relays an element click to ClickBotonBarraAbajo in the same way.
    ''' </summary>
    Private Sub OnClickAbajo(sender As Object, args As DxHtmlElementMouseEventArgs)
        RaiseEvent ClickBotonBarraAbajo(sender, args)
    End Sub

    ''' <summary>
    ''' Hides the "Barra" element on every HtmlContentControl in the panel, so no tile appears
    ''' selected.
    ''' </summary>
    Public Sub ApagaBarra()
        For Each ctl In PanelCabecera.Controls
            If TypeOf (ctl) Is HtmlContentControl Then
                Dim eleMent As Object = ctl.FindElementById("Barra")
                eleMent.Hidden = True
            End If
        Next
    End Sub

End Class
