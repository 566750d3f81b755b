' Shows, edits and deletes the detail lines of a customer quote in the form's banded grid. The
' grid is built from a column spec and a caller-supplied query, then lookup editors are filled and
' columns are shown or hidden according to the rental, overhead and price-visibility settings. VAT
' recalculation and line deletion both end by reloading the grid and totals through
' MostrarDetalles and MostrarTotales. Bulk deletion confirms with the user and checks each
' selected row before handing it to EliminarLinea. EliminarLinea deletes the database row,
' releases availability, logs the change and flags the quote for a new version.
Imports DevExpress.Tutorials
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraGantt
Imports DevExpress.Charts.Model
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.Frames
Imports DevExpress.XtraScheduler.Outlook
Imports DevExpress.XtraScheduler.Outlook.Localization
Imports DevExpress.XtraScheduler.UI

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' lSql is the query that loads the lines, sIdLineaDoc names the field bound to the "ID Línea"
    ''' column, and sNomCaptionServ becomes the caption of the served-quantity column; lSql is
    ''' ByVal, so reusing it below for the lookup queries leaves the caller's string untouched.
    ''' </summary>
    Public Sub MostrarDetallesDOCUMENTOS(ByVal lSql As String, ByRef sTipoCliProRef As String, sTablaCon As String, sIdLineaDoc As String, sNomCaptionServ As String, sNombreDocVin As String, sNombreIdLinVin As String)

        Dim datosGrid As Funciones.DiseñoGrid
        datosGrid = New Funciones.DiseñoGrid
        Dim ds As New DataSet


        ' Each row gives a caption, the bound field, a width and a display type; columns captioned
        ' " " hold images, and the order of rows is the default column order.
        datosGrid.sDatosGridView = New String(,) {{"Nº", "nNumLineaDocumento", "70", "Entero"}, {"Seleccionar Línea", "bolSeleccionLinea", "90", "CheckBox"}, {" ", "imgImagenes", "25", "Object"}, {"DISPONIBLES", "sDispo", "90", "Texto"}, {"Referencia", "strReferencia", "100", "Texto"}, {" ", "imgNoDisponibles", "25", "Object"}, {"Descripción", "strDescripcion", "200", "Memo"}, {"Cantidad", "numCantidad", "90", "Cantidad"}, {" ", "imgImagen", "25", "Object"}, {sNomCaptionServ, "numServidas", "90", "Cantidad"}, {"Precio", "numPrecio", "80", "Precio"}, {"% Dto.", "numDto", "80", "Porcentaje"}, {"% Gastos 1", "numPorDtoGasto1", "100", "Porcentaje"}, {"% Gastos 2", "numPorDtoGasto2", "100", "Porcentaje"}, {"Importe", "numImporte", "90", "Importe"}, {"% Dto. Prov.", "numPorDtoProve", "110", "Porcentaje"}, {"Coste", "numSubTotal", "75", "Importe"}, {"Imp. Benef. - Dto.", "numBene", "130", "Importe"}, {"Días", "numDiasAlq", "90", "Entero"}, {"Coef.", "numCoeficiente", "70", "Cantidad"}, {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, {"F. Fin", "fecFechaFin", "80", "Fecha"}, {"L", "bolLote", "30", "CheckBox"}, {"ID Lote", "nIdLoteCon", "70", "Entero"}, {"ID Línea", sIdLineaDoc, "30", "Entero"}, {"ↆ", "GrupoRef", "20", "Memo"}, {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, {" ", "imgGrupoRef", "25", "Object"}, {"ↆ", "SubGrupoRef", "20", "Memo"}, {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"}, {" ", "bNoImprimirLinea", "80", "CheckBox"}, {"Alternativa / Suministrado por", "strSuministrado", "150", "Memo"}, {"Lote", "strLote", "80", "Texto"}, {"Almacen", "numCdAlmacen", "120", "Entero"}, {"Nº Presupueto", "strNumPresupuesto", "90", "Texto"}, {"N", "bolNegrita", "30", "CheckBox"}, {"S", "bolSubRayado", "30", "CheckBox"}, {"I", "bolItalica", "30", "CheckBox"}, {"T", "bolTachado", "30", "CheckBox"}, {"Fuente", "strFuenteDescri", "90", "Texto"}, {"FuenteSize", "numFuenteSize", "70", "Cantidad"}, {"ColorFuente", "numColorFuente", "70", "Entero"}, {"ColorFondo", "numColorFondo", "70", "Entero"}, {"Ref. Proveedor", "strRefFabricante", "120", "Texto"}, {"Hora", "cHora", "80", "Memo"}, {"Localización", "cLocal", "80", "Memo"}, {"Población", "cPobla", "80", "Memo"}, {"Duración", "cDura", "80", "Memo"}, {"Precio Tarifa", "numPrecioTarifa", "80", "Precio"}, {"Formula Dto.", "strFormulaDto", "120", "Texto"}}


        ' bPrimeraVez is False until the end of the first call, so only that call passes False
        ' here and only that call restores the saved layout below.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", datosGrid.sDatosGridView, "", "ConPreClientes", lSql, False, bPrimeraVez, False, False, False, Nothing)

        ' Every reload collapses the availability section and hides its check button, so
        ' bDispoDesplegado is reset to match.
        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False
        bDispoDesplegado = False
        CtlBarraMtoGestion1.cmdComprobarDispo.Visible = False

        'RELLENO COMBO GRUPOS DE REFERENCIAS
        lSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' Group and subgroup lookups use strDescripcion as both stored value and display text, so
        ' the grid cell keeps the description, not the code.
        objDesignerGridBand.LlenarSlueEnGrid(lSql, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        'RELLENO COMBO SUBGRUPOS DE REFERENCIAS
        lSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        'RELLENO COMBO ALMACENES
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Unlike the two lookups above, the warehouse lookup stores numCdAlmacen and displays
        ' strNomAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(lSql, gridDetallesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Restoring saved column positions and marking editable columns happens only on the first
        ' load, before bPrimeraVez is set at the end.
        If Not bPrimeraVez Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(gridDetalles, gridDetallesView)

            MarcarColumnasEditables()
        End If



        ' Lot, font, colour and line-number columns are hidden but stay bound, so their values
        ' remain readable from the rows.
        gridDetallesView.Columns("bolLote").Visible = False
        gridDetallesView.Columns("nIdLoteCon").Visible = False
        gridDetallesView.Columns("bolNegrita").Visible = False
        gridDetallesView.Columns("bolSubRayado").Visible = False
        gridDetallesView.Columns("bolItalica").Visible = False
        gridDetallesView.Columns("bolTachado").Visible = False
        gridDetallesView.Columns("strFuenteDescri").Visible = False
        gridDetallesView.Columns("numFuenteSize").Visible = False
        gridDetallesView.Columns("numColorFuente").Visible = False
        gridDetallesView.Columns("numColorFondo").Visible = False
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False


        ' The no-print checkbox column shows a print icon in its header, aligned to the far side
        ' instead of a caption.
        gridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
        gridDetallesView.Columns("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
        gridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far


        ' Days, coefficient and start/end dates apply only to rental quotes, so their visibility
        ' follows chkAlquiler on every reload.
        If chkAlquiler.Checked = False Then
            gridDetallesView.Columns("numCoeficiente").Visible = False
            gridDetallesView.Columns("numDiasAlq").Visible = False
            gridDetallesView.Columns("fecFechaFin").Visible = False
            gridDetallesView.Columns("fecFechaInicio").Visible = False
        Else
            gridDetallesView.Columns("numCoeficiente").Visible = True
            gridDetallesView.Columns("numDiasAlq").Visible = True
            gridDetallesView.Columns("fecFechaFin").Visible = True
            gridDetallesView.Columns("fecFechaInicio").Visible = True
        End If

        ' The overhead percentage columns are toggled only for users allowed to see prices; for
        ' other users the price-hiding call further down decides what is shown.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
            If chkGastosGenerales.Checked = True Then
                gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                gridDetallesView.Columns("numPorDtoGasto2").Visible = True
            Else
                gridDetallesView.Columns("numPorDtoGasto1").Visible = False
                gridDetallesView.Columns("numPorDtoGasto2").Visible = False
            End If
        End If

        gridDetallesView.Columns("sDispo").Visible = False


        ' The "not available" image column needs both global availability control and a rental
        ' quote, the same pair of conditions EliminarLinea checks before releasing availability.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
            gridDetallesView.Columns("imgNoDisponibles").Visible = True
        Else
            gridDetallesView.Columns("imgNoDisponibles").Visible = False
        End If



        gridDetallesView.Columns("strNumPresupuesto").Visible = False
        gridDetallesView.Columns("nIdConPreCliente").Visible = False

        gridDetallesView.OptionsView.ShowFooter = False

        gridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True


        ' Users barred from prices also lose the footer navigation frame that carries the totals.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objDesignerGridBand.ApagarColumnasPrecios(gridDetalles)
            NavigationFramePie.Visible = False
        End If
        ' Later calls see True and skip restoring the saved layout.
        bPrimeraVez = True

        gridDetallesView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False


    End Sub

    ''' <summary>
    ''' Does nothing until both a VAT type and a VAT regime are chosen. Stored lines are
    ''' recalculated only when the quote has a non-zero code, but the grid and totals are reloaded
    ''' in both cases.
    ''' </summary>
    Private Sub CalcularIva()

        If slueTipoIva.EditValue IsNot Nothing And cboRegiIva.Text <> "" Then

            If CInt(Me.txtCodigo.EditValue) <> 0 Then
                RecalcularIva(CLng(Me.txtCodigo.EditValue), CStr(cboRegiIva.Text), CBool(chkMonoIva.EditValue), txtNumeroDoc.Text, chkAlquiler.Checked, "ConPreClientes", "strNumPresupuesto", "nIdConPreCliente", slueTipoIva.EditValue, "Clientes", "numCdCliente", "numPrecio")
            End If
            MostrarDetalles()
            MostrarTotales()

        End If

    End Sub

    ''' <summary>
    ''' In query mode the panel is not opened. A user default warehouse of 0 falls back to warehouse
    ''' 1, and tariff and start/return dates are copied from the header so new lines start with the
    ''' quote's values.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        seTarifa.EditValue = txtTarifa.EditValue
        dtInicio.EditValue = dtFechaInicio.EditValue

        dtFin.EditValue = dtFechaDevol.EditValue
        gridDetalles.Visible = True
        scBuscarDetalles.Visible = True
        NavigationAltasRef.SelectedPageIndex = 1

        ' Processes pending UI messages so the page switch is drawn before the show/hide buttons
        ' are swapped and the panel becomes visible.
        Application.DoEvents()

        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False

        NavigationAltasRef.Visible = True


    End Sub
    ''' <summary>
    ''' nRow is a grid row handle. Values are read from the row before the DELETE so they can feed
    ''' the availability release and the change log. The row stays in the grid until the caller
    ''' reloads it.
    ''' </summary>
    Private Sub EliminarLinea(nRow As Integer)


        Dim sSql As String
        Dim sNumeroPres As String
        Dim strReferencia As String
        Dim strDescri As String
        Dim dFechaIni As Date
        Dim dFechaFin As Date
        Dim nAlmacen As Integer
        Dim nCantidad As Single
        Dim nPrecio As Single
        Dim nIdConPreCliente As Long
        Dim sNumPresupuesto As String
        Dim nDto As Single
        Dim fImporte As Single


        ' An unsaved quote has no number yet, so the user number stands in as the key for
        ' availability and the change log, matching EliminarLineasSeleccionadas.
        If txtNumeroDoc.Text <> "" Then
            sNumeroPres = txtNumeroDoc.Text
        Else
            sNumeroPres = objFunciones.UsuarioNum
        End If
        strReferencia = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        strDescri = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))


        ' A non-date cell leaves the variable at the default Date value, which is then passed on
        ' to CrearDisponibilidad.
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) = True Then dFechaIni = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio"))

        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then dFechaFin = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin"))


        nAlmacen = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        nCantidad = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        nPrecio = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numPrecio"))
        nIdConPreCliente = CLng(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")))
        sNumPresupuesto = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))


        nDto = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto"))
        fImporte = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte"))


        ' The delete matches both the line id and the reference, with single quotes doubled; a
        ' reference O'B becomes 'O''B' in the SQL.
        sSql = "DELETE FROM ConPreClientes WHERE nIdConPreCliente=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) & " AND strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "'"

        objFunciones.EXECUTESql(sSql)

        ' Availability is released only for rental quotes under availability control, and never
        ' for lines whose reference is ".".
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
            If strReferencia <> "." Then
                objDisponibilidad.CrearDisponibilidad("Presupuesto", sNumeroPres, strReferencia, nIdConPreCliente, nAlmacen, dFechaIni, dFechaFin, Nothing, "ELIMINAR", Me.lstProcesos)
            End If
        End If

        Dim sDeletRegistre As String
        ' With advanced calculation on, the log entry also records cost, supplier discount and
        ' profit, read straight from the grid row.
        If chkCalculoAvanzado.Checked = False Then
            sDeletRegistre = "Referencia Eliminada: " & vbCrLf & strReferencia & " " & strDescri & vbCrLf &
            "Cantidad: " & nCantidad & "     " &
         "Precio :  " & nPrecio & "     " & "% Dto: " & nDto & "     " & "Importe: " & fImporte

        Else
            sDeletRegistre = "Referencia Eliminada: " & vbCrLf & strReferencia & " " & strDescri & vbCrLf &
              "Cantidad: " & nCantidad & "     " & "Precio :  " & nPrecio & "     " & "% Dto: " & nDto & "     " & "Importe: " & fImporte & "     " & "Coste: " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numSubTotal")) & "     " & "% Dto. Prov.: " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numPorDtoProve")) & "     " & "Imp. Beneficio - Dto.: " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numBene"))

        End If


        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", sNumeroPres, sDeletRegistre)


        ' bCrearVersion is set on every deletion, while the modified flag is raised only outside
        ' ALTAS mode.
        bCrearVersion = True
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            chkModificado.Checked = True
        End If


    End Sub

    Private Sub EliminarLineasSeleccionadas()

        Dim nRow As Integer
        Dim iResp As MsgBoxResult
        Dim sNumeroPres As String

        With gridDetallesView
            ' Moves focus off the grid and processes pending messages before the selection and
            ' cell values are read.
            txtReferencia.Focus()

            Application.DoEvents()

            ' The user's no-delete restriction is checked only outside ALTAS mode, so lines of a
            ' quote being created can always be removed.
            If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
                If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
                    objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False, False, False, "", "")
                    Exit Sub
                End If
            End If

            If .SelectedRowsCount = 0 Then Exit Sub

            If .SelectedRowsCount = 1 Then
                ' The prompt text uses the focused row, which is not necessarily the single
                ' selected row.
                iResp = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False, objFunciones.QuitarNulo(.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(.GetFocusedRowCellValue("strDescripcion")) & ".?", "")

                If iResp <> MsgBoxResult.Yes Then Exit Sub

            Else
                iResp = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True, False, "", "")
                If iResp <> MsgBoxResult.Yes Then Exit Sub

            End If

            ' When line moving is active, lines are renumbered before deletion so handles and
            ' numbers match the current order.
            If bMoverLineasActivado = True Then
                RenumerarLineas(True)
            End If

            For nRow = 0 To .SelectedRowsCount - 1
                ' Negative handles are group rows and are skipped. GetSelectedRows is read on each
                ' pass, and deleted rows stay in the grid until MostrarDetalles, so the handles
                ' remain valid during the loop.
                If .GetSelectedRows()(nRow) >= 0 Then
                    Dim nRowHandle As Integer = .GetSelectedRows()(nRow)
                    ' Lines with reference "." are deleted without the served-quantity check.
                    If objFunciones.QuitarNulo(.GetRowCellValue(nRowHandle, "strReferencia")) = "." Then

                        EliminarLinea(nRowHandle)

                    Else

                        ' A line with served quantity above 0 stops the loop. Lines already
                        ' deleted earlier in this loop stay deleted, and the grid is reloaded below.
                        If CDbl(.GetRowCellValue(nRowHandle, "numServidas")) > 0 Then
                            objMsgBoxVoz.Show("No se puede Eliminar una Referencia con Cantidades Pedidas.", False, False, False, "", "")

                            ' If the first selected row is blocked, nothing was deleted yet, so
                            ' the refresh is skipped. For example, selecting A (served 0), B
                            ' (served 2) and C deletes A, stops at B, leaves C, and then reloads.
                            If nRow = 0 Then Exit Sub
                            Exit For
                        End If

                        EliminarLinea(nRowHandle)


                    End If
                End If
            Next

            ' The first reload drops the deleted rows, RenumerarLineas(False) closes the numbering
            ' gaps, and the second reload shows the new numbers.
            MostrarDetalles()

            RenumerarLineas(False)
            MostrarDetalles()


            MostrarTotales()
            ' Line moving needs the line-number column, which MostrarDetallesDOCUMENTOS hides on
            ' every reload.
            If bMoverLineasActivado = True Then
                .Columns("nNumLineaDocumento").Visible = True
            End If
            Application.DoEvents()

            ' When no lines remain, the customer can be chosen again.
            If .RowCount = 0 Then
                slueNombre.Enabled = True
            End If

            ' Uses the same quote-number fallback as EliminarLinea, so statistics are recomputed
            ' for the key the lines were deleted under.
            If txtNumeroDoc.Text = "" Then
                sNumeroPres = objFunciones.UsuarioNum
            Else
                sNumeroPres = txtNumeroDoc.Text
            End If


            CalcularPartidasEstadisticas(sNumeroPres)
        End With


    End Sub



End Class
