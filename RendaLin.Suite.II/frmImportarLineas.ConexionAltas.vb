' Lets the user pick another company database from a list of connections kept in Conexiones.xml,
' browse client budgets in a banded grid, open the lines of a clicked document, and copy one
' detail row at a time into the current document's lines table. The connection flow runs nbBuscar
' → LoadDatabases, which fills two parallel combos; cboBDName_SelectedIndexChanged keeps them
' aligned; nbConectar opens cnOtraBD and sets bOtraBD. PresupuestoV and BandedGridView1_RowClick
' both pass bOtraBD and cnOtraBD on, so once connected they read from the other database.
' AltasLineasDetalle writes one detail row with a concatenated INSERT and may also record rental
' availability for it.
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmImportarLineas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the column list and the value list side by side, so each column appended to sCampos
    ''' must be matched by exactly one value in sValores in the same order. Text values are quoted
    ''' with embedded quotes doubled, and most numbers go through objFunciones.PuntosXComas before
    ''' concatenation.
    ''' </summary>
    Public Sub AltasLineasDetalle(view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, row As Integer, sLote As String, bInfoProcesos As Boolean)
        Dim sInsert As String
        Dim sCampos As String, sValores As String
        Dim nIdLoteDoc As Long, sNumDoc As String
        ' dFecha1 and dFecha2 start as the target document's dates and are replaced by the row's
        ' dates only when row dates are used; they are only consumed by the availability call at
        ' the end.
        Dim dFecha1 As Date = fInicio
        Dim dFecha2 As Date = ffin
        Dim sTipoDocDisp As String
        ' The line belongs to strNumeroDoc when it is set; otherwise objFunciones.UsuarioNum is
        ' used as the document number.
        If strNumeroDoc <> "" Then
            sNumDoc = strNumeroDoc
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If
        ' One counter value serves as the line identifier, as nNumLineaDocumento and as the line
        ' id passed to CrearDisponibilidad, so the availability record refers to the very line
        ' inserted here.
        nIdLoteDoc = objFunciones.Contador("ContadorLineasDocs", "A")
        ' The id column, document column, price column and table name come from form fields rather
        ' than literals, so the same code writes to whichever lines table those fields name.
        sCampos = sIdLineaCon
        sValores = nIdLoteDoc
        sCampos = sCampos & "," & sNombreCampoDocu
        sValores = sValores & ",'" & sNumDoc & "'"
        sCampos = sCampos & ",nNumLineaDocumento"
        sValores = sValores & "," & nIdLoteDoc
        sCampos = sCampos & ",strReferencia"
        ' Doubling quotes keeps the literal valid: a reference of O'Neil is written as 'O''Neil'.
        ' The description is passed through CaracterNoValido instead.
        sValores = sValores & ",'" & Replace(Convert.ToString(view.GetRowCellValue(row, "strReferencia")), "'", "''") & "'"
        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(view.GetRowCellValue(row, "strDescripcion")) & "'"
        sCampos = sCampos & ",numCdAlmacen"
        ' The warehouse code and nIdLoteCon go through QuitarNuloN rather than PuntosXComas.
        sValores = sValores & "," & objFunciones.QuitarNuloN(view.GetRowCellValue(row, "numCdAlmacen"))
        sCampos = sCampos & ",numCantidad"
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numCantidad"), False)
        ' The target price column is numPrecioDoc, while the value is read from the row column
        ' named by sPrecos, so the source and target price columns may have different names.
        sCampos = sCampos & "," & numPrecioDoc
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, sPrecos), False)
        sCampos = sCampos & ",numDto"
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numDto"), False)
        sCampos = sCampos & ",numDescuento"
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numDescuento"), False)
        sCampos = sCampos & ",numTotal"
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numTotal"), False)
        sCampos = sCampos & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numImporte"), False)
        sCampos = sCampos & ",strCtaConta"
        sValores = sValores & ",'" & Replace(Convert.ToString(view.GetRowCellValue(row, "strCtaConta")), "'", "''") & "'"
        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numTipoIVA"), False)
        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numTipoRE"), False)
        sCampos = sCampos & ",strGrupoRef"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(view.GetRowCellValue(row, "strGrupoRef")), "'", "''") & "'"
        sCampos = sCampos & ",strSubGrupoRef"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(view.GetRowCellValue(row, "strSubGrupoRef")), "'", "''") & "'"
        sCampos = sCampos & ",bolLote"
        ' CLng turns a Boolean True into -1 and False into 0; a DBNull cell makes CLng throw, so
        ' this column must always hold a value.
        sValores = sValores & "," & CLng(view.GetRowCellValue(row, "bolLote"))
        sCampos = sCampos & ",strLote"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(view.GetRowCellValue(row, "strLote")), "'", "''") & "'"
        sCampos = sCampos & ",nIdLoteCon"
        sValores = sValores & "," & objFunciones.QuitarNuloN(view.GetRowCellValue(row, "nIdLoteCon"))
        sCampos = sCampos & ",numDiasAlq"
        ' With bUsarFechasDocActual set, rental days and coefficient come from nDias and nCoef
        ' instead of the row, matching the dates written below.
        If bUsarFechasDocActual = False Then
            sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numDiasAlq"), False)
        Else
            sValores = sValores & "," & objFunciones.PuntosXComas(nDias, False)
        End If
        sCampos = sCampos & ",numCoeficiente"
        If bUsarFechasDocActual = False Then
            sValores = sValores & "," & objFunciones.PuntosXComas(view.GetRowCellValue(row, "numCoeficiente"), False)
        Else
            sValores = sValores & "," & objFunciones.PuntosXComas(nCoef, False)
        End If
        ' The date columns are added only when the row cell holds a date, even when the document
        ' dates are used instead, so a row without a start date gets no fecFechaInicio at all.
        ' Dates are placed in the SQL as their string form.
        If IsDate(view.GetRowCellValue(row, "fecFechaInicio")) Then
            sCampos = sCampos & ",fecFechaInicio"
            If bUsarFechasDocActual = False Then
                sValores = sValores & ",'" & view.GetRowCellValue(row, "fecFechaInicio") & "'"
                dFecha1 = CDate(view.GetRowCellValue(row, "fecFechaInicio"))
            Else
                sValores = sValores & ",'" & fInicio & "'"
            End If
        End If
        If IsDate(view.GetRowCellValue(row, "fecFechaFin")) Then
            sCampos = sCampos & ",fecFechaFin"
            If bUsarFechasDocActual = False Then
                sValores = sValores & ",'" & view.GetRowCellValue(row, "fecFechaFin") & "'"
                dFecha2 = CDate(view.GetRowCellValue(row, "fecFechaFin"))
            Else
                sValores = sValores & ",'" & ffin & "'"
            End If
        End If
        ' Each call runs its own INSERT immediately.
        sInsert = "INSERT INTO " & sTablaCon & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sInsert)
        ' Availability is only tracked when the configuration enables it, bAlquiler is set and the
        ' reference is not ".". Tables outside the five cases leave sTipoDocDisp as Nothing, which
        ' VB compares equal to "", so no record is created for them.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler = True And view.GetRowCellValue(row, "strReferencia") <> "." Then
            Select Case sTabla
                Case "PreClientes"
                    sTipoDocDisp = "Presupuesto"
                Case "PedClientes"
                    sTipoDocDisp = "Pedido"
                Case "AlbClientes"
                    sTipoDocDisp = "Albarán"
                Case "PedProveedores"
                    sTipoDocDisp = "PedidoCompra"
                Case "AlbProveedores"
                    sTipoDocDisp = "AlbaránCompra"
            End Select
            If sTipoDocDisp <> "" Then
                ' The article's bNoControlDispo flag is looked up by reference; only articles
                ' without that flag get a "CREAR" availability entry covering dFecha1 to dFecha2
                ' for the line's quantity and warehouse.
                Dim bNoControlDispo As Boolean = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", view.GetRowCellValue(row, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "")
                If bNoControlDispo = False Then objDisponibilidad.CrearDisponibilidad(sTipoDocDisp, sNumDoc, view.GetRowCellValue(row, "strReferencia"), nIdLoteDoc, view.GetRowCellValue(row, "numCdAlmacen"), dFecha1, dFecha2, view.GetRowCellValue(row, "numCantidad"), "CREAR", Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads every child of the root element of Conexiones.xml as one connection; each child needs
    ''' DbName, ConexionID and Empresa elements. Entries with an empty DbName are skipped.
    ''' </summary>
    Private Sub LoadDatabases()
        Dim sRutaXML As String = sRutaExeRendaLin & "\Conexiones.xml"
        Dim xmlDoc As New Xml.XmlDocument()
        xmlDoc.Load(sRutaXML)
        Dim xnBaseDatos As Xml.XmlNode = xmlDoc.DocumentElement
        cboOculto.Properties.Items.Clear()
        cboBDName.Properties.Items.Clear()
        ' Both combos get items in the same order, so item i of cboBDName (company name) and item
        ' i of cboOculto (connection id) describe the same connection; the selection handler
        ' depends on this.
        For Each xnBaseDatos In xnBaseDatos.ChildNodes
            If xnBaseDatos("DbName").InnerText <> "" Then
                cboOculto.Properties.Items.Add(xnBaseDatos("ConexionID").InnerText)
                cboBDName.Properties.Items.Add(xnBaseDatos("Empresa").InnerText)
            End If
        Next
        cboBDName.Visible = True
        ' Opens the company list right away so the user can choose without another click.
        cboBDName.ShowPopup()
    End Sub
    Private Sub nbBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbBuscar.ElementClick
        LoadDatabases()
    End Sub
    ''' <summary>
    ''' Finds the XML entry whose ConexionID equals the hidden combo's text and builds the
    ''' connection string from its fields. If nothing matches, the connection string keeps its
    ''' previous value.
    ''' </summary>
    Private Sub nbConectar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConectar.ElementClick
        Dim struDbConfi As SqlDbConfi
        Dim sRutaXML As String = sRutaExeRendaLin & "\Conexiones.xml"
        Dim xmlDoc As New Xml.XmlDocument()
        xmlDoc.Load(sRutaXML)
        Dim xnBaseDatos As Xml.XmlNode = xmlDoc.DocumentElement
        ' The connection is closed first because a SqlConnection rejects a new ConnectionString
        ' while it is open.
        If cnOtraBD.State = ConnectionState.Open Then cnOtraBD.Close()
        For Each xnBaseDatos In xnBaseDatos.ChildNodes
            If xnBaseDatos("ConexionID").InnerText = cboOculto.Text Then
                struDbConfi.Server = xnBaseDatos("Server").InnerText
                struDbConfi.DbName = xnBaseDatos("DbName").InnerText
                struDbConfi.UseWinAuth = xnBaseDatos("UseWinAuth").InnerText
                struDbConfi.Login = xnBaseDatos("Login").InnerText
                struDbConfi.Password = xnBaseDatos("Password").InnerText
                cnOtraBD.ConnectionString = struDbConfi.ConnectionString
            End If
        Next
        ' On success the connect button is hidden and bOtraBD switches later grid loads to
        ' cnOtraBD. Only SqlException is caught and shown; other exceptions propagate.
        Try
            cnOtraBD.Open()
            nbConectar.Visible = False
            bOtraBD = True
        Catch ex As SqlClient.SqlException
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Selecting a company shows the connect button and moves the hidden combo to the same index,
    ''' so nbConectar reads the matching ConexionID.
    ''' </summary>
    Private Sub cboBDName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBDName.SelectedIndexChanged
        nbConectar.Visible = True
        cboOculto.SelectedIndex = cboBDName.SelectedIndex
    End Sub
    ''' <summary>
    ''' The clicked view's Tag holds the header table name, which picks the price column (numPrecio
    ''' for client documents, numCoste for supplier ones) and the document number column. For
    ''' example, Tag "PedProveedores" gives numCoste, strNumPedido and a query on ConPedProveedores.
    ''' An unlisted Tag leaves the previous field values in place.
    ''' </summary>
    Private Sub BandedGridView1_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles BandedGridView1.RowClick
        Dim vista As GridView = TryCast(sender, GridView)
        Dim sSelect As String
        Dim DiseñoGrid As New DiseñoGrid
        Dim bConDetalles As Boolean = False
        Select Case vista.Tag
            Case "PreClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumPresupuesto"
            Case "PedClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumPedido"
            Case "AlbClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumAlbaran"
            Case "FacClientes"
                sNombreCampoPrecio = "numPrecio"
                sNombreCampoDoc = "strNumFactura"
            Case "PreProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumPresupuesto"
            Case "PedProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumPedido"
            Case "AlbProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumAlbaran"
            Case "FacProveedores"
                sNombreCampoPrecio = "numCoste"
                sNombreCampoDoc = "strNumFactura"
        End Select
        ' The filter uses the document number of the focused row, not e.RowHandle, with quotes
        ' doubled.
        sSelect = "SELECT strReferencia, strDescripcion, numCantidad, " & sNombreCampoPrecio & ", numImporte, numDto, strGrupoRef, strSubGrupoRef, fecFechaInicio, fecFechaFin, numDiasAlq, numCoeficiente, numCdAlmacen, numDescuento, numTotal, strCtaConta, numTipoIVA, numTipoRE, bolLote, strLote, nIdLoteCon FROM Con" & vista.Tag & " WHERE " & sNombreCampoDoc & "='" & Replace(Convert.ToString(vista.GetRowCellValue(vista.FocusedRowHandle, sNombreCampoDoc)), "'", "''") & "'"
        ' Each row lists caption, field name, width and display type; field names must match the
        ' columns in sSelect, while imgImagenes is not selected.
        DiseñoGrid.sDatosGridView = New String(,) {{" ", "imgImagenes", "25", "Object"},
                                                   {"Referencia", "strReferencia", "100", "Texto"},
                                                   {"Descripción", "strDescripcion", "300", "Memo"},
                                                   {"Cantidad", "numCantidad", "80", "Cantidad"},
                                                   {"Precio", sNombreCampoPrecio, "80", "Precio"},
                                                   {"% Dto.", "numDto", "80", "Porcentaje"},
                                                   {"Importe", "numImporte", "80", "Importe"},
                                                   {"Días Alquiler", "numDiasAlq", "60", "Entero"},
                                                   {"Coeficiente", "numCoeficiente", "80", "Cantidad"},
                                                   {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"},
                                                   {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
                                                   {"Grupo Referencia", "strGrupoRef", "150", "Texto"},
                                                   {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"},
                                                   {"Almacen", "numCdAlmacen", "90", "Entero"},
                                                   {"Imp Descuento", "numDescuento", "90", "Importe"},
                                                   {"Total", "numTotal", "90", "Importe"},
                                                   {"Cuenta", "strCtaConta", "90", "Texto"},
                                                   {"Tipo IVA", "numTipoIVA", "90", "Cantidad"},
                                                   {"Tipo RE", "numTipoRE", "90", "Cantidad"},
                                                   {"Lote", "bolLote", "60", "CheckBox"},
                                                   {"Nombre Lote", "strLote", "60", "Texto"},
                                                   {"ID Lote", "nIdLoteCon", "60", "Entero"}}
        ' The detail grid is rebuilt on every click, reading from cnOtraBD when bOtraBD is set.
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "Referencias", DiseñoGrid.sDatosGridView, "Referencias", "Con" & vista.Tag, sSelect, bConDetalles, bPrimeraVEz, False, False, bOtraBD, cnOtraBD)
        ' bPrimeraVEz is False only on the first call, so the check-mark selection helper is
        ' attached to GridDetallesView just once.
        If bPrimeraVEz = False Then GridCheckGroup = New GridCheckMarksSelection(GridDetallesView)
        bPrimeraVEz = True
    End Sub
    ''' <summary>
    ''' Sets the sales budget context, defines the header columns, then builds the query from
    ''' optional filters. Each filter starts with WHERE only if every filter before it is empty and
    ''' with AND otherwise. For example, with sFiltro empty and archived, pending and own-documents
    ''' options all active, the tail is WHERE bolArchivado = 0 AND numCantidad&lt;&gt;numServidas
    ''' AND strIdOperario='user'.
    ''' </summary>
    Public Sub PresupuestoV()    ' Clientes
        Dim sSelect As String
        Dim dsTables As New DataSet
        Dim DiseñoGrid As New DiseñoGrid
        Dim sOrden As String = ""
        Dim sFiltro1 As String
        Dim sFiltro2 As String
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"
        DiseñoGrid.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
                                              {"Fecha", "fecFecha", "90", "Fecha"},
                                              {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                              {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                              {"Estado", "strEstado", "80", "Memo"},
                                              {"Observaciones", "strObserva", "300", "Memo"},
                                              {"Nombre", "strNomCliente", "150", "Texto"},
                                              {"Base Imponible", "numTotalImporte", "100", "Importe"},
                                              {"Total I.V.A.", "numTotalIva", "95", "Importe"},
                                              {"Importe Total", "numTotalPresupuesto", "120", "Importe"},
                                              {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
                                              {"Notas", "memNotas", "300", "Memo"},
                                              {"Información", "strInfo", "300", "Memo"},
                                              {"Archivado", "bolArchivado", "90", "CheckBox"},
                                              {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                                              {"Serie", "strSerie", "70", "Texto"},
                                              {"Año", "nAño", "70", "Texto"},
                                              {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                              {"Orden Avisos Alquiler", "numOrdenAvisosAlq", "120", "Entero"},
                                              {"Alquiler", "bolAlquiler", "80", "CheckBox"},
                                              {"Usuario", "strIdOperario", "150", "Texto"},
                                              {"Domicilio", "numIdDomEnvio", "120", "Entero"}}
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Presupuestos (Clientes)", DiseñoGrid.sDatosGridView, "Presupuestos (Clientes)", "PreClientes")
        ' The inner join to ConPreClientes drops budgets with no lines and would repeat a budget
        ' once per line, hence DISTINCT. nAño takes four characters of the number starting at
        ' position 2.
        sSelect = "SELECT DISTINCT PreClientes.strInfo, PreClientes.numIdDomEnvio, PreClientes.bolArchivado, PreClientes.bolSelAgrupar, PreClientes.strSuDocumento, PreClientes.strNumPresupuesto, PreClientes.strSerie, PreClientes.bolEnviado, PreClientes.strNomSolicita, PreClientes.numCdCliente, PreClientes.fecFecha, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, PreClientes.numImpBruto, PreClientes.numDtoTotal, PreClientes.numPorDtoPP, PreClientes.numDescuentoPP, PreClientes.numBIesp, PreClientes.numTotalImporte, PreClientes.numTotalIva, PreClientes.numTotalRE, PreClientes.numTotalPresupuesto, PreClientes.strNomCliente, PreClientes.numPortes, PreClientes.numCdFormaPago, PreClientes.numCdRepresentante, PreClientes.strObserva, PreClientes.strEstado, PreClientes.memNotas, PreClientes.Hora, PreClientes.bolAlquiler, PreClientes.strGrupoMat, PreClientes.numOrdenAvisosAlq, PreClientes.strIdOperario, SUBSTRING(PreClientes.strNumPresupuesto, 2, 4) AS nAño FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto"
        ' When sFiltro is not empty it must supply its own WHERE, since the later filters then
        ' start with AND; the archived filter is added only when sFiltro is empty.
        If sFiltro = "" Then
            If chkArchivados.Checked = True Then
                sFiltroArchivado = " WHERE PreClientes.bolArchivado = 0"
            End If
        End If
        ' Pending means at least one line whose ordered quantity differs from numServidas.
        If chkPendientes.Checked = True Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sFiltro1 = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                sFiltro1 = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If
        End If
        sFiltro2 = ""
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            If sFiltro = "" And sFiltroArchivado = "" And sFiltro1 = "" Then
                sFiltro2 = " WHERE PreClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            Else
                sFiltro2 = " AND PreClientes.strIdOperario='" & Replace(objFunciones.Usuario, "'", "''") & "' "
            End If
        End If
        ' An unlisted order setting leaves sOrden empty, so no ORDER BY is added.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY PreClientes.fecFecha DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY PreClientes.fecFechaSolicitud DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY PreClientes.fecFechaEntrega DESC, PreClientes.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrden = " ORDER BY PreClientes.strNumPresupuesto DESC "
        End Select
        sSelect = sSelect & sFiltro & sFiltroArchivado & sFiltro1 & sFiltro2 & sOrden
        ' sFiltroArchivado is cleared after use so the next load decides it again from the
        ' checkbox.
        sFiltroArchivado = ""
        ' The query runs twice: once straight into the grid and once into dsTables, which the grid
        ' is bound to after the lookup editors are set up.
        If bOtraBD = False Then
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("PreClientes", sSelect)
            dsTables.Tables.Add(objDesignerGridBand.LlenarTablaGrid("PreClientes", sSelect))
        Else
            GridControl.DataSource = objDesignerGridBand.LlenarTablaGridOtraBD("PreClientes", sSelect, cnOtraBD)
            dsTables.Tables.Add(objDesignerGridBand.LlenarTablaGridOtraBD("PreClientes", sSelect, cnOtraBD))
        End If
        'Cargar SLUE´s
        sSelect = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Lookup editors for payment method and delivery address are filled from the same database
        ' as the grid, chosen by bOtraBD.
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, bOtraBD, cnOtraBD)
        sSelect = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sSelect, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, bOtraBD, cnOtraBD)
        'Enlazar Grid con DataGrid
        GridControl.DataSource = dsTables.Tables(0)
        ' Only these three columns are made editable here.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True
        ' The grid and the search container are hidden when the query returns no rows.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If
        sFiltroArchivadoDetalles = ""
    End Sub
End Class
