' Loads one CRM event into the form's editors, checks for reminders due today, and clears the main
' edit fields. CargaEvento reads the focused column of grdGruposView: the clip column opens
' attachments, the WhatsApp column messages the row's phone, and any other column queries the
' event identified by nIdEvento and copies its fields into the controls, optionally syncing Google
' Calendar and Google Drive. When bNoCargarTodo is True it then loads the event's dependent lists
' and locks the client fields. ComprobarAvisos runs only while no event is loaded, and
' BorrarCampos resets the fields to blank.
Imports DevExpress.DXperience.Demos
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports iTextSharp.text.pdf
Imports DevExpress.XtraGantt.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.Map
Imports DevExpress.Utils.Drawing.Animation
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Sparkline.Core
Imports DevExpress.Office.Utils
Imports Google.Apis.Calendar.v3.Data
Imports System.Globalization.CultureInfo
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.Spreadsheet
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.Office.ContentComparer
Imports Google.Apis.Calendar.v3
Imports NodaTime.TimeZones
Imports System.Net.Mail
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.DataProcessing
Imports DevExpress.XtraSpreadsheet.Model
Imports ctlGoogleDrive
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGantt
Imports DevExpress.Office.Utils.Synchronization
Imports System.Net.WebRequestMethods
Imports DevExpress.ExpressApp.Model
Imports frmEntregables
Imports DevExpress.XtraEditors.TextEditMaskSettings
Imports ctlOpcionDoc
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.DXperience
Imports Google.Apis.Util
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraRichEdit.Layout.Engine.Implementation
Imports DevExpress.XtraScheduler.Services.Implementation

''' <summary>
''' Formulario principal para el control y gestión de eventos basado en los sistemas de CRM para eventos
''' </summary>
Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Carga el evento seleccionado en el grid
    ''' </summary>
    Public Sub CargaEvento(bNoCargarTodo As Boolean, bDuplicar As Boolean)
        Dim consulta As String
        Dim dt As DataTable
        Dim dr As DataRow

        ' Inside this With block, the members that begin with a dot refer to grdGruposView, so the
        ' branch taken depends on which column the user clicked in the grid.
        With (grdGruposView)
            ' The attachment column is tested before nIdEvento is checked, so Adjuntar(True) still
            ' runs when no event is loaded.
            If (.FocusedColumn.FieldName = "imgClip") Then
                ' The flag is raised only for the duration of Adjuntar and lowered right after it,
                ' so code that reads it sees True only while the attachment step runs.
                bNoHacerFormActivated = True
                Adjuntar(True)
                bNoHacerFormActivated = False
            Else

                ' Zero means no event is selected, so neither the WhatsApp action nor the query
                ' runs.
                If nIdEvento = 0 Then Exit Sub

                If (.FocusedColumn.FieldName = "imgWhatsapp") Then
                    ' The phone number is read from the focused grid row, not from the database
                    ' record.
                    EnviarWhatsappWeb(.GetFocusedRowCellValue("sTelefono1"))
                Else
                    ' The query starts from the CRM stage table, so the stage name and its
                    ' associated calendar arrive with the event. Eventos and Clientes are
                    ' left-joined for the event code and the client name. The WHERE on
                    ' CRM_Eventos.numID narrows the result to the single event whose number is
                    ' concatenated into the text.
                    consulta = "SELECT CRM_Eventos.strCodServicio, CRM_Eventos.bolCeremonia, CRM_Eventos.memAnotaciones, CRM_Eventos.numPorComision, CRM_Eventos.bolPEspecial, CRM_Eventos.numIdWPlanner, CRM_Eventos.numIdDomEnvio, CRM_Eventos.strDomicilio, CRM_Eventos.strIdCarpetaDrive, CRM_Eventos.strDocumentoProveedor, CRM_Eventos.strFotografo, CRM_Eventos.strTienePedido, CRM_Eventos.fFechaCreado, CRM_Eventos.numID, CRM_Eventos.numPerVideo, CRM_Eventos.numPerSonido, CRM_Eventos.numPerIlumina, CRM_Eventos.numPerAux, CRM_Eventos.numPerOtros, CRM_Eventos.HoraCalendarioFin, CRM_Eventos.HoraCalendario, CRM_Eventos.strAccion, CRM_Eventos.numIdEspacio, CRM_Eventos.bolCeremonia, CRM_Eventos.numPax, CRM_Eventos.bolArchivado, CRM_Eventos.bolBenePed, " _
                                & "CRM_Eventos.bolBeneAlb, CRM_Eventos.bolBeneFac, CRM_Eventos.bolBenePre, CRM_Eventos.fecFechaAviso, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, " _
                                & "CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.numIdUsuario, CRM_Eventos.nCdCliente, CRM_Eventos.fFechaEvento, " _
                                & "CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM.sNombreEtapa, CRM.strCalendarioAsociado, Clientes.strNombre, Eventos.nCdEvento, CRM_Eventos.numImportePropuesto" _
                                & " FROM CRM LEFT OUTER JOIN" _
                                & " CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN" _
                                & " Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN" _
                                & " Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente WHERE CRM_Eventos.numID=" & nIdEvento

                    dt = objFunciones.LlenarDataTable(consulta)
                    ' If no row comes back, every control keeps its previous value, but the
                    ' bNoCargarTodo block further down still runs.
                    If dt.Rows.Count > 0 Then
                        dr = dt.Rows(0)
                        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                            objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.QuitarNulo(dr("strCalendarioAsociado"))
                            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.QuitarNulo(dr("strCalendarioAsociado"))
                            Else
                                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", dr("nCdEvento"), , 1)
                            End If
                            SeleccionarInfoCalendario()
                        End If
                        slueGrupos.EditValue = dr("IdEtapa")
                        ' The colour is stored as a packed ARGB integer. FromArgb reads its top
                        ' byte as alpha, so a stored value whose alpha byte is zero gives a
                        ' transparent label.
                        Dim ncolor As Integer = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", dr("IdEtapa"))
                        lblColorEtapa.BackColor = System.Drawing.Color.FromArgb(ncolor)
                        cboOpcionesDocCompras.Text = objFunciones.QuitarNulo(dr("strDocumentoProveedor"))
                        ' A blank supplier-document type falls back to "Factura Proveedor".
                        If cboOpcionesDocCompras.Text = "" Then cboOpcionesDocCompras.Text = "Factura Proveedor"
                        slueUsuario.EditValue = dr("numIdUsuario")
                        slueCliente.EditValue = objFunciones.QuitarNuloN(dr("nCdCliente"))
                        ' The client's delivery addresses are loaded into slueDomiEnvio before its
                        ' EditValue is assigned on the next line, so that value is looked up
                        ' against the new client's list.
                        objSlueGrid.CargarDomicilioCli(Me.slueViewDomicilio, slueDomiEnvio, objFunciones.QuitarNuloN(dr("nCdCliente")), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
                        slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr("numIdDomEnvio"))
                        txtInfoDomicilio.Text = objFunciones.QuitarNulo(dr("strDomicilio"))
                        slueEvento.EditValue = dr("nCdEvento")
                        slueEspacio.EditValue = objFunciones.QuitarNuloN(dr("numIdEspacio"))
                        ' The raw numIdEspacio value is passed here, while the editor above gets
                        ' the null-stripped value. Mode 4 of Vinculo is used to fetch an image.
                        picFoto.Image = objFunciones.Vinculo("CRM_Espacios", "imgFoto", "numIdEspacio", dr("numIdEspacio"), , 4)
                        ' Without a venue photo, a placeholder is chosen by the active SVG
                        ' palette. For any palette other than these two, the picture stays empty.
                        If IsNothing(picFoto.Image) Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                                picFoto.Image = My.Resources.BLANCO
                            End If
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                picFoto.Image = My.Resources.gris
                            End If
                        End If

                        txtSolicitadoPor.Text = objFunciones.QuitarNulo(dr("sContacto"))

                        txtLugar.Text = objFunciones.QuitarNulo(dr("sLugar"))

                        txtEmail.Text = objFunciones.QuitarNulo(dr("sEmail"))

                        dtFecha.EditValue = dr("fFechaEvento")
                        dtFechaFin.EditValue = dr("fFechaEventoFin")
                        dtFecAviso.EditValue = dr("fecFechaAviso")

                        ' A missing or non-date creation value shows only the event number.
                        ' Otherwise the month name is formatted with the current culture.
                        If IsDate(dr("fFechaCreado")) Then
                            lblFechaCreado.Text = "Evento Número " & nIdEvento & " creado el " & Format(dr("fFechaCreado"), "dd MMMM yyyy") & " a las " & Format(dr("fFechaCreado"), "HH:mm")
                        Else
                            lblFechaCreado.Text = "Evento Número " & nIdEvento
                        End If

                        txtTelfono1.Text = objFunciones.QuitarNulo(dr("sTelefono1"))
                        txtTelfono2.Text = objFunciones.QuitarNulo(dr("sTelefono2"))
                        txtNombre.Text = objFunciones.QuitarNulo(dr("strNombreCliente"))
                        ' A duplicated event is marked by prefixing "* " to the client name, so it
                        ' can be told apart from the original.
                        If (bDuplicar = True) Then
                            txtNombre.Text = "* " & txtNombre.Text
                        End If
                        memObservaciones.Text = objFunciones.QuitarNulo(dr("strObserva"))
                        cboAcciones.Text = objFunciones.QuitarNulo(dr("strAccion"))

                        memObservacionesEvento.Text = objFunciones.QuitarNulo(dr("strProduccion"))

                        MemAnotaciones.Text = objFunciones.QuitarNulo(dr("memAnotaciones"))

                        ' The flags are checked in the order Pre, Ped, Alb, Fac, and the last True
                        ' one wins. For example, Ped and Fac both True gives index 3. No flag set
                        ' leaves index 0.
                        rgBeneficio.SelectedIndex = 0
                        If dr("bolBenePre") = True Then rgBeneficio.SelectedIndex = 0
                        If dr("bolBenePed") = True Then rgBeneficio.SelectedIndex = 1
                        If dr("bolBeneAlb") = True Then rgBeneficio.SelectedIndex = 2
                        If dr("bolBeneFac") = True Then rgBeneficio.SelectedIndex = 3

                        ' These booleans are assigned straight from the row without going through
                        ' QuitarNulo.
                        chkPEspecial.Checked = dr("bolPEspecial")
                        txtPorComision.EditValue = objFunciones.QuitarNuloN(dr("numPorComision"))

                        txtCodServicio.Text = objFunciones.QuitarNulo(dr("strCodServicio"))

                        chkDia.Checked = dr("bolDia")
                        chkNoche.Checked = dr("bolNoche")

                        txtDisckJokey.Text = objFunciones.QuitarNulo(dr("strDJ"))
                        txtFotografo.Text = objFunciones.QuitarNulo(dr("strFotografo"))

                        chkCeremonia.Checked = dr("bolCeremonia")
                        txtPax.EditValue = objFunciones.QuitarNuloN(dr("numPax"))

                        slueWP.EditValue = (objFunciones.QuitarNuloN(dr("numIdWPlanner")))
                        txtImportePropuesto.EditValue = (objFunciones.QuitarNuloN(dr("numImportePropuesto")))

                        ' Mode 3 of Vinculo returns the event's bNoGenerarHR flag. When it is
                        ' True, the info and route-sheet buttons are hidden; otherwise both are
                        ' shown again, so the state from a previous event does not carry over.
                        Dim bEsRevision As Boolean = objFunciones.Vinculo("Eventos", "bNoGenerarHR", "nCdEvento", objFunciones.QuitarNuloN(dr("nCdEvento")), , 3)
                        If bEsRevision = True Then
                            cmdInfoEvento.Visible = False
                            cmdHojaRuta.Visible = False
                        Else
                            cmdInfoEvento.Visible = True
                            cmdHojaRuta.Visible = True
                        End If
                        Dim sEtapa As String
                        sEtapa = objFunciones.Vinculo("CRM", "sNombreEtapa", "IdEtapa", .GetFocusedRowCellValue("IdEtapa"), , 1)

                        ' The progress line is selected and DoEvents repaints the list before
                        ' EnterFolder runs. An event without a folder id shows the create-folder
                        ' button instead and empties FileListID, so files from the previously
                        ' loaded event are not listed.
                        If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                            lstProcesos.Items.Add("Abriendo Google Drive...")
                            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                            Application.DoEvents()
                            objGoogleDrive.currentFolder = objFunciones.QuitarNulo(dr("strIdCarpetaDrive"))
                            If objGoogleDrive.currentFolder <> "" Then
                                CtlGoogleDrive1.EnterFolder(objGoogleDrive.currentFolder, True)
                                cmdCrearCarpeta.Visible = False
                            Else
                                cmdCrearCarpeta.Visible = True
                                objGoogleDrive.FileListID.Clear()
                            End If
                        End If

                        slueGrupos.Refresh()
                    End If
                    ' When bNoCargarTodo is True, a normal load also fills documents, follow-ups,
                    ' expenses, payments and attachments, then switches to page 1. A duplicate
                    ' skips those lists. In both cases the client and address editors are disabled
                    ' and cmdCambiarCliente is shown.
                    If bNoCargarTodo = True Then

                        If bDuplicar = False Then

                            CargarDocumentosEvento()

                            CargarSeguimientos()

                            ' The duplicate button is hidden once an existing event's lists are
                            ' loaded.
                            bbDuplicar.Visibility = BarItemVisibility.Never

                            CargarControlGastos(False)
                            CargarControlPagos()

                            CargarAdjuntos()
                            NavigationMAIN.SelectedPageIndex = 1
                        End If
                        slueCliente.Enabled = False
                        slueDomiEnvio.Enabled = False
                        txtInfoDomicilio.Enabled = False
                        cmdCambiarCliente.Visible = True
                    End If
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' This returns immediately when an event is loaded, so the reminder check runs only while
    ''' nIdEvento is zero or negative.
    ''' </summary>
    Private Sub ComprobarAvisos()
        If nIdEvento > 0 Then Exit Sub
        Dim consulta As String
        Dim dt As DataTable
        Dim strUsuario As String
        ' In multi-user mode, every event with any assigned user is checked. Otherwise only the
        ' current user's events are checked.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            strUsuario = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            strUsuario = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' The reminder date is compared as text against today's date formatted dd/MM/yyyy, so only
        ' reminders set for today match.
        consulta = "SELECT CRM_Eventos.bolAdjuntos, CRM_Eventos.fecFechaAviso, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento" _
                        & " FROM CRM LEFT OUTER JOIN" _
                        & " CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN" _
                        & " Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN" _
                        & " Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " & strUsuario & " AND CRM_Eventos.fecFechaAviso='" & Format(Now, "dd/MM/yyyy") & "' ORDER BY CRM_Eventos.fFechaEvento"

        dt = objFunciones.LlenarDataTable(consulta)
        ' The query is used only to decide whether any reminder exists. The dialog loads its own
        ' list through CargarAvisosEvento(True) and is shown modally.
        If dt.Rows.Count > 0 Then
            Dim frm As frmCRM_Avisos = New frmCRM_Avisos
            frm.CargarAvisosEvento(True)
            frm.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Only the editors listed here are reset. Check boxes, rgBeneficio, picFoto, the commission,
    ''' pax, amount and address fields keep their current values.
    ''' </summary>
    Private Sub BorrarCampos()

        slueUsuario.Text = ""
        slueCliente.Text = ""
        ' The client's EditValue is forced to 0 after its text is blanked, so the selected client
        ' is cleared and not just its display text.
        slueCliente.EditValue = 0
        slueEvento.Text = ""
        txtLugar.Text = ""
        slueEspacio.Text = ""
        txtEmail.Text = ""
        ' The date editors are given an empty string instead of a date, which leaves them blank.
        dtFecha.EditValue = ""
        dtFechaFin.EditValue = ""
        dtFecAviso.EditValue = ""
        txtTelfono1.Text = ""
        txtTelfono2.Text = ""
        txtSolicitadoPor.Text = ""
        slueDocPendientes.Text = ""
        txtNombre.Text = ""
        memObservaciones.Text = ""
        memObservacionesEvento.Text = ""
        MemAnotaciones.Text = ""
    End Sub
End Class
