' Fills the general-configuration form with stored defaults by reading the ValoresPorDefecto table
' and copying one row's columns into the matching editors. AsignamosValoresDefecto is the only
' routine here. It relies on the form's objFunciones helper for both the query and the per-column
' conversions. Because it overwrites whatever the controls hold, it should run after the lookup
' editors have their data sources. Otherwise an EditValue with no matching row has nothing to
' display.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Mask

Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables Privadas"

#End Region

#Region "Funciones Privadas"

    ''' <summary>
    ''' Reads only the first row of the result, so the table is treated as a single settings record.
    ''' Any further rows are ignored. When the table is empty, every control keeps its current value
    ''' and nothing is reported.
    ''' </summary>
    Private Sub AsignamosValoresDefecto()

        Dim strsql As String = "SELECT * FROM ValoresPorDefecto"

        ' objFunciones.LlenarDataTable runs the query and returns the rows. The Rows.Count check
        ' below only works if this returns a DataTable rather than Nothing.
        Dim dt As DataTable = objFunciones.LlenarDataTable(strsql)
        Dim dr As DataRow
        If dt.Rows.Count > 0 Then
            ' The first row is taken in whatever order the query returns it, since SELECT * has no
            ' ORDER BY. With several rows, which one wins is not fixed.
            dr = dt.Rows(0)
            ' Text columns (str prefix) go through QuitarNulo, while numeric columns (num prefix)
            ' go through QuitarNuloN. Choosing the wrong helper for a new column would hand the
            ' editor a value of the wrong kind. Setting SelectedItem picks an entry from the
            ' combo's item list rather than typing free text.
            cboRegiIvaC.SelectedItem = objFunciones.QuitarNulo(dr("strRegiIvaC"))
            ' Each search lookup editor gets its EditValue and then a Refresh. This keeps the
            ' display text in step with the key just assigned. The same pair of steps repeats for
            ' every lookup below.
            slueFormatoPre.EditValue = objFunciones.QuitarNulo(dr("strFormatoPre"))
            slueFormatoPre.Refresh()
            slueFormatoPed.EditValue = objFunciones.QuitarNulo(dr("strFormatoPed"))
            slueFormatoPed.Refresh()
            slueFormatoAlb.EditValue = objFunciones.QuitarNulo(dr("strFormatoAlb"))
            slueFormatoAlb.Refresh()
            slueFormatoFac.EditValue = objFunciones.QuitarNulo(dr("strFormatoFac"))
            slueFormatoFac.Refresh()
            slueFormatoOR.EditValue = objFunciones.QuitarNulo(dr("strFormatoOR"))
            slueFormatoOR.Refresh()
            slueFormatoRec.EditValue = objFunciones.QuitarNulo(dr("strFormatoRec"))
            slueFormatoRec.Refresh()

            ' The series editors are filled from the text columns in the same way as the format
            ' editors. The str prefix means they go through QuitarNulo.
            slueSeriePre.EditValue = objFunciones.QuitarNulo(dr("strSeriePre"))
            slueSeriePre.Refresh()
            slueSeriePed.EditValue = objFunciones.QuitarNulo(dr("strSeriePed"))
            slueSeriePed.Refresh()
            slueSerieAlb.EditValue = objFunciones.QuitarNulo(dr("strSerieAlb"))
            slueSerieAlb.Refresh()
            slueSerieFac.EditValue = objFunciones.QuitarNulo(dr("strSerieFac"))
            slueSerieFac.Refresh()
            slueSerieOR.EditValue = objFunciones.QuitarNulo(dr("strSerieOR"))
            slueSerieOR.Refresh()

            ' From here the columns ending in C are numeric keys and use QuitarNuloN. These keys
            ' must exist in each editor's data source to show a description.
            slueFormaPagoC.EditValue = objFunciones.QuitarNuloN(dr("numFormaPagoC"))
            slueFormaPagoC.Refresh()
            slueRepresentanteC.EditValue = objFunciones.QuitarNuloN(dr("numRepresentanteC"))
            slueRepresentanteC.Refresh()
            slueTransportistaC.EditValue = objFunciones.QuitarNuloN(dr("numTransportistaC"))
            slueTransportistaC.Refresh()
            slueTipoIvaC.EditValue = objFunciones.QuitarNuloN(dr("numTipoIvaC"))
            slueTipoIvaC.Refresh()
            slueTipoC.EditValue = objFunciones.QuitarNuloN(dr("numTipoC"))
            slueTipoC.Refresh()
            slueGrupoC.EditValue = objFunciones.QuitarNuloN(dr("numGrupoC"))
            slueGrupoC.Refresh()
            slueClasiC.EditValue = objFunciones.QuitarNuloN(dr("numClasiC"))
            slueClasiC.Refresh()
            slueRutaC.EditValue = objFunciones.QuitarNuloN(dr("numRutaC"))
            slueRutaC.Refresh()
            slueZonaC.EditValue = objFunciones.QuitarNuloN(dr("numZonaC"))
            slueZonaC.Refresh()
            slueAlmacenC.EditValue = objFunciones.QuitarNuloN(dr("numAlmacenC"))
            slueAlmacenC.Refresh()
            slueBancoC.EditValue = objFunciones.QuitarNuloN(dr("numBancoC"))
            slueBancoC.Refresh()
            ' txtTarifa is assigned without a following Refresh call, unlike the lookup editors
            ' around it.
            txtTarifa.EditValue = objFunciones.QuitarNuloN(dr("numTarifa"))
            'Proveedores
            cboRegiIvaP.SelectedItem = objFunciones.QuitarNulo(dr("strRegiIvaP"))
            ' The P-suffixed columns mirror the C-suffixed block above. The same helpers are used
            ' and the same EditValue-then-Refresh order is followed.
            slueFormatoPreP.EditValue = objFunciones.QuitarNulo(dr("strFormatoPreP"))
            slueFormatoPreP.Refresh()
            slueFormatoPedP.EditValue = objFunciones.QuitarNulo(dr("strFormatoPedP"))
            slueFormatoPedP.Refresh()
            slueFormatoAlbP.EditValue = objFunciones.QuitarNulo(dr("strFormatoAlbP"))
            slueFormatoAlbP.Refresh()
            slueFormatoFacP.EditValue = objFunciones.QuitarNulo(dr("strFormatoFacP"))
            slueFormatoFacP.Refresh()

            slueSeriePreP.EditValue = objFunciones.QuitarNulo(dr("strSeriePreP"))
            slueSeriePreP.Refresh()
            slueSeriePedP.EditValue = objFunciones.QuitarNulo(dr("strSeriePedP"))
            slueSeriePedP.Refresh()
            slueSerieAlbP.EditValue = objFunciones.QuitarNulo(dr("strSerieAlbP"))
            slueSerieAlbP.Refresh()
            slueSerieFacP.EditValue = objFunciones.QuitarNulo(dr("strSerieFacP"))
            slueSerieFacP.Refresh()

            slueFormaPagoP.EditValue = objFunciones.QuitarNuloN(dr("numFormaPagoP"))
            slueFormaPagoP.Refresh()
            slueRepresentanteP.EditValue = objFunciones.QuitarNuloN(dr("numRepresentanteP"))
            slueRepresentanteP.Refresh()
            slueTransportistaP.EditValue = objFunciones.QuitarNuloN(dr("numTransportistaP"))
            slueTransportistaP.Refresh()
            slueTipoIvaP.EditValue = objFunciones.QuitarNuloN(dr("numTipoIvaP"))
            slueTipoIvaP.Refresh()
            slueGrupoP.EditValue = objFunciones.QuitarNuloN(dr("numGrupoP"))
            slueGrupoP.Refresh()
            slueRutaP.EditValue = objFunciones.QuitarNuloN(dr("numRutaP"))
            slueRutaP.Refresh()
            slueZonaP.EditValue = objFunciones.QuitarNuloN(dr("numZonaP"))
            slueZonaP.Refresh()
            slueBancoP.EditValue = objFunciones.QuitarNuloN(dr("numBancoP"))
            slueBancoP.Refresh()
            ' This group mixes str and num columns in one block. Each column's prefix decides
            ' which helper converts it.
            slueFamilias.EditValue = objFunciones.QuitarNulo(dr("strFamilias"))
            slueFamilias.Refresh()
            slueSubFamilias.EditValue = objFunciones.QuitarNulo(dr("strSubFamilias"))
            slueSubFamilias.Refresh()
            sluePartEstad.EditValue = objFunciones.QuitarNulo(dr("strPartEstad"))
            sluePartEstad.Refresh()
            slueProveedor.EditValue = objFunciones.QuitarNuloN(dr("numProveedor"))
            slueProveedor.Refresh()
            slueFabricante.EditValue = objFunciones.QuitarNuloN(dr("numFabricante"))
            slueFabricante.Refresh()
            slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strGrupoRef"))
            slueGrupoRef.Refresh()
            slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strSubGrupoRef"))
            slueSubGrupoRef.Refresh()
            'ADICIONAL
            slueTipoIvaA.EditValue = objFunciones.QuitarNuloN(dr("numTipoIvaA"))
            slueTipoIvaA.Refresh()
            slueAlmacenA.EditValue = objFunciones.QuitarNuloN(dr("numAlmacenA"))
            slueAlmacenA.Refresh()
            ' cboUndMedida is filled through Text rather than SelectedItem or EditValue, and no
            ' Refresh follows.
            cboUndMedida.Text = objFunciones.QuitarNulo(dr("strUniMed"))

            slueBancoRem.EditValue = objFunciones.QuitarNuloN(dr("numBancoRem"))
            slueBancoRem.Refresh()
            ' The column read here is numBancoDocRem, while the control is named slueBancoRemDoc.
            ' A rename on either side must keep this pairing.
            slueBancoRemDoc.EditValue = objFunciones.QuitarNuloN(dr("numBancoDocRem"))
            slueBancoRemDoc.Refresh()
            ' numCaja is the last column copied. Nothing runs after the If block, so an empty
            ' table leaves the form exactly as it was.
            slueCaja.EditValue = objFunciones.QuitarNuloN(dr("numCaja"))
            slueCaja.Refresh()
        End If

    End Sub


#End Region


End Class
