' Fills the line-import form's banded grid with supplier invoices from FacProveedores, each with
' the pending amount summed from its VtosProveedores due dates. FacturaC builds the query from
' separate parts (outside filter, archived clause, per-user clause, GROUP BY, ORDER BY) that come
' from form-level fields and user settings. It reads on either the main database or a second
' connection, then attaches lookups for payment method and address. Navigation handlers switch
' between the eight document loaders, and IniCtlDocs groups the table and field names for each
' document stage.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraScheduler
Imports DevExpress.DXperience.Demos
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Docking2010.Customization
Imports System.Data.SqlClient

Partial Public Class frmImportarLineas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the grid from scratch each call. Columns are defined first, the SQL is assembled
    ''' and run, the lookups are attached to the finished view, and the grid is hidden when nothing
    ''' comes back.
    ''' </summary>
    Public Sub FacturaC()
        Dim dtsFacturaC As New DataSet
        Dim controlFacturaC As Funciones.DiseñoGrid
        Dim strsql As String
        Dim sOrdenSQL As String
        Dim sPedidoSQL As String
        ' Records the document kind on form-level fields, which keep these values after the call
        ' returns.
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Compras"

        sOrdenSQL = ""
        sPedidoSQL = ""

        ' Each row gives caption, source field, width in pixels and editor type. The field must
        ' exist in the query's result; nAño and ImpPend are computed aliases in the SELECT below,
        ' not FacProveedores columns.
        controlFacturaC.sDatosGridView = New String(,) {
            {"Nº Factura", "strNumFactura", "110", "Texto"},
            {"Imp. Pago Pendiente", "ImpPend", "100", "Importe"},
            {"Alquiler", "bolAlquiler", "80", "CheckBox"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
            {"Observaciones", "strObserva", "300", "Memo"},
            {"Información", "strInfo", "300", "Memo"},
            {"Nombre", "strNomProve", "150", "Texto"},
            {"Base Imponible", "numTotalImporte", "100", "Importe"},
            {"Total I.V.A.", "numTotalIva", "95", "Importe"},
            {"Importe Total", "numTotalFactura", "120", "Importe"},
            {"% IRPF", "numPorIrpf", "120", "Porcentaje"},
            {"Imp. IRPF", "numImporteIrpf", "120", "Importe"},
            {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
            {"Notas", "memNotas", "300", "Memo"},
            {"Archivado", "bolArchivado", "90", "CheckBox"},
            {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
            {"Serie", "strSerie", "70", "Texto"},
            {"Año", "nAño", "70", "Texto"},
            {"Su Documento", "strSuDocumento", "120", "Texto"},
            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
            {"Domicilio", "numIdDomReco", "120", "Entero"},
            {"Usuario", "strIdOperario", "150", "Texto"}
        }

        ' Columns are created before any data is bound, so the later lookups have a column to
        ' attach to.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Facturas (Proveedores)", controlFacturaC.sDatosGridView, "Facturas (Proveedores)", "FacProveedores")

        ' SUBSTRING takes four characters starting at the second, so "A1234-7" yields nAño "1234".
        ' The LEFT OUTER JOIN keeps invoices without due dates; their ImpPend is NULL rather than
        ' 0.
        strsql = "SELECT DISTINCT FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario," _
                  & " SUBSTRING(FacProveedores.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosProveedores.numPendienteVto) AS ImpPend FROM FacProveedores LEFT OUTER JOIN VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura"
        ' Every non-aggregated column of the SELECT is repeated here, as SQL Server requires with
        ' SUM; adding a column to the SELECT means adding it to this list too. nAño needs no entry
        ' because it derives from strNumFactura.
        sOrdenSQL = " GROUP BY FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario"

        ' The archived clause is used only when no outside filter is set; a checked box restricts
        ' rows to bolArchivado = 0. Because the user clause below switches to AND when sFiltro is
        ' set, the code treats a non-empty sFiltro as already holding the WHERE keyword.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then
                sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 0"
            End If
        End If

        ' Every option sorts newest first and breaks ties by invoice number descending. Any other
        ' setting value leaves sPedidoSQL empty, so no ORDER BY is added.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sPedidoSQL = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                sPedidoSQL = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                sPedidoSQL = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sPedidoSQL = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select

        ' Stays empty unless the per-user setting is on, so by default no user restriction is
        ' added.
        Dim sUSU As String = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu Then
            ' The user filter starts with WHERE or AND depending on whether an outside filter or
            ' the archived clause was added. Single quotes in the user name are doubled so the
            ' literal stays closed.
            If sFiltroArchivado = "" AndAlso sFiltro = "" Then
                sUSU = " WHERE FacProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sUSU = " AND FacProveedores.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If

        ' SQL needs this sequence: WHERE conditions, then GROUP BY, then ORDER BY. Moving sUSU
        ' after sOrdenSQL would put the user condition after GROUP BY and break the statement.
        strsql = strsql & sFiltro & sFiltroArchivado & sUSU & sOrdenSQL & sPedidoSQL
        ' Cleared at once so a later call with an outside filter, or with the box unchecked, does
        ' not inherit the archived clause.
        sFiltroArchivado = ""

        Dim tasFacturaC As DataTable

        ' bOtraBD chooses between the default connection and cnOtraBD. Each branch runs the query
        ' twice: the first result is bound at once, and the second is kept in tasFacturaC, added
        ' to the dataset and bound again after the lookups.
        If bOtraBD = False Then
            Me.GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("FacProveedores", strsql)
            tasFacturaC = objDesignerGridBand.LlenarTablaGrid("FacProveedores", strsql)
        Else
            Me.GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("FacProveedores", strsql, cnOtraBD)
            tasFacturaC = objDesignerGridBand.LlenarTablaGridOtraBD("FacProveedores", strsql, cnOtraBD)
        End If

        dtsFacturaC.Tables.Add(tasFacturaC)

        'SLUE
        strsql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Turns the numeric numCdFormaPago column into a lookup showing code and name from
        ' FormasPago. The same bOtraBD/cnOtraBD pair is passed so the lookup reads the same
        ' database as the rows.
        objDesignerGridBand.LlenarSlueEnGrid(strsql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, bOtraBD, cnOtraBD)

        strsql = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        ' Same lookup for numIdDomReco, with names taken from DomRecoProv.
        objDesignerGridBand.LlenarSlueEnGrid(strsql, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco", False, False, False, "", "", 0, bOtraBD, cnOtraBD)

        ' Rebinds the grid to the kept table once both lookups are in place.
        Me.GridControl.DataSource = tasFacturaC

        ' RowCount is the number of rows the view shows. With zero rows both the grid and the
        ' search control are hidden, and any later load with rows shows them again.
        If BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True
        End If

        ' Cleared on every load, although nothing in this method sets it.
        sFiltroArchivadoDetalles = ""

    End Sub

    ''' <summary>
    ''' All eight handlers follow one pattern: run the loader for that document, then set sPrecos to
    ''' "numPrecio". Because the assignment comes after the call, the loader itself still sees the
    ''' previous value of sPrecos.
    ''' </summary>
    Private Sub nbPreV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreV.ElementClick
        Call PresupuestoV() 'PRESUPUESTO VENTAS
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbPedV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedV.ElementClick
        Call PedidoV() 'PEDIDO VENTAS
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbAlbV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbV.ElementClick
        Call AlbaranV() 'ALBARAN VENTAS
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbFacV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacV.ElementClick
        Call FacturaV() 'FACTURA VENTAS
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbPreC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreC.ElementClick
        Call PresupuestoC() 'PRESUPUESTO COMPRAS
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbPedC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedC.ElementClick
        Call PedidoC() 'PEDIDO COMPRAS
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbAlbC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbC.ElementClick
        Call AlbaranC() 'ALBARAN COMPRAS
        sPrecos = "numPrecio"
    End Sub

    Private Sub nbFacC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacC.ElementClick
        Call FacturaC() 'FACTURA COMPRAS
        sPrecos = "numPrecio"
    End Sub

    ''' <summary>
    ''' Holds table and field names as strings: four groups of three, suffixed Pre, Ped, Alb and
    ''' Fac, each with a table, a second table and a line-id field. It also holds the names of the
    ''' party field, price field, party-code field and due-date table, so code can be written once
    ''' and pointed at either side.
    ''' </summary>
    Public Structure IniCtlDocs
        Public sTablaPre As String
        Public sTablaConPre As String
        Public sIdLineaPre As String
        Public sTablaPed As String
        Public sTablaConPed As String
        Public sIdLineaPed As String
        Public sTablaAlb As String
        Public sTablaConAlb As String
        Public sIdLineaAlb As String
        Public sTablaFac As String
        Public sTablaConFac As String
        Public sIdLineaFac As String
        Public sNombreCampoCliPro As String
        Public sNombrePrecio As String
        Public sNombreCampoCdCliPro As String
        Public sTablaVtos As String

    End Structure

End Class
