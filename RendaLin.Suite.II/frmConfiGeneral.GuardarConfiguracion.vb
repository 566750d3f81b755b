' Saves the general settings form and handles the admin key and dependent-field checks. On save,
' the click handler copies control values into the shared objConfiguracion.struConfiGeneral
' structure and writes a second set of fields straight to the ConfiguracionGeneral table with one
' UPDATE. It then normalises the accounting digit count and persists the structure through
' objFunciones.GuardarConfiguracionGeneral. After that it saves the default values and the company
' picture, shows the picture as the main window's background and closes. The structure must be
' fully filled before GuardarConfiguracionGeneral runs, so its assignments come first.
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Everything is saved before Me.Close at the end, so no setting is lost when the form closes.
    ''' Some settings, such as MarcaModeloGD, the availability locks, multi-warehouse, EAN, the
    ''' Google calendar flag and CtaProntoPago, are saved twice: once through the structure and once
    ''' through the SQL UPDATE below.
    ''' </summary>
    Private Sub nbGuardar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbGuardar.ElementClick
        'DATOS EMPRESA

        objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = chkEmpresaAlquiler.Checked
        objConfiguracion.struConfiGeneral.NombreEmpresa = txtNombreEmpresa.Text
        objConfiguracion.struConfiGeneral.CifEmp = txtCif.Text
        objConfiguracion.struConfiGeneral.DirEmp = txtDirEmp.Text
        objConfiguracion.struConfiGeneral.CodPosEmp = txtCodPosEmp.Text
        objConfiguracion.struConfiGeneral.PoblacionEmp = txtPoblacionEmp.Text
        objConfiguracion.struConfiGeneral.ProvinciaEmp = txtProvinciaEmp.Text
        objConfiguracion.struConfiGeneral.EmailEmp = txtEmail.Text ' Consultas a la empresa
        objConfiguracion.struConfiGeneral.Tel1Emp = txtTel.Text
        objConfiguracion.struConfiGeneral.Tel2Emp = txtMovil.Text
        objConfiguracion.struConfiGeneral.FaxEmp = txtFax.Text
        ' EditValue is an Object and is assigned without an explicit conversion, so the target
        ' field's type decides the conversion at run time. An empty editor passes its value on
        ' unchanged.
        objConfiguracion.struConfiGeneral.nDecimalPre = txtnDecimalPre.EditValue
        objConfiguracion.struConfiGeneral.nDecimalCant = txtnDecimalCant.EditValue
        objConfiguracion.struConfiGeneral.nDecimalPorcent = txtnDecimalPorcent.EditValue
        objConfiguracion.struConfiGeneral.bRestaDiaFebrero = chkbRestaDiaFebrero.Checked
        objConfiguracion.struConfiGeneral.bRedonDiaVto = chkbRedonDiaVto.Checked
        objConfiguracion.struConfiGeneral.bDesgloAsien = chkbDesgloAsien.Checked
        objConfiguracion.struConfiGeneral.sCtaVentaPortes = CtaVentaPortes.Text
        objConfiguracion.struConfiGeneral.sCtaCompraPortes = CtaCompraPortes.Text
        objConfiguracion.struConfiGeneral.sCtaRectencion = CtaRectencion.Text
        objConfiguracion.struConfiGeneral.sCtaRecFinan = CtaRecFinan.Text
        objConfiguracion.struConfiGeneral.sCtaProntoPago = CtaProntoPago.Text
        objConfiguracion.struConfiGeneral.bNoVenderSTcero = chkbNoVenderSTcero.Checked
        objConfiguracion.struConfiGeneral.sLicencia = txtsLicencia.Text
        objConfiguracion.struConfiGeneral.bCalcularSobreCoste = chkbCalcularSobreCoste.Checked
        objConfiguracion.struConfiGeneral.bolPartEstad = chkPartEstad.Checked
        objConfiguracion.struConfiGeneral.AutoCodBarraslote = chkAutoCodAso.Checked
        objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = chkIgualarFecCrmDoc.Checked
        objConfiguracion.struConfiGeneral.bolPedirNumSeries = chkPedirNumSeries.Checked
        objConfiguracion.struConfiGeneral.Mayusculas = chkMayusculas.Checked
        objConfiguracion.struConfiGeneral.DiasValidezPresu = txtDiasValidezPresu.EditValue
        objConfiguracion.struConfiGeneral.PermitirFacSinDevol = chkPermitFacSinDevol.Checked
        objConfiguracion.struConfiGeneral.RutaContabilidad = txtRutaContabilidad.Text
        objConfiguracion.struConfiGeneral.ImpClausulas = chkImpClausulas.Checked
        objConfiguracion.struConfiGeneral.bNoUsarCoef = chkNoCoeficientes.Checked
        objConfiguracion.struConfiGeneral.DiasDuraEvento = txtDiasDuraEvento.EditValue
        ' Reads EditValue from the check editor instead of Checked, so the field receives the
        ' editor's value object rather than a Boolean.
        objConfiguracion.struConfiGeneral.NoImprimirCerosDetail = chkNoImprimirCero.EditValue
        objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP = chkAvisarCopiaFTP.EditValue
        ' Uses EditValue as well, so the editor's raw value is stored rather than its display
        ' text.
        objConfiguracion.struConfiGeneral.CdClienteEA = txtCdClienteEA.EditValue
        objConfiguracion.struConfiGeneral.UtilEan = chkUtilEan.Checked
        objConfiguracion.struConfiGeneral.EmailCambioEtapa = txtEmailCambioEtapa.Text
        ' Stores the lookup's display text, not its key. The same text is written to
        ' strCambioGruposPedido in the UPDATE below, whereas slueCambioEtapaCobrado is saved by
        ' its EditValue.
        objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc = slueCambioGrupos.Text
        objConfiguracion.struConfiGeneral.EtapaAvisoEmail = slueEtapaAvisoEmail.Text
        objConfiguracion.struConfiGeneral.ControlDisponibilidad = chkControlDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearPreDispo = chkBloqPreDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearPedDispo = chkBloqPedDispo.Checked
        objConfiguracion.struConfiGeneral.BloquearAlbDispo = chkBloqAlbDispo.Checked
        objConfiguracion.struConfiGeneral.ConfirmarVersion = chkConfirmarVersion.Checked
        objConfiguracion.struConfiGeneral.PedirNumDocCompra = chkPedirNumDocCompra.Checked
        objConfiguracion.struConfiGeneral.MarcaModeloGD = chkMarcaModeloGD.Checked
        objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = chkCalgoogleTipEvento.Checked
        objConfiguracion.struConfiGeneral.bMultiAlmacen = chkMultiAlmacen.Checked
        objConfiguracion.struConfiGeneral.bEanVencom = chkEanVenCom.Checked

        ' The statement has no WHERE clause, so it sets these columns on every row of
        ' ConfiguracionGeneral. The descriptions pass through CaracterNoValido, and the other text
        ' values have each single quote doubled, so O'Neil is written inside the literal as
        ' 'O''Neil'. Numbers go through QuitarNuloN. Booleans go through CType(..., Integer),
        ' which in VB gives -1 for True and 0 for False, so a checked box is stored as -1, not 1.
        objFunciones.ExecuteSql("UPDATE ConfiguracionGeneral SET " &
                                "strDescriT0='" & objFunciones.CaracterNoValido(txtDescripcionT0.Text) & "', " &
                                "strDescriT1='" & objFunciones.CaracterNoValido(txtDescripcionT1.Text) & "', " &
                                "strDescriT2='" & objFunciones.CaracterNoValido(txtDescripcionT2.Text) & "', " &
                                "strDescriT3='" & objFunciones.CaracterNoValido(txtDescripcionT3.Text) & "', " &
                                "strDescriT4='" & objFunciones.CaracterNoValido(txtDescripcionT4.Text) & "', " &
                                "numPor0 = " & objFunciones.QuitarNuloN(txtPor0.EditValue) & ", " &
                                "numPor4 =" & objFunciones.QuitarNuloN(txtPor4.EditValue) & ", " &
                                "numPor10 =" & objFunciones.QuitarNuloN(txtPor10.EditValue) & ", " &
                                "numPor21 =" & objFunciones.QuitarNuloN(txtPor21.EditValue) & ", " &
                                "sCuentaIvaCompras0 ='" & Replace(txtCtaIvaCompras0.Text, "'", "''") & "', " &
                                "sCuentaIvaCompras4 ='" & Replace(txtCtaIvaCompras4.Text, "'", "''") & "', " &
                                "sCuentaIvaCompras10 ='" & Replace(txtCtaIvaCompras10.Text, "'", "''") & "', " &
                                "sCuentaIvaCompras21 ='" & Replace(txtCtaIvaCompras21.Text, "'", "''") & "', " &
                                "sCuentaIvaVentas0 ='" & Replace(txtCtaIvaVentas0.Text, "'", "''") & "', " &
                                "sCuentaIvaVentas4 ='" & Replace(txtCtaIvaVentas4.Text, "'", "''") & "', " &
                                "sCuentaIvaVentas10 ='" & Replace(txtCtaIvaVentas10.Text, "'", "''") & "', " &
                                "sCuentaIvaVentas21 ='" & Replace(txtCtaIvaVentas21.Text, "'", "''") & "', " &
                                "sCuentaPreEspV='" & Replace(objFunciones.QuitarNulo(CtaPreciosEspe.EditValue), "'", "''") & "', " &
                                "sCtaProntoPago='" & Replace(objFunciones.QuitarNulo(CtaProntoPago.EditValue), "'", "''") & "', " &
                                "bBloqPreDispo=" & CType(chkBloqPreDispo.Checked, Integer) & "," &
                                "bBloqPedDispo=" & CType(chkBloqPedDispo.Checked, Integer) & "," &
                                "bBloqAlbDispo=" & CType(chkBloqAlbDispo.Checked, Integer) & ", " &
                                "bNoCalcuPresuDispoActual=" & CType(chlNoCalcuPresuDispoActual.Checked, Integer) & ", " &
                                "nPorBeneCrm1 =" & objFunciones.QuitarNuloN(txtporBeneCrm1.EditValue) & ", " &
                                "nPorBeneCrm2 =" & objFunciones.QuitarNuloN(txtporBeneCrm2.EditValue) & ", " &
                                "nPorBeneCrm3 =" & objFunciones.QuitarNuloN(txtporBeneCrm3.EditValue) & ", " &
                                "nPorBeneCrm4 =" & objFunciones.QuitarNuloN(txtporBeneCrm4.EditValue) & ", " &
                                "bolUsarRendalinWEB=" & CType(chkRendalinWeb.Checked, Integer) & ", " &
                                "bMarcaModeloGD=" & CType(chkMarcaModeloGD.Checked, Integer) & ", " &
                                "strCambioGruposPedido='" & Replace(objFunciones.QuitarNulo(slueCambioGrupos.Text), "'", "''") & "', " &
                                "strEtapaAvisoEmail='" & Replace(objFunciones.QuitarNulo(slueEtapaAvisoEmail.Text), "'", "''") & "'," &
                                "bolCalGoogleTipoEvento=" & CType(chkCalgoogleTipEvento.Checked, Integer) & "," &
                                "strCodEmpA3='" & Replace(objFunciones.QuitarNulo(txtCodEmpA3.Text), "'", "''") & "', " &
                                "bUsaCkeckListCrm=" & CType(chkCheckList.Checked, Integer) & ", " &
                                "bNoBodas=" & CType(chkNoBodas.Checked, Integer) & "," &
                                "sLatitudGPS='" & Replace(txtLatitudGPS.Text, "'", "''") & "', " &
                                "sLongitudGPS='" & Replace(txtLongitudGPS.Text, "'", "''") & "', " &
                                "bolTagsRfid=" & CType(chkTagsRfid.Checked, Integer) & ", " &
                                "bMultiAlmacen =" & CType(chkMultiAlmacen.Checked, Integer) & " ," &
                                "bEanVencom =" & CType(chkEanVenCom.Checked, Integer) & ", " &
                                "nCambioEtapaCobrado =" & objFunciones.QuitarNuloN(slueCambioEtapaCobrado.EditValue) & ", " &
                                "bCalendarioNotas =" & CType(chkCalendarioNotas.Checked, Integer) & ", " &
                                "nEtapaCalenNotas =" & objFunciones.QuitarNuloN(slueEtapaCalenNotas.EditValue) & ", " &
                                "nEventoCalenNotas =" & objFunciones.QuitarNuloN(slueEventoCalenNotas.EditValue) & ", " &
                                "bNoControlFechasDispo=" & CType(chkNoControlFechasDispo.Checked, Integer) & ", " &
                                "bAgrupacionesPararArtCant=" & CType(chkAgrupacionesPararArtCant.Checked, Integer) & ", " &
                                "nEtapaDiaTrabajo =" & objFunciones.QuitarNuloN(slueEtapaDiaTrabajo.EditValue) & ", " &
                                "bUsarEspacio=" & CType(chkUsarEspacio.Checked, Integer) & ", " &
                                "bNoUsarArtistasHR =" & CType(chkNoUsarArtistas.Checked, Integer))

        ' A zero digit count is replaced by 8 in the editor first, and then copied into the
        ' structure.
        If txtDigitosConta.EditValue = 0 Then txtDigitosConta.EditValue = 8
        objConfiguracion.struConfiGeneral.DigitosConta = txtDigitosConta.EditValue
        ' A second guard on the structure value, in case the assignment above still produced 0.
        ' Either way the saved DigitosConta is never 0.
        If objConfiguracion.struConfiGeneral.DigitosConta = 0 Then objConfiguracion.struConfiGeneral.DigitosConta = 8

        ' Persists the structure filled above. Any new field set after this line would not be
        ' saved by this call.
        objFunciones.GuardarConfiguracionGeneral()

        ' Runs after the general configuration is stored, so the defaults are saved once the main
        ' settings are in place.
        GuardarValoresDefecto()

        ' Passes the table, key column and image column names with key 1, so the picture box image
        ' is stored against the row whose Id is 1.
        objFunciones.GuardarImagen("ConfiguracionGeneral", "Id", "imgFoto", 1, picImgEmpresa.Image, "1", "")

        ' Sets the main form's background right away, so the new company image shows without
        ' reopening the application.
        modInicio.frmPrincipal.BackgroundImage = picImgEmpresa.Image
        ' Closing last ensures that the SQL update, the structure save, the defaults and the image
        ' have all run.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Only the Enter key does anything here; all other keys are ignored.
    ''' </summary>
    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' ControlClaveAdmin decides whether the typed key is accepted.
            Dim bolRESP As Boolean = ControlClaveAdmin()
            If bolRESP Then
                ' On success the navigation moves to page index 1, which is the page this key
                ' opens.
                NavigationMAIN.SelectedPageIndex = 1
            Else
                ' On failure the focus returns to the key box so the user can try again without
                ' clicking.
                Me.txtClaveAdmin.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Runs on every text change, so each keystroke is checked. Any value below 7 or above 12 is
    ''' reset to 8. For example, typing 1 on the way to 10 becomes 8 at the first keystroke. Because
    ''' Or is used rather than OrElse, both comparisons are always evaluated.
    ''' </summary>
    Private Sub txtDigitosConta_TextChanged(sender As Object, e As EventArgs) Handles txtDigitosConta.TextChanged
        If txtDigitosConta.EditValue < 7 Or txtDigitosConta.EditValue > 12 Then txtDigitosConta.EditValue = 8
    End Sub

    ''' <summary>
    ''' Ties the budget lock to the "don't calculate budget with current availability" box. When
    ''' that box is checked, chkBloqPreDispo is cleared and disabled, because its state is then
    ''' forced.
    ''' </summary>
    Private Sub chkPreNoCalculaDispo_CheckedChanged(sender As Object, e As EventArgs)
        If chlNoCalcuPresuDispoActual.Checked Then
            chkBloqPreDispo.Checked = False
            chkBloqPreDispo.Enabled = False
        Else
            ' Unchecking only re-enables the lock box. It is not re-checked, so the user must set
            ' it again if wanted.
            chkBloqPreDispo.Enabled = True
        End If
    End Sub
End Class
