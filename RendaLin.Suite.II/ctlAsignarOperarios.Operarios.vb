' Builds and paints a weekly attendance board of operators. CargarOperarios runs one query for the
' operators that match the technician and type filters. It then runs one query per operator for
' the appointments between FechaIni and FechaFin and turns each appointment's weekday into a
' per-day code and calendar id. Each operator becomes one cOperarios in the shared Operarios list,
' which is bound to TileOperarios. OnTileViewOperariosItemCustomize colours each day cell from
' those codes. The day click handlers open the appointment through Muestracita, call
' CargarOperarios again and then refocus the same operator's tile. FechaIni, FechaFin,
' slueTecnicos and cboTipo must be set before a load.
Imports DevExpress.Utils.Html
Imports Funciones

Partial Public Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Operarios"

    ''' <summary>
    ''' Rebuilds Operarios from the database, adding one cOperarios per operator row in strNombre
    ''' order. An operator with appointments takes the values from the appointment branch and one
    ''' without takes them from the operator row, so the board has exactly one tile per operator
    ''' returned by the first query.
    ''' </summary>
    Public Sub CargarOperarios()
        ' Attendance code for each weekday of the operator being processed. Integer defaults to 0,
        ' which marks a day with no appointment.
        Dim numLunes As Integer, numMartes As Integer, numMiercoles As Integer, numJueves As Integer, numViernes As Integer, numSabado As Integer, numDomingo As Integer
        ' Calendar id of the appointment placed on each weekday. 0 means there is none, and a
        ' click then opens a new appointment.
        Dim numIdLunes As Long, numIdMartes As Long, numIdMiercoles As Long, numIdJueves As Long, numIdViernes As Long, numIdSabado As Long, numIdDomingo As Long
        Dim strSQL As String, n2 As String, dInicio As Date, dFin As Date

        Dim DiseñoGrid As DiseñoGrid

        ' The grid is unbound while the list is rebuilt. Reassigning the same instance below
        ' rebinds it and shows the new rows.
        TileOperarios.DataSource = Nothing
        ' Operarios is not created here, so it must exist before the first call.
        Operarios.Clear()

        ' The seven column dates all derive from FechaIni. For example, if FechaIni is a Monday,
        ' dDomingo is the following Sunday. dDiaL is FechaIni itself, but appointments are placed
        ' by their own weekday name, so a clicked column's date matches its weekday only when
        ' FechaIni falls on a Monday.
        dInicio = FechaIni
        Dim dMartes As Date = FechaIni.AddDays(1)
        Dim dMiercoles As Date = FechaIni.AddDays(2)
        Dim dJueves As Date = FechaIni.AddDays(3)
        Dim dViernes As Date = FechaIni.AddDays(4)
        Dim dSabado As Date = FechaIni.AddDays(5)
        Dim dDomingo As Date = FechaIni.AddDays(6)

        Dim Where As String
        ' The test uses the editor's Text but the SQL uses its EditValue. An EditValue of 5 gives
        ' " WHERE Operarios.numCdTecnico=5 ".
        If slueTecnicos.Text <> "" Then
            Where = " WHERE Operarios.numCdTecnico=" & slueTecnicos.EditValue & " "
        Else
            ' When no technician is chosen, operators whose numCdTecnico is 0 or null are
            ' excluded, even though the join is LEFT OUTER.
            Where = " WHERE Operarios.numCdTecnico>0 "
        End If

        Dim Filtro As String
        Select Case cboTipo.Text
            Case "TODOS"
                Filtro = ""
            Case "Activo"
                Filtro = " AND Operarios.bolActivo=1 "
            Case "Autónomo"
                Filtro = " AND Operarios.bolAutonomo=1 "
            Case "Freelance"
                Filtro = " AND Operarios.bolFreelance=1 "
            Case "En Plantilla"
                Filtro = " AND Operarios.bolEnPlantilla=1 "
        End Select

        ' The row order set by ORDER BY strNombre becomes the tile order. The selected columns are
        ' numCodigo, strNombre, strApellidos and the technician description used by the
        ' no-appointment branch.
        strSQL = "SELECT Operarios.numCodigo, Operarios.strNombre, Operarios.strApellidos, Operarios.numPrecioDia, Tecnicos.strDescripcion " _
               & "FROM Operarios LEFT OUTER JOIN Tecnicos ON Operarios.numCdTecnico = Tecnicos.numCdTecnico " _
               & Where _
               & Filtro _
               & " ORDER BY Operarios.strNombre"
        Dim TablaOperarios As DataTable = objFunciones.LlenarDataTable(strSQL)
        ' With no operators the list stays empty and the grid is bound to an empty list.
        If TablaOperarios.Rows.Count > 0 Then
            Dim RowOperario As DataRow
            RowOperario = TablaOperarios.Rows(0)
            For Each RowOperario In TablaOperarios.Rows

                ' The RIGHT OUTER joins keep an appointment even without a matching operator or
                ' technician. In that case sTecnico is null, hence QuitarNulo below.
                strSQL = "SELECT CalendarioGeneral.numId, CalendarioGeneral.fFechaIni, CalendarioGeneral.fFechaFin, CalendarioGeneral.numCdOperario, CalendarioGeneral.strTitulo, " & vbCrLf _
                       & "                         CalendarioGeneral.strDescripcion, CalendarioGeneral.bTodoDiaCalendario, CalendarioGeneral.sTipoCita, CalendarioGeneral.nColor, CalendarioGeneral.nColorF, CalendarioGeneral.nIdDocumento, CalendarioGeneral.numCdAsistencia, Tecnicos.strDescripcion AS sTecnico FROM Tecnicos RIGHT OUTER JOIN" & vbCrLf _
                       & "                         Operarios ON Tecnicos.numCdTecnico = Operarios.numCdTecnico RIGHT OUTER JOIN CalendarioGeneral ON Operarios.numCodigo = CalendarioGeneral.numCdOperario " _
                       & "WHERE numCdOperario =" & RowOperario("numCodigo") _
                       & " AND fFechaIni >= '" & Format(FechaIni, "dd/MM/yyyy") & "' AND fFechaFin <= '" & Format(FechaFin, "dd/MM/yyyy") & "' " _
                       & "ORDER BY fFechaIni"
                ' Dates go into the SQL as day-first strings with no time part, so the server must
                ' read dd/MM/yyyy. An appointment is returned only when it both starts on or after
                ' FechaIni and ends on or before FechaFin. One that crosses either edge of the
                ' range is left off the board.
                Dim TablaCitas As DataTable = objFunciones.LlenarDataTable(strSQL)
                ' The two branches differ in where the tile's text comes from. Here the name is
                ' looked up from the appointment's operator code; in the Else branch it comes
                ' straight from the operator row.
                If TablaCitas.Rows.Count > 0 Then
                    Dim RowCita As DataRow
                    For Each RowCita In TablaCitas.Rows
                        ' Only the start date decides the weekday. An appointment spanning several
                        ' days therefore colours just the day it starts.
                        Dim dInicial As Date = RowCita("fFechaIni")
                        ' The match is on Spanish weekday names, so the current culture must
                        ' produce them ("lunes" … "domingo"). Under any other culture no case
                        ' matches and every day of every operator stays 0.
                        Dim dFecha As String = dInicial.ToString("dddd")
                        Select Case dFecha
                            Case "lunes"
                                ' Rows come ordered by fFechaIni, so if a day has several
                                ' appointments the last one wins, for both the id and the
                                ' attendance code.
                                numIdLunes = RowCita("numId")
                                ' Any positive numCdAsistencia is stored unchanged as the day's
                                ' code. The painter later uses it as the nCd key into Asistencias.
                                If RowCita("numCdAsistencia") > 0 Then
                                    numLunes = RowCita("numCdAsistencia")
                                Else
                                    ' 100 marks a booked day with no attendance type
                                    ' (numCdAsistencia 0 or less). The tile painter shows 100 in
                                    ' gold and black instead of looking it up in Asistencias, so
                                    ' 100 cannot serve as a real attendance code.
                                    numLunes = 100
                                End If
                            ' Same pattern as Monday. The id and the code both come from the last
                            ' Tuesday appointment in fFechaIni order.
                            Case "martes"
                                numIdMartes = RowCita("numId")
                                If RowCita("numCdAsistencia") > 0 Then
                                    numMartes = RowCita("numCdAsistencia")
                                Else
                                    numMartes = 100
                                End If
                            ' The case text includes the accent. "miércoles" must match the
                            ' culture's output exactly, or Wednesday appointments are ignored.
                            Case "miércoles"
                                numIdMiercoles = RowCita("numId")
                                If RowCita("numCdAsistencia") > 0 Then
                                    numMiercoles = RowCita("numCdAsistencia")
                                Else
                                    numMiercoles = 100
                                End If
                            Case "jueves"
                                numIdJueves = RowCita("numId")
                                If RowCita("numCdAsistencia") > 0 Then
                                    numJueves = RowCita("numCdAsistencia")
                                Else
                                    numJueves = 100
                                End If
                            Case "viernes"
                                numIdViernes = RowCita("numId")
                                If RowCita("numCdAsistencia") > 0 Then
                                    numViernes = RowCita("numCdAsistencia")
                                Else
                                    numViernes = 100
                                End If
                            ' "sábado" also carries an accent, and the same exact-match rule
                            ' applies as for Wednesday.
                            Case "sábado"
                                numIdSabado = RowCita("numId")
                                If RowCita("numCdAsistencia") > 0 Then
                                    numSabado = RowCita("numCdAsistencia")
                                Else
                                    numSabado = 100
                                End If
                            Case "domingo"
                                numIdDomingo = RowCita("numId")
                                If RowCita("numCdAsistencia") > 0 Then
                                    numDomingo = RowCita("numCdAsistencia")
                                Else
                                    numDomingo = 100
                                End If
                        End Select
                    Next
                    ' RowCita here is the last appointment row. Every row has the same
                    ' numCdOperario because of the WHERE clause, so any row gives the operator's
                    ' name.
                    n2 = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", RowCita("numCdOperario"), 0, 1, "")
                    ' The displayed name is strNombre and strApellidos from two separate Vinculo
                    ' lookups, joined by a single space. It is then passed through
                    ' AsignarLongitudCadena with a length of 33, as the Else branch also does.
                    n2 = n2 & " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", RowCita("numCdOperario"), 0, 1, "")
                    ' numCdAsistencia on the tile is the last appointment's code, not a summary of
                    ' the week. strDescripcion is the technician joined through the appointment
                    ' query, not through the operator query.
                    Operarios.Add(New cOperarios With {.numCdOperario = objFunciones.QuitarNulo(RowCita("numCdOperario")),
                                                        .strTitulo = objFunciones.AsignarLongitudCadena(n2, 33, False, True),
                                                        .strDescripcion = objFunciones.QuitarNulo(RowCita("sTecnico")),
                                                         .numCdAsistencia = objFunciones.QuitarNuloN(RowCita("numCdAsistencia")),
                                                         .Lunes = numLunes,
                                                         .Martes = numMartes,
                                                         .Miercoles = numMiercoles,
                                                         .Jueves = numJueves,
                                                         .Viernes = numViernes,
                                                         .Sabado = numSabado,
                                                         .Domingo = numDomingo,
                                                         .IdCalendarioL = numIdLunes,
                                                         .IdCalendarioM = numIdMartes,
                                                         .IdCalendarioX = numIdMiercoles,
                                                         .IdCalendarioJ = numIdJueves,
                                                         .IdCalendarioV = numIdViernes,
                                                         .IdCalendarioS = numIdSabado,
                                                         .IdCalendarioD = numIdDomingo,
                                                         .dDiaL = dInicio,
                                                         .dDiaM = dMartes,
                                                         .dDiaX = dMiercoles,
                                                         .dDiaJ = dJueves,
                                                         .dDiaV = dViernes,
                                                         .dDiaS = dSabado,
                                                         .dDiaD = dDomingo})
                Else
                    ' Operator with no appointment in the range: all day codes and ids are 0 after
                    ' the reset. The cells then go through the Asistencias lookup with code 0, and
                    ' clicking opens Muestracita with id 0.
                    Operarios.Add(New cOperarios With {.numCdOperario = objFunciones.QuitarNulo(RowOperario("numCodigo")),
                                                        .strTitulo = objFunciones.AsignarLongitudCadena(RowOperario("strNombre") & " " & objFunciones.QuitarNulo(RowOperario("strApellidos")), 33, False, True),
                                                        .strDescripcion = objFunciones.QuitarNulo(RowOperario("strDescripcion")),
                                                         .numCdAsistencia = 0,
                                                         .Lunes = numLunes,
                                                         .Martes = numMartes,
                                                         .Miercoles = numMiercoles,
                                                         .Jueves = numJueves,
                                                         .Viernes = numViernes,
                                                         .Sabado = numSabado,
                                                         .Domingo = numDomingo,
                                                         .IdCalendarioL = numIdLunes,
                                                         .IdCalendarioM = numIdMartes,
                                                         .IdCalendarioX = numIdMiercoles,
                                                         .IdCalendarioJ = numIdJueves,
                                                         .IdCalendarioV = numIdViernes,
                                                         .IdCalendarioS = numIdSabado,
                                                         .IdCalendarioD = numIdDomingo,
                                                         .dDiaL = dInicio,
                                                         .dDiaM = dMartes,
                                                         .dDiaX = dMiercoles,
                                                         .dDiaJ = dJueves,
                                                         .dDiaV = dViernes,
                                                         .dDiaS = dSabado,
                                                         .dDiaD = dDomingo})
                End If
                ' Per-operator accumulators. Without this reset, days booked for one operator
                ' would show on the next operator who has no appointment that day.
                numLunes = Nothing
                numMartes = Nothing
                numMiercoles = Nothing
                numJueves = Nothing
                numViernes = Nothing
                numSabado = Nothing
                numDomingo = Nothing
                ' Assigning Nothing to a Long sets it to 0, so the ids return to the "no
                ' appointment" value, just as the Integer codes do.
                numIdLunes = Nothing
                numIdMartes = Nothing
                numIdMiercoles = Nothing
                numIdJueves = Nothing
                numIdViernes = Nothing
                numIdSabado = Nothing
                numIdDomingo = Nothing
                ' The dates are recomputed from FechaIni. Nothing in the loop changes them, so
                ' every operator receives the same seven dates.
                dInicio = FechaIni
                dMartes = FechaIni.AddDays(1)
                dMiercoles = FechaIni.AddDays(2)
                dJueves = FechaIni.AddDays(3)
                dViernes = FechaIni.AddDays(4)
                dSabado = FechaIni.AddDays(5)
                dDomingo = FechaIni.AddDays(6)
            Next
        End If

        ' The orientation is set again on each load, before the rebind, so the new rows are laid
        ' out horizontally.
        TileViewOperarios.OptionsTiles.Orientation = Orientation.Horizontal
        ' The same list instance is bound again after being set to Nothing at the start. That
        ' unbind and rebind pair is what makes the grid show the rebuilt rows.
        TileOperarios.DataSource = Operarios


    End Sub
    ''' <summary>
    ''' Paints each weekday cell of a tile. The HTML template must contain elements with ids idL,
    ''' idM, idX, idJ, idV, idS and idD.
    ''' </summary>
    Private Sub OnTileViewOperariosItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)
        ' The ?. operator yields Nothing when the tile has no HTML element. The style calls below
        ' use every element without a check, so this handler relies on an HTML template with all
        ' seven ids.
        Dim elementLunes As DxHtmlElement = e.HtmlElement?.FindElementById("idL")
        Dim elementMartes As DxHtmlElement = e.HtmlElement?.FindElementById("idM")
        Dim elementMiercoles As DxHtmlElement = e.HtmlElement?.FindElementById("idX")
        Dim elementJueves As DxHtmlElement = e.HtmlElement?.FindElementById("idJ")
        Dim elementViernes As DxHtmlElement = e.HtmlElement?.FindElementById("idV")
        Dim elementSabado As DxHtmlElement = e.HtmlElement?.FindElementById("idS")
        Dim elementDomingo As DxHtmlElement = e.HtmlElement?.FindElementById("idD")

        Dim Nr As Integer, Naf As Integer
        ' The row comes from the view that raised the event. TryCast to cOperarios assumes the
        ' view is bound to the Operarios list built by CargarOperarios.
        Dim tileView As DevExpress.XtraGrid.Views.Tile.TileView = TryCast(sender, DevExpress.XtraGrid.Views.Tile.TileView)
        Dim Row As cOperarios = TryCast(tileView.GetRow(e.RowHandle), cOperarios)
        ' Each day follows the same rule. Code 100 gives fixed Gold and Black colours. Any other
        ' code, 0 included, is looked up in Asistencias by nCd, and the stored integer is
        ' converted with Color.FromArgb. For example, a stored nColor of -16711936 is 0xFF00FF00,
        ' which is opaque green.
        If Row.Lunes = 100 Then
            elementLunes.Style.SetBackgroundColor("@Gold")
            elementLunes.Style.SetForeColor("@Black")
        Else
            ' Colours are stored as ARGB integers in Asistencias.nColor (background) and nColorF
            ' (text). This costs two lookups per day, fourteen per tile, each time the tile is
            ' customized.
            Nr = objFunciones.Vinculo("Asistencias", "nColor", "nCd", Row.Lunes, 0, 0, "")
            ' Naf holds the text colour. It is read from nColorF with the same nCd key as the
            ' background.
            Naf = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", Row.Lunes, 0, 0, "")
            elementLunes.Style.SetBackgroundColor(Color.FromArgb(Nr))
            elementLunes.Style.SetForeColor(Color.FromArgb(Naf))
        End If
        If Row.Martes = 100 Then
            elementMartes.Style.SetBackgroundColor("@Gold")
            elementMartes.Style.SetForeColor("@Black")
        Else
            ' Same lookups as the other days, but inline without Nr and Naf. The colours come out
            ' the same.
            elementMartes.Style.SetBackgroundColor((Color.FromArgb(objFunciones.Vinculo("Asistencias", "nColor", "nCd", Row.Martes, 0, 0, ""))))
            elementMartes.Style.SetForeColor(Color.FromArgb(objFunciones.Vinculo("Asistencias", "nColorF", "nCd", Row.Martes, 0, 0, "")))
        End If
        If Row.Miercoles = 100 Then
            elementMiercoles.Style.SetBackgroundColor("@Gold")
            elementMiercoles.Style.SetForeColor("@Black")
        Else
            Nr = objFunciones.Vinculo("Asistencias", "nColor", "nCd", Row.Miercoles, 0, 0, "")
            Naf = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", Row.Miercoles, 0, 0, "")
            elementMiercoles.Style.SetBackgroundColor(Color.FromArgb(Nr))
            elementMiercoles.Style.SetForeColor(Color.FromArgb(Naf))
        End If
        If Row.Jueves = 100 Then
            elementJueves.Style.SetBackgroundColor("@Gold")
            elementJueves.Style.SetForeColor("@Black")
        Else
            Nr = objFunciones.Vinculo("Asistencias", "nColor", "nCd", Row.Jueves, 0, 0, "")
            Naf = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", Row.Jueves, 0, 0, "")
            elementJueves.Style.SetBackgroundColor(Color.FromArgb(Nr))
            elementJueves.Style.SetForeColor(Color.FromArgb(Naf))
        End If
        If Row.Viernes = 100 Then
            elementViernes.Style.SetBackgroundColor("@Gold")
            elementViernes.Style.SetForeColor("@Black")
        Else
            Nr = objFunciones.Vinculo("Asistencias", "nColor", "nCd", Row.Viernes, 0, 0, "")
            Naf = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", Row.Viernes, 0, 0, "")
            elementViernes.Style.SetBackgroundColor(Color.FromArgb(Nr))
            elementViernes.Style.SetForeColor(Color.FromArgb(Naf))
        End If
        If Row.Sabado = 100 Then
            elementSabado.Style.SetBackgroundColor("@Gold")
            elementSabado.Style.SetForeColor("@Black")
        Else
            Nr = objFunciones.Vinculo("Asistencias", "nColor", "nCd", Row.Sabado, 0, 0, "")
            Naf = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", Row.Sabado, 0, 0, "")
            elementSabado.Style.SetBackgroundColor(Color.FromArgb(Nr))
            elementSabado.Style.SetForeColor(Color.FromArgb(Naf))
        End If
        If Row.Domingo = 100 Then
            elementDomingo.Style.SetBackgroundColor("@Gold")
            elementDomingo.Style.SetForeColor("@Black")
        Else
            Nr = objFunciones.Vinculo("Asistencias", "nColor", "nCd", Row.Domingo, 0, 0, "")
            Naf = objFunciones.Vinculo("Asistencias", "nColorF", "nCd", Row.Domingo, 0, 0, "")
            elementDomingo.Style.SetBackgroundColor(Color.FromArgb(Nr))
            elementDomingo.Style.SetForeColor(Color.FromArgb(Naf))
        End If

    End Sub

    ''' <summary>
    ''' Clicking a day opens that day's appointment, or a new one when the id is 0, with the same
    ''' date as start and end. The list is then reloaded so the cell colour reflects the change.
    ''' </summary>
    Private Sub OnLunes(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        ' Muestracita receives the day's calendar id, the operator and that day's date as both
        ' start and end. The reload runs only after Muestracita returns, so the board shows
        ' whatever it saved.
        Dim Row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(Row.IdCalendarioL, Row.numCdOperario, Row.dDiaL, Row.dDiaL)
        CargarOperarios()
        ' Row belongs to the list from before the reload, so only its numCdOperario is used. The
        ' search matches the display text of the numCdOperario column, which the view must have,
        ' starting from row 0.
        Dim n As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), Row.numCdOperario)
        ' MoveBy moves the focus by n rows from the currently focused row. The handle found by
        ' LocateByDisplayText therefore lands on the operator's tile when the focus sits on the
        ' first row after the rebind.
        TileViewOperarios.MoveBy(n)
    End Sub
    ''' <summary>
    ''' Tuesday handler. It follows OnLunes step for step with IdCalendarioM and dDiaM, so any
    ''' change to one handler has to be repeated in all seven.
    ''' </summary>
    Private Sub OnMartes(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim Row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(Row.IdCalendarioM, Row.numCdOperario, Row.dDiaM, Row.dDiaM)
        CargarOperarios()
        Dim n As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), Row.numCdOperario)
        TileViewOperarios.MoveBy(n)
    End Sub
    ''' <summary>
    ''' Wednesday handler. The X suffix pairs with the Wednesday fields, as in IdCalendarioX and
    ''' dDiaX, which match the idX element.
    ''' </summary>
    Private Sub OnMiercoles(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim Row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(Row.IdCalendarioX, Row.numCdOperario, Row.dDiaX, Row.dDiaX)
        CargarOperarios()
        Dim n As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), Row.numCdOperario)
        TileViewOperarios.MoveBy(n)
    End Sub
    ''' <summary>
    ''' Thursday handler. It uses IdCalendarioJ and dDiaJ, and reloads the board and refocuses the
    ''' operator as OnLunes does.
    ''' </summary>
    Private Sub OnJueves(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim Row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(Row.IdCalendarioJ, Row.numCdOperario, Row.dDiaJ, Row.dDiaJ)
        CargarOperarios()
        Dim n As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), Row.numCdOperario)
        TileViewOperarios.MoveBy(n)
    End Sub
    ''' <summary>
    ''' Friday handler. It uses IdCalendarioV and dDiaV, so an id of 0 opens a new appointment on
    ''' that Friday's date.
    ''' </summary>
    Private Sub OnViernes(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim Row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(Row.IdCalendarioV, Row.numCdOperario, Row.dDiaV, Row.dDiaV)
        CargarOperarios()
        Dim n As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), Row.numCdOperario)
        TileViewOperarios.MoveBy(n)
    End Sub
    ''' <summary>
    ''' Saturday handler. It uses IdCalendarioS and dDiaS, which pair with the idS element painted
    ''' by the customize handler.
    ''' </summary>
    Private Sub OnSabado(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim Row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(Row.IdCalendarioS, Row.numCdOperario, Row.dDiaS, Row.dDiaS)
        CargarOperarios()
        Dim n As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), Row.numCdOperario)
        TileViewOperarios.MoveBy(n)
    End Sub
    ''' <summary>
    ''' Sunday handler. It uses IdCalendarioD and dDiaD, which is FechaIni plus six days.
    ''' </summary>
    Private Sub OnDomingo(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewHtmlElementMouseEventArgs)
        Dim Row As cOperarios = TryCast(e.Row, cOperarios)
        Muestracita(Row.IdCalendarioD, Row.numCdOperario, Row.dDiaD, Row.dDiaD)
        CargarOperarios()
        Dim n As Long = TileViewOperarios.LocateByDisplayText(0, TileViewOperarios.Columns("numCdOperario"), Row.numCdOperario)
        TileViewOperarios.MoveBy(n)
    End Sub
#End Region
End Class
