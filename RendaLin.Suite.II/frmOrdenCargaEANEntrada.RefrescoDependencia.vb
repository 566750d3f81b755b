' Manages the grid of load-order barcode lines for one order, or for all open lines when no order
' is set. RefrescaGrid reloads the rows from OrdenesCargaEAN, joined with article serials and
' client order data, and RowCellStyle colours each cell by its status. Each reload first calls
' CrearDependencia, which registers a one-shot SqlDependency on OrdenesCargaEAN.numDevueltas. When
' that table changes, EventoRecibeDependenciaSQL drops the dependency and posts RefrescaGrid to
' the UI thread, which subscribes again. The Delete key and the automated return both move
' quantities into numDevueltas, so they also trigger this reload chain.
Imports System.Data.SqlClient

Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rules run in order, so a later match overrides an earlier one. A row from another warehouse
    ''' is tinted LemonChiffon, but status columns then repaint over it. For example, numLeidos 3
    ''' with numCantidad 5 paints that cell red, while 5 and 5 paints it green.
    ''' </summary>
    Private Sub GridAlquiladoView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridAlquiladoView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numCdAlmacen")) <> slueAlmaDelegacion.EditValue Then e.Appearance.BackColor = Color.LemonChiffon
        If e.Column.FieldName = "numLeidos" Then
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numLeidos")) = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numCantidad")) Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolAvisoEnvioSat")) = True Then
            If e.Column.FieldName = "bolAvisoEnvioSat" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bAñadido")) = True Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
            End If
        End If

        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) = True Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
            End If
        End If
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolRevision")) = True Then
            If e.Column.FieldName = "bolRevision" Then
                e.Appearance.BackColor = Color.Orange
            End If
        End If

        'Parra poner de color rojo los negativos
        Select Case e.Column.ColumnType
            ' For numeric columns, a zero is hidden by drawing it in its own back colour, and
            ' negatives are drawn in red.
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType = Type.GetType("System.String") Then
                Else
                    ' A DBNull cell value returns here, before the numeric comparisons below.
                    If IsDBNull(e.CellValue) Then Return
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If
                    If e.CellValue < 0 Then
                        ' Under the "Sharpness" skin the back colour is also forced to white.
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Reloads the grid while keeping the user's position. The top row and focused handle are
    ''' captured before rebinding and restored afterwards. BeginUpdate and EndUpdate suppress
    ''' repainting while the DataSource is swapped.
    ''' </summary>
    Private Sub RefrescaGrid()
        ' bNoRefrescarGrid skips exactly one refresh: it is reset here, so the next call reloads
        ' normally.
        If bNoRefrescarGrid = True Then
            bNoRefrescarGrid = False
            Exit Sub
        End If
        Dim Where As String

        ' With an order number, only that order's lines are shown. Without one, the filter keeps
        ' lines that are neither sub-leased nor laser-confirmed.
        If sNumPedido <> "" Then
            Where = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
        Else
            Where = " AND OrdenesCargaEAN.bolSubAlquiler=0 AND OrdenesCargaEAN.bolConfirCantLaser=0 "
        End If
        ProgressPanel1.Visible = True
        Application.DoEvents()
        Dim SQL As String
        Dim TopRow As Integer = GridAlquiladoView.TopRowIndex
        Dim rowHandle As Integer = GridAlquiladoView.FocusedRowHandle

        GridAlquilado.BeginUpdate()
        ' The dependency is created before the query, so a change made while the data is loading
        ' still raises a notification.
        CrearDependencia()
        ' numSalidas>0 hides lines whose whole quantity has already been returned.
        SQL = "SELECT  OrdenesCargaEAN.bolAvisoEnvioSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, PedClientes.strObserva, PedClientes.strNomCliente, Articulos_Ean.strNumSerie FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido WHERE OrdenesCargaEAN.numSalidas>0 " & Where & "  ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"
        dt = objFunciones.LlenarDataTable(SQL)
        GridAlquilado.DataSource = dt
        Application.DoEvents()
        GridAlquiladoView.FocusedRowHandle = rowHandle
        GridAlquiladoView.TopRowIndex = TopRow
        GridAlquilado.EndUpdate()

        GridAlquiladoView.ExpandAllGroups()
        ' FaltanPorleer runs after the new DataTable is bound, so it sees the reloaded rows.
        FaltanPorleer()
        ProgressPanel1.Visible = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Registers the query-notification subscription and keeps it in dep. A SqlDependency fires
    ''' only once, so every RefrescaGrid calls this again to keep watching.
    ''' </summary>
    Public Sub CrearDependencia()

        Dim SQL As String
        SQL = "SELECT dbo.[OrdenesCargaEAN].numDevueltas  FROM dbo.[OrdenesCargaEAN] "
        dep = ExecuteSqlConSqlDependency(SQL)
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
    End Sub

    ''' <summary>
    ''' Notifications arrive off the UI thread. The handler unhooks itself and clears dep so that
    ''' one subscription produces only one refresh, then marshals RefrescaGrid through BeginInvoke.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As SqlNotificationEventArgs)
        If dep Is Nothing Then Exit Sub
        RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = Nothing
        If InvokeRequired Then
            GridAlquilado.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))
        End If
    End Sub


    ''' <summary>
    ''' Replays every grid row through BuscarCodigoBarras, using its EAN and its numSalidas as the
    ''' quantity, once the password matches.
    ''' </summary>
    Private Sub cmdAutoDevol_Click(sender As Object, e As EventArgs) Handles cmdAutoDevol.Click
        Dim sAux As String
        sAux = InputBox("Introduzca Contraseña", "Proceso de devolución automatizado", "", , )
        If sAux <> "<AUTO_RETURN_PASSWORD>" Then
            objMsgBoxVoz.Show("PROCESO CANCELADO")
        Else
            If GridAlquiladoView.RowCount > 10 Then
                objMsgBoxVoz.Show("NO TOQUES NADA HASTA QUE ACABE")
            End If
            ' bNoCargarOrden stays True while the rows are processed and is cleared before one
            ' final CargarOrdenAlquilada and FaltanPorleer.
            bNoCargarOrden = True
            Dim i As Integer
            For i = 0 To GridAlquiladoView.RowCount
                txtCodBarras.Text = CStr(GridAlquiladoView.GetRowCellValue(i, "strEan"))
                txtCantidad.EditValue = GridAlquiladoView.GetRowCellValue(i, "numSalidas")
                ' A row with an empty EAN is skipped.
                If Me.txtCodBarras.Text <> "" Then BuscarCodigoBarras(False)
            Next

            bNoCargarOrden = False
            CargarOrdenAlquilada()
            FaltanPorleer()
        End If

    End Sub

    Private Sub cmdSalir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdSalir.ElementClick
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.txtCantidad.Visible = False
        Me.lblCantidad.Visible = False
        cmdCancel.Visible = False
        lblAvisoRef.Visible = False
        Me.txtCodBarras.Text = ""
        Me.txtCantidad.Text = ""
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Delete moves the focused line's outgoing quantity into returns and stamps the returning
    ''' operator, date and time. For example, numSalidas 4 and numDevueltas 1 become 0 and 5, so the
    ''' line drops out of the numSalidas&gt;0 filter.
    ''' </summary>
    Private Sub GridAlquiladoView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridAlquiladoView.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim sSql As String
            Dim dBorrar As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar este Código de Barras de la Orden de Carga?", , True)
            If dBorrar = vbYes Then
                ' The WHERE clause matches the EAN, reference, order number, numID and warehouse,
                ' which limits the update to the focused line. Single quotes in text values are
                ' doubled.
                sSql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(GridAlquiladoView.GetFocusedRowCellValue("numSalidas")) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(GridAlquiladoView.GetFocusedRowCellValue("numSalidas")) & "), " & " strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "', fecFechaDev='" & Format(Now(), "dd/MM/yyyy") & "', HoraDev='" & Format(Now(), "HH:mm") & "' WHERE strEan='" & Replace(objFunciones.QuitarNulo(GridAlquiladoView.GetFocusedRowCellValue("strEan")), "'", "''") & "' AND  strReferencia='" & Replace(objFunciones.QuitarNulo(GridAlquiladoView.GetFocusedRowCellValue("strReferencia")), "'", "''") & "' AND strNumPedido='" & Replace(objFunciones.QuitarNulo(GridAlquiladoView.GetFocusedRowCellValue("strNumPedido")), "'", "''") & "' AND numID=" & GridAlquiladoView.GetFocusedRowCellValue("numID") & " AND numCdAlmacen=" & GridAlquiladoView.GetFocusedRowCellValue("numCdAlmacen")
                objFunciones.ExecuteSql(sSql)
                CargarOrdenAlquilada()
                txtCodBarras.Focus()
            End If
        End If
    End Sub

    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        Dim dImprimirAlbaran As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Imprimir el Albarán?", , True)
        Dim sNumAlbaran As String
        If dImprimirAlbaran = vbYes Then
            ' The delivery note number is looked up from ConAlbClientes by the current order
            ' number. The client code is then read from AlbClientes using that note before the
            ' preview opens.
            sNumAlbaran = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", sNumPedido, Funciones.NumTipoDato.CadenaCar, Funciones.NumTipoDato.CadenaCar)
            Dim numCdCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.CadenaCar, Funciones.NumTipoDato.Anchocar)
            objInformes.VistaPrevia("AlbClientes", sNumAlbaran, numCdCliente, "strNumAlbaran", True)
        End If
    End Sub


    ''' <summary>
    ''' When bAvisarControlAvisos is set, closing the form records an "EDITAR" control entry for the
    ''' delivery note shown in lblNumAlbaran.
    ''' </summary>
    Private Sub frmOrdenCargaEANEntrada_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If bAvisarControlAvisos = True Then
            InsertarLineaControlAlquiler(Me.lblNumAlbaran.Text, "Albarán Venta", objFunciones.Usuario, "EDITAR")
        End If
    End Sub

    Public Class cEventos

        Public Property sLugar As String

    End Class



End Class
