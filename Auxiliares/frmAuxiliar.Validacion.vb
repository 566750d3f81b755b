' Saves the record typed into the panel that aceNuevo_Click opened. An INSERT is built for the
' table in sTabla from that panel's editors, executed, logged as an ALTA audit entry, and then the
' grid is reloaded and Cancelar leaves add mode. Numeric codes come from Contador for the group
' tables at the top, from ContadorPorMaximo for CRM, or from the code editor that aceNuevo_Click
' filled. Tables with typed text codes first ask objFunciones.Vinculo whether the code is taken.
' Text goes through TextoSql or CaracterNoValido, and decimals through PuntosXComas.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Funciones

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' A failed check (missing role, number or supplier, or a code that already exists) shows a
    ''' message and returns with the panel still open. Only a full pass reaches the INSERT, the
    ''' audit entry, the reload and Cancelar.
    ''' </summary>
    Private Sub aceValidar_Click(sender As System.Object, e As System.EventArgs) Handles aceValidar.Click

        Dim sValores As String
        Dim sCampos As String
        Dim strAcciones As String
        Dim sTablaValidar As String
        Dim lID As Integer
        Dim lTotal As Long

        ' The search box is shown again before any check, so it stays visible even when a check
        ' below returns early.
        ctlBuscar.Visible = True
        Select Case sTabla
            Case "Paquetes_Grupos"
                ' The group tables here take their code from Contador at save time, not from an
                ' editor. The Long result becomes the first bare value in VALUES through implicit
                ' conversion to String.
                lTotal = objFunciones.Contador("Paquetes_Grupos", "A")
                sValores = lTotal

                ' The description goes through CaracterNoValido and the group type through
                ' TextoSql, both inside quotes.
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtPaqueteGrupo.Text) & "','" & TextoSql(cboTipoGrupo.Text) & "'"
                ' None of the group tables up to CategoriasAyto_Detall sets strAcciones, so their
                ' audit entry receives an unset text.
                lSql = "INSERT INTO " & sTabla & " (numCdGrupoPaquete, strDescripcion,sTipo) VALUES (" & sValores & ")"

            Case "Paquetes_Cab"
                lTotal = objFunciones.Contador("Paquetes_Cab", "A")
                sValores = lTotal

                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtPaqueteCab.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdPaquete, strDescripcion) VALUES (" & sValores & ")"

            Case "EstrategiaComercial_Grupos"
                lTotal = objFunciones.Contador("EstrategiaComercial_Grupos", "A")
                sValores = lTotal
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtGrupoEstratCom.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strDescripcion) VALUES (" & sValores & ")"

            Case "CierreGastosMensuales_Grupos"
                lTotal = objFunciones.Contador("CierreGastosMensuales_Grupos", "A")
                sValores = lTotal
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtGrupoCierreGatosMes.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strDescripcion) VALUES (" & sValores & ")"

            Case "GruposPagosHR"
                lTotal = objFunciones.Contador("GruposPagosHR", "A")
                sValores = lTotal
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtGrupoPagosHR.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strDescripcion) VALUES (" & sValores & ")"
            Case "Revisiones"
                lTotal = objFunciones.Contador("Revisiones", "A")
                sValores = lTotal
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescriRevision.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numId, strRevision) VALUES (" & sValores & ")"
            Case "CategoriasAyto_Detall"
                lTotal = objFunciones.Contador("CategoriasAyto_Detall", "A")
                sValores = lTotal

                ' The new category is linked to nCodigo, written without quotes, so nCodigo must
                ' hold a number.
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtCategoriaAyto.Text) & "'," & nCodigo
                lSql = "INSERT INTO " & sTabla & " (numId, strCategoria, numCdCliente) VALUES (" & sValores & ")"
            Case "CRM"
                ' The CRM stage number is used for both ID and IdEtapa, and is shown in txtIdCRM
                ' so the panel reflects the stored key.
                lID = CInt(objFunciones.ContadorPorMaximo("CRM", "ID"))
                sCampos = "ID"
                sValores = lID
                sCampos = sCampos & ",IdEtapa"
                sValores = sValores & "," & lID
                txtIdCRM.EditValue = lID
                sCampos = sCampos & ",sNombreEtapa"
                sValores = sValores & ",'" & TextoSql(txtNombreGrupoCRM.Text) & "'"
                sCampos = sCampos & ",nCdUsuario"
                ' nCdUsuario records the current user's number from objFunciones.UsuarioNum.
                sValores = sValores & "," & objFunciones.UsuarioNum
                sCampos = sCampos & ",sTamaño"

                ' The size option maps index 0 to 'Medium' and index 1 to 'Wide'.
                Select Case rgOpcionTamañoCRM.SelectedIndex
                    Case 0
                        sValores = sValores & ",'Medium'"
                    Case 1
                        sValores = sValores & ",'Wide'"
                End Select
                sCampos = sCampos & ",strCalendarioAsociado"
                sValores = sValores & ",'" & TextoSql(txtCalendarioCRM.Text) & "'"

                sCampos = sCampos & ",bVisibleCalen"
                ' New CRM stages are stored with bVisibleCalen = 1.
                sValores = sValores & ",1"

                lSql = "INSERT INTO CRM (" & sCampos & ") VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Etapa CRM: " & vbCrLf & txtNombreGrupoCRM.Text
                Exit Select
            Case "ArticulosAgrupacionEan"
                lTotal = objFunciones.Contador("ArticulosAgrupacionEan", "A")
                ' The barcode grouping code is 8300000000000 plus the counter, stored as text. A
                ' counter of 42 gives '8300000000042'.
                sValores = "'" & (8300000000000 + lTotal) & "'"

                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescriAgrupaCodBarras.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (strCodBarrasAgrupacion, strDescripcion) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Agrupación Código de Barras: " & vbCrLf & txtCodAgrupaCodBarras.Text & " Descripción: " & txtDescriAgrupaCodBarras.Text
            Case "FE_CentrosAdmin"
                ' An administrative centre needs both a role and a number. On a miss the role list
                ' pops open or the number editor takes focus.
                If cboTipoRolFE.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione un Tipo de Rol", False, False, False, "", "")
                    cboTipoRolFE.ShowPopup()
                    Exit Sub
                End If
                If txtNumeroFE.Text = "" Then
                    objMsgBoxVoz.Show("Introduzca un Número", False, False, False, "", "")
                    txtNumeroFE.Focus()
                    Exit Sub
                End If
                ' The generated id and the client code from txtCdClienteFE are written bare as
                ' numbers; the remaining fields are quoted text.
                sValores = txtIdFE.EditValue
                sValores = sValores & "," & objFunciones.CaracterNoValido(txtCdClienteFE.EditValue)
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNombreFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNumeroFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(cboTipoRolFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtContactoFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtEmailFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtTelFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNotasFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDomicilioFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtCodPosFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtPoblacionFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtProvinciaFE.Text) & "'"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtPaisFE.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numId, numCdCliente, strNombre, strNumero, strTipoRol, strContacto, strEmail, strTel, strNotas, strDomici, strCodPos, strPoblaci, strProvinc, strPais) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Centro Administrativo: " & vbCrLf & txtIdFE.EditValue & " Número: " & txtNumeroFE.Text
            Case "Categorias"
                ' The category code is the value aceNuevo_Click placed in txtIDCategoria.
                sValores = txtIDCategoria.EditValue
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtCategoria.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCodigo, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Categoría: " & vbCrLf & txtIDCategoria.EditValue & " Categoría: " & txtCategoria.Text
            Case "Coeficientes"
                ' The number of days is both the key and a bare number, and it is not checked
                ' against existing rows here.
                sValores = txtDiasCoef.EditValue
                sValores = sValores & "," & objFunciones.PuntosXComas(txtCoeficiente.EditValue, False)
                lSql = "INSERT INTO " & sTabla & " (numDia, numCoef) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Días: " & vbCrLf & txtDiasCoef.EditValue & " Coeficiente: " & txtCoeficiente.EditValue
            Case "Cajas"
                sValores = txtIdCaja.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombreCaja.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCuentaCaja.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCodigo, strNombre, strCtaContable) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Caja: " & vbCrLf & txtNombreCaja.Text & " Cuenta: " & txtCuentaCaja.Text
            Case "Divisas"
                sValores = txtIdDivisa.EditValue
                sValores = sValores & ",'" & TextoSql(txtDivisa.Text) & "'"
                sValores = sValores & "," & objFunciones.PuntosXComas(txtValor.EditValue, False)
                ' Date editor values are concatenated in their default text form between quotes,
                ' so the stored format follows the current culture's date conversion.
                sValores = sValores & ",'" & dtFechaAltaDiv.EditValue & "'"
                sValores = sValores & ",'" & dtFecActuDiv.EditValue & "'"

                ' numUltValor, like numValor, passes through PuntosXComas before being written
                ' bare.
                sValores = sValores & "," & objFunciones.PuntosXComas(txtUltValorDiv.EditValue, False)

                lSql = "INSERT INTO " & sTabla & " (numCdDivisa, strNombre, numValor, fecFecha, fecUltFecha, numUltValor) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Divisa: " & vbCrLf & txtDivisa.Text
            Case "Tecnicos"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                ' The technician's price is the only extra field beyond code and name in the
                ' two-field tables.
                sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecioTecnico.EditValue, False)
                lSql = "INSERT INTO " & sTabla & " (numCdTecnico, strDescripcion, numPrecio) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Técnico: " & vbCrLf & txtNombre.Text
                txtNombre.Text = "" 'Si se queda rellenado y voy a añadir uno nuevo, hay que controlar que no se quede, si no sale el mensaje de que ya existe.
            Case "TiposCliPro"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdTipoCliPro, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Tipo: " & vbCrLf & txtNombre.Text
            Case "Zonas"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdZona, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Zona: " & vbCrLf & txtNombre.Text

            Case "Rutas"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdRuta, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Ruta: " & vbCrLf & txtNombre.Text
            Case "UndMedida"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCodigo, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Unidad de Medida: " & vbCrLf & txtNombre.Text
            Case "Publicidad"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                ' Publicidad sets no strAcciones, so its audit entry receives an unset text.
                lSql = "INSERT INTO " & sTabla & " (numCodigo, strDescripcion) VALUES (" & sValores & ")"
            Case "TiposServicios"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCodigo, strDescripcion) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Tipo de Servicio: " & vbCrLf & txtNombre.Text
            Case "Grupos"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Grupo: " & vbCrLf & txtNombre.Text
            Case "Eventos"
                sValores = txtCdEvento.EditValue
                sValores = sValores & ",'" & TextoSql(txtTipoEvento.Text) & "'"
                ' The fixed costs are passed through QuitarNuloN and written back to the editor
                ' before being formatted.
                txtGastosFijos.EditValue = objFunciones.QuitarNuloN(txtGastosFijos.EditValue)
                sValores = sValores & "," & objFunciones.PuntosXComas(txtGastosFijos.EditValue, False)
                sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(txtNombreEvento.Text)) & "'"
                sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(txtLugarEvento.Text)) & "'"
                sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(slueUsuarioEvento.Text)) & "'"
                ' CLng of a checked box gives -1 and an unchecked one gives 0. The same holds for
                ' bolNoGenVto, bolAlquiler, bolNoEditar, bolControlGastos and bolNoDtoPP below.
                sValores = sValores & "," & CLng(chkObligados.Checked)
                sValores = sValores & ",'" & TextoSql(slueSeriePreTipoEvento.Text) & "' "
                lSql = "INSERT INTO " & sTabla & " (nCdEvento, sNombreEvento,numGastosFijos,sNombre, sLugar, sUsuario, bolObligados, sSeriePreTipoEvento) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Evento: " & vbCrLf & txtTipoEvento.Text
            Case "Asistencias"
                sValores = txtCdAsistencia.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombreAsitencias.Text) & "'"
                ' Asistencias writes 1 or 0 explicitly, so a blocked day is stored as 1 rather
                ' than the -1 CLng would give.
                If chkBloquearDiasEvento.Checked = True Then
                    sValores = sValores & ",1"
                Else
                    sValores = sValores & ",0"
                End If
                lSql = "INSERT INTO " & sTabla & " (nCd, sNombre,bBloquearDia) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Asistencias: " & vbCrLf & txtNombreAsitencias.Text
            Case "ClasificaCli"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdClasifica, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Clasificación: " & vbCrLf & txtNombre.Text
            Case "GruposCuentas"
                sValores = txtCodigo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombre.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCdGrupo, strNombre) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Grupo Cuentas: " & vbCrLf & txtNombre.Text
            Case "CodPos"
                ' The postal code itself is the quoted text key, and it is not checked for
                ' duplicates here.
                sValores = "'" & TextoSql(txtCodigoP.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtPoblacion.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtProvincia.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtPais.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (strCodigo, strPoblaci, strProvinc, strPais) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Código Postal: " & vbCrLf & txtCodigoP.Text
            Case "FormasPago"
                sValores = txtCodigoFP.EditValue
                sValores = sValores & ",'" & TextoSql(txtNomFp.Text) & "'"
                ' The number of due dates, the first due date and the interval are written bare
                ' from their editors.
                sValores = sValores & "," & txtNVto.EditValue
                sValores = sValores & "," & txt1Vto.EditValue
                sValores = sValores & "," & txtInterVto.EditValue
                sValores = sValores & "," & objFunciones.PuntosXComas(txtPorGC.EditValue, False)
                sValores = sValores & "," & objFunciones.PuntosXComas(txtMinGC.EditValue, False)
                sValores = sValores & "," & objFunciones.PuntosXComas(txtMaxGC.EditValue, False)
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNotasFP.Text) & "'"
                sValores = sValores & "," & CLng(chkNoVto.Checked)
                lSql = "INSERT INTO " & sTabla & " (numCdFormaPago, strNombre, numVtos, num1erVto, numInterVtos, numPorGC, numMinGC, numMaxGC,strNotas, bolNoGenVto) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Forma de Pago: " & vbCrLf & txtNomFp.Text
            Case "TiposIva"
                sValores = txtCodigoTI.EditValue
                sValores = sValores & ",'" & TextoSql(strDescripcionTI.Text) & "'"
                sValores = sValores & "," & objFunciones.PuntosXComas(txtTpcIva.EditValue, False)
                sValores = sValores & "," & objFunciones.PuntosXComas(txtTpcRe.EditValue, False)
                sValores = sValores & ",'" & TextoSql(txtCtaCompras.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCtaIvaCompras.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCtaReCompras.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCtaVentas.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCtaIvaVentas.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCtaReVentas.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCtaIvaReVentas.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCtaIvaReCompras.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numCodigo, strDescripcion, numTpcIva, numTpcRe, strCtaCompras, strCtaIvaCompras, strCtaReCompras, strCtaVentas, strCtaIvaVentas, strCtaReVentas, strCtaIvaReVentas, strCtaIvaReCompras) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Tipo de Iva: " & vbCrLf & strDescripcionTI.Text
            Case "AliasRef"
                lSql = "SELECT sAliasRefe, sReferencia FROM " & sTabla & sFiltro
                sValores = "'" & TextoSql(txtAlias.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtReferenciaAlias.Text) & "'"
                ' This INSERT replaces the SELECT assigned two lines above, so the INSERT is what
                ' runs.
                lSql = "INSERT INTO " & sTabla & " (sAliasRefe, sReferencia) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Alias Referencia: " & vbCrLf & txtAlias.Text
            Case "FP_NoAceptadas"
                sValores = txtIDFPNo.EditValue
                ' The payment method code from txtFormaPagoNo is written bare beside the generated
                ' id and the owner code from nCodigo.
                sValores = sValores & "," & txtFormaPagoNo.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombreFPNo.Text) & "'"
                sValores = sValores & "," & txtCodigoFPNo.EditValue
                sValores = sValores & ",'" & TextoSql(txtTipoFPNo.Text) & "'"
                sValores = sValores & "," & objFunciones.PuntosXComas(txtAImporte.EditValue, False)
                sValores = sValores & "," & objFunciones.PuntosXComas(txtDeImporte.EditValue, False)


                lSql = "INSERT INTO " & sTabla & " (numId, numCdFormaPago, strNombre, numCodigo, strTipo, numAImporte, numDeImporte) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Forma de pago no Aceptada: " & vbCrLf & txtNombreFPNo.Text

            Case "Arti_Prove"
                ' A supplier must be chosen. If none is, the lookup opens and nothing is saved.
                If slueProveedorHisto.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
                    slueProveedorHisto.ShowPopup()
                    Exit Sub
                End If
                Dim oFila As Object
                oFila = slueProveedorHisto.Properties.GetRowByKeyValue(slueProveedorHisto.EditValue)
                sValores = txtIDAP.EditValue
                sValores = sValores & ",'" & TextoSql(txtRefeAP.Text) & "'"

                sValores = sValores & ",'" & dtpFecEntrada.EditValue & "'"

                ' numCdProve is the first column of the lookup row matching the selected key, and
                ' strNomProve is the lookup's display text.
                sValores = sValores & "," & DirectCast(oFila, System.Data.DataRowView).Row.ItemArray(0)
                sValores = sValores & ",'" & TextoSql(slueProveedorHisto.Text) & "'"
                sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecioCoste.EditValue, False)
                sValores = sValores & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)
                sValores = sValores & "," & objFunciones.PuntosXComas(txtCosteNeto.EditValue, False)
                lSql = "INSERT INTO " & sTabla & " (numCodigo, strReferencia, fecEntrada, numCdProve, strNomProve, numPreCoste, numDto, numNetoCoste) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Referencia Proveedor: " & vbCrLf & txtRefeAP.Text
            Case "ConCliente"
                sValores = txtIDCto.EditValue
                sValores = sValores & "," & txtCodigoCCCPCT.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombreCCCPCT.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtNumero.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCargo.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtTipo.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numIdContacto, numCdCliente, strNombre, strNumero, strCargo, strTipo) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Contacto Cliente: " & vbCrLf & txtNombreCCCPCT.Text
            Case "ConProve"
                sValores = txtIDCto.EditValue
                sValores = sValores & "," & txtCodigoCCCPCT.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombreCCCPCT.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtNumero.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCargo.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtTipo.Text) & "'"
                lSql = "INSERT INTO " & sTabla & " (numIdContacto, numCdProve, strNombre, strNumero, strCargo, strTipo) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Contacto Proveedor: " & vbCrLf & txtNombreCCCPCT.Text
            Case "ConTranspo"
                sValores = txtIDCto.EditValue
                sValores = sValores & "," & txtCodigoCCCPCT.EditValue
                sValores = sValores & ",'" & TextoSql(txtNombreCCCPCT.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtNumero.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCargo.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtTipo.Text) & "'"
                ' ConTranspo stores the owner code in numCdCliente, as ConCliente does; only
                ' ConProve uses numCdProve.
                lSql = "INSERT INTO " & sTabla & " (numIdContacto, numCdCliente, strNombre, strNumero, strCargo, strTipo) VALUES (" & sValores & ")"
                strAcciones = "ALTA" & vbCrLf & "Contacto Transportista: " & vbCrLf & txtNombreCCCPCT.Text
            Case "PartEstad"
                ' An empty result from Vinculo is taken to mean the typed code is free. Any other
                ' result shows a message, focuses the code and returns. The same pattern guards
                ' GrupoRef, SubGrupoRef, the series, SubCuentas, Familias and SubFamilias.
                sTablaValidar = objFunciones.Vinculo(sTabla, "strCdPartEstad", "strCdPartEstad", txtCodigoPEGRSGR.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sTablaValidar = "" Then
                    sValores = "'" & TextoSql(txtCodigoPEGRSGR.Text) & "'"
                    sValores = sValores & ",'" & TextoSql(txtNombrePEGRSGR.Text) & "'"
                    lSql = "INSERT INTO " & sTabla & " (strCdPartEstad, strDescripcion) VALUES (" & sValores & ")"
                Else
                    objMsgBoxVoz.Show("El codigo " & txtCodigoPEGRSGR.Text & " ya existe en las Partidas Estadisticas. Utilice otro.", False, False, False, "", "")
                    txtCodigoPEGRSGR.Focus()

                    Exit Sub
                End If
                strAcciones = "ALTA" & vbCrLf & "Partída Estadística cliente: " & vbCrLf & txtNombrePEGRSGR.Text
            Case "GrupoRef"

                sTablaValidar = objFunciones.Vinculo(sTabla, "strCdGrupoRef", "strCdGrupoRef", txtCodigoPEGRSGR.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sTablaValidar = "" Then
                    sValores = "'" & TextoSql(txtCodigoPEGRSGR.Text) & "'"
                    sValores = sValores & ",'" & TextoSql(txtNombrePEGRSGR.Text) & "'"
                    lSql = "INSERT INTO " & sTabla & " (strCdGrupoRef, strDescripcion) VALUES (" & sValores & ")"
                Else
                    objMsgBoxVoz.Show("El codigo " & txtCodigoPEGRSGR.Text & " ya existe en los Grupos de Referencia. Utilice otro.", False, False, False, "", "")
                    txtCodigoPEGRSGR.Focus()

                    Exit Sub
                End If
                strAcciones = "ALTA" & vbCrLf & "Grupo Referencia: " & vbCrLf & txtCodigoPEGRSGR.Text
            Case "SubGrupoRef"

                sTablaValidar = objFunciones.Vinculo(sTabla, "strCdSubGrupoRef", "strCdSubGrupoRef", txtCodigoPEGRSGR.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sTablaValidar = "" Then
                    sValores = "'" & TextoSql(txtCodigoPEGRSGR.Text) & "'"
                    sValores = sValores & ",'" & TextoSql(txtNombrePEGRSGR.Text) & "'"
                    lSql = "INSERT INTO " & sTabla & " (strCdSubGrupoRef, strDescripcion) VALUES (" & sValores & ")"
                Else
                    objMsgBoxVoz.Show("El codigo " & txtCodigoPEGRSGR.Text & " ya existe en los Sub Grupos de Referencia. Utilice otro.", False, False, False, "", "")
                    txtCodigoPEGRSGR.Focus()
                    Exit Sub
                End If
                strAcciones = "ALTA" & vbCrLf & "Sub Grupo Referencia: " & vbCrLf & txtCodigoPEGRSGR.Text
            Case "SeriesCli", "SeriesPro"
                sTablaValidar = objFunciones.Vinculo(sTabla, "sIdSerie", "sIdSerie", txtCodigoSeries.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sTablaValidar = "" Then
                    sValores = "'" & TextoSql(txtCodigoSeries.Text) & "'"
                    sValores = sValores & ",'" & TextoSql(txtDescriSeries.Text) & "'"
                    ' SeriesCli and SeriesPro share one panel and differ only in the target table.
                    sValores = sValores & "," & CLng(chkAlquiler.Checked)
                    lSql = "INSERT INTO " & sTabla & " (sIdSerie, strDescripcion, bolAlquiler) VALUES (" & sValores & ")"
                Else
                    objMsgBoxVoz.Show("La Serie " & txtCodigoSeries.Text & " ya existe.", False, False, False, "", "")
                    txtCodigoSeries.Focus()
                    Exit Sub
                End If
                strAcciones = "ALTA" & vbCrLf & "Serie: " & vbCrLf & txtCodigoSeries.Text
            Case "SubCuentas"

                sTablaValidar = objFunciones.Vinculo(sTabla, "strCodigo", "strCodigo", txtCodigoSubCta.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sTablaValidar = "" Then
                    sValores = "'" & TextoSql(txtCodigoSubCta.Text) & "'"
                    sValores = sValores & ",'" & TextoSql(txtTituloSubCta.Text) & "'"
                    sValores = sValores & "," & CLng(chkNoEditar.Checked)

                    If txtEpigrafeSubCta.Text = "" Then
                        ' An empty heading defaults to the first two characters of the code and is
                        ' also written back to the editor, so code 4300001 gets heading 43.
                        txtEpigrafeSubCta.Text = Strings.Left(txtCodigoSubCta.Text, 2)
                    End If
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(txtEpigrafeSubCta.Text)) & "'"
                    ' numCdGrupo goes through QuitarNuloN and is written bare.
                    sValores = sValores & "," & objFunciones.QuitarNuloN(txtGrupoSubCta.EditValue)
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(txtDescriGrupoSubCta.Text)) & "'"
                    sValores = sValores & "," & CLng(chkControlGastos.Checked)
                    lSql = "INSERT INTO " & sTabla & " (strCodigo, strTitulo, bolNoEditar, strEpigrafe, numCdGrupo, strDescriGrupo, bolControlGastos) VALUES (" & sValores & ")"
                Else
                    objMsgBoxVoz.Show("El codigo " & txtCodigoSubCta.Text & " ya existe en las Sub Cuentas. Utilice otro.", False, False, False, "", "")
                    txtCodigoSubCta.Focus()
                    Exit Sub
                End If
                strAcciones = "ALTA" & vbCrLf & "SubCuenta: " & vbCrLf & txtCodigoSubCta.Text
            Case "Familias"

                sTablaValidar = objFunciones.Vinculo(sTabla, "strCdFamilia", "strCdFamilia", txtCodigoFamilia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sTablaValidar = "" Then
                    sValores = "'" & TextoSql(txtCodigoFamilia.Text) & "'"
                    sValores = sValores & ",'" & TextoSql(txtDescriFamilia.Text) & "'"
                    sValores = sValores & "," & CLng(chkNoDtoP.Checked)
                    sValores = sValores & "," & objFunciones.PuntosXComas(txtDtoCompras.EditValue, False)
                    sValores = sValores & "," & objFunciones.PuntosXComas(txtDtoVentas.EditValue, False)
                    lSql = "INSERT INTO " & sTabla & " (strCdFamilia, strDescripcion, bolNoDtoPP, numDtoCompras, numDtoVentas) VALUES (" & sValores & ")"
                Else
                    objMsgBoxVoz.Show("El codigo " & txtCodigoFamilia.Text & " ya existe en las Familias. Utilice otro.", False, False, False, "", "")
                    txtCodigoFamilia.Focus()
                    Exit Sub
                End If
                strAcciones = "ALTA" & vbCrLf & "Familia: " & vbCrLf & txtCodigoFamilia.Text
            Case "Almacenes"

                sValores = txtCdAlmcenAlma.EditValue
                sValores = sValores & ",'" & TextoSql(txtEncargadoAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtNombreAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtDomicilioAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtCodPosAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtPoblacionAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtProvinciaAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtPaisAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtEmailAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtTelAlma.Text) & "'"
                sValores = sValores & ",'" & TextoSql(txtFaxAlma.Text) & "'"

                lSql = "INSERT INTO " & sTabla & " (numCdAlmacen, strEncargadoAlma, strNomAlmacen, strDomiciAlma, strCodPosAlma, strPoblaciAlma, strProviAlma, strPaisAlma, strEmailAlma, strTelefonoAlma, strFaxAlma) VALUES (" & sValores & ")"

                ' The warehouse's own table is created here, before the INSERT runs further down.
                ' EliminarRegistro calls EliminaTablaAlmacen for the reverse step.
                CrearTablaAlmacen(txtCdAlmcenAlma.EditValue)
                strAcciones = "ALTA" & vbCrLf & "Almacén: " & vbCrLf & txtCdAlmcenAlma.EditValue & " Nombre: " & txtNombreAlma.Text
            Case "SubFamilias"
                sTablaValidar = objFunciones.Vinculo(sTabla, "strCdSubFamilia", "strCdSubFamilia", txtCodigoSubFamilia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sTablaValidar = "" Then
                    sValores = "'" & TextoSql(txtCodigoSubFamilia.Text) & "'"
                    sValores = sValores & ",'" & TextoSql(txtDescriSubFamilia.Text) & "'"
                    sValores = sValores & "," & CLng(chkNoDtoPP.Checked)
                    sValores = sValores & "," & objFunciones.PuntosXComas(txtDtoComprasSF.EditValue, False)
                    sValores = sValores & "," & objFunciones.PuntosXComas(txtDtoVentasSF.EditValue, False)
                    lSql = "INSERT INTO " & sTabla & " (strCdSubFamilia, strDescripcion, bolNoDtoPP, numDtoCompras, numDtoVentas) VALUES (" & sValores & ")"
                Else
                    objMsgBoxVoz.Show("El codigo " & txtCodigoSubFamilia.Text & " ya existe en las Sub Familias. Utilice otro.", False, False, False, "", "")
                    txtCodigoSubFamilia.Focus()
                    Exit Sub
                End If
                strAcciones = "ALTA" & vbCrLf & "Sub Familia: " & vbCrLf & txtCodigoSubFamilia.Text
        End Select
        ' The statement runs only after every check above has passed.
        objFunciones.ExecuteSql(lSql)
        ' The upper-cased table name fills the key field of the audit entry, so Zonas is logged as
        ' ZONAS.
        objControlCambios.IncidenciaDirecta(objFunciones.Usuario, lblNombreVentana.Text, UCase(sTabla), strAcciones)
        ' The grid is reloaded before Cancelar so the new row is present when the grid becomes
        ' usable again.
        CargarTabla()
        Cancelar()

        ' Unlike Load, this sets Editable without checking bTecnicosDeDocumentos.
        BandedGridView1.OptionsBehavior.Editable = True

    End Sub

    ''' <summary>
    ''' Turns Nothing into an empty string and doubles each single quote so the text can sit inside
    ''' a quoted SQL literal; it's becomes it''s.
    ''' </summary>
    Private Shared Function TextoSql(ByVal sTexto As String) As String
        Return If(sTexto, String.Empty).Replace("'", "''")
    End Function

End Class
