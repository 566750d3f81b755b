' Saves the form's default values for sales, purchases and articles as a single row of
' ValoresPorDefecto, checks a document counter for gaps in its numbering, and writes those gaps to
' a text report. GuardarValoresDefecto reads the editors directly and builds one INSERT.
' cmdComprobar_Click fills lstHuecos (missing numbers) and lstSi (numbers found).
' btnImprimirHuecos_Click reads only lstHuecos, so it has to run after a check or its report has
' no entries. cmdRutaContable_Click is independent and only fills txtRutaContabilidad.
Imports DevExpress.XtraEditors
Imports System.IO

Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Metodos Generales"

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string, and doubling each single quote
    ''' lets the text sit inside a quoted SQL literal: D'Or becomes D''Or.
    ''' </summary>
    Private Function SqlTexto(valor As Object) As String
        Return CStr(valor & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' The table is kept at one row by deleting everything and inserting a fresh row with id 1. The
    ''' delete and the insert are separate ExecuteSql calls, so an insert that fails leaves the
    ''' table with no row.
    ''' </summary>
    Private Sub GuardarValoresDefecto()
        Dim strSQL As String = ""
        Dim strCampos As String = ""
        Dim strValores As String = ""


        ' The delete must run first, or the insert with the fixed id 1 would add a second row next
        ' to the old one.
        objFunciones.ExecuteSql("DELETE FROM ValoresPorDefecto")

        ' strCampos and strValores grow in step: the Nth column name must match the Nth value.
        ' Only this first pair has no leading comma, and every later append adds one to both
        ' strings.
        strCampos = "strRegiIvaC"
        strValores = "'" & SqlTexto(cboRegiIvaC.Text) & "'"

        ' Text columns are wrapped in quotes and passed through SqlTexto, so an empty editor is
        ' stored as ''.
        strCampos += ",strFormatoPre"
        strValores += ",'" & SqlTexto(slueFormatoPre.Text) & "'"
        strCampos += ",strFormatoPed"
        strValores += ",'" & SqlTexto(slueFormatoPed.Text) & "'"
        strCampos += ",strFormatoAlb"
        strValores += ",'" & SqlTexto(slueFormatoAlb.Text) & "'"
        strCampos += ",strFormatoFac"
        strValores += ",'" & SqlTexto(slueFormatoFac.Text) & "'"
        strCampos += ",strFormatoOR"
        strValores += ",'" & SqlTexto(slueFormatoOR.Text) & "'"
        strCampos += ",strFormatoRec"
        strValores += ",'" & SqlTexto(slueFormatoRec.Text) & "'"

        strCampos += ",strSeriePre"
        strValores += ",'" & SqlTexto(slueSeriePre.Text) & "'"
        strCampos += ",strSeriePed"
        strValores += ",'" & SqlTexto(slueSeriePed.Text) & "'"
        strCampos += ",strSerieAlb"
        strValores += ",'" & SqlTexto(slueSerieAlb.Text) & "'"
        strCampos += ",strSerieFac"
        strValores += ",'" & SqlTexto(slueSerieFac.Text) & "'"
        strCampos += ",strSerieOR"
        strValores += ",'" & SqlTexto(slueSerieOR.Text) & "'"

        strCampos += ",numFormaPagoC"
        ' Numeric columns are appended without quotes, so the text that QuitarNuloN returns goes
        ' into the statement as a bare literal.
        strValores += "," & objFunciones.QuitarNuloN(slueFormaPagoC.EditValue)
        strCampos += ",numRepresentanteC"
        strValores += "," & objFunciones.QuitarNuloN(slueRepresentanteC.EditValue)
        strCampos += ",numTransportistaC"
        strValores += "," & objFunciones.QuitarNuloN(slueTransportistaC.EditValue)
        strCampos += ",numTipoIvaC"
        strValores += "," & objFunciones.QuitarNuloN(slueTipoIvaC.EditValue)
        strCampos += ",numTipoC"
        strValores += "," & objFunciones.QuitarNuloN(slueTipoC.EditValue)
        strCampos += ",numGrupoC"
        strValores += "," & objFunciones.QuitarNuloN(slueGrupoC.EditValue)
        strCampos += ",numClasiC"
        strValores += "," & objFunciones.QuitarNuloN(slueClasiC.EditValue)
        strCampos += ",numRutaC"
        strValores += "," & objFunciones.QuitarNuloN(slueRutaC.EditValue)
        strCampos += ",numZonaC"
        strValores += "," & objFunciones.QuitarNuloN(slueZonaC.EditValue)
        strCampos += ",numAlmacenC"
        strValores += "," & objFunciones.QuitarNuloN(slueAlmacenC.EditValue)
        strCampos += ",numBancoC"
        strValores += "," & objFunciones.QuitarNuloN(slueBancoC.EditValue)
        strCampos += ",numTarifa"
        strValores += "," & objFunciones.QuitarNuloN(txtTarifa.EditValue)

        ' The P columns repeat the C pattern but have no OR format or series, no numTipo,
        ' numClasi, numAlmacen or numTarifa.
        strCampos += ",strRegiIvaP"
        strValores += ",'" & SqlTexto(cboRegiIvaP.Text) & "'"
        strCampos += ",strFormatoPreP"
        strValores += ",'" & SqlTexto(slueFormatoPreP.Text) & "'"
        strCampos += ",strFormatoPedP"
        strValores += ",'" & SqlTexto(slueFormatoPedP.Text) & "'"
        strCampos += ",strFormatoAlbP"
        strValores += ",'" & SqlTexto(slueFormatoAlbP.Text) & "'"
        strCampos += ",strFormatoFacP"
        strValores += ",'" & SqlTexto(slueFormatoFacP.Text) & "'"
        strCampos += ",strSeriePreP"
        strValores += ",'" & SqlTexto(slueSeriePreP.Text) & "'"
        strCampos += ",strSeriePedP"
        strValores += ",'" & SqlTexto(slueSeriePedP.Text) & "'"
        strCampos += ",strSerieAlbP"
        strValores += ",'" & SqlTexto(slueSerieAlbP.Text) & "'"
        strCampos += ",strSerieFacP"
        strValores += ",'" & SqlTexto(slueSerieFacP.Text) & "'"

        strCampos += ",numFormaPagoP"
        strValores += "," & objFunciones.QuitarNuloN(slueFormaPagoP.EditValue)
        strCampos += ",numRepresentanteP"
        strValores += "," & objFunciones.QuitarNuloN(slueRepresentanteP.EditValue)
        strCampos += ",numTransportistaP"
        strValores += "," & objFunciones.QuitarNuloN(slueTransportistaP.EditValue)
        strCampos += ",numTipoIvaP"
        strValores += "," & objFunciones.QuitarNuloN(slueTipoIvaP.EditValue)
        strCampos += ",numGrupoP"
        strValores += "," & objFunciones.QuitarNuloN(slueGrupoP.EditValue)
        strCampos += ",numRutaP"
        strValores += "," & objFunciones.QuitarNuloN(slueRutaP.EditValue)
        strCampos += ",numZonaP"
        strValores += "," & objFunciones.QuitarNuloN(slueZonaP.EditValue)
        strCampos += ",numBancoP"
        strValores += "," & objFunciones.QuitarNuloN(slueBancoP.EditValue)

        strCampos += ",numTipoIvaA"
        strValores += "," & objFunciones.QuitarNuloN(slueTipoIvaA.EditValue)
        strCampos += ",numAlmacenA"
        strValores += "," & objFunciones.QuitarNuloN(slueAlmacenA.EditValue)

        strCampos += ",strFamilias"
        ' These three use EditValue rather than Text, so the editor's bound value is stored
        ' instead of its displayed text. SqlTexto still turns Nothing into ''.
        strValores += ",'" & SqlTexto(slueFamilias.EditValue) & "'"
        strCampos += ",strSubFamilias"
        strValores += ",'" & SqlTexto(slueSubFamilias.EditValue) & "'"
        strCampos += ",strPartEstad"
        strValores += ",'" & SqlTexto(sluePartEstad.EditValue) & "'"

        strCampos += ",numProveedor"
        strValores += "," & objFunciones.QuitarNuloN(slueProveedor.EditValue)
        strCampos += ",numFabricante"
        strValores += "," & objFunciones.QuitarNuloN(slueFabricante.EditValue)
        strCampos += ",numTipoCliente"
        strValores += "," & objFunciones.QuitarNuloN(slueTipoCliente.EditValue)

        strCampos += ",strGrupoRef"
        strValores += ",'" & SqlTexto(slueGrupoRef.EditValue) & "'"
        strCampos += ",strSubGrupoRef"
        strValores += ",'" & SqlTexto(slueSubGrupoRef.EditValue) & "'"

        strCampos += ",strUniMed"
        strValores += ",'" & SqlTexto(cboUndMedida.Text) & "'"

        strCampos += ",numCaja"
        strValores += "," & objFunciones.QuitarNuloN(slueCaja.EditValue)

        strCampos += ",numBancoRem"
        strValores += "," & objFunciones.QuitarNuloN(slueBancoRem.EditValue)
        strCampos += ",numBancoDocRem"
        strValores += "," & objFunciones.QuitarNuloN(slueBancoRemDoc.EditValue)

        ' id is always 1, which is why the delete above is needed before each save.
        strCampos += ",id"
        strValores += ",1"

        ' The result has the form INSERT INTO ValoresPorDefecto (strRegiIvaC,strFormatoPre,...,id)
        ' VALUES ('...','...',...,1), with one value per listed column.
        strSQL = "INSERT INTO ValoresPorDefecto (" & strCampos & ") " & "VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(strSQL)

    End Sub

#End Region

#Region "Slue"

    ''' <summary>
    ''' Only slueFormatoPre is wired to this handler, and it passes the popup event on to
    ''' objFunciones.sluePopupIntro unchanged.
    ''' </summary>
    Private Sub slueFormatoPre_Popup(sender As Object, e As EventArgs) Handles slueFormatoPre.Popup

        objFunciones.sluePopupIntro(sender, e)
    End Sub
#End Region

#Region "Botones"

    ''' <summary>
    ''' Maps cboTipo and rgContadores to a counter name and field, then looks up every number from 1
    ''' to txtNumero and sorts each into the gaps list or the found list. When cboTipo.Text matches
    ''' no case, strControl and strCampo are still Nothing when they reach Vinculo.
    ''' </summary>
    Private Sub cmdComprobar_Click(sender As Object, e As EventArgs) Handles cmdComprobar.Click
        Dim lngCont As Long
        Dim strNumero As String
        Dim strControl As String = Nothing
        Dim strCampo As String = Nothing
        Dim strTabla As String


        Select Case cboTipo.Text
            Case "PRESUPUESTO"
                ' Index 0 picks the ...Clientes / ...VENTAS names, and any other index picks the
                ' ...Proveedores / ...COMPRAS names. The same rule holds for each document type
                ' except repair orders.
                If rgContadores.SelectedIndex = 0 Then
                    strControl = "PreClientes"
                    strCampo = "strNumPresupuesto"
                    strTabla = "PRESUPUESTOSVENTAS"
                Else
                    strControl = "PreProveedores"
                    strCampo = "strNumPresupuesto"
                    strTabla = "PRESUPUESTOSCOMPRAS"
                End If

            Case "PEDIDO"
                If rgContadores.SelectedIndex = 0 Then
                    strControl = "PedClientes"
                    strCampo = "strNumPedido"
                    strTabla = "PEDIDOSVENTAS"
                Else
                    strControl = "PedProveedores"
                    strCampo = "strNumPedido"
                    strTabla = "PEDIDOSCOMPRAS"
                End If

            Case "ALBARÁN"
                If rgContadores.SelectedIndex = 0 Then
                    strControl = "AlbClientes"
                    strCampo = "strNumAlbaran"
                    strTabla = "ALBARANESVENTAS"
                Else
                    strControl = "AlbProveedores"
                    strCampo = "strNumAlbaran"
                    strTabla = "ALBARANESCOMPRAS"
                End If

            Case "FACTURA"
                If rgContadores.SelectedIndex = 0 Then
                    strControl = "FacClientes"
                    strCampo = "strNumFactura"
                    strTabla = "FACTURAVENTAS"
                Else
                    strControl = "FacProveedores"
                    strCampo = "strNumFactura"
                    strTabla = "FACTURACOMPRAS"
                End If

            ' Repair orders have one counter, so rgContadores is ignored here.
            Case "ORDENES REPARACIÓN"
                strControl = "OrdenReparacion"
                strCampo = "strNumOrden"
                strTabla = "ORDENVENTAS"

        End Select

        ' Limpio los Listbox
        lstHuecos.Items.Clear()
        ' Both lists are cleared so a second check does not add to the results of the first.
        lstSi.Items.Clear()

        ' Compruebo la Serie que no sea vacia, si es así le pongo por default "A"
        If slueSerie.Text = "" Then slueSerie.Text = "A"

        ' Compruebo el Año
        If txtAño.EditValue = 0 Then txtAño.EditValue = Format(Now(), "yyyy")


        ' Compruebo el Último Numero para la Serie y Año indicados
        If txtNumero.EditValue = 0 Then

            ' A last number of 0 means there is nothing to scan: only the message is shown and
            ' both lists stay empty.
            objMsgBoxVoz.Show("La Serie " & slueSerie.Text & " del Año " & txtAño.EditValue & " no Existe", False, False, False, "", "")

        Else

            ' Cargo el ListBox
            For lngCont = 1 To CLng(txtNumero.EditValue)
                ' The number is series, then year, then the counter padded to six digits. With
                ' series "A", year Y and counter 37 the result is "A" & Y & "000037".
                strNumero = slueSerie.Text & txtAño.EditValue & Format(lngCont, "0#####")
                ' strNumero is overwritten with the lookup result, and an empty result is treated
                ' as "not found", meaning a gap.
                strNumero = objFunciones.Vinculo(strControl, strCampo, strCampo, strNumero, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
                If strNumero = "" Then
                    ' The number is rebuilt here because strNumero now holds the lookup result,
                    ' not the number that was searched for.
                    lstHuecos.Items.Add(slueSerie.Text & txtAño.EditValue & Format(lngCont, "0#####"))
                Else
                    lstSi.Items.Add(slueSerie.Text & txtAño.EditValue & Format(lngCont, "0#####"))
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Builds a header, the gap numbers from lstHuecos and a footer, writes them to HUECOS.txt in
    ''' the user's RutaPDF folder, and opens that file.
    ''' </summary>
    Private Sub btnImprimirHuecos_Click(sender As Object, e As EventArgs) Handles btnImprimirHuecos.Click

        Dim strInforme As String = ""


        strInforme = "----------------------------------------------------------------------------" & vbCrLf
        strInforme += " INFORME DE HUECOS DE NUMERACION " & vbCrLf
        strInforme += "----------------------------------------------------------------------------" & vbCrLf

        strInforme += vbCrLf

        ' Escribo el fichero de Texto
        Using sw As New StreamWriter(objConfiguracion.struConfiUsuarios.RutaPDF & "\HUECOS.txt")
            ' This first write holds only the header. The later StreamWriter on the same path
            ' overwrites the file, so the final file holds the full report once.
            sw.WriteLine(strInforme)
        End Using

        ' Items are read by index i - 1 over a 1-based loop. An empty lstHuecos adds no lines, and
        ' the report then has only a header and a footer.
        For i As Integer = 1 To lstHuecos.Items.Count
            strInforme += CStr(lstHuecos.Items(i - 1)) & vbCrLf
        Next i

        ' Cierro el Informe
        strInforme += "----------------------------------------------------------------------------" & vbCrLf
        strInforme += " FIN DEL INFORME" & vbCrLf
        strInforme += "----------------------------------------------------------------------------" & vbCrLf

        ' Escribo el fichero de Texto
        Using sw As New StreamWriter(objConfiguracion.struConfiUsuarios.RutaPDF & "\HUECOS.txt")
            sw.WriteLine(strInforme)
        End Using

        ' The finished file is passed to objSuite.ProcesadorTexto together with frmPrincipal.
        objSuite.ProcesadorTexto(frmPrincipal, objConfiguracion.struConfiUsuarios.RutaPDF & "\HUECOS.txt")

    End Sub

#End Region

    Private Sub cmdRutaContable_Click(sender As Object, e As EventArgs) Handles cmdRutaContable.Click

        ' Only an OK result updates the path. Cancelling keeps the current txtRutaContabilidad
        ' text.
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtRutaContabilidad.Text = openFileDialog1.SelectedPath
        End If


    End Sub

End Class
