' Lists rental orders or delivery notes whose material has not all come back, and e-mails a
' reminder with the pending items to each selected customer. On load, the UtilEan setting picks
' one of two loaders: order rows from OrdenesCargaEAN or delivery-note rows from ConAlbClientes.
' Each loader builds a master grid of documents and a detail grid of pending references, joined
' through a DataSet relation on the document number. The send handler walks the master rows and
' tests UtilEan again to pick ReferenciasPendientes (strNumPedido) or ReferenciasPendientesAlb
' (strNumAlbaran), so the columns the loader made must match the helper used.
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Public Class frmReclamacionesAlquiler

    ''' <summary>
    ''' Check-mark selection helper attached to the master view; only the first loader call creates
    ''' it, so repeated loads do not stack a second one.
    ''' </summary>
    Private GridCheckGroup As GridCheckMarksSelection
    ''' <summary>
    ''' Body of the e-mail for the current row, rebuilt from scratch for each selected row in
    ''' nbEnviar_ElementClick.
    ''' </summary>
    Private sTexto As String
    ''' <summary>
    ''' False until a loader has run once, then True; it is passed to CrearColumnasGrid and gates
    ''' the creation of GridCheckGroup.
    ''' </summary>
    Private bSoloUnaVez As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then sends one e-mail per selected master row that has an address.
    ''' The CRM event address sEmail wins, and the customer address strEmail, which the grid lets
    ''' the user edit, is used only when sEmail is null or empty. Rows with neither address are
    ''' skipped silently, and a failed send only shows an alert before moving on to the next row.
    ''' </summary>
    Private Sub nbEnviar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEnviar.ElementClick
        Dim xRepor As New DevExpress.XtraReports.UI.XtraReport, iRes As Integer
        Dim strEmail As String
        Dim bEnvio As Boolean

        iRes = objMsgBoxVoz.Show("¿Desea Enviar un E-mail a los Clientes Seleccionados?", False, True, False, "", "")

        If iRes = vbYes Then


            For iFila = 0 To grdDocumentosView.RowCount
                If grdDocumentosView.GetRowCellValue(iFila, "bolSelected") = True Then
                    If objFunciones.QuitarNulo(grdDocumentosView.GetRowCellValue(iFila, "sEmail")) <> "" Then
                        strEmail = objFunciones.QuitarNulo(grdDocumentosView.GetRowCellValue(iFila, "sEmail"))
                    Else
                        strEmail = objFunciones.QuitarNulo(grdDocumentosView.GetRowCellValue(iFila, "strEmail"))
                    End If
                    If strEmail <> "" Then
                        ' Must agree with the branch taken in frmReclamacionesAlquiler_Load: the
                        ' EAN grid carries strNumPedido and the delivery-note grid carries
                        ' strNumAlbaran.
                        If objConfiguracion.struConfiGeneral.UtilEan Then
                            sTexto = ReferenciasPendientes(grdDocumentosView.GetRowCellValue(iFila, "strNumPedido"))
                        Else

                            sTexto = ReferenciasPendientesAlb(grdDocumentosView.GetRowCellValue(iFila, "strNumAlbaran"))

                        End If

                        ' Final body order: the user's stored memReclamaciones text, a blank line,
                        ' the pending-item lines, then the signature and the company name from
                        ' ConfiguracionGeneral row Id 1. The header is read from the database
                        ' here, not from the MemReclamaciones box on the form.
                        sTexto = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamaciones", "numIdUsuario", objFunciones.UsuarioNum, CType(0, NumTipoDato), CType(1, NumTipoDato), "") & vbCrLf & vbCrLf & sTexto
                        sTexto &= "Departamento Logística"
                        sTexto &= vbCrLf & objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "Id", 1, CType(0, NumTipoDato), CType(1, NumTipoDato), "")

                        ' EnvioEmails returns False when the send fails, and that result decides
                        ' whether the alert below is shown.
                        bEnvio = objEnviarEmails.EnvioEmails(strEmail, "Material Pendiente de Devolución", sTexto, Nothing, Nothing, False, False)
                        If bEnvio = False Then
                            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & strEmail, Nothing)
                        End If
                    End If
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Builds one line per outstanding OrdenesCargaEAN row of the order, as EAN - units out -
    ''' description; strEan 123, numSalidas 2 and description Silla give 123 - 2 - Silla. With no
    ''' rows the result stays Nothing, which the &amp; concatenation in the caller treats as empty.
    ''' </summary>
    Private Function ReferenciasPendientes(strNumPedido As String) As String
        Dim strSql As String, strTexto As String
        Dim dtMateriales As DataTable
        Dim xRow As DataRow

        ' Single quotes in the order number are doubled so the value stays inside the SQL string
        ' literal.
        strSql = "SELECT strNumPedido, strReferencia, strDescripcion, numSalidas, numCdAlmacen, strEan FROM OrdenesCargaEAN WHERE numSalidas>0 " &
                 "AND strNumPedido='" & Replace(strNumPedido, "'", "''") & "'"

        dtMateriales = objFunciones.LlenarDataTable(strSql)
        If dtMateriales.Rows.Count > 0 Then

            xRow = dtMateriales.Rows(0)

            For Each xRow In dtMateriales.Rows
                strTexto &= xRow("strEan") & " - " & xRow("numSalidas") & " - " & xRow("strDescripcion") & vbCrLf
            Next

        End If

        ReferenciasPendientes = strTexto

    End Function

    ''' <summary>
    ''' Same shape as ReferenciasPendientes but for delivery-note lines, with pending computed as
    ''' numCantidad minus numDevAlq: 10 delivered and 4 returned gives 6 - description. The query
    ''' excludes fully returned lines and lines whose reference is '.'.
    ''' </summary>
    Private Function ReferenciasPendientesAlb(strNumAlbaran As String) As String
        Dim strSql As String, strTexto As String
        Dim dtMateriales As DataTable
        Dim xRow As DataRow

        strSql = "SELECT strNumAlbaran, strReferencia, strDescripcion, numCantidad-numDevAlq AS nPend , numCdAlmacen " &
                 "FROM ConAlbClientes WHERE numDevAlq < numCantidad AND strReferencia<>'.' " &
                 "AND strNumAlbaran='" & Replace(strNumAlbaran, "'", "''") & "'"

        dtMateriales = objFunciones.LlenarDataTable(strSql)
        If dtMateriales.Rows.Count > 0 Then

            xRow = dtMateriales.Rows(0)

            For Each xRow In dtMateriales.Rows
                strTexto &= xRow("nPend") & " - " & xRow("strDescripcion") & vbCrLf
            Next

        End If

        ReferenciasPendientesAlb = strTexto

    End Function

    ''' <summary>
    ''' Order matters here: the mode loader creates the grid columns before the search control and
    ''' the saved column positions are applied to them.
    ''' </summary>
    Private Sub frmReclamacionesAlquiler_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDocumentosView, False)

        If objConfiguracion.struConfiGeneral.UtilEan Then
            SolicitarDevolucionesEan()
        Else
            SolicitarDevoluciones()
        End If


        ' Shows the user's reclamation header text; the send handler fetches the same value again
        ' with the same lookup.
        MemReclamaciones.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "memReclamaciones", "numIdUsuario", objFunciones.UsuarioNum, CType(0, NumTipoDato), CType(1, NumTipoDato), "")

        objBuscarGrid.InicializaControlBuscar(grdDocumentos, grdDocumentosView, Me.Name, scBuscar, True)

        objBuscarGrid.CargaConfiguracionPosicionColGrid(grdDocumentos, grdDocumentosView)



    End Sub

    ''' <summary>
    ''' Master rows come from load-order lines with units out and none returned. The RIGHT OUTER
    ''' JOIN keeps such lines even without a matching PedClientes row, leaving order, client and
    ''' event columns null. DISTINCT collapses repeated lines of one order into a single row.
    ''' </summary>
    Private Sub SolicitarDevolucionesEan()
        Dim xDis As New DiseñoGrid
        Dim strSql As String
        Dim dtCliEven As DataTable, dtMat As DataTable
        Dim xDS As New DataSet, dRelation As DataRelation

        strSql = "SELECT DISTINCT  OrdenesCargaEAN.strNumPedido, CRM_Eventos.strNombreCliente, CRM_Eventos.sLugar, CRM_Eventos.fFechaEvento, PedClientes.fecFechaEntrega, " & vbCrLf &
         "         PedClientes.fecFechaSolicitud, CRM_Eventos.sEmail, PedClientes.numCdCliente, PedClientes.strNomCliente, Clientes.strEmail FROM PedClientes INNER JOIN" & vbCrLf &
         "        Clientes ON PedClientes.numCdCliente = Clientes.numCdCliente LEFT OUTER JOIN CRM_Eventos ON PedClientes.numIdEvento = CRM_Eventos.numID RIGHT OUTER JOIN" & vbCrLf &
         "        OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE OrdenesCargaEAN.numDevueltas = 0 AND OrdenesCargaEAN.numSalidas <> 0" & vbCrLf &
         "        ORDER BY PedClientes.fecFechaEntrega, OrdenesCargaEAN.strNumPedido"


        ' Each entry gives caption, field name, width and column kind.
        xDis.sDatosGridView = {{" ", "imgEmail", "25", "Object"},
                               {"Nº Pedido", "strNumPedido", "90", "Texto"},
                               {"Evento", "strNombreCliente", "400", "Memo"},
                               {"Lugar", "sLugar", "200", "Memo"},
                               {"Día Evento", "fFechaEvento", "100", "Fecha"},
                               {"Empieza", "fecFechaSolicitud", "95", "Fecha"},
                               {"Finaliza", "fecFechaEntrega", "95", "Fecha"},
                               {"E-mail", "strEmail", "200", "100"},
                               {"E-mail C.R.M.", "sEmail", "200", "100"},
                               {"Cliente", "strNomCliente", "400", "Memo"}}

        dtCliEven = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Eventos",
                                         xDis.sDatosGridView, "Eventos con Material Pendiente de Devolución",
                                         "CRM_Eventos", strSql, False, bSoloUnaVez, False, False, False, Nothing)

        xDS.Tables.Add(dtCliEven)

        ' Makes the view editable and enables editing of strEmail, so an address can be corrected
        ' before sending.
        grdDocumentosView.OptionsBehavior.Editable = True
        grdDocumentosView.Columns("strEmail").OptionsColumn.AllowEdit = True


        ' Not filtered by order: the PedidoV relation below shows each master row only its own
        ' lines.
        strSql = "SELECT strNumPedido, strReferencia, strDescripcion, numSalidas, numCdAlmacen, strEan FROM OrdenesCargaEAN WHERE numSalidas>0 "

        xDis.sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                               {"Nº Pedido", "strNumPedido", "90", "Texto"},
                               {"Referencia", "strReferencia", "100", "Texto"},
                               {"Código de Barras", "strEan", "100", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Pendientes", "numSalidas", "80", "Cantidad"},
                               {"Almacen", "numCdAlmacen", "200", "Entero"}}

        dtMat = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, GridViewPedV, "Referencias Pendientes",
                                         xDis.sDatosGridView, "Referencias Pendientes",
                                         "OrdenesCargaEAN", strSql, False, bSoloUnaVez, False, False, False, Nothing)

        xDS.Tables.Add(dtMat)

        ' Passing False creates no constraints, so detail rows whose order number has no master
        ' row do not raise an error.
        dRelation = xDS.Relations.Add("PedidoV", xDS.Tables(dtCliEven.TableName).Columns("strNumPedido"),
                                     xDS.Tables(dtMat.TableName).Columns("strNumPedido"), False)

        GridViewPedV.DetailHeight = 200

        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse codes in the detail view are shown with the names looked up from Almacenes by
        ' numCdAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(strSql, GridViewPedV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Only the first loader call attaches the check-mark selection; bSoloUnaVez then stays
        ' True for the life of the form.
        If Not bSoloUnaVez Then
            GridCheckGroup = New GridCheckMarksSelection(grdDocumentosView)
        End If
        bSoloUnaVez = True

        ' dtCliEven now belongs to xDS, which carries the PedidoV relation to the detail table.
        grdDocumentos.DataSource = dtCliEven

    End Sub

    ''' <summary>
    ''' Delivery-note variant: master rows are rental delivery notes (bolAlquiler = 1) with at least
    ''' one line where numDevAlq is below numCantidad, ignoring '.' lines. CRM_Eventos is a left
    ''' join, so notes without an event still appear with empty event columns.
    ''' </summary>
    Private Sub SolicitarDevoluciones()

        Dim xDis As New DiseñoGrid
        Dim strSql As String
        Dim dtCliEven As DataTable, dtMat As DataTable
        Dim xDS As New DataSet, dRelation As DataRelation

        strSql = "SELECT DISTINCT AlbClientes.strNumAlbaran, AlbClientes.strNomCliente, AlbClientes.fecFechaSolicitud, " &
                 "AlbClientes.fecFechaEntrega, CRM_Eventos.sLugar, " &
                 "CRM_Eventos.fFechaEvento, CRM_Eventos.strNombreCliente, Clientes.strEmail, CRM_Eventos.sEmail FROM AlbClientes INNER JOIN ConAlbClientes ON " &
                 "AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran INNER JOIN Clientes ON " &
                 "AlbClientes.numCdCliente = Clientes.numCdCliente " &
                 "LEFT OUTER JOIN CRM_Eventos ON AlbClientes.numIdEvento = CRM_Eventos.numID WHERE        ConAlbClientes.numDevAlq < " &
                 "ConAlbClientes.numCantidad AND AlbClientes.bolAlquiler = 1 AND ConAlbClientes.strReferencia<>'.' " &
                 "ORDER BY AlbClientes.fecFechaEntrega "

        xDis.sDatosGridView = {{" ", "imgEmail", "25", "Object"},
                               {"Nº Albarán", "strNumAlbaran", "90", "Texto"},
                               {"Evento", "strNombreCliente", "400", "Memo"},
                               {"Lugar", "sLugar", "200", "Memo"},
                               {"Día Evento", "fFechaEvento", "100", "Fecha"},
                               {"Empieza", "fecFechaSolicitud", "95", "Fecha"},
                               {"Finaliza", "fecFechaEntrega", "95", "Fecha"},
                               {"E-mail", "strEmail", "200", "100"},
                               {"E-mail C.R.M.", "sEmail", "200", "100"},
                               {"Cliente", "strNomCliente", "400", "Memo"}}

        dtCliEven = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Eventos",
                                         xDis.sDatosGridView, "Eventos con Material Pendiente de Devolución",
                                         "CRM_Eventos", strSql, False, bSoloUnaVez, False, False, False, Nothing)

        xDS.Tables.Add(dtCliEven)
        grdDocumentosView.OptionsBehavior.Editable = True
        grdDocumentosView.Columns("strEmail").OptionsColumn.AllowEdit = True

        ' Pending quantity comes back as nPend; the query is not filtered by delivery note,
        ' because the relation narrows it per master row.
        strSql = "SELECT strNumAlbaran, strReferencia, strDescripcion, numCantidad-numDevAlq AS nPend , " &
         "numCdAlmacen FROM ConAlbClientes WHERE numDevAlq < numCantidad AND strReferencia<>'.' "


        xDis.sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                               {"Nº Albarán", "strNumAlbaran", "90", "Texto"},
                               {"Referencia", "strReferencia", "100", "Texto"},
                               {"Código de Barras", "strEan", "100", "Texto"},
                               {"Descripción", "strDescripcion", "350", "Texto"},
                               {"Pendientes", "nPend", "80", "Cantidad"},
                               {"Almacen", "numCdAlmacen", "200", "Entero"}}

        dtMat = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, GridViewPedV, "Referencias Pendientes",
                                         xDis.sDatosGridView, "Referencias Pendientes",
                                         "OrdenesCargaEAN", strSql, False, bSoloUnaVez, False, False, False, Nothing)

        xDS.Tables.Add(dtMat)

        ' Same relation name as the EAN loader, but keyed on strNumAlbaran on both sides.
        dRelation = xDS.Relations.Add("PedidoV", xDS.Tables(dtCliEven.TableName).Columns("strNumAlbaran"),
                                     xDS.Tables(dtMat.TableName).Columns("strNumAlbaran"), False)

        GridViewPedV.DetailHeight = 200

        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSql, GridViewPedV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        If Not bSoloUnaVez Then
            GridCheckGroup = New GridCheckMarksSelection(grdDocumentosView)
        End If
        bSoloUnaVez = True

        grdDocumentos.DataSource = dtCliEven


    End Sub

End Class
