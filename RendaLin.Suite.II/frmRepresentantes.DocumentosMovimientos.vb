' Manages the representative form's side navigation buttons, the document and movement panels, and
' the representative search grid. Each of the Documentos, Movimientos and Tesorería buttons first
' repaints the other buttons for the active skin palette. It then treats its own LimeGreen back
' colour as an "open" flag: the first click loads its panel and selects its NavigationUtilidades
' page, and a second click returns to page 0. Document and movement queries are filtered by a
' WHERE clause built from txtCodigo. Search grid events load the chosen record and switch
' NavigationMAIN to page 1.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Imports Funciones.modFuncionesCitas
Imports Funciones.modFuncionesFechas
Imports Funciones.modFunciones
Imports Funciones.MantenimientoArchivos
Imports Auxiliares.clases
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Navigation

#End Region

Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Definicion de controles"

#End Region

#Region "Navegacion y ControlBarra no fichero" '*** 09.02.015 ***
    ''' <summary>
    ''' Only the Calmness and Sharpness palettes are handled when resetting the sibling buttons;
    ''' under any other palette their colours are left as they were.
    ''' </summary>
    Private Sub nbDocumentoss_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDocumentos.ElementClick
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = System.Drawing.Color.Black
            nbMovimientos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = System.Drawing.Color.Black
            nbMuestras.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbMuestras.Appearance.ForeColor = System.Drawing.Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = System.Drawing.Color.Transparent
            nbTesoreria.Appearance.ForeColor = System.Drawing.Color.White
            nbMovimientos.Appearance.BackColor = System.Drawing.Color.Transparent
            nbMovimientos.Appearance.ForeColor = System.Drawing.Color.White
            nbMuestras.Appearance.BackColor = System.Drawing.Color.Transparent
            nbMuestras.Appearance.ForeColor = System.Drawing.Color.White
        End If


        ' LimeGreen is the open-state flag, so it is set only after ControlCargaDocumentos has run
        ' and page 1 is selected; ForeColor becomes Transparent while open.
        If nbDocumentos.Appearance.BackColor <> System.Drawing.Color.LimeGreen Then
            ControlCargaDocumentos()
            NavigationUtilidades.SelectedPageIndex = 1

            nbDocumentos.Appearance.BackColor = System.Drawing.Color.LimeGreen
            nbDocumentos.Appearance.ForeColor = System.Drawing.Color.Transparent
        Else
            ' A second click closes the panel by going back to page 0 and restoring the palette
            ' colour, which clears the LimeGreen flag for the next click.
            NavigationUtilidades.SelectedPageIndex = 0

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbDocumentos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
                nbDocumentos.Appearance.ForeColor = System.Drawing.Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbDocumentos.Appearance.BackColor = System.Drawing.Color.Transparent
                nbDocumentos.Appearance.ForeColor = System.Drawing.Color.White
            End If

        End If

    End Sub
    Private Sub nbMovimientos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbMovimientos.ElementClick
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = System.Drawing.Color.Black
            nbDocumentos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = System.Drawing.Color.Black
            nbMuestras.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbMuestras.Appearance.ForeColor = System.Drawing.Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = System.Drawing.Color.Transparent
            nbTesoreria.Appearance.ForeColor = System.Drawing.Color.White
            nbDocumentos.Appearance.BackColor = System.Drawing.Color.Transparent
            nbDocumentos.Appearance.ForeColor = System.Drawing.Color.White
            nbMuestras.Appearance.BackColor = System.Drawing.Color.Transparent
            nbMuestras.Appearance.ForeColor = System.Drawing.Color.White
        End If


        ' Same toggle as Documentos, but for page 2, loaded through ControlCargaMovimientos.
        If nbMovimientos.Appearance.BackColor <> System.Drawing.Color.LimeGreen Then
            ControlCargaMovimientos()
            NavigationUtilidades.SelectedPageIndex = 2

            nbMovimientos.Appearance.BackColor = System.Drawing.Color.LimeGreen
            nbMovimientos.Appearance.ForeColor = System.Drawing.Color.Transparent
        Else
            NavigationUtilidades.SelectedPageIndex = 0

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbMovimientos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
                nbMovimientos.Appearance.ForeColor = System.Drawing.Color.Black
            End If

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbMovimientos.Appearance.BackColor = System.Drawing.Color.Transparent
                nbMovimientos.Appearance.ForeColor = System.Drawing.Color.White
            End If

        End If
    End Sub
    Private Sub nbTesoreria_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbTesoreria.ElementClick

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbDocumentos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = System.Drawing.Color.Black
            nbMovimientos.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = System.Drawing.Color.Black
            nbMuestras.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
            nbMuestras.Appearance.ForeColor = System.Drawing.Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbDocumentos.Appearance.BackColor = System.Drawing.Color.Transparent
            nbDocumentos.Appearance.ForeColor = System.Drawing.Color.White
            nbMovimientos.Appearance.BackColor = System.Drawing.Color.Transparent
            nbMovimientos.Appearance.ForeColor = System.Drawing.Color.White
            nbMuestras.Appearance.BackColor = System.Drawing.Color.Transparent
            nbMuestras.Appearance.ForeColor = System.Drawing.Color.White
        End If

        ' Unlike the other two buttons, this one is marked LimeGreen before loading, and
        ' TesoreriaRepresentante selects page 3 itself.
        If nbTesoreria.Appearance.BackColor <> System.Drawing.Color.LimeGreen Then
            nbTesoreria.Appearance.BackColor = System.Drawing.Color.LimeGreen
            nbTesoreria.Appearance.ForeColor = System.Drawing.Color.Transparent
            TesoreriaRepresentante()
        Else
            NavigationUtilidades.SelectedPageIndex = 0

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbTesoreria.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
                nbTesoreria.Appearance.ForeColor = System.Drawing.Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbTesoreria.Appearance.BackColor = System.Drawing.Color.Transparent
                nbTesoreria.Appearance.ForeColor = System.Drawing.Color.White
            End If
        End If
    End Sub


    ''' <summary>
    ''' The ordering matters here: sTipoCliPro, nCodigo and the table and column names passed to
    ''' CargarVariablesPublicas are all set before CompruebaDocSelec(False) runs, so that call works
    ''' with this representative. nCodigo uses CLng directly on txtCodigo, without the IsNumeric
    ''' fallback used by the document filters.
    ''' </summary>
    Private Sub TesoreriaRepresentante()
        NavigationUtilidades.SelectedPageIndex = 3
        CtlVencimientosII1.sTipoCliPro = "Representante"
        CtlVencimientosII1.nCodigo = CLng(txtCodigo.EditValue)
        CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdRepresentante", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Representantes", "Clientes", False)
        CtlVencimientosII1.CompruebaDocSelec(False)
    End Sub
    Private Sub EnciendeBotones(bMostrar As Boolean)
    End Sub
    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
        'Recibe un booleano para mostrar o no los botones de la barra
        nbDocumentos.Visible = bMostrar
        nbMovimientos.Visible = bMostrar
        nbTesoreria.Visible = bMostrar
        nbMuestras.Visible = bMostrar
        'Siempre se oculta el botón Duplicar
        CtlBarraMto.aceDuplicar.Visible = False
    End Sub


#End Region

#Region "NavigationUtilidades Botones CtlDocumentosII y Movimientos"


    ''' <summary>
    ''' The filter is built from the current code, for example code 12 gives " WHERE
    ''' PreClientes.numCdRepresentante=12". IsNumeric keeps non-numeric text out of the SQL. The
    ''' grid is initialised before PresupuestoV loads it.
    ''' </summary>
    Private Sub CtlDocumentosII1_ClickPreV() Handles CtlDocumentosII1.ClickPreV
        CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlDocumentosII1.InicializaRejillaPresupuestosV()
        CtlDocumentosII1.PresupuestoV()
    End Sub

    Private Sub CtlDocumentosII1_ClickPedV() Handles CtlDocumentosII1.ClickPedV
        CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlDocumentosII1.InicializaRejillaPedidoV()
        CtlDocumentosII1.PedidoV()
    End Sub

    Private Sub CtlDocumentosII1_ClickAlbV() Handles CtlDocumentosII1.ClickAlbV
        CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlDocumentosII1.InicializaRejillaAlbaranV()
        CtlDocumentosII1.AlbaranV()
    End Sub

    ''' <summary>
    ''' Invoices set the filter and call FacturaV directly, with no separate grid initialisation
    ''' call as the other three document types have.
    ''' </summary>
    Private Sub CtlDocumentosII1_ClickFacV() Handles CtlDocumentosII1.ClickFacV
        CtlDocumentosII1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlDocumentosII1.FacturaV()
    End Sub

    ''' <summary>
    ''' The movement handlers mirror the document ones, setting sFiltro on CtlMovimientos1 and then
    ''' calling its loader, without a grid initialisation step.
    ''' </summary>
    Private Sub CtlMovimientos1_ClickPreV() Handles CtlMovimientos1.ClickPreV
        CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlMovimientos1.PresupuestoV()
    End Sub

    Private Sub CtlMovimientos1_ClickPedV() Handles CtlMovimientos1.ClickPedV
        CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlMovimientos1.PedidoV()
    End Sub

    Private Sub CtlMovimientos1_ClickAlbV() Handles CtlMovimientos1.ClickAlbV
        CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlMovimientos1.AlbaranV()
    End Sub

    Private Sub CtlMovimientos1_ClickFacV() Handles CtlMovimientos1.ClickFacV
        CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        CtlMovimientos1.FacturaV()
    End Sub
#End Region

#Region "Navigation Utilidades Movimientos"
    ''' <summary>
    ''' The filter is chosen by whichever sub-button of CtlMovimientos1 is LimeGreen. The checks run
    ''' in order, so if several are green the last one wins (invoices over delivery notes, and so
    ''' on). If none is green, sFiltro keeps its previous value when CargarMovimientos runs.
    ''' </summary>
    Private Sub ControlCargaMovimientos()
        If CtlMovimientos1.nbPreV.Appearance.BackColor = System.Drawing.Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE PreClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        End If

        If CtlMovimientos1.nbPedV.Appearance.BackColor = System.Drawing.Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE PedClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        End If

        If CtlMovimientos1.nbAlbV.Appearance.BackColor = System.Drawing.Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE AlbClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        End If

        If CtlMovimientos1.nbFacV.Appearance.BackColor = System.Drawing.Color.LimeGreen Then
            CtlMovimientos1.sFiltro = " WHERE FacClientes.numCdRepresentante=" & If(IsNumeric(txtCodigo.EditValue), txtCodigo.EditValue, "")
        End If

        CtlMovimientos1.CargarMovimientos()
    End Sub
#End Region

#Region "Cargar Ficheros"
    ''' <summary>
    ''' Fills the search grid from the Representantes table. sFiltro is pasted between the table
    ''' name and ORDER BY, so it must be empty or a full clause starting with WHERE.
    ''' </summary>
    Private Sub CargarFicheroRepresentantes(Optional ByVal sFiltro As String = "")
        Dim strSQL As String
        Dim sDx As New Funciones.DiseñoGrid

        CtlBusquedas1.sTabla = "Representantes"
        CtlBusquedas1.sCampoCodigo = "numCdRepresentante"

        ' The SELECT returns twelve fields, including strPais, but the grid definition below has
        ' only eleven columns, none for strPais.
        strSQL = "SELECT numCdRepresentante, strNombre, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strEmail" &
        " FROM " & "Representantes " & sFiltro & " ORDER BY numCdRepresentante"

        ' Each row is caption, field name, column width and data type, listed in display order;
        ' for example "Nombre" shows strNombre at width 250 as text.
        sDx.sDatosGridView = {
            {"Código", "numCdRepresentante", "80", "Entero"},
            {"Nombre", "strNombre", "250", "Texto"},
            {"Domicilio", "strDomici", "350", "Texto"},
            {"C.P.", "strCodPos", "70", "Texto"},
            {"Población", "strPoblaci", "150", "Texto"},
            {"Provincia", "strProvinc", "100", "Texto"},
            {"Teléfono", "strTelefo", "70", "Texto"},
            {"Móvil", "strMovil", "70", "Texto"},
            {"E-mail", "strEmail", "250", "Texto"},
            {"Contacto", "strContacto", "150", "Texto"},
            {"C.I.F.", "strNif", "95", "Texto"}
        }

        ' CrearColumnasGrid builds the columns on grdBuscarView from sDatosGridView and returns
        ' the data source produced from strSQL. The current bGridSoloconsulta is passed as its
        ' read-only argument.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Representantes", sDx.sDatosGridView, "Listado de Representantes", "Representantes", strSQL, False, bGridSoloconsulta, False, False, False, Nothing)
        ' Setting the flag after the call means that only the first load can use the earlier
        ' value; every later reload passes True.
        bGridSoloconsulta = True
    End Sub

#End Region

#Region "Busquedas"
    ''' <summary>
    ''' QuitarNuloN turns the focused code into a number, so an empty or missing row yields 0 and
    ''' the user stays on the search page. Otherwise the page is switched before CargarDocumento
    ''' runs.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdRepresentante")) = 0 Then
            Exit Sub
        End If
        NavigationMAIN.SelectedPageIndex = 1
        CargarDocumento()
    End Sub


    ''' <summary>
    ''' Key-down has no zero-code check and loads the document before switching to page 1, the
    ''' reverse of the double-click order.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The mode is chosen from the button's caption text, so the caption must match this string
        ' exactly for editing to be switched on.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    ''' <summary>
    ''' An empty filter reloads every representative.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroRepresentantes("")
    End Sub
    Private Sub EditarColumnas(ByVal bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
    End Sub
#End Region

End Class
