' Two search routines fill the form's banded grid, one with sales delivery notes and one with
' sales invoices, and both follow the same pattern. Each describes the master columns in a
' caption/field/width/type array, builds a SELECT by appending WHERE or AND fragments, loads the
' result into a DataTable and binds it. The fragments come from the archived and pending options
' and from the per-user restriction. Both read the form-level sFiltro, which is expected to be
' either empty or a clause opening with WHERE, since the other fragments switch to AND whenever it
' has text. Both also write sTipoDoc, ssTipoComprasVentas, sFiltroArchivado and the view caption.
' When chkVinculos is checked, a table of document lines is linked to the master through a Level2
' relation in dsPasar, and deeper linked levels are passed on to AlbaranesVinculados or
' FacturasVinculados.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports Funciones

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Albaranes"

    ''' <summary>
    ''' Loads sales delivery notes into BandedGridView1 and, when chkVinculos is checked, their
    ''' lines and linked documents as detail levels. It reads chkArchivados, chkPendientes,
    ''' chkVinculos, sFiltro and the user configuration, and leaves sFiltroArchivado and
    ''' sFiltroArchivadoDetalles empty on exit.
    ''' </summary>
    Public Sub AlbaranV()

        Dim ssFiltroOrden As String
        ' Only assigned when chkPendientes is checked; otherwise it stays Nothing, which VB
        ' compares equal to "" and concatenates as an empty string, so the later checks and the
        ' final query treat it as absent.
        Dim sFiltroCompradas As String

        ' Collects the master table and, when linked documents are requested, the line table, so
        ' that relations can be defined between them.
        Dim dsPasar As New DataSet
        Dim objDiseñoGrid As DiseñoGrid
        objDiseñoGrid = New DiseñoGrid
        ' Starts empty so that a configured sort option matching none of the cases below adds no
        ' ORDER BY.
        ssFiltroOrden = ""
        ' Form-level markers of which document type the grid is showing; FacturaV sets sTipoDoc to
        ' Facturas, so they reflect whichever search ran last.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"

        '***************************************
        ' Creamos las bandas y columnas del grid
        '***************************************

        ReDim objDiseñoGrid.sDatosGridView(22, 3)
        ' Each row of sDatosGridView describes one master column: index 0 is the caption, 1 the
        ' field it binds to, 2 the width as text and 3 the editor kind. The array was sized to 23
        ' rows (0 to 22), so adding a column means enlarging the ReDim as well.
        objDiseñoGrid.sDatosGridView(0, 0) = "Nº Albarán" : objDiseñoGrid.sDatosGridView(0, 1) = "strNumAlbaran" : objDiseñoGrid.sDatosGridView(0, 2) = "110" : objDiseñoGrid.sDatosGridView(0, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(1, 0) = "Alquiler" : objDiseñoGrid.sDatosGridView(1, 1) = "bolAlquiler" : objDiseñoGrid.sDatosGridView(1, 2) = "80" : objDiseñoGrid.sDatosGridView(1, 3) = "CheckBox"
        objDiseñoGrid.sDatosGridView(2, 0) = "Fecha" : objDiseñoGrid.sDatosGridView(2, 1) = "fecFecha" : objDiseñoGrid.sDatosGridView(2, 2) = "90" : objDiseñoGrid.sDatosGridView(2, 3) = "Fecha"

        objDiseñoGrid.sDatosGridView(3, 0) = "F. Inicio" : objDiseñoGrid.sDatosGridView(3, 1) = "fecFechaSolicitud" : objDiseñoGrid.sDatosGridView(3, 2) = "80" : objDiseñoGrid.sDatosGridView(3, 3) = "Fecha"
        objDiseñoGrid.sDatosGridView(4, 0) = "F. Fin" : objDiseñoGrid.sDatosGridView(4, 1) = "fecFechaEntrega" : objDiseñoGrid.sDatosGridView(4, 2) = "80" : objDiseñoGrid.sDatosGridView(4, 3) = "Fecha"

        objDiseñoGrid.sDatosGridView(5, 0) = "Evento" : objDiseñoGrid.sDatosGridView(5, 1) = "strObserva" : objDiseñoGrid.sDatosGridView(5, 2) = "300" : objDiseñoGrid.sDatosGridView(5, 3) = "Memo"
        objDiseñoGrid.sDatosGridView(6, 0) = "Información" : objDiseñoGrid.sDatosGridView(6, 1) = "strInfo" : objDiseñoGrid.sDatosGridView(6, 2) = "300" : objDiseñoGrid.sDatosGridView(6, 3) = "Memo"

        objDiseñoGrid.sDatosGridView(7, 0) = "Cliente" : objDiseñoGrid.sDatosGridView(7, 1) = "strNomCliente" : objDiseñoGrid.sDatosGridView(7, 2) = "150" : objDiseñoGrid.sDatosGridView(7, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(8, 0) = "Base Imponible" : objDiseñoGrid.sDatosGridView(8, 1) = "numTotalImporte" : objDiseñoGrid.sDatosGridView(8, 2) = "100" : objDiseñoGrid.sDatosGridView(8, 3) = "Importe"
        objDiseñoGrid.sDatosGridView(9, 0) = "Total I.V.A." : objDiseñoGrid.sDatosGridView(9, 1) = "numTotalIva" : objDiseñoGrid.sDatosGridView(9, 2) = "95" : objDiseñoGrid.sDatosGridView(9, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(10, 0) = "Importe Total" : objDiseñoGrid.sDatosGridView(10, 1) = "numTotalAlbaran" : objDiseñoGrid.sDatosGridView(10, 2) = "120" : objDiseñoGrid.sDatosGridView(10, 3) = "Importe"
        objDiseñoGrid.sDatosGridView(11, 0) = "P. Esp. B.Imp." : objDiseñoGrid.sDatosGridView(11, 1) = "numBIesp" : objDiseñoGrid.sDatosGridView(11, 2) = "100" : objDiseñoGrid.sDatosGridView(11, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(12, 0) = "Notas" : objDiseñoGrid.sDatosGridView(12, 1) = "memNotas" : objDiseñoGrid.sDatosGridView(12, 2) = "300" : objDiseñoGrid.sDatosGridView(12, 3) = "Memo"
        objDiseñoGrid.sDatosGridView(13, 0) = "Archivado" : objDiseñoGrid.sDatosGridView(13, 1) = "bolArchivado" : objDiseñoGrid.sDatosGridView(13, 2) = "90" : objDiseñoGrid.sDatosGridView(13, 3) = "CheckBox"
        objDiseñoGrid.sDatosGridView(14, 0) = "Enviado E-mail" : objDiseñoGrid.sDatosGridView(14, 1) = "bolEnviado" : objDiseñoGrid.sDatosGridView(14, 2) = "100" : objDiseñoGrid.sDatosGridView(14, 3) = "CheckBox"

        objDiseñoGrid.sDatosGridView(15, 0) = "Serie" : objDiseñoGrid.sDatosGridView(15, 1) = "strSerie" : objDiseñoGrid.sDatosGridView(15, 2) = "70" : objDiseñoGrid.sDatosGridView(15, 3) = "Texto"
        ' nAño is not a table column but the SUBSTRING alias computed in the query below.
        objDiseñoGrid.sDatosGridView(16, 0) = "Año" : objDiseñoGrid.sDatosGridView(16, 1) = "nAño" : objDiseñoGrid.sDatosGridView(16, 2) = "70" : objDiseñoGrid.sDatosGridView(16, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(17, 0) = "Su Documento" : objDiseñoGrid.sDatosGridView(17, 1) = "strSuDocumento" : objDiseñoGrid.sDatosGridView(17, 2) = "120" : objDiseñoGrid.sDatosGridView(17, 3) = "Texto"
        objDiseñoGrid.sDatosGridView(18, 0) = "Forma Pago" : objDiseñoGrid.sDatosGridView(18, 1) = "numCdFormaPago" : objDiseñoGrid.sDatosGridView(18, 2) = "150" : objDiseñoGrid.sDatosGridView(18, 3) = "Entero"
        objDiseñoGrid.sDatosGridView(19, 0) = "Orden Avisos" : objDiseñoGrid.sDatosGridView(19, 1) = "numOrdenAvisosAlq" : objDiseñoGrid.sDatosGridView(19, 2) = "120" : objDiseñoGrid.sDatosGridView(19, 3) = "Entero"
        objDiseñoGrid.sDatosGridView(20, 0) = "Usuario" : objDiseñoGrid.sDatosGridView(20, 1) = "strIdOperario" : objDiseñoGrid.sDatosGridView(20, 2) = "150" : objDiseñoGrid.sDatosGridView(20, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(21, 0) = "Imp. Pendiente" : objDiseñoGrid.sDatosGridView(21, 1) = "ImpPend" : objDiseñoGrid.sDatosGridView(21, 2) = "100" : objDiseñoGrid.sDatosGridView(21, 3) = "Importe"
        objDiseñoGrid.sDatosGridView(22, 0) = "Domicilio" : objDiseñoGrid.sDatosGridView(22, 1) = "numIdDomEnvio" : objDiseñoGrid.sDatosGridView(22, 2) = "120" : objDiseñoGrid.sDatosGridView(22, 3) = "Entero"

        ' Builds the master view's bands and columns from the array before any data is loaded; the
        ' last argument is the same table name later given to LlenarTablaGrid.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Albaranes (Clientes)", objDiseñoGrid.sDatosGridView, "Mostrando Albaranes (Clientes)", "AlbClientes")

        '***************************************
        ' Cargamos las filas del grid master
        '***************************************

        Dim ssDatos As String
        ' The INNER JOIN to the line table yields one row per line, and DISTINCT folds them back
        ' to one row per delivery note, so a note with no lines at all is not listed. nAño takes
        ' four characters starting at position 2 of the number, so a number such as A1234/5 gives
        ' 1234.
        ssDatos = "SELECT DISTINCT AlbClientes.strInfo, AlbClientes.numIdDomEnvio, AlbClientes.bolArchivado, " &
                        "AlbClientes.bolSelAgrupar, AlbClientes.strSuDocumento, AlbClientes.strNumAlbaran, AlbClientes.strSerie, AlbClientes.bolEnviado, " &
                        "AlbClientes.strNomSolicita, AlbClientes.numCdCliente, AlbClientes.fecFecha, AlbClientes.fecFechaSolicitud, " &
                        "AlbClientes.fecFechaEntrega, AlbClientes.numImpBruto, AlbClientes.numDtoTotal, AlbClientes.numPorDtoPP, " &
                        "AlbClientes.numDescuentoPP, AlbClientes.numBIesp, AlbClientes.numTotalImporte, AlbClientes.numTotalIva, " &
                        "AlbClientes.numTotalRE, AlbClientes.numTotalAlbaran, AlbClientes.strNomCliente, " &
                        "AlbClientes.numPortes, AlbClientes.numCdFormaPago, AlbClientes.numCdRepresentante, " &
                        "AlbClientes.strObserva, AlbClientes.memNotas, AlbClientes.Hora, AlbClientes.bolAlquiler, " &
                        "AlbClientes.strGrupoMat, AlbClientes.numOrdenAvisosAlq, AlbClientes.strIdOperario, SUBSTRING(AlbClientes.strNumAlbaran, 2, 4) AS nAño " &
                    "FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran"

        ' The archived condition gets a value in both branches; it opens with WHERE only when
        ' sFiltro is empty, because sFiltro comes first in the final query.
        If chkArchivados.Checked = True Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE AlbClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND AlbClientes.bolArchivado = 1"
            End If

            ' Caption for the archived state; the pending and linked-documents branches below may
            ' replace or extend it.
            BandedGridView1.ViewCaption = "Mostrando Albaranes Archivados (Clientes)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE AlbClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND AlbClientes.bolArchivado = 0"
            End If

            BandedGridView1.ViewCaption = "Mostrando Albaranes SIN Archivar (Clientes)"
        End If

        'Si quiren que sólo aparezcan los albaranes pendientes
        If chkPendientes.Checked = True Then
            'Pregunta si cuando se filtra mediante el rectángulo se tiene en cuenta la condición de Pendientes
            'Se ha corregido el paréntesis
            If (sFiltro = "" And sFiltroArchivado = "") Then
                ' The condition is on line rows, so a note is listed when any of its lines has a
                ' served quantity different from its quantity. For example, a line with
                ' numCantidad 10 and numServidas 6 keeps the note in the list. sFiltroArchivado is
                ' non-empty here after both branches above, so the AND form is the one produced.
                sFiltroCompradas = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                sFiltroCompradas = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If


            ' Replaces the archived caption; the archived-and-pending wording is then chosen from
            ' chkArchivados.
            BandedGridView1.ViewCaption = "Mostrando Albaranes Pendientes de Realizar Factura (Clientes)"

            If chkArchivados.Checked = True Then
                BandedGridView1.ViewCaption = "Mostrando Albaranes Archivados Pendientes de Realizar Factura (Clientes)"
            End If

        End If

        ' Filled only when the user configuration limits the list to the current user's documents;
        ' left empty otherwise so it adds nothing to the query.
        Dim SoloDocusUsu As String = ""

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            'Pero si no hay sFiltro y sfIltroArchivado ponemos WHERE
            If sFiltro = "" And sFiltroArchivado = "" And sFiltroCompradas = "" Then
                ' Single quotes in the user name are doubled before being placed inside the SQL
                ' literal, so a name containing an apostrophe still produces a well-formed string.
                SoloDocusUsu = " WHERE AlbClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                SoloDocusUsu = " AND AlbClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' The sort order comes from the user's grid configuration. Each option sorts newest first
        ' and breaks ties by document number descending.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case Is = "Fecha Documento"
                ssFiltroOrden = " ORDER BY AlbClientes.fecFecha DESC, AlbClientes.strNumAlbaran DESC "
            Case Is = "Fecha Inicio"
                ssFiltroOrden = " ORDER BY AlbClientes.fecFechaSolicitud DESC, AlbClientes.strNumAlbaran DESC "
            Case Is = "Fecha Devolución"
                ssFiltroOrden = " ORDER BY AlbClientes.fecFechaEntrega DESC, AlbClientes.strNumAlbaran DESC "
            Case Is = "Número Documento"
                ssFiltroOrden = " ORDER BY AlbClientes.strNumAlbaran DESC "
        End Select

        ' Fragment order: the user's filter first, then the pending, archived and user
        ' restrictions, with ORDER BY last. Right after this, the form-level sFiltroArchivado is
        ' cleared so its value is not carried into a later query built from it.
        ssDatos = ssDatos & sFiltro & sFiltroCompradas & sFiltroArchivado & SoloDocusUsu & ssFiltroOrden

        '**** 01/01/2022 Hemos sustituido sFiltroArchivado por sFiltroArchivadoDetalles en Formularios>bteVerDetallesInternos
        sFiltroArchivado = ""

        Dim m_dtgTabla As DataTable

        ' LlenarTablaGrid runs the assembled query and returns the table. It is added to dsPasar
        ' so the relation created below can link it with the line table.
        m_dtgTabla = objDesignerGridBand.LlenarTablaGrid("AlbClientes", ssDatos)
        dsPasar.Tables.Add(m_dtgTabla)

        ssDatos = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Attaches to the numCdFormaPago column a lookup filled from FormasPago codes and names,
        ' so the grid can show a payment-method name where the row holds only the code.
        objDesignerGridBand.LlenarSlueEnGrid(ssDatos, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ssDatos = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        ' Same lookup pattern for the delivery address column, fed from DomEnvioClien.
        objDesignerGridBand.LlenarSlueEnGrid(ssDatos, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)


        '**************************************************
        ' Agregamos threes para movimientos
        '**************************************************
        If chkVinculos.Checked = True Then
            ' MovimientosGrid returns the column description for document lines, using the key,
            ' customer code, customer name and price fields of delivery notes.
            objDiseñoGrid = MovimientosGrid("Albaran", "strNumAlbaran", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", objDiseñoGrid.sDatosGridView, "Articulos del Albarán", "ConAlbClientes")

            ' The line query is not restricted to the listed notes; only sFiltroArchivadoDetalles,
            ' which this method reads and later clears, narrows it. The RIGHT OUTER JOIN also
            ' returns a row for each note without lines, with every ConAlbClientes column null,
            ' strNumAlbaran included, so that row matches no master row in the relation.
            ssDatos = "SELECT AlbClientes.strNomCliente, " &
                                        "ConAlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, " &
                                        "ConAlbClientes.numCdAlmacen, ConAlbClientes.numDto, " &
                                        "ConAlbClientes.numCantidad, ConAlbClientes.numServidas, ConAlbClientes.numImporte, " &
                                        "ConAlbClientes.numPrecio, ConAlbClientes.nIdConPedCliente, AlbClientes.fecFecha, " &
                                        "AlbClientes.numCdCliente, ConAlbClientes.numDiasAlq, ConAlbClientes.numCoeficiente, " &
                                        "ConAlbClientes.fecFechaInicio, ConAlbClientes.fecFechaFin, ConAlbClientes.strGrupoRef, " &
                                        "ConAlbClientes.strSubGrupoRef, ConAlbClientes.nIdConAlbCliente " &
                                    "FROM ConAlbClientes " &
                                    "RIGHT OUTER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " & sFiltroArchivadoDetalles
            ' Sets the height used for the expanded line level under each note.
            BandedGridView2.DetailHeight = 500

            Dim m_dtgTablaD As DataTable
            m_dtgTablaD = objDesignerGridBand.LlenarTablaGrid("ConAlbClientes", ssDatos)

            ssDatos = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(ssDatos, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            ' Adds a footer total of the line amounts in currency format with two decimals;
            ' ShowFooter is what makes that total visible.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsPasar.Tables.Add(m_dtgTablaD)

            ' Links notes to their lines by strNumAlbaran. The final False skips creating
            ' constraints, so master numbers need not be unique, and line rows without a matching
            ' note, like the null-key rows above, are accepted instead of raising an error.
            dsPasar.Relations.Add("Level2",
                                  dsPasar.Tables(m_dtgTabla.TableName).Columns("strNumAlbaran"),
                                  dsPasar.Tables(m_dtgTablaD.TableName).Columns("strNumAlbaran"),
                                  False)

            ' Runs before AlbaranesVinculados, which receives the line table, the dataset and the
            ' view and relation-name pairs for levels 3, 4 and 6.
            CargarConfiVinculosClientes()
            AlbaranesVinculados(m_dtgTablaD, dsPasar, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView6, "Level6")

            ' Appended to whichever caption was chosen above.
            BandedGridView1.ViewCaption = BandedGridView1.ViewCaption & " (Documentos Vinculados Incluídos)"

        End If

        ' The master table is bound rather than dsPasar; because the table belongs to dsPasar, its
        ' relations stay reachable for the detail levels.
        GridControl.DataSource = m_dtgTabla
        ' Only these two checkbox columns of the master view are made editable here.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True

        ' RowCount is read after binding, so it counts the rows now shown; when there are none,
        ' the grid and the scBuscar container are hidden together.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        ' The detail filter is consumed by the line query above and reset here so it applies to
        ' this search only.
        sFiltroArchivadoDetalles = ""

    End Sub
#End Region

#Region "Facturas"
    ''' <summary>
    ''' Loads sales invoices with their pending collection amount into BandedGridView1 and, when
    ''' chkVinculos is checked, their lines and linked documents. It differs from AlbaranV in three
    ''' ways: it aggregates due amounts, it has no pending filter, and its line query carries no
    ''' filter.
    ''' </summary>
    Public Sub FacturaV()

        ' Holds the GROUP BY clause rather than a filter; it must come after every WHERE and AND
        ' fragment and before ORDER BY.
        Dim sFiltroGenerarAbono As String

        Dim dsPasar As New DataSet
        Dim objDiseñoGrid As DiseñoGrid
        objDiseñoGrid = New DiseñoGrid

        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Ventas"

        '*****************************************
        ' Creamos las bandas y columnas del grid
        '*****************************************

        ReDim objDiseñoGrid.sDatosGridView(23, 3)

        ' Twenty-four column descriptions, indices 0 to 23, with the same four-field layout as in
        ' AlbaranV.
        objDiseñoGrid.sDatosGridView(0, 0) = "Nº Factura" : objDiseñoGrid.sDatosGridView(0, 1) = "strNumFactura" : objDiseñoGrid.sDatosGridView(0, 2) = "110" : objDiseñoGrid.sDatosGridView(0, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(1, 0) = "Pendiente Cobro" : objDiseñoGrid.sDatosGridView(1, 1) = "ImpPend" : objDiseñoGrid.sDatosGridView(1, 2) = "110" : objDiseñoGrid.sDatosGridView(1, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(2, 0) = "Alquiler" : objDiseñoGrid.sDatosGridView(2, 1) = "bolAlquiler" : objDiseñoGrid.sDatosGridView(2, 2) = "80" : objDiseñoGrid.sDatosGridView(2, 3) = "CheckBox"
        objDiseñoGrid.sDatosGridView(3, 0) = "Fecha" : objDiseñoGrid.sDatosGridView(3, 1) = "fecFecha" : objDiseñoGrid.sDatosGridView(3, 2) = "90" : objDiseñoGrid.sDatosGridView(3, 3) = "Fecha"

        objDiseñoGrid.sDatosGridView(4, 0) = "F. Inicio" : objDiseñoGrid.sDatosGridView(4, 1) = "fecFechaSolicitud" : objDiseñoGrid.sDatosGridView(4, 2) = "80" : objDiseñoGrid.sDatosGridView(4, 3) = "Fecha"
        objDiseñoGrid.sDatosGridView(5, 0) = "F. Fin" : objDiseñoGrid.sDatosGridView(5, 1) = "fecFechaEntrega" : objDiseñoGrid.sDatosGridView(5, 2) = "80" : objDiseñoGrid.sDatosGridView(5, 3) = "Fecha"

        objDiseñoGrid.sDatosGridView(6, 0) = "Evento" : objDiseñoGrid.sDatosGridView(6, 1) = "strObserva" : objDiseñoGrid.sDatosGridView(6, 2) = "300" : objDiseñoGrid.sDatosGridView(6, 3) = "Memo"
        objDiseñoGrid.sDatosGridView(7, 0) = "Información" : objDiseñoGrid.sDatosGridView(7, 1) = "strInfo" : objDiseñoGrid.sDatosGridView(7, 2) = "300" : objDiseñoGrid.sDatosGridView(7, 3) = "Memo"

        objDiseñoGrid.sDatosGridView(8, 0) = "Cliente" : objDiseñoGrid.sDatosGridView(8, 1) = "strNomCliente" : objDiseñoGrid.sDatosGridView(8, 2) = "150" : objDiseñoGrid.sDatosGridView(8, 3) = "Texto"
        objDiseñoGrid.sDatosGridView(9, 0) = "Base Imponible" : objDiseñoGrid.sDatosGridView(9, 1) = "numTotalImporte" : objDiseñoGrid.sDatosGridView(9, 2) = "100" : objDiseñoGrid.sDatosGridView(9, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(10, 0) = "Total I.V.A." : objDiseñoGrid.sDatosGridView(10, 1) = "numTotalIva" : objDiseñoGrid.sDatosGridView(10, 2) = "95" : objDiseñoGrid.sDatosGridView(10, 3) = "Importe"
        objDiseñoGrid.sDatosGridView(11, 0) = "Importe Total" : objDiseñoGrid.sDatosGridView(11, 1) = "numTotalFactura" : objDiseñoGrid.sDatosGridView(11, 2) = "120" : objDiseñoGrid.sDatosGridView(11, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(12, 0) = "P. Esp. B.Imp." : objDiseñoGrid.sDatosGridView(12, 1) = "numBIesp" : objDiseñoGrid.sDatosGridView(12, 2) = "100" : objDiseñoGrid.sDatosGridView(12, 3) = "Importe"
        objDiseñoGrid.sDatosGridView(13, 0) = "% Retención" : objDiseñoGrid.sDatosGridView(13, 1) = "numPorRetencion" : objDiseñoGrid.sDatosGridView(13, 2) = "120" : objDiseñoGrid.sDatosGridView(13, 3) = "Porcentaje"
        objDiseñoGrid.sDatosGridView(14, 0) = "Imp. Retención" : objDiseñoGrid.sDatosGridView(14, 1) = "numImpRectencion" : objDiseñoGrid.sDatosGridView(14, 2) = "120" : objDiseñoGrid.sDatosGridView(14, 3) = "Importe"

        objDiseñoGrid.sDatosGridView(15, 0) = "Notas" : objDiseñoGrid.sDatosGridView(15, 1) = "memNotas" : objDiseñoGrid.sDatosGridView(15, 2) = "300" : objDiseñoGrid.sDatosGridView(15, 3) = "Memo"
        objDiseñoGrid.sDatosGridView(16, 0) = "Archivado" : objDiseñoGrid.sDatosGridView(16, 1) = "bolArchivado" : objDiseñoGrid.sDatosGridView(16, 2) = "90" : objDiseñoGrid.sDatosGridView(16, 3) = "CheckBox"

        objDiseñoGrid.sDatosGridView(17, 0) = "Enviado E-mail" : objDiseñoGrid.sDatosGridView(17, 1) = "bolEnviado" : objDiseñoGrid.sDatosGridView(17, 2) = "100" : objDiseñoGrid.sDatosGridView(17, 3) = "CheckBox"

        objDiseñoGrid.sDatosGridView(18, 0) = "Serie" : objDiseñoGrid.sDatosGridView(18, 1) = "strSerie" : objDiseñoGrid.sDatosGridView(18, 2) = "70" : objDiseñoGrid.sDatosGridView(18, 3) = "Texto"
        objDiseñoGrid.sDatosGridView(19, 0) = "Año" : objDiseñoGrid.sDatosGridView(19, 1) = "nAño" : objDiseñoGrid.sDatosGridView(19, 2) = "70" : objDiseñoGrid.sDatosGridView(19, 3) = "Texto"

        objDiseñoGrid.sDatosGridView(20, 0) = "Su Documento" : objDiseñoGrid.sDatosGridView(20, 1) = "strSuDocumento" : objDiseñoGrid.sDatosGridView(20, 2) = "120" : objDiseñoGrid.sDatosGridView(20, 3) = "Texto"
        objDiseñoGrid.sDatosGridView(21, 0) = "Forma Pago" : objDiseñoGrid.sDatosGridView(21, 1) = "numCdFormaPago" : objDiseñoGrid.sDatosGridView(21, 2) = "150" : objDiseñoGrid.sDatosGridView(21, 3) = "Entero"

        objDiseñoGrid.sDatosGridView(22, 0) = "Domicilio" : objDiseñoGrid.sDatosGridView(22, 1) = "numIdDomEnvio" : objDiseñoGrid.sDatosGridView(22, 2) = "120" : objDiseñoGrid.sDatosGridView(22, 3) = "Entero"
        objDiseñoGrid.sDatosGridView(23, 0) = "Usuario" : objDiseñoGrid.sDatosGridView(23, 1) = "strIdOperario" : objDiseñoGrid.sDatosGridView(23, 2) = "150" : objDiseñoGrid.sDatosGridView(23, 3) = "Texto"

        ' Same column-building step as for delivery notes, keyed to the FacClientes table name.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Mostrando Facturas (Clientes)", objDiseñoGrid.sDatosGridView, "Mostrando Facturas (Clientes)", "FacClientes")

        Dim ssDatos As String

        ' The LEFT OUTER JOIN keeps invoices with no due entries in VtosClientes. SUM adds
        ' numPendienteVto over each invoice's entries, so entries of 100 and 50 give an ImpPend of
        ' 150, while an invoice without entries gets NULL.
        ssDatos = "SELECT DISTINCT FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, " &
                    "FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, " &
                    "FacClientes.strSuDocumento, FacClientes.strSerie, FacClientes.bolEnviado, FacClientes.strNomSolicita, " &
                    "FacClientes.numCdCliente, FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, " &
                    "FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, " &
                    "FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, " &
                    "FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, " &
                    "FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, " &
                    "FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, " &
                    "FacClientes.strGrupoMat, FacClientes.strIdOperario, SUBSTRING(FacClientes.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosClientes.numPendienteVto) AS ImpPend " &
                "FROM FacClientes LEFT OUTER JOIN " &
                        "VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura"

        ' Every non-aggregated selected column is listed here; a column added to the SELECT above
        ' has to be added here too, or SQL Server rejects the query. nAño needs no entry because
        ' it is computed from strNumFactura, which is grouped.
        sFiltroGenerarAbono = " GROUP BY FacClientes.strInfo, FacClientes.numIdDomEnvio, " &
                                            "FacClientes.numPorRetencion, " &
                        "FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, " &
                        "FacClientes.strSuDocumento, FacClientes.strSerie, FacClientes.bolEnviado, FacClientes.strNomSolicita, " &
                        "FacClientes.numCdCliente, FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, " &
                        "FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, " &
                        "FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, " &
                        "FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, " &
                        "FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, " &
                        "FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, " &
                        "FacClientes.strGrupoMat, FacClientes.strIdOperario"

        ' Same WHERE or AND choice as in AlbaranV: WHERE only when sFiltro is empty.
        If chkArchivados.Checked = True Then
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE FacClientes.bolArchivado = 1"
            Else
                sFiltroArchivado = " AND FacClientes.bolArchivado = 1"
            End If

            BandedGridView1.ViewCaption = "Mostrando Facturas Archivados (Clientes)"
        Else
            If sFiltro = "" Then
                sFiltroArchivado = " WHERE FacClientes.bolArchivado = 0"
            Else
                sFiltroArchivado = " AND FacClientes.bolArchivado = 0"
            End If

            BandedGridView1.ViewCaption = "Mostrando Facturas SIN Archivar (Clientes)"
        End If

        Dim ssFiltroOrden As String = ""

        ' Same four sort options; any other configured value leaves no ORDER BY.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case Is = "Fecha Documento"
                ssFiltroOrden = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case Is = "Fecha Inicio"
                ssFiltroOrden = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case Is = "Fecha Devolución"
                ssFiltroOrden = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case Is = "Número Documento"
                ssFiltroOrden = " ORDER BY FacClientes.strNumFactura DESC "
        End Select

        Dim SoloDocusUsu As String = ""

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            ' Only sFiltroArchivado is checked, and it was set in both branches above, so the AND
            ' form is produced here.
            If sFiltroArchivado = "" Then
                SoloDocusUsu = " WHERE FacClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                SoloDocusUsu = " AND FacClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' The archived and user conditions come before the GROUP BY in sFiltroGenerarAbono, so
        ' they filter individual joined rows before SUM is computed; ORDER BY stays last. Right
        ' after this, sFiltroArchivado is cleared, as in AlbaranV.
        ssDatos = ssDatos & sFiltro & sFiltroArchivado & SoloDocusUsu & sFiltroGenerarAbono & ssFiltroOrden

        '**** 01/01/2022 Hemos sustituido sFiltroArchivado por sFiltroArchivadoDetalles en Formularios>bteVerDetallesInternos
        sFiltroArchivado = ""
        Dim m_dtgTabla As DataTable
        ' Runs the grouped query and adds the result to dsPasar under the FacClientes name used
        ' when building the columns.
        m_dtgTabla = objDesignerGridBand.LlenarTablaGrid("FacClientes", ssDatos)
        dsPasar.Tables.Add(m_dtgTabla)

        ssDatos = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(ssDatos, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ssDatos = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(ssDatos, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        If chkVinculos.Checked = True Then

            ' Column description for invoice lines, keyed by strNumFactura.
            objDiseñoGrid = MovimientosGrid("Factura", "strNumFactura", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", objDiseñoGrid.sDatosGridView, "Articulos de la Factura", "ConFacClientes")

            ' No filter is appended, so the lines of every invoice are loaded. The RIGHT OUTER
            ' JOIN adds a null-keyed row for each invoice without lines, which the relation leaves
            ' unmatched.
            ssDatos = "SELECT FacClientes.strNomCliente, " &
                        "ConFacClientes.strNumFactura, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, " &
                        "ConFacClientes.numCdAlmacen, ConFacClientes.numDto, " &
                        "ConFacClientes.numCantidad, ConFacClientes.numServidas, ConFacClientes.numImporte, " &
                        "ConFacClientes.numPrecio, ConFacClientes.nIdConAlbCliente, FacClientes.fecFecha, " &
                        "FacClientes.numCdCliente, ConFacClientes.numDiasAlq, ConFacClientes.numCoeficiente, " &
                        "ConFacClientes.fecFechaInicio, ConFacClientes.fecFechaFin, ConFacClientes.strGrupoRef, " &
                        "ConFacClientes.strSubGrupoRef, ConFacClientes.nIdConFacCliente, ConFacClientes.nIdConTicCliente " &
                    "FROM ConFacClientes " &
                    "RIGHT OUTER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura "
            BandedGridView2.DetailHeight = 500

            Dim m_dtgTablaD As DataTable
            m_dtgTablaD = objDesignerGridBand.LlenarTablaGrid("ConFacClientes", ssDatos)

            ssDatos = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(ssDatos, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            ' Footer total of line amounts, shown because ShowFooter is switched on below.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsPasar.Tables.Add(m_dtgTablaD)

            ' Invoice-to-line relation on strNumFactura, again without constraints, so unmatched
            ' line rows do not raise an error.
            dsPasar.Relations.Add("Level2",
                                  dsPasar.Tables(m_dtgTabla.TableName).Columns("strNumFactura"),
                                  dsPasar.Tables(m_dtgTablaD.TableName).Columns("strNumFactura"),
                                  False)

            CargarConfiVinculosClientes()
            ' Unlike AlbaranesVinculados, this call also receives the master table, and it gets
            ' five view and relation-name pairs: levels 9, 10, 3, 4 and 5.
            FacturasVinculados(m_dtgTablaD, m_dtgTabla, dsPasar, BandedGridView9, "Level9", BandedGridView10, "Level10", BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")

            BandedGridView1.ViewCaption = BandedGridView1.ViewCaption & " (Documentos Vinculados Incluídos)"

        End If

        ' Bound as in AlbaranV; here strInfo is editable as well as the two checkbox columns.
        GridControl.DataSource = m_dtgTabla
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("strInfo").OptionsColumn.AllowEdit = True
        BandedGridView1.OptionsView.ShowViewCaption = True

        ' Same visibility rule: when no invoices are returned, both the grid and scBuscar are
        ' hidden.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Reset at the end as in AlbaranV, so the next search starts with an empty detail filter.
        sFiltroArchivadoDetalles = ""

    End Sub

#End Region

End Class
