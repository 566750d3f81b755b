' Exports the selected accounting entries to dBASE files in the configured accounting folder and
' then marks their source documents as posted. The export routine first asks before renaming any
' existing Xdiario.dbf or Xsubcta.dbf. It then writes the selected untransferred XDiario rows, and
' the XSubCta rows within the form's entry-number range. Next it flags each source document by its
' TABLA value, sets BOLTRAS and refreshes the view. The grid double-click clears bolSeleccionTMP
' for one entry, which keeps it out of the next export.
Imports System.Data
Imports System.Data.SqlClient
Imports Funciones.clsFunciones
Imports DevExpress.XtraEditors

Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ContaPlus()
        Dim strSQL As String
        Dim dtsAsientos As DataSet
        Dim strNumDoc As String
        Dim intAsiento As Integer
        Dim strColNombre As String
        Dim strColFactura As String
        Dim drAsientos As DataRow
        Dim intBolOpt As Integer


        ' If either file is present the user must confirm; answering anything but Yes exits before
        ' any file is written or any row is flagged.
        If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.dbf") <> "" Or Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.dbf") <> "" Then
            intBolOpt = objMsgBoxVoz.Show("Se RENOMBRARAN los Archivos de Asientos del Último Traspaso Realizado: (Xdiario.dbf) y (Xsubcta.dbf). ¿Desea Continuar?", False, True, False, "", "")
            If intBolOpt = MsgBoxResult.Yes Then
                ' The timestamp suffix runs from day down to second, so earlier files are kept
                ' side by side as long as exports fall in different seconds.
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.dbf") <> "" Then _
                        My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xdiario.dbf", "Xdiario" & Format(Now, "ddMMyyyyHHmmss") & ".dbf")
                If Dir(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.dbf") <> "" Then _
                    My.Computer.FileSystem.RenameFile(objConfiguracion.struConfiGeneral.RutaContabilidad & "\Xsubcta.dbf", "Xsubcta" & Format(Now, "ddMMyyyyHHmmss") & ".dbf")
            Else
                Exit Sub
            End If
        End If


        '-------------------------
        '--------- DIARIO --------
        '-------------------------
        '----- Seleccion de Documentos ------
        strSQL = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC;"
        '----- Paso Valores a DataSet -------
        dtsAsientos = objFunciones.LlenarDataSet(strSQL)
        '----- Enviar Vaores al Qry -------
        DataSetIntoDBF(objConfiguracion.struConfiGeneral.RutaContabilidad, "XDiario", dtsAsientos)


        '-------------------------
        '--------- Cuentas -------
        '-------------------------
        '----- Seleccion de Documentos ------
        strSQL = "SELECT * FROM XSubCta WHERE ASIEN>=" & Val(CStr(txtAsienDesde.EditValue)) & " AND ASIEN<=" & Val(CStr(txtAsienHasta.EditValue))
        '----- Paso Valores a DataSet -------
        dtsAsientos = objFunciones.LlenarDataSet(strSQL)
        '----- Enviar Vaores al Qry -------
        DataSetIntoDBF(objConfiguracion.struConfiGeneral.RutaContabilidad, "XSubCta", dtsAsientos)


        '-----------------------------
        'Actualizar Esatdo de Tabla: 
        strSQL = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0"
        ' This reads the same selection that was just exported, so it has to run before BOLTRAS is
        ' set below; afterwards the filter would match nothing.
        Dim dtbDatosWeb As DataTable = objFunciones.LlenarDataTable(strSQL)
        For Each drAsientos In dtbDatosWeb.Rows
            intAsiento = intAsiento + 1
            strNumDoc = Replace(objFunciones.QuitarNulo(drAsientos("sDOCUMENTO")), "'", "''")
            ' TABLA is placed straight into the UPDATE as the table name, and rows whose TABLA is
            ' not listed leave their source document untouched. For example, TABLA "RemesasCli"
            ' with document R'1 gives UPDATE RemesasCli SET bolContabilizada=1 WHERE
            ' strNumRemesa='R''1'.
            Select Case drAsientos("TABLA")
                Case "FacClientes", "FacProveedores"
                    strColNombre = "strNumFactura"
                    strColFactura = "bolContabilizada"
                    strSQL = "UPDATE " & drAsientos("TABLA") & " SET " & strColFactura & "=1 WHERE " & strColNombre & "='" & strNumDoc & "'"
                    objFunciones.ExecuteSql(strSQL)

                Case "RemesasCli", "RemCliPagare"
                    strColNombre = "strNumRemesa"
                    strColFactura = "bolContabilizada"
                    strSQL = "UPDATE " & drAsientos("TABLA") & " SET " & strColFactura & "=1 WHERE " & strColNombre & "='" & strNumDoc & "'"
                    objFunciones.ExecuteSql(strSQL)

                ' Cash movements use the masculine flag column bolContabilizado instead of
                ' bolContabilizada.
                Case "CajaMovi"
                    strColNombre = "strNumRecibo"
                    strColFactura = "bolContabilizado"
                    strSQL = "UPDATE " & drAsientos("TABLA") & " SET " & strColFactura & "=1 WHERE " & strColNombre & "='" & strNumDoc & "'"
                    objFunciones.ExecuteSql(strSQL)

            End Select


            ' Keeps the form responsive while one update per selected row runs.
            Application.DoEvents()
        Next

        '-----------------------------
        'Actualizar Esatdo de Tabla: 
        strSQL = "UPDATE XDiario SET BOLTRAS=1 WHERE bolSeleccionTMP=1"
        ' Once set, BOLTRAS=1 keeps these rows out of the export query on later runs, even if they
        ' stay selected.
        objFunciones.ExecuteSql(strSQL)

        '-----------------------------

        Seleccionar()


    End Sub

    Private Sub grdAsientos_DoubleClick(sender As System.Object, e As System.EventArgs) Handles grdAsientos.DoubleClick

        Dim strCommand As String

        ' With no rows there is no focused row to read ASIEN from.
        If grdAsientosView.RowCount = 0 Then Exit Sub

        strCommand = "UPDATE XDiario SET bolSeleccionTMP=0 WHERE ASIEN=" & grdAsientosView.GetFocusedRowCellValue("ASIEN")
        objFunciones.ExecuteSql(strCommand)


        ' Reloads the list so that the deselected entry disappears from the grid.
        CargarAsientosSeleccionados()

    End Sub


End Class
