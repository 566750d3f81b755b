' Shows one event's checklist as a row of HTML cards, lets the user toggle each item, and keeps a
' completion gauge. CrearHtmlControl builds one card per checklist definition of nCdTipoEvento and
' sets nCantidadCheck. Colorear paints each card from the event's saved states in CRM_CheckList,
' and CalcularPorcentaje divides the checked rows by nCantidadCheck. nCdTipoEvento and nCdEvento
' must be set first, and CrearHtmlControl must run before CalcularPorcentaje. When OnClick runs
' for a card, it flips that item in the database, stores the new percentage, appends a log row and
' raises EventoItemClick.
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Win.Base
Imports DevExpress.XtraGauges.Win.Gauges.Circular
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors

Public Class ctlCheckList
    ''' <summary>
    ''' Carries no data, so handlers read the public fields. TileBarCheckList_ItemClick fills
    ''' sDescripcion and sId before raising it, while OnClick raises it without changing them.
    ''' </summary>
    Public Event EventoItemClick()
    Public sDescripcion As String
    Public sId As Integer

    ''' <summary>
    ''' nCdTipoEvento picks which items are shown and nCdEvento picks whose states are read and
    ''' written. nCantidadCheck is the number of cards built and is the divisor of the percentage.
    ''' </summary>
    Public nCdTipoEvento As Integer
    Public nCdEvento As Long
    Public nCantidadCheck As Integer

    ''' <summary>
    ''' Each card's DataContext is a one-element list of Etapa, so the HTML template can bind
    ''' Titulo.
    ''' </summary>
    Public Class Etapa
        Property Titulo() As String
    End Class

    Private Sub TileBarCheckList_ItemClick(sender As Object, e As TileItemEventArgs)
        sDescripcion = e.Item.Text
        ' The tile's Tag holds the item id and is converted to Integer on assignment.
        sId = e.Item.Tag
        RaiseEvent EventoItemClick()
    End Sub

    Public Sub CalcularPorcentaje(bActualizarBD As Boolean)
        Dim sSQL As String
        Dim tPosiblesAsignaciones As DataTable
        Dim contador As Integer
        Dim nPorcentaje As Integer

        ' Only rows marked checked for this event are counted, one row per checked item.
        sSQL = "SELECT bIdChecList FROM CRM_CheckList WHERE bIdChecList = 1 AND nIdEvento = " & nCdEvento

        tPosiblesAsignaciones = objFunciones.LlenarDataTable(sSQL)

        If tPosiblesAsignaciones.Rows.Count > 0 Then
            contador = tPosiblesAsignaciones.Rows.Count
            ' The division gives a Double that is rounded into an Integer. For example, 3 checked
            ' of 8 gives 300 / 8 = 37.5, which is stored as 38.
            nPorcentaje = (contador * 100) / nCantidadCheck

            Porcentaje.Text = nPorcentaje & "%"
            arco.Value = nPorcentaje
        Else
            Porcentaje.Text = "0%"
            arco.Value = 0

        End If

        ' When no rows matched, nPorcentaje keeps its default of 0, so 0 is stored.
        If bActualizarBD = True Then
            sSQL = "UPDATE CRM_Eventos  SET nProgresoCL=" & nPorcentaje & " WHERE numID = " & nCdEvento
            objFunciones.ExecuteSql(sSQL)

        End If

    End Sub

    Public Sub CrearHtmlControl()
        Dim Contenido As New HtmlContentControl
        Dim Clientes As New List(Of Etapa)
        Dim sSQL As String
        Dim Fila As DataRow
        Dim Tabla As DataTable

        ' Old cards are cleared first so that repeated calls do not stack duplicates.
        EliminarBarra()

        sSQL = "SELECT nIdCheckList, nIdTipoEvento, sDescriCheckList FROM Eventos_CheckList WHERE nIdTipoEvento=" & nCdTipoEvento
        Tabla = objFunciones.LlenarDataTable(sSQL)
        ' CalcularPorcentaje depends on this count, so this method must have run before it.
        nCantidadCheck = Tabla.Rows.Count

        If Tabla.Rows.Count > 0 Then
            For Each Fila In Tabla.Rows
                ' Each row gets its own control, which replaces the instance created at
                ' declaration.
                Contenido = New HtmlContentControl()
                Contenido.HtmlTemplate.Template = hccTile.HtmlTemplate.Template
                Contenido.HtmlTemplate.Styles = hccTile.HtmlTemplate.Styles
                ' Tag carries the checklist id used in the queries of Colorear and OnClick. Name
                ' carries the description, which OnClick writes as sDescripcionCL and
                ' EliminarBarra uses as the removal key.
                Contenido.Tag = Fila.Item("nIdCheckList")
                Contenido.Name = Fila.Item("sDescriCheckList")

                Clientes = New List(Of Etapa)()
                Clientes.Add(New Etapa() With {.Titulo = Fila.Item("sDescriCheckList")})


                Contenido.DataContext = Clientes

                PanelCabecera.Controls.Add(Contenido)
                Contenido.Width = 160
                ' Left docking plus BringToFront makes each new card dock after the earlier ones,
                ' so cards run left to right in query order.
                Contenido.Dock = DockStyle.Left
                Contenido.BringToFront()

            Next
        End If

    End Sub

    Public Sub Colorear()
        Dim Fila As DataRow
        Dim Tabla As DataTable
        Dim sSQL As String
        Dim Card As Object
        Dim Titulo As Object


        For Each control In PanelCabecera.Controls
            If TypeOf (control) Is HtmlContentControl Then
                Card = control.FindElementById("card")
                ' A card without a "card" element ends the whole loop, and later cards keep their
                ' colours.
                If Card Is Nothing Then
                    Return
                End If

                Titulo = control.FindElementById("Titulo")
                ' Pending UI messages are processed between the per-card queries.
                Application.DoEvents()

                sSQL = "SELECT nIdEvento, nIdChecList, bIdChecList FROM CRM_CheckList WHERE nIdEvento =" & nCdEvento & " AND nIdChecList =" & control.tag
                Tabla = objFunciones.LlenarDataTable(sSQL)


                ' An item with no row has never been toggled and is drawn unchecked. If several
                ' rows exist, the last one decides the colour.
                If Tabla.Rows.Count > 0 Then
                    For Each Fila In Tabla.Rows
                        If Fila.Item("bIdChecList") = True Then
                            Titulo.Style.SetForeColor(Color.White)

                            Card.Style.SetBackgroundColor(Color.LimeGreen)
                        Else
                            Titulo.Style.SetForeColor(Color.Silver)
                            Card.Style.SetBackgroundColor(Color.White)
                        End If
                    Next
                Else
                    Titulo.Style.SetForeColor(Color.Silver)
                    Card.Style.SetBackgroundColor(Color.White)
                End If
            End If
        Next
    End Sub

    Private Sub OnClick(ByVal sender As Object, ByVal args As DxHtmlElementMouseEventArgs)
        Dim sSQL As String
        Dim Fila As DataRow
        Dim Tabla As DataTable
        Dim IdContador As Long
        Dim Check As Integer
        Dim Campos As String
        Dim Valores As String
        Dim Card As Object
        Dim Titulo As Object

        ' Changes need chkEditar checked. Otherwise only a message is shown and nothing is
        ' written.
        If chkEditar.Checked = False Then
            objMsgBoxVoz.Show("Pulse" & Chr(13) & Chr(10) & "'Habilitar Edición'" & Chr(13) & Chr(10) & "para Realizar Modificaciones", False, False, False, "", "")
            Exit Sub
        End If

        Card = sender.FindElementById("card")
        Titulo = sender.FindElementById("Titulo")

        sSQL = "SELECT CRM_CheckList.nIdEvento, CRM_CheckList.nIdChecList, CRM_CheckList.bIdChecList FROM CRM_CheckList LEFT OUTER JOIN
                Eventos_CheckList ON CRM_CheckList.nIdChecList = Eventos_CheckList.nIdCheckList WHERE CRM_CheckList.nIdEvento =" & nCdEvento & " AND CRM_CheckList.nIdChecList =" & sender.tag
        Tabla = objFunciones.LlenarDataTable(sSQL)

        ' If a row exists, the stored flag and the colours are flipped, and Check keeps the new
        ' state for the log row.
        If Tabla.Rows.Count > 0 Then
            For Each Fila In Tabla.Rows
                If Fila.Item("bIdChecList") = True Then
                    objFunciones.ExecuteSql("UPDATE CRM_CheckList SET bIdChecList=0 WHERE nIdChecList=" & Fila.Item("nIdChecList") & " AND nIdEvento=" & nCdEvento)
                    Titulo.Style.SetForeColor(Color.Silver)

                    Card.Style.SetBackgroundColor(Color.White)
                    Check = 0
                Else
                    objFunciones.ExecuteSql("UPDATE CRM_CheckList SET bIdChecList=1 WHERE nIdChecList=" & Fila.Item("nIdChecList") & " AND nIdEvento=" & nCdEvento)
                    Titulo.Style.SetForeColor(Color.White)

                    Card.Style.SetBackgroundColor(Color.LimeGreen)
                    Check = 1
                End If
            Next
        Else
            ' On the first click no row exists yet, so a checked row is inserted with a new id
            ' from objFunciones.Contador.
            Check = 1
            IdContador = objFunciones.Contador("CRM_CheckList", "A")
            Campos = "numID"
            Valores = IdContador
            Campos = Campos & ",nIdEvento"
            Valores = Valores & "," & nCdEvento
            Campos = Campos & ",sDescripcionCL"
            ' Doubling single quotes keeps the name inside one SQL string literal.
            Valores = Valores & ",'" & Replace(sender.name, "'", "''") & "'"
            Campos = Campos & ",nIdChecList"
            Valores = Valores & "," & sender.Tag
            Campos = Campos & ",bIdChecList"
            Valores = Valores & ",1"
            objFunciones.ExecuteSql("INSERT INTO CRM_CheckList (" & Campos & ") VALUES (" & Valores & ")")
            Titulo.Style.SetForeColor(Color.White)

            Card.Style.SetBackgroundColor(Color.LimeGreen)
        End If

        ' The percentage is recomputed after the row change, so it includes this click, and is
        ' saved to CRM_Eventos.
        Call CalcularPorcentaje(True)

        ' Every accepted click appends a log row with the new state, date, time and user.
        IdContador = objFunciones.Contador("CRM_CheckList_Incid", "A")
        Campos = "numID"
        Valores = IdContador
        Campos = Campos & ",numIdEvento"
        Valores = Valores & "," & nCdEvento
        Campos = Campos & ",sDescripcionCL"
        Valores = Valores & ",'" & Replace(sender.name, "'", "''") & "'"
        Campos = Campos & ",nIdCheckList"
        Valores = Valores & "," & sender.Tag
        Campos = Campos & ",bEstado"

        If Check = 0 Then
            Valores = Valores & ",0"

        Else
            Valores = Valores & ",1"
        End If

        Campos = Campos & ",fFecha"
        ' Date and time are stored as text in the fixed formats dd/MM/yyyy and HH:mm:ss.
        Valores = Valores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        Campos = Campos & ",Hora"
        Valores = Valores & ",'" & Format(Now, "HH:mm:ss") & "'"
        Campos = Campos & ",Usuario"
        Valores = Valores & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"
        objFunciones.ExecuteSql("INSERT INTO CRM_CheckList_Incid (" & Campos & ") VALUES (" & Valores & ")")

        ' Raised only after all database writes, so listeners see the updated data.
        RaiseEvent EventoItemClick()

    End Sub


    ''' <summary>
    ''' Removes card controls by name and swallows any exception. While controls remain after a
    ''' pass, it calls itself again until the panel is empty or a pass stops early.
    ''' </summary>
    Private Sub EliminarBarra()
        Try
            If PanelCabecera.Controls.Count = 0 Then Exit Sub
            For Each control In PanelCabecera.Controls
                ' RemoveByKey finds controls by Name, so an unnamed control ends the pass instead.
                If control.Name = "" Then
                    Return
                End If

                If TypeOf (control) Is HtmlContentControl Then
                    PanelCabecera.Controls.RemoveByKey(control.Name)
                    Application.DoEvents()
                End If
            Next

            If PanelCabecera.Controls.Count > 0 Then
                EliminarBarra()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens frmIncidCheckList modally for the current event, passing nCdEvento.
    ''' </summary>
    Private Sub cmdInfo_Click(sender As Object, e As EventArgs) Handles cmdInfo.Click
        Dim frm As New frmIncidCheckList

        frm.nIdEvento = nCdEvento
        frm.ShowDialog()
    End Sub
End Class
