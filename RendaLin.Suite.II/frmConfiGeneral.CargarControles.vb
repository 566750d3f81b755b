' Fills the general configuration form's editors from stored settings, checks an administrator
' key, and refreshes the counter view when its series, type or year inputs change.
' CargarControlesConfiGen takes values from objConfiguracion.struConfiGeneral and from direct
' reads of the ConfiguracionGeneral row with Id 1 through objFunciones.Vinculo. Several controls
' are assigned more than once, so the last assignment decides what is shown. ControlClaveAdmin
' checks the typed key against ConfiguracionUsuarios, and the key box's GotFocus handler empties
' it whenever focus returns. Every counter handler ends by calling SeleccionarContador with a
' series identifier.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FUNCIONES"

    ''' <summary>
    ''' Copies every general setting into its editor in one pass, with no validation or conversion
    ''' beyond what each property assignment does. Text boxes get strings, numeric editors get
    ''' EditValue, and check boxes get Checked. Statement order matters: where two lines target the
    ''' same control, the later one wins.
    ''' </summary>
    Public Sub CargarControlesConfiGen()
        chkEmpresaAlquiler.Checked = objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler
        txtNombreEmpresa.Text = objConfiguracion.struConfiGeneral.NombreEmpresa
        txtDirEmp.Text = objConfiguracion.struConfiGeneral.DirEmp
        txtCodPosEmp.Text = objConfiguracion.struConfiGeneral.CodPosEmp
        txtPoblacionEmp.Text = objConfiguracion.struConfiGeneral.PoblacionEmp
        txtProvinciaEmp.Text = objConfiguracion.struConfiGeneral.ProvinciaEmp
        txtEmail.Text = objConfiguracion.struConfiGeneral.EmailEmp
        txtTel.Text = objConfiguracion.struConfiGeneral.Tel1Emp
        txtMovil.Text = objConfiguracion.struConfiGeneral.Tel2Emp
        txtFax.Text = objConfiguracion.struConfiGeneral.FaxEmp
        txtCif.Text = objConfiguracion.struConfiGeneral.CifEmp
        ' EditValue is used for the decimal counts so the numeric editor receives the stored
        ' number directly instead of a formatted string.
        txtnDecimalPre.EditValue = objConfiguracion.struConfiGeneral.nDecimalPre
        txtnDecimalCant.EditValue = objConfiguracion.struConfiGeneral.nDecimalCant
        txtnDecimalPorcent.EditValue = objConfiguracion.struConfiGeneral.nDecimalPorcent
        chkbRestaDiaFebrero.Checked = objConfiguracion.struConfiGeneral.bRestaDiaFebrero
        chkbRedonDiaVto.Checked = objConfiguracion.struConfiGeneral.bRedonDiaVto
        chkbDesgloAsien.Checked = objConfiguracion.struConfiGeneral.bDesgloAsien
        CtaVentaPortes.Text = objConfiguracion.struConfiGeneral.sCtaVentaPortes
        CtaCompraPortes.Text = objConfiguracion.struConfiGeneral.sCtaCompraPortes
        CtaRectencion.Text = objConfiguracion.struConfiGeneral.sCtaRectencion
        CtaRecFinan.Text = objConfiguracion.struConfiGeneral.sCtaRecFinan
        CtaProntoPago.Text = objConfiguracion.struConfiGeneral.sCtaProntoPago
        chkbNoVenderSTcero.Checked = objConfiguracion.struConfiGeneral.bNoVenderSTcero
        ' The licence box is filled with a fixed literal rather than from the configuration
        ' structure.
        txtsLicencia.Text = "A-258"
        chkbCalcularSobreCoste.Checked = objConfiguracion.struConfiGeneral.bCalcularSobreCoste
        chkPartEstad.Checked = objConfiguracion.struConfiGeneral.bolPartEstad
        chkPedirNumSeries.Checked = objConfiguracion.struConfiGeneral.bolPedirNumSeries
        chkMayusculas.Checked = objConfiguracion.struConfiGeneral.Mayusculas
        chkAutoCodAso.Checked = objConfiguracion.struConfiGeneral.AutoCodBarraslote
        chkIgualarFecCrmDoc.Checked = objConfiguracion.struConfiGeneral.IgualarFecCrmDoc
        txtDiasValidezPresu.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu
        chkPermitFacSinDevol.Checked = objConfiguracion.struConfiGeneral.PermitirFacSinDevol
        chkNoImprimirCero.Checked = objConfiguracion.struConfiGeneral.NoImprimirCerosDetail
        txtRutaContabilidad.Text = objConfiguracion.struConfiGeneral.RutaContabilidad
        txtDigitosConta.EditValue = objConfiguracion.struConfiGeneral.DigitosConta
        chkImpClausulas.Checked = objConfiguracion.struConfiGeneral.ImpClausulas
        chkNoCoeficientes.Checked = objConfiguracion.struConfiGeneral.bNoUsarCoef
        txtDiasDuraEvento.EditValue = objConfiguracion.struConfiGeneral.DiasDuraEvento
        chkAvisarCopiaFTP.Checked = objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP
        txtCdClienteEA.EditValue = objConfiguracion.struConfiGeneral.CdClienteEA
        chkUtilEan.Checked = objConfiguracion.struConfiGeneral.UtilEan
        txtEmailCambioEtapa.Text = objConfiguracion.struConfiGeneral.EmailCambioEtapa
        ' The stored stage value is matched against sNombreEtapa in the CRM table and IdEtapa is
        ' returned, so the lookup editor receives the identifier column it displays by. The Texto
        ' and Numero arguments give the types of the match value and of the result.
        slueEtapaAvisoEmail.EditValue = objFunciones.Vinculo("CRM", "IdEtapa", "sNombreEtapa", objConfiguracion.struConfiGeneral.EtapaAvisoEmail, NumTipoDato.Texto, NumTipoDato.Numero, "")
        slueCambioGrupos.EditValue = objFunciones.Vinculo("CRM", "IdEtapa", "sNombreEtapa", objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc, NumTipoDato.Texto, NumTipoDato.Numero, "")
        ' From here on, most settings are read straight from the ConfiguracionGeneral row whose Id
        ' is 1, bypassing struConfiGeneral. The fourth argument is that key, and the last two type
        ' arguments describe the key and the returned column.
        slueCambioEtapaCobrado.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nCambioEtapaCobrado", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        'parametros calendario
        slueEtapaCalenNotas.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaCalenNotas", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        slueEventoCalenNotas.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEventoCalenNotas", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        ' A Boolean result type is requested so the value can be assigned to Checked.
        chkCalendarioNotas.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bCalendarioNotas", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        slueEtapaDiaTrabajo.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaDiaTrabajo", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        chkUsarEspacio.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkBloqPreDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqPreDispo", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkBloqPedDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqPedDispo", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkBloqAlbDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bBloqAlbDispo", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chlNoCalcuPresuDispoActual.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkNoControlFechasDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkRendalinWeb.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkCalgoogleTipEvento.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolCalGoogleTipoEvento", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkMultiAlmacen.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bMultiAlmacen", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkEanVenCom.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bEanVenCom", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkTagsRfid.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        'tarifas
        txtDescripcionT0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT0", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtDescripcionT1.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT1", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtDescripcionT2.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT2", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtDescripcionT3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT3", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtDescripcionT4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strDescriT4", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtPor0.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor0", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        txtPor4.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor4", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        txtPor10.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor10", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        txtPor21.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "numPor21", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        txtCtaIvaCompras0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras0", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtCtaIvaCompras4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras4", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtCtaIvaCompras10.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras10", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtCtaIvaCompras21.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaCompras21", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtCtaIvaVentas0.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas0", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtCtaIvaVentas4.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas4", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtCtaIvaVentas10.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas10", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtCtaIvaVentas21.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaIvaVentas21", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        CtaPreciosEspe.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCuentaPreEspV", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        ' Replaces the value CtaProntoPago received from struConfiGeneral.sCtaProntoPago earlier,
        ' so the database column is what the user sees.
        CtaProntoPago.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sCtaProntoPago", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        ' The three blocking check boxes below were already set from database columns a few lines
        ' up. These assignments from struConfiGeneral come later, so the structure's values are
        ' the ones displayed.
        chkControlDispo.Checked = objConfiguracion.struConfiGeneral.ControlDisponibilidad
        chkBloqPreDispo.Checked = objConfiguracion.struConfiGeneral.BloquearPreDispo
        chkBloqPedDispo.Checked = objConfiguracion.struConfiGeneral.BloquearPedDispo
        chkBloqAlbDispo.Checked = objConfiguracion.struConfiGeneral.BloquearAlbDispo
        ' Re-reads the same columns already loaded above. The result only differs if the row
        ' changed between the two reads.
        chlNoCalcuPresuDispoActual.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkNoControlFechasDispo.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkRendalinWeb.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolUsarRendalinWEB", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkCalgoogleTipEvento.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolCalGoogleTipoEvento", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkMultiAlmacen.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bMultiAlmacen", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkEanVenCom.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bEanVenCom", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkTagsRfid.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bolTagsRfid", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkConfirmarVersion.Checked = objConfiguracion.struConfiGeneral.ConfirmarVersion
        chkPedirNumDocCompra.Checked = objConfiguracion.struConfiGeneral.PedirNumDocCompra
        chkMarcaModeloGD.Checked = objConfiguracion.struConfiGeneral.MarcaModeloGD
        ' Four percentage values read as numbers, one per numbered column nPorBeneCrm1 to
        ' nPorBeneCrm4.
        txtporBeneCrm1.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm1", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        txtporBeneCrm2.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm2", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        txtporBeneCrm3.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm3", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        txtporBeneCrm4.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nPorBeneCrm4", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        '****** 30-04-2021
        txtCodEmpA3.Text = objFunciones.Vinculo("ConfiguracionGeneral", "strCodEmpA3", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        '****** 06-05-2021
        chkCheckList.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bUsaCkeckListCrm", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        chkNoBodas.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoBodas", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        '****** 26-05-2021
        chkNoUsarArtistas.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bNoUsarArtistasHR", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
        '****** 09-06-2022
        txtLatitudGPS.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sLatitudGPS", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        txtLongitudGPS.Text = objFunciones.Vinculo("ConfiguracionGeneral", "sLongitudGPS", "Id", 1, NumTipoDato.Numero, NumTipoDato.Texto, "")
        '****** 23-06-2023
        chkAgrupacionesPararArtCant.Checked = objFunciones.Vinculo("ConfiguracionGeneral", "bAgrupacionesPararArtCant", "Id", 1, NumTipoDato.Numero, NumTipoDato.Boolean, "")
    End Sub

    ''' <summary>
    ''' Returns True only when a row exists in ConfiguracionUsuarios with category ADMINISTRADOR and
    ''' exactly the typed key. On a wrong key it shows a message, clears the box and refocuses it
    ''' before returning False.
    ''' </summary>
    Public Function ControlClaveAdmin() As Boolean
        ' With an empty box no branch returns, so the function yields the Boolean default, False,
        ' and shows no message or focus change.
        If txtClaveAdmin.Text = "" Then
        Else
            Dim strSQL As String
            ' Single quotes in the typed key are doubled so they stay inside the SQL string
            ' literal. For example, ab'c becomes ab''c.
            strSQL = "SELECT strClave FROM ConfiguracionUsuarios WHERE strCategoria='ADMINISTRADOR' AND strClave='" & txtClaveAdmin.Text.Replace("'", "''") & "'"
            Dim dtUser As DataTable = objFunciones.LlenarDataTable(strSQL)
            ' Any matching row is enough; the returned column is not otherwise used.
            If dtUser.Rows.Count > 0 Then
                Return True
            Else
                objMsgBoxVoz.Show("Clave Incorrecta.", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                ' Focusing also fires txtClaveAdmin_GotFocus, which clears the box again, so the
                ' user always starts the retry with an empty field.
                txtClaveAdmin.Focus()
                Return False
            End If
        End If
    End Function

#End Region

#Region "EVENTOS"

    ''' <summary>
    ''' Moves focus to the administrator key box. Through the GotFocus handler, this also empties it
    ''' each time visibility changes. It has no Handles clause, so it runs only where it is attached
    ''' at run time.
    ''' </summary>
    Private Sub ctlConfiUsuarios_VisibleChanged(sender As Object, e As EventArgs)
        txtClaveAdmin.Focus()
    End Sub

    ''' <summary>
    ''' Clears the key on every focus gain so a previously typed key is never reused when the user
    ''' returns to the field.
    ''' </summary>
    Private Sub txtClaveAdmin_GotFocus(sender As Object, e As EventArgs) Handles txtClaveAdmin.GotFocus
        txtClaveAdmin.Text = ""
    End Sub

#Region "1 ->VENTAS"
#Region "1.2 CONTADORES"
    ''' <summary>
    ''' Index 0 loads client series and index 1 loads supplier series into the same lookup editor
    ''' and view. Any other index leaves the list as it was. The counter is then re-selected for
    ''' whatever series text the editor now shows.
    ''' </summary>
    Private Sub rgContadores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgContadores.SelectedIndexChanged
        Select Case rgContadores.SelectedIndex
            Case 0
                objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
            Case 1
                objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, "")
        End Select
        ' Runs after the list reload so the counter matches the series list just chosen.
        SeleccionarContador(slueSerie.Text)
    End Sub

    ''' <summary>
    ''' Changing the document type keeps the current series and re-selects the counter for it.
    ''' </summary>
    Private Sub cboTipo_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboTipo.SelectedValueChanged
        SeleccionarContador(slueSerie.Text)
    End Sub

    ''' <summary>
    ''' Fires while the series popup is closing, before the choice is necessarily committed to the
    ''' editor. So the identifier is read from the popup view's focused row instead of
    ''' slueSerie.Text.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        Dim lue As DevExpress.XtraEditors.SearchLookUpEdit
        lue = TryCast(sender, DevExpress.XtraEditors.SearchLookUpEdit)
        ' Passes the sIdSerie cell of the focused row. If no row is focused, whatever
        ' GetFocusedRowCellValue returns is passed on unchanged.
        SeleccionarContador(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    ''' <summary>
    ''' The year is read when the field loses focus, not on every keystroke, so the counter is
    ''' re-selected once per edit using the current series text.
    ''' </summary>
    Private Sub txtAño_LostFocus(sender As Object, e As EventArgs) Handles txtAño.LostFocus
        SeleccionarContador(slueSerie.Text)
    End Sub
#End Region
#End Region
#End Region

End Class
