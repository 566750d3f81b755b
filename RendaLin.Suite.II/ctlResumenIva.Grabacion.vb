' Saves the VAT summary shown on this control for one document into the ResumenIva table.
' GrabarResumenIva first deletes any row for the same document number and type. It then builds a
' single INSERT whose column list and value list grow together from the control's editors. The
' Base, Iva, ImpoIva and TotalBase groups have five slots, the fifth read from the Portes editors,
' while the Re, ImpoRe, TotalBruto and ImporteDtoPP groups have four. Both statements run through
' objFunciones.ExecuteSql.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports RendaLin.Cls
Imports RendaLin.Modulos
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraEditors.XtraForm
Imports DevExpress.XtraEditors.ViewInfo
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts.Printing
Imports DevExpress.XtraRichEdit.Export.Rtf
Imports DevExpress.CodeParser
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.Charts.Native


Partial Public Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Takes the document type and number that key the row, and reads every amount straight from
    ''' the editors. Each editor must hold a value that CDbl or CSng can convert, or the conversion
    ''' throws before the INSERT runs. If that happens after the DELETE has executed, the document
    ''' is left with no summary row.
    ''' </summary>
    Private Sub GrabarResumenIva(ByVal sTipoDoc As String, ByVal sNumDoc As String)
        Dim strSql As String
        Dim strCampos, strValores As String
        Dim intDecimales As Integer

        ' Number of decimals passed to objFunciones.Redondear for the amounts that are rounded
        ' before saving.
        intDecimales = 2

        ' Clearing the existing row first makes a repeated save replace the summary instead of
        ' adding another row for the same document. Single quotes are doubled so the values stay
        ' inside the SQL literals, for example A'1 becomes 'A''1'.
        strSql = "DELETE FROM ResumenIva WHERE strNumDocumento='" & Replace(sNumDoc, "'", "''") & "' AND strTipoDocumento='" & Replace(sTipoDoc, "'", "''") & "'"
        Call objFunciones.ExecuteSql(strSql)
        strSql = ""

        ' strCampos and strValores are built in lockstep, and the Nth column name pairs with the
        ' Nth value. A new field needs both lines added at the same position, or the INSERT's
        ' values land in the wrong columns.
        strCampos = "strNumDocumento"
        strValores = "'" & Replace(sNumDoc, "'", "''") & "'"
        strCampos = strCampos & ",strTipoDocumento"
        strValores = strValores & ",'" & Replace(sTipoDoc, "'", "''") & "'"
        strCampos = strCampos & ",Base1"
        ' The rounded value is written back into the editor, so after saving the screen shows the
        ' same figure that was stored.
        txtBaseImponible1.EditValue = objFunciones.Redondear(CDbl(txtBaseImponible1.EditValue), intDecimales)
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtBaseImponible1.EditValue), False)
        strCampos = strCampos & ",Base2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtBaseImponible2.EditValue), False)
        strCampos = strCampos & ",Base3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtBaseImponible3.EditValue), False)
        strCampos = strCampos & ",Base4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtBaseImponible4.EditValue), False)
        strCampos = strCampos & ",Base5"
        ' Slot 5 of each group comes from the Portes editors and is converted with CSng, not CDbl.
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtBaseImponiblePortes.EditValue), False)
        strCampos = strCampos & ",Iva1"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorIva1.EditValue), False)
        strCampos = strCampos & ",Iva2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorIva2.EditValue), False)
        strCampos = strCampos & ",Iva3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorIva3.EditValue), False)
        strCampos = strCampos & ",Iva4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorIva4.EditValue), False)
        strCampos = strCampos & ",Iva5"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorIvaPortes.EditValue), False)
        ' The ImpoIva group follows the same pattern: slot 1 is rounded and written back, then
        ' slots 1 to 5 are appended.
        strCampos = strCampos & ",ImpoIva1"
        txtImporteIva1.EditValue = objFunciones.Redondear(CDbl(txtImporteIva1.EditValue), intDecimales)
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteIva1.EditValue), False)
        strCampos = strCampos & ",ImpoIva2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteIva2.EditValue), False)
        strCampos = strCampos & ",ImpoIva3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteIva3.EditValue), False)
        strCampos = strCampos & ",ImpoIva4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteIva4.EditValue), False)
        strCampos = strCampos & ",ImpoIva5"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtImporteIvaPortes.EditValue), False)
        ' The Re group has four slots and no Portes entry. The Re5 and ImpoRe5 columns are not
        ' part of this INSERT.
        strCampos = strCampos & ",Re1"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorRe1.EditValue), False)
        strCampos = strCampos & ",Re2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorRe2.EditValue), False)
        strCampos = strCampos & ",Re3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorRe3.EditValue), False)
        strCampos = strCampos & ",Re4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtPorRe4.EditValue), False)
        strCampos = strCampos & ",ImpoRe1"
        txtImporteRe1.EditValue = objFunciones.Redondear(CDbl(txtImporteRe1.EditValue), intDecimales)
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteRe1.EditValue), False)
        strCampos = strCampos & ",ImpoRe2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteRe2.EditValue), False)
        strCampos = strCampos & ",ImpoRe3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteRe3.EditValue), False)
        strCampos = strCampos & ",ImpoRe4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteRe4.EditValue), False)
        ' The TotalBase group again has five slots, with the fifth taken from
        ' txtImporteTotalPortes.
        strCampos = strCampos & ",TotalBase1"
        txtImporteTotal1.EditValue = objFunciones.Redondear(CDbl(txtImporteTotal1.EditValue), intDecimales)
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteTotal1.EditValue), False)
        strCampos = strCampos & ",TotalBase2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteTotal2.EditValue), False)
        strCampos = strCampos & ",TotalBase3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteTotal3.EditValue), False)
        strCampos = strCampos & ",TotalBase4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteTotal4.EditValue), False)
        strCampos = strCampos & ",TotalBase5"
        strValores = strValores & "," & objFunciones.PuntosXComas(CSng(txtImporteTotalPortes.EditValue), False)
        ' TotalBruto and ImporteDtoPP each stop at slot 4. Slot 1 is rounded and written back
        ' before its value is appended.
        strCampos = strCampos & ",TotalBruto1"
        txtImporteBruto1.EditValue = objFunciones.Redondear(CDbl(txtImporteBruto1.EditValue), intDecimales)
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteBruto1.EditValue), False)
        strCampos = strCampos & ",TotalBruto2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteBruto2.EditValue), False)
        strCampos = strCampos & ",TotalBruto3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteBruto3.EditValue), False)
        strCampos = strCampos & ",TotalBruto4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteBruto4.EditValue), False)
        strCampos = strCampos & ",ImporteDtoPP1"
        txtImporteDto1.EditValue = objFunciones.Redondear(CDbl(txtImporteDto1.EditValue), intDecimales)
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteDto1.EditValue), False)
        strCampos = strCampos & ",ImporteDtoPP2"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteDto2.EditValue), False)
        strCampos = strCampos & ",ImporteDtoPP3"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteDto3.EditValue), False)
        strCampos = strCampos & ",ImporteDtoPP4"
        strValores = strValores & "," & objFunciones.PuntosXComas(CDbl(txtImporteDto4.EditValue), False)

        ' Joins the two comma-separated lists into a single INSERT, so each call writes exactly
        ' one ResumenIva row for the document.
        strSql = "INSERT INTO ResumenIva (" & strCampos & ") VALUES (" & strValores & ")"
        Call objFunciones.ExecuteSql(strSql)
    End Sub
End Class
