' Rebuilds the rental analysis for one item reference. It first clears that reference's rows in
' Analisis_Alquiler and Analisis_Alquiler_Docs. It then walks each dated line of the table in
' sTablaCon one day at a time, adding the line's numCantidad to a month column of a row keyed by
' reference, warehouse, year and document type, and calling InsertarDoc for each day counted.
' Yearly amounts are summed back from Analisis_Alquiler_Docs into numImporteAnual: each year is
' closed when the ordered lines move on to a later one, and the last years are closed after the
' loop. sInfoDoc picks which document columns are read and tags every row written.
Imports System.Deployment.Internal.CodeSigning
Imports DevExpress.Sparkline
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraScheduler.Events
Imports Funciones

Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scResumen As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' sTablaCon names the table the lines of a reference are read from. sInfoDoc is written into
    ''' sTipoDoc and used in every delete, select and update, so together they scope each analysis
    ''' run.
    ''' </summary>
    Dim sTablaCon As String = "ConAlbClientes"
    Dim sInfoDoc As String = "Alquilados"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ffrmAnalisisAlquiler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        seAño.EditValue = Year(Now)

        ' Every view in grdAuxiliar must be a BandedGridView, or the cast in this For Each throws.
        For Each grdVista As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(grdVista, False)
        Next
        ' The field is overwritten on each call, so it ends holding the instance for
        ' grdResumenView.
        clsColorearRejilla = New clsEventosBANDEDGRID(GridPresupuestosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridPedidosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridAlbaranesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridFacturasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdResumenView, False)

        ' Binds ctlBuscar to grdAuxiliar and scResumen to grdResumen, keyed by the form's Name.
        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, grdAuxiliarView, Me.Name, ctlBuscar, False)
        objBuscarGrid.InicializaControlBuscar(grdResumen, grdResumenView, Me.Name, scResumen, False)
        ' Runs only after the year, grid colouring and search controls are set.
        CargarRejilla()
    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first.
    ''' </summary>
    Private Sub frmAnalisisAlquiler_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.ctlBuscar.Focus()
    End Sub


    ''' <summary>
    ''' sRef is quoted by doubling apostrophes wherever it enters SQL text, while sInfoDoc is
    ''' inserted as it stands.
    ''' </summary>
    Private Sub AnalizarAlquileres(sRef As String)
        Dim dtDoc As DataTable
        Dim drDoc As DataRow
        Dim dtAux As DataTable
        Dim drAux As DataRow
        Dim strSQL As String
        Dim nAno As Integer
        Dim nAnoFin As Integer
        Dim strCampoNumDoc As String
        Dim strCampoNumDocConta As String

        ' Each of the four sInfoDoc values maps to a document-number column, shown in the progress
        ' caption and passed to InsertarDoc, and to an id column also passed to InsertarDoc.
        Select Case sInfoDoc
            Case "Presupuestados"
                strCampoNumDoc = "strNumPresupuesto"
                strCampoNumDocConta = "nIdConPreCliente"
            Case "Pedidos"
                strCampoNumDoc = "strNumPedido"
                strCampoNumDocConta = "nIdConPedCliente"
            Case "Alquilados"
                strCampoNumDoc = "strNumAlbaran"
                strCampoNumDocConta = "nIdConAlbCliente"
            Case "Facturados"
                strCampoNumDoc = "strNumFactura"
                strCampoNumDocConta = "nIdConFacCliente"
        End Select
        ' Clearing first means the month counts are rebuilt from empty rather than added onto an
        ' earlier run for the same reference and type.
        objFunciones.ExecuteSql("DELETE FROM Analisis_Alquiler WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND sTipoDoc='" & sInfoDoc & "'")
        objFunciones.ExecuteSql("DELETE FROM Analisis_Alquiler_Docs WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND sTipoDoc='" & sInfoDoc & "'")

        ' Ordering by start date keeps the years rising, which the year closing relies on: once
        ' nAno moves on, no line of an earlier year comes back.
        strSQL = "SELECT *  FROM " & sTablaCon & " WHERE strReferencia='" & Replace(sRef, "'", "''") & "' ORDER BY fecFechaInicio"
        dtDoc = objFunciones.LlenarDataTable(strSQL)
        ' seAño is locked while the loop reads it as a filter, and it is re-enabled once the lines
        ' are done.
        seAño.Enabled = False
        If dtDoc.Rows.Count > 0 Then
            frmPrincipal.BarraProgresoMain.EditValue = 0
            frmPrincipal.BarraProgresoMain.Caption = ""
            frmPrincipal.btnTextoBarra.Caption = ""
            For Each drDoc In dtDoc.Rows
                ' Called once per row, with the full row count and the current document number in
                ' the caption.
                frmPrincipal.IniciaBarraProgreso(dtDoc.Rows.Count, "Procesando Estadística... " & sInfoDoc & " Documento Nº " & drDoc(strCampoNumDoc))
                ' A line with no start date adds nothing and leaves nAno unchanged.
                If IsDBNull(drDoc("fecFechaInicio")) Then
                Else
                    ' Example: with lines starting in 2023, 2023 and 2024, the third line finds
                    ' nAno at 2023, so the 2023 amount is summed and written, and then nAno
                    ' becomes 2024. The first line finds nAno at 0, so nothing is closed.
                    If nAno <> Year(CDate(drDoc("fecFechaInicio"))) Then
                        If nAno > 0 Then
                            'ACTUALIZA EL IMPORTE ANUAL
                            strSQL = "SELECT SUM(nImporte) AS Importe, strReferencia, sTipoDoc, numAño FROM Analisis_Alquiler_Docs " &
                                                "WHERE strReferencia = '" & Replace(CStr(drDoc("strReferencia")), "'", "''") & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño =" & nAno & " " &
                                                "GROUP BY strReferencia, sTipoDoc, numAño"
                            dtAux = objFunciones.LlenarDataTable(strSQL)
                            If dtAux.Rows.Count > 0 Then
                                Dim drAcum As DataRow = dtAux.Rows(0)
                                ' CDbl keeps the summed amount as Double, so cents are kept.
                                strSQL = "UPDATE Analisis_Alquiler SET numImporteAnual=" & objFunciones.PuntosXComas(CDbl(drAcum("Importe")), False) & " WHERE strReferencia = '" & Replace(CStr(drDoc("strReferencia")), "'", "''") & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño =" & nAno
                                objFunciones.ExecuteSql(strSQL)
                            End If
                        End If
                        nAno = Year(CDate(drDoc("fecFechaInicio")))
                    End If


                    ' Only lines starting in or after the year in seAño are spread. With 2024
                    ' selected, a line from 15 Dec 2023 to 10 Jan 2024 adds nothing, not even to
                    ' January 2024.
                    If nAno >= seAño.EditValue Then
                        Dim nFechaInicio As Long = drDoc("fecFechaInicio").Ticks
                        ' total is one day in ticks (864,000,000,000), so each step of the loop
                        ' below advances one day and keeps the start's time of day.
                        Dim nFechaFin As Long = drDoc("fecFechaInicio").AddDays(1).Ticks

                        Dim total As Long = nFechaFin - nFechaInicio

                        ' Steps one day at a time from the start to the end date, both included. A
                        ' rental from 30 Jan to 2 Feb adds numCantidad twice to numMes1 and twice
                        ' to numMes2. If fecFechaFin is before the start, nothing is added. A
                        ' line with no fecFechaFin counts up to today.
                        For j As Long = nFechaInicio To If(IsDBNull(drDoc("fecFechaFin")), Now.Ticks, CDate(drDoc("fecFechaFin")).Ticks) Step total
                            Dim dFecha As New DateTime(j)
                            ' nAnoFin keeps the highest year any counted day reached, so the final
                            ' closing also covers years a rental runs into beyond the last start
                            ' year.
                            If Year(dFecha) > nAnoFin Then nAnoFin = Year(dFecha)
                            ' There is one row per reference, numCdAlmacen, year and type. An
                            ' existing row is updated in place; otherwise one is inserted with
                            ' only the current month filled in.
                            strSQL = "SELECT * FROM Analisis_Alquiler WHERE strReferencia='" & Replace(CStr(drDoc("strReferencia")), "'", "''") & "' AND numCdAlmacen=" & drDoc("numCdAlmacen") & " AND numAño=" & Year(dFecha) & " AND sTipoDoc='" & sInfoDoc & "'"
                            dtAux = objFunciones.LlenarDataTable(strSQL)

                            Select Case sInfoDoc
                                Case "Presupuestados"
                                    strCampoNumDoc = "strNumPresupuesto"
                                Case "Pedidos"
                                    strCampoNumDoc = "strNumPedido"
                                Case "Alquilados"
                                    strCampoNumDoc = "strNumAlbaran"
                                Case "Facturados"
                                    strCampoNumDoc = "strNumFactura"
                            End Select

                            If dtAux.Rows.Count > 0 Then
                                drAux = dtAux.Rows(0)

                                ' The column is built from the date, so March gives numMes3. The
                                ' quantity is added to the stored value, so a line adds it once
                                ' for each of its days in that month.
                                strSQL = "UPDATE Analisis_Alquiler SET numMes" & Month(dFecha) & "=numMes" & Month(dFecha) & "+" & objFunciones.PuntosXComas(CSng(drDoc("numCantidad")), False) & "  " &
                                             "WHERE strReferencia ='" & Replace(CStr(drDoc("strReferencia")), "'", "''") & "' AND numAño=" & Year(dFecha) & " AND numCdAlmacen=" & drDoc("numCdAlmacen") & " AND sTipoDoc='" & sInfoDoc & "'"
                                objFunciones.ExecuteSql(strSQL)
                                ' InsertarDoc is called once per day counted in both branches,
                                ' each time with the line's full numImporte.
                                InsertarDoc(drDoc("strReferencia"), Year(dFecha), Month(dFecha), drDoc("numCdAlmacen"), drDoc("numImporte"), sInfoDoc, drDoc(strCampoNumDoc), drDoc(strCampoNumDocConta))
                            Else
                                Dim strCampos, strValores, strDesc As String
                                Dim nNumId As Long

                                strCampos = "numId"
                                ' numId comes from objFunciones.ContadorPorMaximo over
                                ' Analisis_Alquiler.numId.
                                nNumId = CLng(objFunciones.ContadorPorMaximo("Analisis_Alquiler", "numId"))
                                strValores = CStr(nNumId)
                                strCampos &= ",strReferencia"
                                strValores = strValores & ",'" & Replace(CStr(drDoc("strReferencia")), "'", "''") & "'"
                                strCampos &= ",strDescripcion"
                                ' The description is looked up in Articulos by reference and
                                ' passed through CaracterNoValido before it enters the SQL text.
                                strDesc = CStr(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", drDoc("strReferencia"), NumTipoDato.Texto, NumTipoDato.Texto, ""))
                                strValores = strValores & ",'" & objFunciones.CaracterNoValido(strDesc) & "'"
                                strCampos &= ",numAño"
                                strValores = strValores & "," & Year(dFecha)
                                ' Only the current month column gets a value; the other month
                                ' columns are left to the table's defaults.
                                strCampos = strCampos & ",numMes" & Month(dFecha)
                                strValores = strValores & "," & objFunciones.PuntosXComas(CSng(drDoc("numCantidad")), False)
                                strCampos &= ",numCdAlmacen"
                                strValores = strValores & "," & drDoc("numCdAlmacen")
                                strCampos &= ",sTipoDoc"
                                strValores = strValores & ",'" & sInfoDoc & "'"
                                strCampos &= ",fUltAnalisis"
                                ' fUltAnalisis is written as a dd/MM/yyyy text literal of today's
                                ' date.
                                strValores = strValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
                                strSQL = "INSERT INTO Analisis_Alquiler (" & strCampos & ") VALUES (" & strValores & ")"

                                objFunciones.ExecuteSql(strSQL)
                                InsertarDoc(drDoc("strReferencia"), Year(dFecha), Month(dFecha), drDoc("numCdAlmacen"), drDoc("numImporte"), sInfoDoc, drDoc(strCampoNumDoc), drDoc(strCampoNumDocConta))
                            End If
                        Next
                    End If
                End If
            Next
        End If
        seAño.Enabled = True
        ' numTotal is recomputed on every row of Analisis_Alquiler, not only the rows of sRef.
        objFunciones.ExecuteSql("UPDATE Analisis_Alquiler SET numTotal=numMes1+numMes2+numMes3+numMes4+numMes5+numMes6+numMes7+numMes8+numMes9+numMes10+numMes11+numMes12")

        ' The loop closes a year only when a later one begins, so the last year, and any later
        ' year the last rentals run into, is closed here.
        ' drDoc is still the last row read, and every row has the same strReferencia.
        If nAno > 0 Then
            ' If no line has a start date, nAno stays 0 and this block, which reads drDoc, is
            ' skipped. Example: a last start year of 2024 with a rental running into March 2025
            ' gives nAnoFin 2025, so both 2024 and 2025 are closed.
            For nAnoCierre As Integer = nAno To Math.Max(nAno, nAnoFin)
            'ACTUALIZA EL IMPORTE ANUAL
            strSQL = "SELECT SUM(nImporte) AS Importe, strReferencia, sTipoDoc, numAño FROM Analisis_Alquiler_Docs " &
                                "WHERE strReferencia = '" & Replace(CStr(drDoc("strReferencia")), "'", "''") & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño =" & nAnoCierre & " " &
                                "GROUP BY strReferencia, sTipoDoc, numAño"
            dtAux = objFunciones.LlenarDataTable(strSQL)
            ' A year with no document rows keeps its numImporteAnual unchanged.
            If dtAux.Rows.Count > 0 Then
                Dim drAcum As DataRow = dtAux.Rows(0)
                strSQL = "UPDATE Analisis_Alquiler SET numImporteAnual=" & objFunciones.PuntosXComas(CDbl(drAcum("Importe")), False) & " WHERE strReferencia = '" & Replace(CStr(drDoc("strReferencia")), "'", "''") & "' AND sTipoDoc = '" & sInfoDoc & "' AND numAño =" & nAnoCierre
                objFunciones.ExecuteSql(strSQL)
            End If
            Next
        End If
    End Sub
End Class
