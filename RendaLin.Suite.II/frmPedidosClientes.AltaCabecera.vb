' Sets which header buttons, navigation items and labels of the customer-order form are visible
' for a given mode, and builds and runs the INSERT that stores a new order header in PedClientes
' from the form's controls. VisualizacionBotonesBarra reads only control state and the general
' configuration held in objConfiguracion. AltaCabecera turns each control value into a column name
' and a matching literal, then sends one statement through objFunciones.ExecuteSql. Neither method
' calls the other, so the visibility setup and the header insert can run in either order.
#Region "Imports"

Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.LookAndFeel.Helpers
Imports DevExpress.XtraEditors.Container
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList

Imports System.Data.OleDb

Imports System.Drawing.Printing

Imports System.Xml.XPath

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.Data.Odbc
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Web.Mail
Imports DevExpress.XtraScheduler
Imports System.Drawing.Drawing2D
Imports DevExpress.DataAccess.Native.Excel
Imports DevExpress.CodeParser
Imports DevExpress.XtraSpreadsheet.Forms
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.Spreadsheet
Imports DevExpress.Dialogs.Core
Imports DevExpress.DXperience.Demos
Imports RendaLin.Suite.iii
Imports DevExpress.Pdf

#End Region
Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funciones Barra Mantenimiento"


    ''' <summary>
    ''' Switches the form between its cancel, consultation, edit and create layouts. Each branch
    ''' sets only some controls, and whatever a branch leaves untouched keeps the state an earlier
    ''' call gave it. So the result can depend on the previous mode as well as on sModo.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)

        ' Only the four exact mode strings below are handled. Any other value, including an empty
        ' string, falls to Case Else, which does nothing, so every control keeps its current
        ' visibility.
        Select Case sModo

            ' Cancel layout: hides the navigation items, the status checks, the closed picture and
            ' all editing buttons. lblUltimoNum is the one item this branch makes visible.
            Case "CANCELAR"

                nbWeb.Visible = False
                nbCrm.Visible = False
                nbLaser.Visible = False
                nbVerOrdenCarga.Visible = False

                CtlBarraMtoGestion1.aceFactElec.Visible = False

                chkEnviado.Visible = False
                chkImpreso.Visible = False

                picCerrado.Visible = False

                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnRepre.Visible = False
                btnDomicilios.Visible = False
                btnActuFechas.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                tnpAñadir.Visible = False
                ' lblUltimoNum is shown in the cancel and consultation layouts and hidden in the
                ' edit and create layouts.
                lblUltimoNum.Visible = True

                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False


            ' Consultation layout: the navigation items depend on the loaded order's data, and the
            ' editing buttons are hidden, so a viewed order can't be changed from them.
            Case "CONSULTAS"

                ' The CRM link only appears for an order linked to an event, meaning an id greater
                ' than zero. With an id of 0 it is hidden.
                If txtIdEvento.EditValue > 0 Then
                    nbCrm.Visible = True
                Else
                    nbCrm.Visible = False
                End If


                ' The web item appears only when its caption has been filled with text; an empty
                ' caption keeps it hidden.
                If nbWeb.Caption <> "" Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If

                ' Only UtilEan turns the load-order item on here. When UtilEan is off, this branch
                ' leaves the item as it was.
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    nbVerOrdenCarga.Visible = True
                End If

                ' nbLaser needs both the rental-company setting and UtilEan. If either is off, its
                ' visibility is not changed here.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                    If objConfiguracion.struConfiGeneral.UtilEan Then
                        nbLaser.Visible = True
                    End If

                End If

                ' The same editing buttons that the edit and create layouts show are hidden for
                ' consultation.
                btnFormaPago.Visible = False
                btnTransporte.Visible = False
                btnRepre.Visible = False
                btnDomicilios.Visible = False
                btnBanco.Visible = False
                cmdAnularBanco.Visible = False
                btnActuFechas.Visible = False
                tnpAñadir.Visible = False
                lblUltimoNum.Visible = True

                ' Utilities are offered only while consulting. The cancel and create layouts hide
                ' them, and the edit layout leaves them unchanged.
                CtlBarraMtoGestion1.aceUtilidades.Visible = True

            ' Edit layout: shows the editing buttons and hides the due-date action and
            ' lblUltimoNum. nbWeb, nbCrm, nbLaser and aceUtilidades keep their previous state.
            Case "EDITAR"

                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnRepre.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True

                If objConfiguracion.struConfiGeneral.UtilEan Then
                    nbVerOrdenCarga.Visible = True
                End If

                ' The date-update button follows the rental check, so it is only offered for
                ' rental orders. The create layout applies the same rule.
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False

                End If
                ' tnpAñadir is visible only in the edit and create layouts.
                tnpAñadir.Visible = True
                CtlBarraMtoGestion1.aceVencimientos.Visible = False

                lblUltimoNum.Visible = False

            ' Create layout: a new order has no linked CRM event, load order or electronic-invoice
            ' action yet, so those are hidden while the editing buttons are shown.
            Case "ALTAS"


                If nbWeb.Caption <> "" Then
                    nbWeb.Visible = True
                Else
                    nbWeb.Visible = False
                End If

                ' In this layout the CRM link is hidden unconditionally, with no check on
                ' txtIdEvento as in consultation.
                nbCrm.Visible = False

                CtlBarraMtoGestion1.aceFactElec.Visible = False

                ' nbLaser is hidden only for rental companies. For other companies its visibility
                ' is left as it was.
                If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then

                    nbLaser.Visible = False

                End If

                ' Unlike consultation and editing, the create layout hides the load-order item
                ' even when UtilEan is on.
                nbVerOrdenCarga.Visible = False

                btnFormaPago.Visible = True
                btnTransporte.Visible = True
                btnRepre.Visible = True
                btnDomicilios.Visible = True
                btnBanco.Visible = True
                cmdAnularBanco.Visible = True
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False

                End If


                tnpAñadir.Visible = True
                lblUltimoNum.Visible = False

                CtlBarraMtoGestion1.aceVencimientos.Visible = False
                CtlBarraMtoGestion1.aceUtilidades.Visible = False
            ' An unknown mode changes nothing, so callers must pass one of the four literals
            ' exactly as written.
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Builds two parallel strings, strCad1 with column names and strCad2 with SQL literals, adding
    ''' one pair per field in the same order. The nth column therefore always matches the nth value.
    ''' When adding a field, append to both strings together or the INSERT will pair values with the
    ''' wrong columns.
    ''' </summary>
    Private Sub AltaCabecera()

        Dim strCad1 As String
        Dim strCad2 As String


        ' Order number and series are quoted by doubling embedded single quotes, so a text like
        ' A'1 becomes the literal 'A''1'. The other text fields go through
        ' objFunciones.CaracterNoValido instead.
        strCad1 = "strNumPedido"
        strCad2 = "'" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        strCad1 = strCad1 & ",strSerie"
        strCad2 = strCad2 & ",'" & Replace(slueSerie.Text, "'", "''") & "'"

        strCad1 = strCad1 & ",numCdCliente"
        ' The customer code is concatenated as it stands, without quotes or a QuitarNuloN call.
        strCad2 = strCad2 & "," & txtCodigo.EditValue

        strCad1 = strCad1 & ",strNomCliente"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' Each date column is added only when its control holds a valid date, written as a quoted
        ' dd/MM/yyyy string. An empty or invalid date leaves both the column and its value out of
        ' the statement.
        If IsDate(dtFecha.EditValue) Then
            strCad1 = strCad1 & ",fecFecha"
            strCad2 = strCad2 & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) Then
            strCad1 = strCad1 & ",fecFechaSolicitud"
            strCad2 = strCad2 & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            strCad1 = strCad1 & ",fecFechaEntrega"
            strCad2 = strCad2 & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The assembly, disassembly, pickup and return dates are stored only for rental orders. If
        ' chkAlquiler is unchecked, they are skipped even when filled in.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                strCad1 = strCad1 & ",fecFechaMontaje"
                strCad2 = strCad2 & ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(dtFechaDesmontaje.EditValue) Then
                strCad1 = strCad1 & ",fecFechaDesMontaje"
                strCad2 = strCad2 & ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                strCad1 = strCad1 & ",fecFechaRecogida"
                strCad2 = strCad2 & ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(deFDevolucion.EditValue) Then
                strCad1 = strCad1 & ",fecFechaDevolucion"
                strCad2 = strCad2 & ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If

        strCad1 = strCad1 & ",strDomicilio"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        strCad1 = strCad1 & ",strEnvio"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        strCad1 = strCad1 & ",strRecogida"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        strCad1 = strCad1 & ",numIdDomEnvio"
        ' Lookup ids go through objFunciones.QuitarNuloN before being concatenated unquoted, and
        ' so do the bank account, event, tariff, payment, transport, representative and VAT type
        ' ids.
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        strCad1 = strCad1 & ",numCdCtaBancaria"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        strCad1 = strCad1 & ",numIdEvento"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)


        strCad1 = strCad1 & ",numPorRetencion"
        ' Amounts and percentages from the VAT summary control and from the form go through
        ' objFunciones.PuntosXComas with False before being concatenated without quotes.
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)

        strCad1 = strCad1 & ",numImpRectencion"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)

        strCad1 = strCad1 & ",numPorRecFin"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)

        strCad1 = strCad1 & ",numImpRecFin"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        ' bolAsisTecnica is written only when the box is checked. It is left out of the INSERT
        ' otherwise, so the value written here is always -1.
        If chkAsistenciaTecnica.Checked Then
            strCad1 = strCad1 & ",bolAsisTecnica"
            strCad2 = strCad2 & "," & CLng(chkAsistenciaTecnica.Checked)
        End If

        strCad1 = strCad1 & ",numTarifa"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(txtTarifa.EditValue)

        ' CLng of a Boolean gives -1 for True and 0 for False, so a checked chkImpreso appends
        ' ",-1" and an unchecked one appends ",0". The other flags are converted the same way.
        strCad1 = strCad1 & ",bolImpresa"
        strCad2 = strCad2 & "," & CLng(chkImpreso.Checked)

        strCad1 = strCad1 & ",bolEnviado"
        strCad2 = strCad2 & "," & CLng(chkEnviado.Checked)

        strCad1 = strCad1 & ",bolProvisional"
        strCad2 = strCad2 & "," & CLng(chkProvisional.Checked)

        ' As with technical assistance, bolAlquiler appears only for rental orders and then always
        ' carries -1.
        If chkAlquiler.Checked Then
            strCad1 = strCad1 & ",bolAlquiler"
            strCad2 = strCad2 & "," & CLng(chkAlquiler.Checked)
        End If

        strCad1 = strCad1 & ",bolModificado"
        strCad2 = strCad2 & "," & CLng(chkModificado.Checked)

        strCad1 = strCad1 & ",strNifCif"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        strCad1 = strCad1 & ",strNomSolicita"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"

        strCad1 = strCad1 & ",strGrupoMat"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"

        strCad1 = strCad1 & ",strSuDocumento"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        strCad1 = strCad1 & ",strIdOperario"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

        strCad1 = strCad1 & ",strIdOperarioPrep"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"

        strCad1 = strCad1 & ",memNotas"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

        strCad1 = strCad1 & ",strObserva"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        strCad1 = strCad1 & ",numCdFormaPago"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)

        strCad1 = strCad1 & ",nCdTipoEvento"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        strCad1 = strCad1 & ",numCdTransportista"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        strCad1 = strCad1 & ",nCdTransporteReco"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        strCad1 = strCad1 & ",numCdRepresentante"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueRepresentante.EditValue)

        strCad1 = strCad1 & ",numComiRepre"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)

        strCad1 = strCad1 & ",numImpBruto"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)

        strCad1 = strCad1 & ",numDtoTotal"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)

        strCad1 = strCad1 & ",numPorDtoPP"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)

        strCad1 = strCad1 & ",numDescuentoPP"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)

        strCad1 = strCad1 & ",numPortes"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)

        strCad1 = strCad1 & ",numTotalImporte"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)

        strCad1 = strCad1 & ",numTotalIva"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)

        strCad1 = strCad1 & ",numTotalRE"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)

        strCad1 = strCad1 & ",numTotalPedido"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        strCad1 = strCad1 & ",numTipoIva"
        strCad2 = strCad2 & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        strCad1 = strCad1 & ",bolMonoIva"
        strCad2 = strCad2 & "," & CLng(chkMonoIva.Checked)

        strCad1 = strCad1 & ",strRegiIva"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        strCad1 = strCad1 & ",bolPortesPagados"
        strCad2 = strCad2 & "," & CLng(chkPortesPagados.Checked)

        strCad1 = strCad1 & ",strAux"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"

        If IsDate(dtFechaAux.EditValue) Then
            strCad1 = strCad1 & ",fecFecAux"
            strCad2 = strCad2 & ",'" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If

        strCad1 = strCad1 & ",numPeso"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)

        strCad1 = strCad1 & ",numBultos"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)

        strCad1 = strCad1 & ",numVatios"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        strCad1 = strCad1 & ",numImpoMATesp"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)

        strCad1 = strCad1 & ",numImpoPEResp"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)

        strCad1 = strCad1 & ",numImpoTRANSesp"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)

        strCad1 = strCad1 & ",numBIesp"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)

        strCad1 = strCad1 & ",numIVAesp"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)

        strCad1 = strCad1 & ",numREesp"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)

        strCad1 = strCad1 & ",numIMPTOTALesp"
        strCad2 = strCad2 & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)

        strCad1 = strCad1 & ",bolUtilPREesp"
        strCad2 = strCad2 & "," & CLng(chkUtilPREesp.Checked)

        strCad1 = strCad1 & ",strBancoCobro"
        ' The collection bank text first goes through objFunciones.QuitarNulo, and then its single
        ' quotes are doubled, the same way as the order number.
        strCad2 = strCad2 & ",'" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"

        strCad1 = strCad1 & ",strInfo"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        ' The load-order column is written only when both UtilEan is enabled and the order is a
        ' rental. VB's And evaluates both sides here.
        If objConfiguracion.struConfiGeneral.UtilEan And chkAlquiler.Checked Then

            strCad1 = strCad1 & ",strOrdenCarga"
            strCad2 = strCad2 & ",'" & Replace(cboOrdenCarga.Text, "'", "''") & "'"
        End If


        strCad1 = strCad1 & ",bGastosGenerales"
        strCad2 = strCad2 & "," & CLng(chkGastosGenerales.Checked)

        strCad1 = strCad1 & ",sTipoRO"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(cboTiporRodajeRO.Text) & "'"

        strCad1 = strCad1 & ",sDirectorRO"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtDirectorRO.Text) & "'"

        strCad1 = strCad1 & ",sDopRO"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtDopRO.Text) & "'"

        strCad1 = strCad1 & ",sGafferRO"
        strCad2 = strCad2 & ",'" & objFunciones.CaracterNoValido(txtGafferRO.Text) & "'"

        strCad1 = strCad1 & ",bDtoPorImp"
        strCad2 = strCad2 & "," & CLng(chkDtoPorImp.Checked)


        ' Wraps both lists into a single INSERT INTO PedClientes statement and runs it through
        ' objFunciones.ExecuteSql. Columns omitted above are simply absent from the column list.
        objFunciones.ExecuteSql("INSERT INTO PedClientes (" & strCad1 & ") VALUES (" & strCad2 & ")")

    End Sub

#End Region


End Class
