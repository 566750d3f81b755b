' Keeps the barcode (EAN) records of a warehouse and the stock counters of its table. EANS
' flattens the barcode list for display, cmdCrearEan_Click inserts new barcode rows for the chosen
' reference, and Actualizar rebuilds every counter of the warehouse from barcodes, load orders,
' pending agenda returns and open repairs. The load handler sets up state that the rest relies on:
' the warehouse in slueAlmacen, the table name sTablaAlma derived from it, the RFID switch
' bTagsRfid and the default barcode pattern. Creation and recalculation both write numStock and
' nDisponibleEans in sTablaAlma and then reload the reference grid through CargarEanReferencia.
' rgOpciones switches that grid between all references, confirm-quantity references only and
' purchase-sale mode.
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Printing
Imports Informes

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Refills the shared dtEans table with one row per barcode of the selected warehouse. The
    ''' right outer join keeps barcodes that have no load order, and their null order fields become
    ''' 0 or empty through QuitarNulo and QuitarNuloN.
    ''' </summary>
    Private Function EANS() As DataTable
        dtEans.Clear()
        Dim sSql = "SELECT DISTINCT Articulos_Ean.fFechaAlta, Articulos_Ean.bEanVenta, OrdenesCargaEAN.numSalidas, Articulos_Ean.nReparaciones, " &
                              "Articulos_Ean.nAgendaPend, Articulos_Ean.fecFechaRevision, Articulos_Ean.fecFechaCompra, Articulos_Ean.numCoste, Articulos_Ean.numID, " &
                              "Articulos_Ean.strDescripcion, Articulos_Ean.strReferencia, Articulos_Ean.strNumSerie, Articulos_Ean.strCodFamilia, " &
                              "Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strCodSubFamilia, Articulos_Ean.strEan, Articulos_Ean.sTagRfid, " &
                              "Articulos_Ean.strObservaciones, OrdenesCargaEAN.numEnRevision, Articulos_Ean.numStock, Articulos_Ean.bolConfirCantLaser, " &
                              "PedClientes.strObserva, Articulos_Ean.numCdAlmacen " &
                              "FROM OrdenesCargaEAN INNER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido RIGHT OUTER JOIN " &
                              "Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan " &
                              "WHERE Articulos_Ean.numCdAlmacen=" & slueAlmacen.EditValue & " ORDER BY Articulos_Ean.strEan, OrdenesCargaEAN.numSalidas DESC "
        Dim dtSql As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drSql As DataRow
        Dim ean As String
        Dim observaciones As String
        If dtSql.Rows.Count > 0 Then

            drSql = dtSql.Rows(0)

            For Each drSql In dtSql.Rows
                ' Rows arrive sorted by barcode and then by numSalidas descending, so only the
                ' first row of each barcode is kept, which is the one with the most outgoing
                ' units; later rows with the same barcode are skipped.
                If ean <> drSql("strEan") Then
                    observaciones = objFunciones.QuitarNulo(drSql("strObserva"))
                    ' Order remarks are shown only while the barcode has units out.
                    If objFunciones.QuitarNuloN(drSql("numSalidas")) = 0 Then observaciones = ""
                    ' Values are passed by position, so their order must match the column order of
                    ' dtEans.
                    dtEans.Rows.Add(drSql("numID"), drSql("strEan"), drSql("sTagRfid"), drSql("strReferencia"), drSql("bolConfirCantLaser"),
                              objFunciones.QuitarNuloN(drSql("numStock")), drSql("strNumSerie"), objFunciones.QuitarNulo(drSql("strNumSerieFabrica")),
                              drSql("fecFechaRevision"), objFunciones.QuitarNuloN(drSql("numCoste")), drSql("fecFechaCompra"),
                              objFunciones.QuitarNuloN(drSql("numSalidas")), objFunciones.QuitarNuloN(drSql("nAgendaPend")),
                              objFunciones.QuitarNuloN(drSql("nReparaciones")), objFunciones.QuitarNuloN(drSql("numEnRevision")), _
                              objFunciones.QuitarNulo(drSql("strObservaciones")), observaciones, drSql("strDescripcion"),
                              drSql("numCdAlmacen"), drSql("bEanVenta"), drSql("fFechaAlta"))
                End If
                ' Set on every row, whether or not it was added, so the comparison above always
                ' refers to the previous row.
                ean = drSql("strEan")
            Next drSql

        End If

        Return dtEans

    End Function

    ''' <summary>
    ''' Creates txtCantidad new barcode rows for the reference shown in lblRef within the selected
    ''' warehouse, then adds the same quantity to the warehouse's stock and availability unless the
    ''' reference is confirm-quantity.
    ''' </summary>
    Private Sub cmdCrearEan_Click(sender As System.Object, e As System.EventArgs) Handles cmdCrearEan.Click


        If lblRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia" & vbCrLf &
                              "Puede hacerlo desde la propia rejilla o realizando la busqueda aquí")
            Exit Sub
        End If

        If txtCantidad.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca una Cantidad")
            txtCantidad.Focus()
            Exit Sub
        End If

        AbrirFrmEspere()

        Dim sNum As Long
        Dim sHorro As Long
        Dim bConfirCantLaser As Boolean

        Dim sSql = "SELECT DISTINCT  bolConfirCantLaser, strReferencia, COUNT(strEan) AS nEans " &
                   "FROM Articulos_Ean " &
                   "WHERE strReferencia='" & lblRef.Text.Replace("'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue &
                   " GROUP BY bolConfirCantLaser, strReferencia"
        Dim dtSql As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drSql As DataRow

        ' A single group that is flagged confirm-quantity means the reference already has its one
        ' allowed barcode, so creation is refused.
        If dtSql.Rows.Count = 1 Then
            drSql = dtSql.Rows(0)
            If drSql("bolConfirCantLaser") = True Then
                objMsgBoxVoz.Show("No se Permite Crear Más de un Código de Barras a los Artículos de 'Confirmar Cantidad'")
                CerrarFrmEspere()
                Exit Sub
            End If
        End If

        Dim nEans As Integer
        If dtSql.Rows.Count > 0 Then
            drSql = dtSql.Rows(0)
            ' The existing barcode count, taken from the first group, continues the serial
            ' numbering of the new rows.
            nEans = drSql("nEans")
        End If

        sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", lblRef.Text, Funciones.NumTipoDato.No_Texto, Funciones.NumTipoDato.No_Texto)
        sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", lblRef.Text, Funciones.NumTipoDato.No_Texto, Funciones.NumTipoDato.No_Texto)

        ' Each iteration builds a separate INSERT, with the column list and the value list growing
        ' in parallel.
        For i As Integer = 1 To txtCantidad.EditValue
            Dim strCamposSql As String = "numID"
            Dim strValoresSql As String
            ' The counter value is used both as numID and, added to the pattern, as the barcode
            ' number.
            sNum = objFunciones.Contador("Articulos_Ean", "A")
            strValoresSql = sNum

            'TABLA Articulos_Ean
            strCamposSql = strCamposSql & ",strReferencia"
            strValoresSql = strValoresSql & "," & "'" & lblRef.Text.Replace("'", "''") & "'"
            strCamposSql = strCamposSql & ",strDescripcion"
            strValoresSql = strValoresSql & "," & "'" & objFunciones.QuitarNulo(txtDescripcion.Text).Replace("'", "''") & "'"

            strCamposSql = strCamposSql & ",strNumSerie"
            ' Serial is reference-family-subfamily-/n; for example, with 4 existing barcodes and a
            ' quantity of 2, the new serials end in /5 and /6.
            strValoresSql = strValoresSql & "," & "'" & lblRef.Text.Replace("'", "''") & "-" & sFamilia & "-" & sSubFamilia & "-/" & CStr(nEans + i) & "'"
            strCamposSql = strCamposSql & ",strCodFamilia"
            strValoresSql = strValoresSql & "," & "'" & objFunciones.QuitarNulo(sFamilia) & "'"
            strCamposSql = strCamposSql & ",strCodSubFamilia"
            strValoresSql = strValoresSql & "," & "'" & objFunciones.QuitarNulo(sSubFamilia) & "'"
            strCamposSql = strCamposSql & ",strEan"
            sHorro = txtPatron.EditValue
            ' Because + binds tighter than &, the Long values are added before being turned into
            ' text; for example, pattern 8400000000000 plus counter 57 gives '8400000000057'.
            strValoresSql = strValoresSql & "," & "'" & sHorro + sNum & "'"

            If bTagsRfid Then
                strCamposSql = strCamposSql & ",sTagRfid"
                ' When RFID tags are enabled, the tag is the same barcode number followed by
                ' eleven zeros.
                strValoresSql = strValoresSql & "," & "'" & sHorro + sNum & "00000000000" & "'"
            End If

            strCamposSql = strCamposSql & ",numCdAlmacen"
            strValoresSql = strValoresSql & "," & slueAlmacen.EditValue
            strCamposSql = strCamposSql & ",bLibre"
            strValoresSql = strValoresSql & "," & 1

            ' Read from the article each iteration; the last value read also decides the stock
            ' update after the loop.
            bConfirCantLaser = CBool(objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", lblRef.Text, Funciones.NumTipoDato.No_Texto, Funciones.NumTipoDato.Numerico_Entero))
            If bConfirCantLaser Then
                strCamposSql = strCamposSql & ",bolConfirCantLaser"
                strValoresSql = strValoresSql & "," & 1
            End If

            strCamposSql = strCamposSql & ",fFechaAlta"
            ' The registration date is stored as dd/MM/yyyy text.
            strValoresSql = strValoresSql & "," & "'" & Format(Now, "dd/MM/yyyy") & "'"

            sSql = "INSERT INTO Articulos_Ean (" & strCamposSql & ") VALUES (" & strValoresSql & ")"

            objFunciones.ExecuteSql(sSql)

        Next i

        ' Zeroing the quantity makes the stock update below add nothing for confirm-quantity
        ' references.
        If bConfirCantLaser Then txtCantidad.EditValue = 0

        ' Keeps the warehouse totals in step with the barcodes just inserted, for example +3 to
        ' both numStock and nDisponibleEans.
        sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock+(" & objFunciones.PuntosXComas(txtCantidad.EditValue) & "), " &
                "nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(txtCantidad.EditValue) & ") WHERE IdArticulo='" & lblRef.Text.Replace("'", "''") & "'"

        objFunciones.ExecuteSql(sSql)

        txtCantidad.EditValue = 0

        CargarEanReferencia(False)

        CerrarFrmEspere()

        ' Returns focus to the row remembered in nnRow, because the grid was reloaded.
        grdArtiView.FocusedRowHandle = nnRow

    End Sub

    ''' <summary>
    ''' Sets the warehouse, its table name, the RFID switch and the barcode pattern before loading
    ''' the listing and revisions, which depend on them.
    ''' </summary>
    Private Sub frmEan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim TablaGrid As New Funciones.DiseñoGrid
        Dim sSql As String

        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If

        objFunciones.InicializaForm(Me)

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen)
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)

        ' Read from the single ConfiguracionGeneral row with Id 1.
        bTagsRfid = objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico_Entero)

        ' Falls back to warehouse 1 when the user has no default warehouse.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        ' Must follow the EditValue assignment, because the table name is "Almacen" plus the
        ' warehouse number; for example, warehouse 2 gives Almacen2.
        sTablaAlma = "Almacen" & slueAlmacen.EditValue

        ' Without multi-warehouse mode, the warehouse cannot be changed from the default.
        If Not objConfiguracion.struConfiGeneral.bMultiAlmacen Then
            slueAlmacen.Enabled = False
        End If

        ' Default pattern added to each new counter value when creating barcodes.
        If txtPatron.Text = "" Then
            txtPatron.EditValue = 8400000000000
        End If


        ' Attaches the search boxes to the reference, listing and revision grids.
        objBuscarGrid.InicializaControlBuscar(Me.grdEan, Me.grdArtiView, MyBase.Name, scBuscar, False)
        objBuscarGrid.InicializaControlBuscar(Me.GridListado, Me.GridListadoView, MyBase.Name, scBuscarListado, False)
        objBuscarGrid.InicializaControlBuscar(Me.GridAvisos, Me.GridAvisosView, MyBase.Name, scBuscarRevision, False)

        objSlueGrid.CargarEventos(slueEventoView, slueEvento)


        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdArtiView)

        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdEanView)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdHistoricoView)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdReparView)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAgendaView)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdAlquiladosView)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridListadoView)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridAvisosView)

        AddHandler grdEanView.PopupMenuShowing, AddressOf grdEanView_PopupMenuShowing

        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo='Etiquetas'"
        ' Two rows, one per column of the label-design lookup, each holding caption, field name,
        ' width and type.
        ReDim TablaGrid.sDatosGridView(1, 3)
        TablaGrid.sDatosGridView(0, 0) = "Nombre"
        TablaGrid.sDatosGridView(0, 1) = "sNombreReport"
        TablaGrid.sDatosGridView(0, 2) = "200"
        TablaGrid.sDatosGridView(0, 3) = "Texto"
        TablaGrid.sDatosGridView(1, 0) = "Descripción"
        TablaGrid.sDatosGridView(1, 1) = "sDescripcion"
        TablaGrid.sDatosGridView(1, 2) = "200"
        TablaGrid.sDatosGridView(1, 3) = "Texto"

        objDesignerGridBand.EnviarDiseñorComboSearch(TablaGrid, slueFormatosView, slueFormatos, sSql, "InformesNew", "Diseños de Etiquetas", 600, 300)
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"

        ' Loads the barcode listing, then the revision notices, once everything above is in place.
        CargarListadoEan()

        Revisiones()

    End Sub

    Private Sub slueRef_Popup(ByVal sender As Object, ByVal e As System.EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub grdAlquiladosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdAlquiladosView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        ' Rows of rented barcodes with units still out are drawn in red on white.
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numSalidas")) <> 0 Then
            e.Appearance.ForeColor = Color.Red
            e.Appearance.BackColor = Color.White
            e.Appearance.FontStyleDelta = FontStyle.Regular
        End If

    End Sub

    ''' <summary>
    ''' Whole-warehouse version of ActualizarRef: the same steps are applied to every reference of
    ''' the selected warehouse.
    ''' </summary>
    Public Sub Actualizar()

        ' This statement has no WHERE, so every row of the warehouse table is zeroed before the
        ' totals are rebuilt.
        Dim sSql As String = "UPDATE " & sTablaAlma & " SET numStock=0, numAlquiladasVen=0, nDisponibleEans=0, nAgendaPend=0, " &
                             "nReparaciones=0, numEnRevision=0 "
        objFunciones.ExecuteSql(sSql)

        sSql = "UPDATE Articulos_Ean SET nAgendaPend=0, nReparaciones=0 WHERE numCdAlmacen=" & slueAlmacen.EditValue
        objFunciones.ExecuteSql(sSql)

        'Tabla Entradas
        sSql = "SELECT DISTINCT strReferencia, COUNT(strEan) AS nEans, numStock, bolConfirCantLaser " &
               "FROM Articulos_Ean WHERE numCdAlmacen=" & slueAlmacen.EditValue & " GROUP BY strReferencia, numStock, bolConfirCantLaser "

        Dim dt As DataTable
        Dim dtSql As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drSql As DataRow
        If dtSql.Rows.Count > 0 Then
            drSql = dtSql.Rows(0)
            Dim bConfirCantLaser As Boolean = drSql("bolConfirCantLaser")
            For Each drSql In dtSql.Rows
                ' Unflagged groups add their barcode count and have their barcode rows zeroed;
                ' flagged groups add their stored numStock.
                If drSql("bolConfirCantLaser") = 0 Then
                    sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock+(" & objFunciones.PuntosXComas(drSql("nEans")) & ") WHERE IdArticulo='" & TextoSql(drSql("strReferencia")) & "'"
                    objFunciones.ExecuteSql(("UPDATE Articulos_Ean SET bolConfirCantLaser=0, numStock=0 WHERE strReferencia='" & TextoSql(drSql("strReferencia")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue))
                Else
                    sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock+(" & objFunciones.PuntosXComas(drSql("numStock")) & ") WHERE IdArticulo='" & TextoSql(drSql("strReferencia")) & "'"
                End If
                objFunciones.ExecuteSql(sSql)
            Next drSql
        End If

        sSql = "SELECT  DISTINCT strReferencia, SUM(numSalidas) AS nAlq, SUM(numEnRevision) AS nRev FROM OrdenesCargaEAN  " &
               "WHERE numSalidas>0 AND numCdAlmacen=" & slueAlmacen.EditValue & " " &
               "GROUP BY strReferencia ORDER BY strReferencia"
        dtSql = objFunciones.LlenarDataTable(sSql)

        If dtSql.Rows.Count > 0 Then
            drSql = dtSql.Rows(0)

            For Each drSql In dtSql.Rows
                ' Rented units are assigned outright, while revision units add onto the zeroed
                ' counter.
                sSql = "UPDATE " & sTablaAlma & " SET numAlquiladasVen=" & objFunciones.PuntosXComas(drSql("nAlq")) & ", " &
               "numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(drSql("nRev")) & ") WHERE IdArticulo='" & TextoSql(drSql("strReferencia")) & "'"
                objFunciones.ExecuteSql(sSql)
            Next drSql
        End If

        sSql = "SELECT AgendaPendienteDev.strReferencia, AgendaPendienteDev.strEan, AgendaPendienteDev.strDescripcion, AgendaPendienteDev.numCantidad " &
               "FROM AgendaPendienteDev INNER JOIN Articulos_Ean ON AgendaPendienteDev.strEan = Articulos_Ean.strEan WHERE " &
               "Articulos_Ean.numCdAlmacen=" & slueAlmacen.EditValue

        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            For Each drSql In dt.Rows
                ' Pending agenda quantities are added to both the barcode row and the warehouse
                ' total.
                sSql = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend+(" & drSql("numCantidad") & ") WHERE strReferencia='" & TextoSql(drSql("strReferencia")) &
                    "' AND strEan='" & TextoSql(drSql("strEan")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                objFunciones.ExecuteSql(sSql)

                sSql = "UPDATE " & sTablaAlma & " SET nAgendaPend=nAgendaPend+(" & drSql("numCantidad") & ") WHERE IdArticulo='" & TextoSql(drSql("strReferencia")) & "'"
                objFunciones.ExecuteSql(sSql)
            Next drSql
        End If

        sSql = "SELECT * FROM OrdenReparacion WHERE numCdAlmacen=" & slueAlmacen.EditValue & " AND strEstado<>'Realizado'"
        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            For Each drSql In dt.Rows
                ' Each open repair order that names a barcode counts one unit for both the barcode
                ' and the reference.
                If Not IsDBNull(drSql("strEan")) Then
                    sSql = "UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & TextoSql(drSql("strReferencia")) &
                    "' AND strEan='" & TextoSql(drSql("strEan")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                    objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE " & sTablaAlma & " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & TextoSql(drSql("strReferencia")) & "' AND numIdAlmacen=" & slueAlmacen.EditValue
                    objFunciones.ExecuteSql(sSql)
                End If
            Next drSql
        End If

        Dim dtArtDep As DataTable
        Dim drArtDep As DataRow

        sSql = "SELECT " & sTablaAlma & ".IdArticulo FROM " & sTablaAlma & " INNER JOIN Articulos ON " & sTablaAlma & ".IdArticulo = Articulos.strReferencia WHERE Articulos.bolCompraVenta = 0"

        dtArtDep = objFunciones.LlenarDataTable(sSql)

        If dtArtDep.Rows.Count > 0 Then
            drArtDep = dtArtDep.Rows(0)
            For Each drArtDep In dtArtDep.Rows
                ' Runs only after all counters are rebuilt; for example, 8 - 2 - 1 - 0 - 1 gives 4
                ' available.
                sSql = "UPDATE " & sTablaAlma & " SET nDisponibleEans = numStock - numAlquiladasVen - nReparaciones - nAgendaPend - numEnRevision WHERE IdArticulo='" & TextoSql(drArtDep("IdArticulo")) & "'"
                objFunciones.ExecuteSql(sSql)
            Next
        End If

        ' Restores one unit per ordinary barcode after the zeroing done in the stock step.
        sSql = "UPDATE Articulos_Ean SET numStock = 1 WHERE bolConfirCantLaser = 0 AND numCdAlmacen=" & slueAlmacen.EditValue
        objFunciones.ExecuteSql(sSql)

    End Sub

    Private Function TextoSql(ByVal valor As Object) As String
        ' Convert.ToString turns DBNull and Nothing into an empty string, and doubling the quotes
        ' keeps the value inside an SQL literal.
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    Private Sub rgOpciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgOpciones.SelectedIndexChanged

        scBuscar.Text = ""

        ' Falls back to Almacen1 if no warehouse table has been set yet.
        If sTablaAlma = "" Then
            sTablaAlma = "Almacen1"
        End If

        ' 0 shows all references, 1 only confirm-quantity references, and 2 purchase-sale mode
        ' with a different column set. The bEanVenta column is shown in 0, hidden in 1 and left as
        ' it was in 2.
        Select Case rgOpciones.SelectedIndex

            Case 0
                chkCompraVenta.Checked = False
                chkSoloRefConfirmCant.Checked = False
                CargarEanReferencia(False)
                ColumnasVisibles(True)
                grdEanView.Columns("bEanVenta").Visible = True

            Case 1
                chkSoloRefConfirmCant.Checked = True
                chkCompraVenta.Checked = False
                CargarEanReferencia(False)
                ColumnasVisibles(True)
                grdEanView.Columns("bEanVenta").Visible = False

            Case 2
                chkSoloRefConfirmCant.Checked = False
                chkCompraVenta.Checked = True
                CargarEanReferencia(True)
                ColumnasVisibles(False)

        End Select

    End Sub

End Class
