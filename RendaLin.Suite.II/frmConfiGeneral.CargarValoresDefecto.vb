' Fills every lookup editor and combo box on the general configuration form with its selectable
' values, then applies the default settings. CargarValoresDefecto works through customer/sales
' controls, then supplier/purchase controls, then article, remittance-bank and cash-box controls.
' Report-format lookups are built from InformesNew rows filtered by document group, with one
' shared grid layout. Series come from SeriesCli or SeriesPro, and the other catalogues are loaded
' through helpers on modInicio. Units of measure are read straight into a combo, and
' AsignamosValoresDefecto runs only after all of these lists are filled.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ApplicationServices

Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Combo items are appended without clearing them first, so each call adds another full set of
    ''' entries to every combo filled here.
    ''' </summary>
    Public Sub CargarValoresDefecto()
        ' Declared as Object, so the indexed read of strNombre on each DataRow is resolved
        ' late-bound.
        Dim odataRow As Object
        Dim odataTable As DataTable
        Dim consulta As String
        Dim objDise As Funciones.DiseñoGrid

        ' One DiseñoGrid instance is shared by every report-format lookup, so the column layout
        ' set on it is reused by each call that follows.
        objDise = New Funciones.DiseñoGrid

        ' The customer VAT regime combo holds these three fixed text entries rather than values
        ' read from a table.
        cboRegiIvaC.Properties.Items.Add("General")
        cboRegiIvaC.Properties.Items.Add("Recargo")
        cboRegiIvaC.Properties.Items.Add("Exento")

        ' Only formats flagged bFormato=1 are offered. Each sales-document lookup below uses the
        ' same query and changes only the sGrupo value.
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Ventas'"
        ' Each row gives a caption, source field, width and column type. The two rows match the
        ' two columns selected by the query.
        objDise.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoPre, slueFormatoPre, consulta, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300)
        ' DisplayMember and ValueMember are both sNombreReport, so the stored value is the report
        ' name itself, the same text the user sees.
        With slueFormatoPre.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Ventas'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoPed, slueFormatoPed, consulta, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)
        With slueFormatoPed.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Ventas'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoAlb, slueFormatoAlb, consulta, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)
        With slueFormatoAlb.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Ventas'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoFac, slueFormatoFac, consulta, "InformesNew", "Listado de Formatos de Facturas", 600, 300)
        With slueFormatoFac.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        ' Repair-order and customer-receipt formats appear only on the sales side. The purchase
        ' section has no equivalent lookups.
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Orden de Reparación'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoOR, slueFormatoOR, consulta, "InformesNew", "Listado Formatos de Ordenes de Reparación", 600, 300)
        With slueFormatoOR.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Recibo de Clientes'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoRec, slueFormatoRec, consulta, "InformesNew", "Listado Formatos de Recibos", 600, 300)
        With slueFormatoRec.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With

        ' Each sales document type gets its own series lookup, and all of them are filled from
        ' SeriesCli with an empty final argument.
        modInicio.objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePre, slueSeriePre, "")
        modInicio.objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePed, slueSeriePed, "")
        modInicio.objSlueGrid.CargarSeries("SeriesCli", slueViewSerieAlb, slueSerieAlb, "")
        modInicio.objSlueGrid.CargarSeries("SeriesCli", slueViewSerieFac, slueSerieFac, "")
        modInicio.objSlueGrid.CargarSeries("SeriesCli", slueViewSerieOR, slueSerieOR, "")
        modInicio.objSlueGrid.CargarFormasPago(slueViewFormaPagoC, slueFormaPagoC)
        modInicio.objSlueGrid.CargarRepresentantes(slueViewRepresentanteC, slueRepresentanteC)
        modInicio.objSlueGrid.CargarTransportistas(slueViewTransportistaC, slueTransportistaC)
        modInicio.objSlueGrid.CargarTipoIva(slueViewTipoIvaC, slueTipoIvaC)
        modInicio.objSlueGrid.CargarTipos(slueViewTipoC, slueTipoC)
        modInicio.objSlueGrid.CargarGrupos(slueViewGrupoC, slueGrupoC)
        modInicio.objSlueGrid.CargarClasificacion(slueViewClasiC, slueClasiC)
        modInicio.objSlueGrid.CargarRutas(slueViewRutaC, slueRutaC)
        modInicio.objSlueGrid.CargarZonas(slueViewZonaC, slueZonaC)
        modInicio.objSlueGrid.CargarAlmacen(slueViewAlmacenC, slueAlmacenC, "")
        ' The customer bank lookup reads BancosRemesas with 0 and the caption "Bancos de Cobro".
        modInicio.objSlueGrid.CargarBancoCli(slueBancoCView, slueBancoC, 0, "Bancos de Cobro", "BancosRemesas")

        ' Suppliers get the same three fixed VAT regimes as customers.
        cboRegiIvaP.Properties.Items.Add("General")
        cboRegiIvaP.Properties.Items.Add("Recargo")
        cboRegiIvaP.Properties.Items.Add("Exento")

        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Compras'"
        ' Resets the same two-column layout already on objDise, so the purchase lookups show the
        ' same columns as the sales ones.
        objDise.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoPreP, slueFormatoPreP, consulta, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300)
        With slueFormatoPreP.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Compras'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoPedP, slueFormatoPedP, consulta, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)
        With slueFormatoPedP.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Compras'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoAlbP, slueFormatoAlbP, consulta, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)
        With slueFormatoAlbP.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With
        consulta = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Compras'"
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDise, slueViewFormatoFacP, slueFormatoFacP, consulta, "InformesNew", "Listado de Formatos de Facturas", 600, 300)
        With slueFormatoFacP.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
        End With

        ' Purchase series are drawn from SeriesPro, whereas the sales series above come from
        ' SeriesCli.
        modInicio.objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePreP, slueSeriePreP, "")
        modInicio.objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePedP, slueSeriePedP, "")
        modInicio.objSlueGrid.CargarSeries("SeriesPro", slueViewSerieAlbP, slueSerieAlbP, "")
        modInicio.objSlueGrid.CargarSeries("SeriesPro", slueViewSerieFacP, slueSerieFacP, "")
        modInicio.objSlueGrid.CargarFormasPago(slueViewFormaPagoP, slueFormaPagoP)
        modInicio.objSlueGrid.CargarRepresentantes(slueViewRepresentanteP, slueRepresentanteP)
        modInicio.objSlueGrid.CargarTransportistas(slueViewTransportistaP, slueTransportistaP)
        modInicio.objSlueGrid.CargarTipoIva(slueViewTipoIvaP, slueTipoIvaP)
        modInicio.objSlueGrid.CargarGrupos(slueViewGrupoP, slueGrupoP)
        modInicio.objSlueGrid.CargarRutas(slueViewRutaP, slueRutaP)
        modInicio.objSlueGrid.CargarZonas(slueViewZonaP, slueZonaP)
        ' The supplier bank lookup uses exactly the same arguments as the customer one, including
        ' the "Bancos de Cobro" caption.
        modInicio.objSlueGrid.CargarBancoCli(slueBancoPView, slueBancoP, 0, "Bancos de Cobro", "BancosRemesas")

        'Articulos
        modInicio.objSlueGrid.CargarTipoIva(slueViewTipoIvaA, slueTipoIvaA)
        ' Articles get their own tax-type and warehouse lookups, separate from the customer ones,
        ' even though the same loaders fill them.
        modInicio.objSlueGrid.CargarAlmacen(slueViewAlmacenA, slueAlmacenA, "")
        modInicio.objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
        modInicio.objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
        modInicio.objSlueGrid.CargarPartidasEstad(slueViewPartEstad, sluePartEstad)
        modInicio.objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)
        ' The manufacturer lookup is filled by the same supplier loader, so manufacturers are
        ' picked from the supplier list.
        modInicio.objSlueGrid.CargarProveedores(slueViewFabricante, slueFabricante)
        ' The third argument names the field used by the group-reference loader. The sub-group
        ' call below passes its own field name.
        modInicio.objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        modInicio.objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")

        ' This customer-type lookup is loaded by the same CargarTipos call that fills slueTipoC.
        modInicio.objSlueGrid.CargarTipos(slueViewTipoCliente, slueTipoCliente)
        ' The two remittance bank lookups share the caption "Bancos", unlike the "Bancos de Cobro"
        ' caption used for customers and suppliers.
        modInicio.objSlueGrid.CargarBancoCli(slueBancoRemView, slueBancoRem, 0, "Bancos", "BancosRemesas")
        modInicio.objSlueGrid.CargarBancoCli(slueBancoRemDocView, slueBancoRemDoc, 0, "Bancos", "BancosRemesas")

        modInicio.objSlueGrid.Cajas(slueCajaView, slueCaja)

        ' Units of measure are queried directly and added to a plain combo as text, not bound
        ' through a lookup helper.
        consulta = "SELECT strNombre FROM UndMedida"
        odataTable = modInicio.objFunciones.LlenarDataTable(consulta)
        ' An empty UndMedida table leaves the combo with no items.
        If odataTable.Rows.Count > 0 Then
            For Each odataRow In odataTable.Rows
                cboUndMedida.Properties.Items.Add(odataRow("strNombre"))
            Next
        End If

        ' The year box receives the current year as four-digit text.
        txtAño.EditValue = Format(Now, "yyyy")

        ' Runs last, after every list and lookup above has been populated.
        AsignamosValoresDefecto()
    End Sub

End Class
