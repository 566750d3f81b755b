' Keeps a cash box's daily record in the CajaNEW table, keyed by an id made of the box number
' followed by the date as yyyyMMdd. CrearCaja either loads an unlocked existing record into the
' denomination boxes or inserts a bare new one, while a locked record only produces a message.
' CalcularTotales sums the CajaMovi movements for that id into collected, paid and balance boxes
' per payment type. GrabarCierre writes the on-screen values back by deleting the row for that id
' and inserting a complete one. All three share nNumeroCaja, dtFecha and txtIdCaja, which
' CrearCaja sets.
Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the box chosen in slueCajas for the date in dtFecha, or reloads its stored count, and
    ''' returns early with a spoken message when either input is missing or invalid.
    ''' </summary>
    Private Sub CrearCaja()

        If slueCajas.Text = "" Or nNumeroCaja = 0 Then
            objMsgBoxVoz.Show("Es impresindible Introducir un Código de caja.", False, False, False, "", "")
            slueCajas.Focus()
            Exit Sub
        End If

        If Not (IsDate(dtFecha.EditValue)) Then
            objMsgBoxVoz.Show("Es impresindible una fecha válida para la caja.", False, False, False, "", "")
            dtFecha.Focus()
            Exit Sub
        End If
        ' The id is the number and the formatted date joined as text, so box 12 gives "12"
        ' followed by eight date digits, ten digits in all. The SELECT and INSERT below build the
        ' same value.
        txtIdCaja.EditValue = nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")
        ' Matches on both the box number and the composed id, so a row stored under another box
        ' number with the same id is not picked up here.
        Dim sSql As String = "SELECT * FROM CajaNEW WHERE numCdCaja=" & nNumeroCaja & " AND numIdCaja=" & nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")
        Dim dtCaja As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtCaja.Rows.Count > 0 Then
            Dim drCaja As DataRow = dtCaja.Rows(0)
            chkBloquear.EditValue = drCaja("bolBloqueada")
            ' A locked box is left untouched: nothing is loaded and nothing is inserted, and the
            ' user is pointed to the history and report screens instead.
            If chkBloquear.EditValue = True Then
                objMsgBoxVoz.Show("CAJA CERRADA y BLOQUEADA." & vbCrLf & vbCrLf & "Para consultar los movimientos de esta Caja seleccione el Botón...     " & vbCrLf & "'Histórico Movimientos Cajas'" & vbCrLf & "Introduzca la caja a consultar" & vbCrLf & vbCrLf & "Si desea Imprimir un Informe seleccione el Botón..." & vbCrLf & "'Informes y Listados'", False, False, False, "", "")
            Else
                Dim row As DataRow = dtCaja.Rows(0)

                ' Each denomination follows the same pattern: the stored quantity is read through
                ' QuitarNuloN and multiplied by its face value, so 3 notes of 50 show 150 in
                ' txtImp50.
                txtCant500.EditValue = objFunciones.QuitarNuloN(row("numCant500"))
                txtImp500.EditValue = txtCant500.EditValue * 500

                txtCant200.EditValue = objFunciones.QuitarNuloN(row("numCant200"))
                txtImp200.EditValue = txtCant200.EditValue * 200

                txtCant100.EditValue = objFunciones.QuitarNuloN(row("numCant100"))
                txtImp100.EditValue = txtCant100.EditValue * 100

                txtCant50.EditValue = objFunciones.QuitarNuloN(row("numCant50"))
                txtImp50.EditValue = txtCant50.EditValue * 50

                txtCant20.EditValue = objFunciones.QuitarNuloN(row("numCant20"))
                txtImp20.EditValue = txtCant20.EditValue * 20

                txtCant10.EditValue = objFunciones.QuitarNuloN(row("numCant10"))
                txtImp10.EditValue = txtCant10.EditValue * 10

                txtCant5.EditValue = objFunciones.QuitarNuloN(row("numCant5"))
                txtImp5.EditValue = txtCant5.EditValue * 5

                txtCant2.EditValue = objFunciones.QuitarNuloN(row("numCant2"))
                txtImp2.EditValue = txtCant2.EditValue * 2

                txtCant1.EditValue = objFunciones.QuitarNuloN(row("numCant1"))
                txtImp1.EditValue = txtCant1.EditValue * 1

                ' Coins use fractional multipliers, so 7 coins of 0.50 show 3.5.
                txtCant050.EditValue = objFunciones.QuitarNuloN(row("numCant050"))
                txtImp050.EditValue = txtCant050.EditValue * 0.5

                txtCant020.EditValue = objFunciones.QuitarNuloN(row("numCant020"))
                txtImp020.EditValue = txtCant020.EditValue * 0.2

                txtCant010.EditValue = objFunciones.QuitarNuloN(row("numCant010"))
                txtImp010.EditValue = txtCant010.EditValue * 0.1

                txtCant005.EditValue = objFunciones.QuitarNuloN(row("numCant005"))
                txtImp005.EditValue = txtCant005.EditValue * 0.05

                txtCant002.EditValue = objFunciones.QuitarNuloN(row("numCant002"))
                txtImp002.EditValue = txtCant002.EditValue * 0.02

                txtCant001.EditValue = objFunciones.QuitarNuloN(row("numCant001"))
                txtImp001.EditValue = txtCant001.EditValue * 0.01

                txtSaldoInicial.EditValue = objFunciones.QuitarNuloN(drCaja("numImporteInicial"))
                ' The id is read back from the row, replacing the text composed above with the
                ' stored value.
                txtIdCaja.EditValue = objFunciones.QuitarNuloN(drCaja("numIdCaja"))

                ' Runs only after every quantity, amount and the starting balance are filled in,
                ' so it sees the loaded values.
                TotalizarArqueo()
            End If
        Else
            ' No row exists yet, so both totals are zeroed before the record is created.
            txtImporteTotalCaja.EditValue = 0.0
            txtSaldoInicial.EditValue = 0.0
            Dim sCampos As String = "numIdCaja"
            Dim sValores As String = nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")
            txtIdCaja.EditValue = nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")
            sCampos &= ",numCdCaja"
            sValores &= "," & nNumeroCaja
            sCampos &= ",fecFechaApertura"
            ' The opening date is written as quoted dd/MM/yyyy text, unlike the yyyyMMdd form used
            ' inside the id. Only the id, box number and opening date are sent in this first
            ' insert.
            sValores &= ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sSql = "INSERT INTO CajaNEW (" & sCampos & ") VALUES (" & sValores & ")"

            objFunciones.ExecuteSql(sSql)
        End If

    End Sub

    ''' <summary>
    ''' Needs nNumeroCaja set and reads txtIdCaja as CrearCaja left it. It fills the collected (C),
    ''' paid (P) and balance (T) boxes for cash, card, cheque and promissory note.
    ''' </summary>
    Private Sub CalcularTotales()

        If nNumeroCaja = 0 Then
            objMsgBoxVoz.Show("Para Cerrar una Caja antes debe abrirla", False, False, False, "", "")
            slueCajas.Focus()
            Exit Sub
        End If

        ' A SUM without GROUP BY returns one row even when no movement matches, with NULL sums.
        ' QuitarNuloN is applied to them before they are added.
        Dim sSql As String = "SELECT SUM(numEfectivo) AS EFE, SUM(numPagare) AS PAG, SUM(numTalon) AS TAL, SUM(numTarjeta) AS TAR " &
            "FROM CajaMovi WHERE strCdCaja=" & nNumeroCaja & " AND numIdCaja=" & txtIdCaja.EditValue & " AND bolCobro=1"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim dr As DataRow
        ' If no row came back, the collected boxes keep their previous values, and the
        ' subtractions below use those.
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            txtEfeC.EditValue = objFunciones.QuitarNuloN(dr("EFE"))
            txtTarC.EditValue = objFunciones.QuitarNuloN(dr("TAR"))
            txtTalC.EditValue = objFunciones.QuitarNuloN(dr("TAL"))
            txtPagC.EditValue = objFunciones.QuitarNuloN(dr("PAG"))
            txtTotalC.EditValue = txtEfeC.EditValue + txtTarC.EditValue + txtTalC.EditValue + txtPagC.EditValue
            txtTotCobros.EditValue = txtTotalC.EditValue
        End If

        ' Same query as for collections, but over movements flagged bolPago=1.
        sSql = "SELECT SUM(numEfectivo) AS EFE, SUM(numPagare) AS PAG, SUM(numTalon) AS TAL, SUM(numTarjeta) AS TAR " &
            "FROM CajaMovi WHERE strCdCaja=" & nNumeroCaja & " AND numIdCaja=" & txtIdCaja.EditValue & " AND bolPago=1"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            txtEfeP.EditValue = objFunciones.QuitarNuloN(dr("EFE"))
            txtTarP.EditValue = objFunciones.QuitarNuloN(dr("TAR"))
            txtTalP.EditValue = objFunciones.QuitarNuloN(dr("TAL"))
            txtPagP.EditValue = objFunciones.QuitarNuloN(dr("PAG"))
            txtTotalP.EditValue = txtEfeP.EditValue + txtTarP.EditValue + txtTalP.EditValue + txtPagP.EditValue
            txtTotPagos.EditValue = txtTotalP.EditValue
        End If
        ' Each type's balance is collected minus paid, for example 300 collected and 120 paid in
        ' cash leave 180.
        txtEfeT.EditValue = txtEfeC.EditValue - txtEfeP.EditValue
        txtTarT.EditValue = txtTarC.EditValue - txtTarP.EditValue
        txtTalT.EditValue = txtTalC.EditValue - txtTalP.EditValue
        txtPagT.EditValue = txtPagC.EditValue - txtPagP.EditValue
        txtSaldo.EditValue = txtTotalC.EditValue - txtTotalP.EditValue
        ' The box total adds the starting balance to the net movement, so a 180 net balance with
        ' 50 to start gives 230.
        txtImporteTotalCaja.EditValue = txtSaldo.EditValue + txtSaldoInicial.EditValue
    End Sub

    ''' <summary>
    ''' Saves whatever the boxes hold at this moment and does not recompute anything, so the totals
    ''' and arqueo must already be up to date.
    ''' </summary>
    Private Sub GrabarCierre()
        ' Column names and values are built as two parallel lists. Each column added to sCampos
        ' must be followed by its value in sValores in the same order, or the INSERT pairs them
        ' wrongly.
        Dim sCampos As String = "numIdCaja"
        Dim sValores As String = txtIdCaja.Text
        sCampos &= ",numCdCaja"
        sValores &= "," & nNumeroCaja
        sCampos &= ",fecFechaApertura"
        sValores &= ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos &= ",fecFechaCierre"
        ' Opening and closing dates both come from dtFecha, so a saved closing always carries the
        ' same day as its opening.
        sValores &= ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos &= ",numEfecC"
        ' Every amount and quantity goes through PuntosXComas with False before it is placed in
        ' the statement.
        sValores &= "," & objFunciones.PuntosXComas(txtEfeC.EditValue, False)
        sCampos &= ",numEfecP"
        sValores &= "," & objFunciones.PuntosXComas(txtEfeP.EditValue, False)
        sCampos &= ",numEfecS"
        sValores &= "," & objFunciones.PuntosXComas(txtEfeT.EditValue, False)
        sCampos &= ",numTarjC"
        sValores &= "," & objFunciones.PuntosXComas(txtTarC.EditValue, False)
        sCampos &= ",numTarjP"
        sValores &= "," & objFunciones.PuntosXComas(txtTarP.EditValue, False)
        sCampos &= ",numTarjS"
        sValores &= "," & objFunciones.PuntosXComas(txtTarT.EditValue, False)
        sCampos &= ",numTalC"
        sValores &= "," & objFunciones.PuntosXComas(txtTalC.EditValue, False)
        sCampos &= ",numTalP"
        sValores &= "," & objFunciones.PuntosXComas(txtTalP.EditValue, False)
        sCampos &= ",numTalS"
        sValores &= "," & objFunciones.PuntosXComas(txtTalT.EditValue, False)
        sCampos &= ",numPagC"
        sValores &= "," & objFunciones.PuntosXComas(txtPagC.EditValue, False)
        sCampos &= ",numPagP"
        sValores &= "," & objFunciones.PuntosXComas(txtPagP.EditValue, False)
        sCampos &= ",numPagS"
        sValores &= "," & objFunciones.PuntosXComas(txtPagT.EditValue, False)
        sCampos &= ",numTotC"
        sValores &= "," & objFunciones.PuntosXComas(txtTotalC.EditValue, False)
        sCampos &= ",numTotP"
        sValores &= "," & objFunciones.PuntosXComas(txtTotalP.EditValue, False)
        sCampos &= ",numTotS"
        sValores &= "," & objFunciones.PuntosXComas(txtSaldo.EditValue, False)
        sCampos &= ",bolBloqueada"
        Dim nBloqueo As Byte
        ' The checkbox state is stored as 0 or 1 in bolBloqueada. Once 1 is saved, a later
        ' CrearCaja for this id shows the locked message instead of loading the count.
        If chkBloquear.EditValue = False Then
            nBloqueo = 0
        Else
            nBloqueo = 1
        End If
        sValores &= "," & nBloqueo
        sCampos &= ",numImporteInicial"
        sValores &= "," & objFunciones.PuntosXComas(txtSaldoInicial.EditValue, False)
        sCampos &= ",numCant500"
        sValores &= "," & objFunciones.PuntosXComas(txtCant500.EditValue, False)
        sCampos &= ",numCant200"
        sValores &= "," & objFunciones.PuntosXComas(txtCant200.EditValue, False)
        sCampos &= ",numCant100"
        sValores &= "," & objFunciones.PuntosXComas(txtCant100.EditValue, False)
        sCampos &= ",numCant50"
        sValores &= "," & objFunciones.PuntosXComas(txtCant50.EditValue, False)
        sCampos &= ",numCant20"
        sValores &= "," & objFunciones.PuntosXComas(txtCant20.EditValue, False)
        sCampos &= ",numCant10"
        sValores &= "," & objFunciones.PuntosXComas(txtCant10.EditValue, False)
        sCampos &= ",numCant5"
        sValores &= "," & objFunciones.PuntosXComas(txtCant5.EditValue, False)
        sCampos &= ",numCant2"
        sValores &= "," & objFunciones.PuntosXComas(txtCant2.EditValue, False)
        sCampos &= ",numCant1"
        sValores &= "," & objFunciones.PuntosXComas(txtCant1.EditValue, False)
        sCampos &= ",numCant050"
        sValores &= "," & objFunciones.PuntosXComas(txtCant050.EditValue, False)
        sCampos &= ",numCant020"
        sValores &= "," & objFunciones.PuntosXComas(txtCant020.EditValue, False)
        sCampos &= ",numCant010"
        sValores &= "," & objFunciones.PuntosXComas(txtCant010.EditValue, False)
        sCampos &= ",numCant005"
        sValores &= "," & objFunciones.PuntosXComas(txtCant005.EditValue, False)
        sCampos &= ",numCant002"
        sValores &= "," & objFunciones.PuntosXComas(txtCant002.EditValue, False)
        sCampos &= ",numCant001"
        sValores &= "," & objFunciones.PuntosXComas(txtCant001.EditValue, False)
        sCampos &= ",numTotalArqueo"
        sValores &= "," & objFunciones.PuntosXComas(txtTotalArqueo.EditValue, False)

        ' The delete matches numIdCaja only and runs before the insert. This replaces any row with
        ' that id, including the bare one CrearCaja inserted, so the full closing ends up as the
        ' single row for the id.
        Dim sSql As String = "DELETE FROM CajaNEW WHERE numIdCaja=" & txtIdCaja.Text
        objFunciones.ExecuteSql(sSql)
        sSql = "INSERT INTO CajaNEW (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

    End Sub

End Class
