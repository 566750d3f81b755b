' A search-grid user control that shows query results in grdBuscarView and, while grid editing is
' on, writes each edited cell straight back to the database table in sTabla, using the key column
' in sCampoCodigo. CellValueChanging saves the old display text before CellValueChanged logs the
' change, builds and runs the UPDATE, and records the cell in modifiedCells. RowCellStyle then
' paints every recorded cell green. When editing is off, a double-click or Enter stores the
' focused row's first-column value in the shared sItemBuscarKeyDown and raises an event for the
' host form. Toolbar buttons raise more events or load repair-order lists into the grid. sTabla,
' sCampoCodigo, bTexto and sTipoDocumento feed every write and log entry, so set them before cells
' are edited.
Imports System.IO
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class ctlBusquedas
    ''' <summary>
    ''' Table and key column named in every UPDATE, Vinculo call and log entry built by
    ''' CellValueChanged.
    ''' </summary>
    Public sCampoCodigo, sTabla As String
    ''' <summary>
    ''' When True the key is treated as text: it is quoted in the WHERE clause and passed to Vinculo
    ''' as Texto rather than Decimal.
    ''' </summary>
    Public bTexto As Boolean
    ''' <summary>
    ''' Document type, upper-cased before it is passed to IncidenciaDirecta as the log category.
    ''' </summary>
    Public sTipoDocumento As String

    ''' <summary>
    ''' Display text of the cell before the edit, captured in CellValueChanging and used as the
    ''' "from" value in the change log.
    ''' </summary>
    Private sAntiguoValor As String
    ''' <summary>
    ''' When True, the next CellValueChanged resets it and returns without writing, so exactly one
    ''' change is skipped.
    ''' </summary>
    Private bCanceloCambio As Boolean = False
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid

    Private Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer

    ''' <summary>
    ''' Stores each GridCell with the data-source row index in place of a row handle, so highlights
    ''' follow the data when the grid is sorted or filtered. CellExists keeps entries unique.
    ''' </summary>
    Private modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)
    Private Sub ctlBusquedas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Attach the shared grid-event helper and the multiple-selection helper to the view once
        ' the control loads.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdBuscarView, False)

        SeleccionMultiple = New Funciones.clsSeleccionMultipleGrid(grdBuscarView)
    End Sub

    ''' <summary>
    ''' Persists one edited cell. It refreshes the link through Vinculo for unbound columns, logs
    ''' old and new text, then writes an UPDATE shaped by the column's .NET type. Image cells are
    ''' saved separately and never reach the UPDATE.
    ''' </summary>
    Private Sub grdBuscarView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdBuscarView.CellValueChanged
        Dim sSql As String
        Dim sVinculo As Object
        Dim sCaracter As String = ""
        Dim sAccesorio As String
        Dim oTipoCampo As Type
        Dim imagen As Image = Nothing
        Dim stream As MemoryStream = Nothing

        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        ' Vinculo gets the key type (Texto when bTexto, else Decimal) and a value type from the
        ' column kind: Object→Texto, Decimal/Integer/Boolean→Decimal, DateTime→Fecha. imgFoto and
        ' bound columns match no Vinculo call.
        Select Case e.Column.UnboundType
            Case UnboundColumnType.Object
                If bTexto Then
                    sVinculo = objFunciones.Vinculo(sTabla, e.Column.FieldName, sCampoCodigo, grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                Else
                    sVinculo = objFunciones.Vinculo(sTabla, e.Column.FieldName, sCampoCodigo, grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), Funciones.NumTipoDato.Decimal, Funciones.NumTipoDato.Texto, "")
                End If
            Case UnboundColumnType.Decimal, UnboundColumnType.Integer, UnboundColumnType.Boolean
                If e.Column.FieldName <> "imgFoto" Then
                    If bTexto Then
                        sVinculo = objFunciones.Vinculo(sTabla, e.Column.FieldName, sCampoCodigo, grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Decimal, "")
                    Else
                        sVinculo = objFunciones.Vinculo(sTabla, e.Column.FieldName, sCampoCodigo, grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), Funciones.NumTipoDato.Decimal, Funciones.NumTipoDato.Decimal, "")
                    End If
                End If

            Case UnboundColumnType.DateTime
                If bTexto Then
                    sVinculo = objFunciones.Vinculo(sTabla, e.Column.FieldName, sCampoCodigo, grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")
                Else
                    sVinculo = objFunciones.Vinculo(sTabla, e.Column.FieldName, sCampoCodigo, grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), Funciones.NumTipoDato.Decimal, Funciones.NumTipoDato.Fecha, "")
                End If

        End Select

        ' Example: caption "Estado", old "Abierta", new "Cerrada" gives "Cambio de Estado Abierta
        ' por Cerrada". After the change, the focused display text is the new value.
        sAccesorio = "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & grdBuscarView.GetFocusedDisplayText()

        ' The log entry is written before the UPDATE is built and run.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sTipoDocumento), grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), sAccesorio)

        ' sCaracter is the quote around values and the key. It is a single quote for unbound
        ' Object columns or text keys, otherwise empty, so numbers go in bare.
        If e.Column.UnboundType = UnboundColumnType.Object Then
            sCaracter = "'"
        End If
        If bTexto Then
            sCaracter = "'"
        End If

        oTipoCampo = e.Column.ColumnType
        Select Case oTipoCampo

            ' Text values pass through CaracterNoValido before quoting. In the key, single quotes
            ' are doubled, so key O'Neil with bTexto gives WHERE key='O''Neil'.
            Case System.Type.GetType("System.String")
                sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & sCaracter & objFunciones.CaracterNoValido(e.Value) & sCaracter & " WHERE " & sCampoCodigo & "=" & sCaracter & Replace(grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo) & "", "'", "''") & sCaracter
            ' CLng turns True into -1 and False into 0, so booleans are stored as -1/0 with no
            ' quotes.
            Case System.Type.GetType("System.Boolean")
                sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE " & sCampoCodigo & "=" & sCaracter & Replace(grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo) & "", "'", "''") & sCaracter
            Case Else

                ' Image cells take their own path. If the cell holds no bytes, the MemoryStream
                ' constructor throws, the message is shown and imagen stays Nothing.
                If e.Column.FieldName = "imgFoto" Then
                    Try
                        ' Obtener el valor de la columna "imgFoto" y convertirlo a un arreglo de bytes
                        Dim byteArray() As Byte = DirectCast(grdBuscarView.GetRowCellValue(e.RowHandle, e.Column.FieldName), Byte())

                        ' Crear un objeto MemoryStream a partir del arreglo de bytes
                        stream = New IO.MemoryStream(byteArray)

                        ' Crear un objeto Image a partir del MemoryStream
                        imagen = Image.FromStream(stream)

                    Catch ex As Exception

                        MsgBox(ex.Message)
                    End Try


                    ' The image is stored only for the ControlVehiculos table. For other tables
                    ' the edit is not written, and the cell is not marked as modified.
                    If sTabla = "ControlVehiculos" Then
                        objFunciones.GuardarImagen("ControlVehiculos", sCampoCodigo, e.Column.FieldName, 1, imagen, grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo), "")
                    End If

                    ' Dispose the image before its stream, because Image.FromStream needs the
                    ' stream open for as long as the image lives.
                    If imagen IsNot Nothing Then imagen.Dispose()
                    If stream IsNot Nothing Then stream.Dispose()

                    Return
                End If
                ' Other types, mainly numbers, go through PuntosXComas and are written without
                ' quotes.
                sSql = "UPDATE " & sTabla & " SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE " & sCampoCodigo & "=" & sCaracter & Replace(grdBuscarView.GetRowCellValue(e.RowHandle, sCampoCodigo) & "", "'", "''") & sCaracter
        End Select

        objFunciones.ExecuteSql(sSql)
        ' Record the cell once, only after the UPDATE has run, so RowCellStyle marks it.
        If Not CellExists(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column))
        End If

    End Sub
    ''' <summary>
    ''' Linear search matching the column by reference and the stored data-source row index. The
    ''' caller must convert the row handle first.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim found As DevExpress.XtraGrid.Views.Base.GridCell = modifiedCells.Where(Function(c) c.Column Is col AndAlso c.RowHandle = sourceRowIndex).FirstOrDefault
        Return (Not found Is Nothing)
    End Function
    ''' <summary>
    ''' Runs before the new value is committed, so the focused display text is still the old one.
    ''' With no auto-filter row shown, it sends Enter for lookup editors and date columns so the
    ''' pick commits at once and CellValueChanged saves it.
    ''' </summary>
    Private Sub grdBuscarView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdBuscarView.CellValueChanging
        sAntiguoValor = grdBuscarView.GetFocusedDisplayText()
        If grdBuscarView.OptionsView.ShowAutoFilterRow Then
        Else
            ' ColumnEdit is Nothing for columns with no repository editor. The resulting exception
            ' is ignored, and those columns get no Enter.
            Try
                If grdBuscarView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case System.Type.GetType("System.DateTime")
                    SendKeys.Send("{ENTER}")
            End Select

        End If
    End Sub


    ''' <summary>
    ''' Only works when editing is off. It stores the focused row's first-column value in the shared
    ''' sItemBuscarKeyDown before raising EventoDobleClick, because handlers read the value from
    ''' there.
    ''' </summary>
    Private Sub grdBuscarView_DoubleClick(sender As Object, e As EventArgs) Handles grdBuscarView.DoubleClick
        If grdBuscarView.OptionsBehavior.Editable Then
            objMsgBoxVoz.Show("Desactive el MODO EDITAR RREJILLA", False, False, False, "", "")
        Else

            Funciones.clsFunciones.sItemBuscarKeyDown = grdBuscarView.GetFocusedRowCellValue(grdBuscarView.Columns(0))
            RaiseEvent EventoDobleClick()
        End If
    End Sub

    ''' <summary>
    ''' Enter follows the same path as a double-click but raises EventoKeyDowm.
    ''' </summary>
    Private Sub grdBuscarView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdBuscarView.KeyDown
        If e.KeyCode = Keys.Enter Then
            If grdBuscarView.OptionsBehavior.Editable Then
                objMsgBoxVoz.Show("Desactive el MODO EDICIÓN REJILLA", False, False, False, "", "")
            Else

                Funciones.clsFunciones.sItemBuscarKeyDown = grdBuscarView.GetFocusedRowCellValue(grdBuscarView.Columns(0))
                RaiseEvent EventoKeyDowm()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Events raised for the host form. They carry no arguments, so handlers read state from shared
    ''' fields such as sItemBuscarKeyDown and sNombreFamilia.
    ''' </summary>
    Public Event EventoEditarRejilla()
    Public Event EventoDobleClick()
    Public Event EventoKeyDowm()
    Public Event EventoRecargarRejilla()

    Public Event TileItemBarFamilias()
    Public Event EventoTodasRef()
    Public Event EventoTipoOper()
    ''' <summary>
    ''' Text of the last family tile clicked, set just before TileItemBarFamilias is raised.
    ''' </summary>
    Public sNombreFamilia As String

    ''' <summary>
    ''' Converts the row handle to a data-source index to match modifiedCells, then paints recorded
    ''' cells sea green with white text.
    ''' </summary>
    Private Sub grdBuscarView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdBuscarView.RowCellStyle
        If CellExists(grdBuscarView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
            e.Appearance.ForeColor = System.Drawing.Color.White
        End If
    End Sub

    ''' <summary>
    ''' The event is raised first and handlers run synchronously, so the Editable check below sees
    ''' any toggle the host made. The colours are first reset for the Calmness or Sharpness
    ''' palettes, then overridden with green when editing is on.
    ''' </summary>
    Private Sub cmdEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdEditarRejilla.ElementClick
        RaiseEvent EventoEditarRejilla()

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            cmdEditarRejilla.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            cmdEditarRejilla.Appearance.ForeColor = System.Drawing.Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            cmdEditarRejilla.Appearance.BackColor = System.Drawing.Color.Transparent
            cmdEditarRejilla.Appearance.ForeColor = System.Drawing.Color.White
        End If
        If grdBuscarView.Editable Then
            cmdEditarRejilla.Appearance.BackColor = System.Drawing.Color.LimeGreen
            cmdEditarRejilla.Appearance.ForeColor = System.Drawing.Color.White
            cmdEditarRejilla.Caption = "Desactivar Modo Edición Rejilla"
        Else
            cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        End If

    End Sub

    ''' <summary>
    ''' Reloading is left to the host form's handler.
    ''' </summary>
    Private Sub nbRecargarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbRecargarRejilla.ElementClick
        RaiseEvent EventoRecargarRejilla()
    End Sub


    ''' <summary>
    ''' Store the tile text first so TileItemBarFamilias handlers can read it.
    ''' </summary>
    Private Sub TileBarFamilias_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileBarFamilias.ItemClick

        sNombreFamilia = e.Item.Text

        RaiseEvent TileItemBarFamilias()

    End Sub

    Private Sub cmdRecargarRef_Click(sender As Object, e As EventArgs) Handles cmdRecargarRef.Click
        RaiseEvent EventoTodasRef()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with the SAT_Clientes repair orders, newest order number first, then adds
    ''' the warehouse lookup and sets the header.
    ''' </summary>
    Private Sub cmdTodoSatClientes_Click(sender As Object, e As EventArgs) Handles cmdTodoSatClientes.Click
        Dim CadenaSQL As String
        Dim DatosGridView As Funciones.DiseñoGrid = New Funciones.DiseñoGrid

        CadenaSQL = "SELECT strNomCliente, strNumOrdenCli, strModelo, strMarca, strNumSerie, strDescripcion, strSerie, fecFecha, fecFechaEntrega, strIdOperario, Hora, strEstado, strObservaciones, strDiagnostico, strTrabajo, strNumFactura, numCdCliente, strNomCliente, numBaseImponible, bolEnvioSat, fecEnvioSat, numCdProveedor, strNombrePro, fecFechaFinal, bolPedirMaterial, numHRuso, numHRlampara, strEmail FROM SAT_Clientes ORDER BY SAT_Clientes.strNumOrdenCli DESC"
        ' Each row is {caption, field, width, kind}. Kind picks the editor and format (Texto,
        ' Fecha, Cantidad, Memo, Entero, Imagen), and the row order sets the column order.
        DatosGridView.sDatosGridView = {{"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Orden", "strNumOrdenCli", "90", "Texto"}, {"Estado", "strEstado", "80", "Texto"}, {"F. Recepción", "fecFecha", "100", "Fecha"}, {"F. Prevista", "fecFechaEntrega", "95", "Fecha"},
                                        {"F. Finalización", "fecFechaFinal", "115", "Fecha"}, {"Artículo", "strDescripcion", "217", "Texto"}, {"Marca", "strMarca", "91", "Texto"}, {"Modelo", "strModelo", "90", "Texto"}, {"Nº Serie", "strNumSerie", "102", "Texto"}, {"Horas Lámpara", "numHRlampara", "110", "Cantidad"},
                                       {"Horas Uso", "numHRuso", "87", "Cantidad"}, {"Descripción de la Avería", "strDiagnostico", "177", "Memo"}, {"Trabajo a Realizar", "strTrabajo", "203", "Memo"}, {"Observaciones", "strObservaciones", "200", "Memo"}}

        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Listado de Ordenes de Reparación", DatosGridView.sDatosGridView, "Listado de Ordenes de Reparación", "SAT_Clientes", CadenaSQL, False, False, False, False, False, Nothing)

        ' Adds a lookup on numCdAlmacen that shows strNomAlmacen from Almacenes in place of the
        ' bare code.
        CadenaSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(CadenaSQL, grdBuscarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        lblInfoDoc.Text = "     ORDENES DE REPARACIÓN"

    End Sub

    ''' <summary>
    ''' Same layout as the client list but reads OrdenReparacion. A LEFT OUTER JOIN adds imgFoto
    ''' from ArticulosImagen by reference, so orders with no article image still appear with an
    ''' empty image cell.
    ''' </summary>
    Private Sub cmdTodoSat_Click(sender As Object, e As EventArgs) Handles cmdTodoSat.Click
        Dim CadenaSQL As String
        Dim DatosGridView As Funciones.DiseñoGrid = New Funciones.DiseñoGrid


        CadenaSQL = "SELECT OrdenReparacion.strNumOrden, OrdenReparacion.strReferencia, OrdenReparacion.strEan, OrdenReparacion.strNumSerie, OrdenReparacion.strDescripcion, OrdenReparacion.numCdAlmacen,      OrdenReparacion.strSerie, OrdenReparacion.fecFecha, OrdenReparacion.fecFechaEntrega, OrdenReparacion.strIdOperario, OrdenReparacion.Hora, OrdenReparacion.strEstado, 
                OrdenReparacion.strObservaciones, OrdenReparacion.strDiagnostico, OrdenReparacion.strTrabajo, OrdenReparacion.strNumFactura, OrdenReparacion.numCdCliente, OrdenReparacion.strNomCliente, OrdenReparacion.numBaseImponible, OrdenReparacion.bolEnvioSat, OrdenReparacion.fecEnvioSat, OrdenReparacion.numCdProveedor, OrdenReparacion.strNombrePro, OrdenReparacion.fecFechaFinal, OrdenReparacion.bolPedirMaterial, OrdenReparacion.numHRuso, OrdenReparacion.numHRlampara, OrdenReparacion.strEmail, OrdenReparacion.strColor, OrdenReparacion.strMarca, OrdenReparacion.strModelo, ArticulosImagen.imgFoto FROM OrdenReparacion LEFT OUTER JOIN ArticulosImagen ON OrdenReparacion.strReferencia = ArticulosImagen.strReferencia ORDER BY OrdenReparacion.strNumOrden DESC"

        DatosGridView.sDatosGridView = {{"Nº Orden", "strNumOrden", "90", "Texto"},
                                          {"Estado", "strEstado", "80", "Texto"},
                                             {"F. Recepción", "fecFecha", "110", "Fecha"},
                                          {"F. Entrega", "fecFechaEntrega", "95", "Fecha"},
                                         {"F. Finalización", "fecFechaFinal", "115", "Fecha"},
                                        {"Imagen", "imgFoto", "100", "Imagen"},
                                         {"Articulo", "strReferencia", "90", "Texto"},
                                          {"Almacen", "numCdAlmacen", "90", "Entero"},
                                         {"Descripción", "strDescripcion", "217", "Texto"},
                                         {"EAN", "strEan", "91", "Texto"},
                                          {"Nº Serie", "strNumSerie", "102", "Texto"},
                                             {"Horas Lámpara", "numHRlampara", "110", "Cantidad"},
                                       {"Horas Uso", "numHRuso", "87", "Cantidad"},
                                      {"Descripción de la Avería", "strDiagnostico", "177", "Memo"},
                                       {"Trabajo a Realizar", "strTrabajo", "203", "Memo"},
                                       {"Observaciones", "strObservaciones", "200", "Memo"}}


        grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdBuscar, grdBuscarView, "Listado de Ordenes de Reparación", DatosGridView.sDatosGridView, "Listado de Ordenes de Reparación", "OrdenReparacion", CadenaSQL, False, False, False, False, False, Nothing)

        CadenaSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(CadenaSQL, grdBuscarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        lblInfoDoc.Text = "     ORDENES DE REPARACIÓN"

    End Sub

    ''' <summary>
    ''' Raised only when the dropdown closes, so the host reacts to the final choice.
    ''' </summary>
    Private Sub cboTipo_Closed(sender As Object, e As ClosedEventArgs) Handles cboTipo.Closed


        RaiseEvent EventoTipoOper()

    End Sub
End Class
