' Loads, navigates and invoices a document of the frmSAT form that is tied to an OrdenReparacion
' row. CargarDocumento looks up the key in sItemBuscarKeyDown, copies the record onto the
' controls, puts the toolbar in query mode and refreshes the attachment, conversation and incident
' counters through NotificacionesBarra. The previous and next buttons move the document number
' through MoverRegistrosBotones and then call CargarDocumento. Invoicing runs in two steps.
' InsertarLineaDetalle sets nCdCliente and writes a ConFacClientes line whose invoice number is
' the user number. CrearCabeceraFactura then reads that client, inserts the FacClientes header
' under a new counter-based number, and moves those lines and the order to that number. So the
' line must be inserted before the header is created.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Funciones.clsFunciones

Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Repeats one pattern for Docu_Fotos, Documentos_Seg and Inciden: it counts the rows that
    ''' match the current document number. If there are any, the matching toolbar element turns red
    ''' with white text and its caption shows the count; two Docu_Fotos rows give "Adjuntos (2)".
    ''' The count is the number of rows returned, because each query selects a column rather than
    ''' COUNT(*). With no rows, the colours are reset and the caption loses its count.
    ''' </summary>
    Private Sub NotificacionesBarra()

        Dim dt As DataTable

        ' Quotes in the document number are doubled, so a ' typed in the text box cannot end the
        ' SQL literal early.
        lSql = "SELECT strNumDoc FROM Docu_Fotos " & _
               " WHERE strTipoDoc='" & sTipoDoc & "' " & _
               "AND strNumDoc='" & Replace(txtNumeroDoc.text, "'", "''") & "' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.rows.count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & dt.rows.count & ")"
        Else
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' The two palette checks are separate Ifs. When neither Calmness nor Sharpness is
            ' active, the Color.Empty values set just above remain and the skin decides the look.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If


        ' Conversations match on strNumDocumento, while attachments above match on strNumDoc. Both
        ' also filter on sTipoDoc.
        lSql = "SELECT numId FROM Documentos_Seg" & _
               " WHERE strNumDocumento='" & Replace(txtNumeroDoc.text, "'", "''") & "' AND strTipoDoc='" & sTipoDoc & "' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.rows.count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & dt.rows.count & ")"
        Else
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        ' Incidents are matched with the fixed type ORDENREPARACION in strTipoDocumento rather
        ' than with sTipoDoc.
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc.text, "'", "''") & "' AND strTipoDocumento='ORDENREPARACION' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.rows.count > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & dt.rows.count & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If


    End Sub
    ''' <summary>
    ''' The record is loaded only when a search key is set and the toolbar is in CONSULTAS mode. In
    ''' any other mode nothing is shown or cleared. sItemBuscarKeyDown is cleared at the end in
    ''' every case, so each key is used for one load. With an empty key the screen is cleared, the
    ''' bar is set to CANCELAR, the series is reset to A and the year to the current year.
    ''' </summary>
    Public Sub CargarDocumento()

        If sItemBuscarKeyDown <> "" Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                ' Looks up sItemBuscarKeyDown in column sNombreCampoDoc of sTabla. A Nothing
                ' dsDatos in the result means no such document.
                obRegistros = objFunciones.ConsultarRegistroNew(sTabla, sNombreCampoDoc, sItemBuscarKeyDown, 1)
                If Not obRegistros.dsDatos Is Nothing Then

                    ' iPos is the index of the found row in its table, and CargarDatosNew uses it
                    ' to copy that row onto the form's controls.
                    iPos = obRegistros.dsDatos.Tables(sTabla).Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, sTabla, obRegistros.dsDatos, iPos)
                    ' Rebuilds the EAN list for the loaded reference and the selected warehouse.
                    objSlueGrid.CargarEanReferencia(slueEanView, slueEan, slueRef.text, "", slueAlmacen.EditValue)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    CtlBarraMto.aceUtilidades.Visible = False
                    nbModoBarra.appearancedisabled.BackColor = Color.LimeGreen
                    ' The series is the first character of the document number; a number starting
                    ' with B selects series B.
                    slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.text, 1)
                    NotificacionesBarra()
                    slueEan.Enabled = False
                    slueRef.Enabled = False
                    txtNumSerie.Enabled = False
                    ' An order with supplier code 0 gets the supplier of its article reference
                    ' through Vinculo. That code is shown in the supplier lookup and written back
                    ' to OrdenReparacion, so later loads find it already set.
                    If txtCdPro.EditValue = 0 Then
                        txtCdPro.EditValue = objFunciones.Vinculo("Articulos", "numCdProveedor", "strReferencia", slueRef.Text, 1, 0, "")
                        slueProveedor.EditValue = txtCdPro.EditValue
                        lSql = "UPDATE OrdenReparacion SET numCdProveedor=" & txtCdPro.EditValue & ", strNombrePro='" & Replace(slueProveedor.Text, "'", "''") & "'" & _
                                                        " WHERE strNumOrden='" & Replace(txtNumeroDoc.text, "'", "''") & "'"
                        objFunciones.ExecuteSql(lSql)
                    End If

                    cboEstado.Enabled = False


                    ' The article picture comes from ArticulosImagen, keyed by the reference shown
                    ' in slueRef.
                    picFoto.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", slueRef.Text, 1, 4, "")
                    CtlBarraMto.aceImprimir.Visible = True

                    CargaReparacionesRef()
                    ' Images are loaded only while page 0 of NavigationUtilidades is selected.
                    If NavigationUtilidades.SelectedPageIndex = 0 Then
                        CargarImagenes()
                    End If

                Else
                    ' The document was not found: a message is shown, the screen is cleared, and
                    ' the series and year defaults are restored.
                    objMsgBoxVoz.Show("El Documento no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    slueSerie.editvalue = "A"
                    txtAño.editvalue = Year(Now)
                End If
            End If


        Else
            If sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Documento no Existe", False, False, False, "", "")
            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            slueSerie.editvalue = "A"
            txtAño.editvalue = Year(Now)
        End If
        sItemBuscarKeyDown = ""


    End Sub

    ''' <summary>
    ''' Does nothing until a document number is present, because attachments are filed under
    ''' sTipoDoc and that number.
    ''' </summary>
    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        If txtNumeroDoc.Text = "" Then Exit Sub

        objSuite.AdjuntarFicheros(sTipoDoc, txtNumeroDoc.Text, True)


    End Sub

    ''' <summary>
    ''' Updates stock in a per-warehouse table named Almacen followed by the warehouse code; code 3
    ''' gives Almacen3. An outgoing movement adds nCanti to numAlquiladasVen and an incoming one
    ''' adds it to numAlquiladasCom. numStock is then recomputed as Com minus Ven. Example: with Com
    ''' 10 and Ven 4, an outgoing 2 makes Ven 6 and stock 4.
    ''' </summary>
    Private Sub ActualizaAlmacen(ByVal numCdAlma As Integer, ByVal nCanti As Single, ByVal sRef As String, ByVal bSalida As Boolean)
        If bSalida = True Then
            ' The amount sits in parentheses, so a negative nCanti becomes "+(-2)", which is still
            ' valid SQL and reverses an earlier movement.
            lSql = "UPDATE Almacen" & numCdAlma & " SET numAlquiladasVen=numAlquiladasVen+" & "(" & objFunciones.PuntosXComas(nCanti, False) & ") WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"
            objFunciones.ExecuteSql(lSql)


        Else
            lSql = "UPDATE Almacen" & numCdAlma & " SET numAlquiladasCom=numAlquiladasCom+" & "(" & objFunciones.PuntosXComas(nCanti, False) & ") WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"
            objFunciones.ExecuteSql(lSql)
        End If
        ' Stock is recomputed from both totals instead of being adjusted, so it always equals Com
        ' minus Ven after either branch.
        lSql = "UPDATE Almacen" & numCdAlma & " SET numStock=numAlquiladasCom-numAlquiladasVen WHERE IdArticulo='" & Replace(sRef, "'", "''") & "'"
        objFunciones.ExecuteSql(lSql)

    End Sub

    ''' <summary>
    ''' Reads the reference of the focused row and fills the description from Articulos. If the
    ''' reference is not in Articulos, nothing on the form changes. Without EAN handling, the
    ''' reference's repairs are loaded at once. With EAN handling, the EAN popup opens so the user
    ''' can choose a code first.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueRef.QueryCloseUp

        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow


        sSql = "SELECT strDescripcion FROM Articulos WHERE strReferencia='" & Replace(CStr(slueRefView.GetFocusedRowCellValue("strReferencia")), "'", "''") & "'"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            txtDescripcion.text = objFunciones.QuitarNulo(dr.Item("strDescripcion"))

            If objConfiguracion.struConfiGeneral.UtilEan = False Then CargaReparacionesRef()

            objSlueGrid.CargarEanReferencia(slueEanView, slueEan, slueRefView.GetFocusedRowCellValue("strReferencia"), "", slueAlmacen.EditValue)
            picFoto.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", slueRefView.GetFocusedRowCellValue("strReferencia"), 1, 4, "")
            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                slueEan.ShowPopup()

            End If


        End If


    End Sub

    ''' <summary>
    ''' A new warehouse changes which EAN rows apply, so the list is rebuilt for the current
    ''' reference and the serial number text is cleared before the EAN popup reopens.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed

        objSlueGrid.CargarEanReferencia(slueEanView, slueEan, slueRefView.GetFocusedRowCellValue("strReferencia"), "", slueAlmacen.EditValue)
        txtNumSerie.text = ""
        slueEan.ShowPopup()

    End Sub

    ''' <summary>
    ''' DESC order with "&lt;" finds the nearest lower document number. The record is reloaded only
    ''' when MoverRegistrosBotones reports a move.
    ''' </summary>
    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        Dim b As Boolean
        b = objFunciones.MoverRegistrosBotones(sTabla, sNombreCampoDoc, "DESC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If b = True Then
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' ASC order with "&gt;" finds the nearest higher document number. As with the previous button,
    ''' the record is reloaded only on a reported move.
    ''' </summary>
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        Dim b As Boolean
        b = objFunciones.MoverRegistrosBotones(sTabla, sNombreCampoDoc, "ASC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If b = True Then
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Acts only in CONSULTAS mode. It loads pending orders with an empty filter, shows main page
    ''' 0, switches the bar to CANCELAR, hides the search element and moves focus to the search box.
    ''' The caption is kept at CONSULTAS.
    ''' </summary>
    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            CargarOrdenesPendientes("")
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            CtlBarraMto.aceBuscar.Visible = False
            nbModoBarra.Caption = "CONSULTAS"
            CtlBusquedas1.scBuscar.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Copies numCdCliente of the picked row into txtCodigo as text.
    ''' </summary>
    Private Sub slueNombre_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueNombre.QueryCloseUp
        txtCodigo.Text = slueViewNombre.GetFocusedRowCellValue("numCdCliente")
    End Sub

    ''' <summary>
    ''' Copies numCdProveedor of the picked row into txtCdPro as text.
    ''' </summary>
    Private Sub slueProveedor_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueProveedor.QueryCloseUp
        txtCdPro.Text = slueViewProveedor.GetFocusedRowCellValue("numCdProveedor")
    End Sub

    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Inserts one ConFacClientes line with quantity 1, discount 0, and the repair amount as price,
    ''' amount and total. strNumFactura temporarily holds objFunciones.UsuarioNum, which
    ''' CrearCabeceraFactura later replaces with the real invoice number. This method also sets
    ''' nCdCliente, which the header step reads.
    ''' </summary>
    Private Sub InsertarLineaDetalle()

        Dim drv As DataRowView
        Dim dr As DataRow
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nId As Long
        Dim nPorIva As Single
        Dim nPorcreIva As Single
        Dim nIva As Single
        Dim nRe As Single
        Dim lTipoIva As Integer
        Dim sRegimenIva As String

        '....RECUPERAR EL CLIENTE

        drv = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
        ' With no matching client row, nCdCliente stays 0, and the VAT lookups below run with
        ' client code 0.
        If drv Is Nothing Then
            nCdCliente = 0
        Else
            dr = drv.Row
            ' The client code is read from the first column of the lookup's row.
            nCdCliente = dr.ItemArray(0)
        End If


        '....INSERTA LA LINEA EN DETALLE DE LA FACTURA

        nId = objFunciones.Contador("ContadorLineasDocs", "A")
        '...Cabecera
        sCampos = "nIdConFacCliente"
        ' The line id is the next value of the ContadorLineasDocs counter, and the same value is
        ' reused as nNumLineaDocumento.
        sValores = nId

        sCampos = sCampos & ", strNumFactura"
        sValores = sValores & ",'" & objFunciones.UsuarioNum & "'" 'El usuario hace de Num Factura Cuando NO HAY IMPRESION

        sCampos = sCampos & ",nNumLineaDocumento"
        sValores = sValores & "," & nId  'TEMPORAL FACTURA SERA EL ID

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & Replace(slueRef.Text, "'", "''") & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memDiagnostico.Text) & "'"

        sCampos = sCampos & ",numCdAlmacen"
        sValores = sValores & "," & slueAlmacen.EditValue

        sCampos = sCampos & ",numCantidad"
        sValores = sValores & "," & 1

        'SIEMPRE descuento a 0 
        sCampos = sCampos & ",numDto"
        sValores = sValores & "," & 0

        sCampos = sCampos & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

        sCampos = sCampos & ",numPrecio"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

        sCampos = sCampos & ",numTotal"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

        '...Gestionar IVAS
        lTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, 0, 1, "")
        ' The client's numTipoIva selects a TiposIva row, which gives numTpcIva here and numTpcRe
        ' below.
        nPorIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", lTipoIva, 0, 0, "")

        sCampos = sCampos & ",numTipoIVA"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPorIva, False)

        nPorcreIva = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", lTipoIva, 0, 0, "")

        sCampos = sCampos & ",numTipoRE"
        sValores = sValores & "," & objFunciones.PuntosXComas(nPorcreIva, False)

        sRegimenIva = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, 0, 1, "")

        ' The client's strRegiIva decides which taxes apply. General charges only IVA, Regimen
        ' adds RE, and Exento charges neither. Any other value leaves nIva and nRe at their
        ' initial 0.
        Select Case sRegimenIva
            Case "General"

                nIva = objFunciones.CalcuPorcentaje(nPorIva, txtImporteRepa.EditValue)
                nRe = 0

            Case "Regimen"

                nIva = objFunciones.CalcuPorcentaje(nPorIva, txtImporteRepa.EditValue)
                nRe = objFunciones.CalcuPorcentaje(nPorcreIva, txtImporteRepa.EditValue)

            Case "Exento"
                nIva = 0
                nRe = 0
        End Select

        sCampos = sCampos & ",numIva"
        sValores = sValores & "," & objFunciones.PuntosXComas(nIva, False)

        sCampos = sCampos & ",numRe"
        sValores = sValores & "," & objFunciones.PuntosXComas(nRe, False)

        sSql = "INSERT INTO ConFacClientes (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Shows a message and stops if nCdCliente matches no client. In that case no header is written
    ''' and the placeholder lines keep the user number.
    ''' </summary>
    Private Sub CrearCabeceraFactura()

        Dim dr As DataRow
        Dim dt As DataTable
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String


        sSql = "SELECT * FROM Clientes WHERE numCdCliente=" & nCdCliente
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count = 0 Then
            objMsgBoxVoz.Show("El Cliente no Existe", False, False, False, "", "")
            Exit Sub
        End If
        dr = dt.Rows(0)


        Dim sAño As String

        sAño = Year(Now)

        ' The counter name joins FACTURAVENTAS with the current year, and the series is also
        ' passed in, so each series and year has its own count. ComponerNumeroDoc then builds the
        ' full number from series, year and counter value.
        sNFactura = objFunciones.Contador("FACTURAVENTAS" & Year(Now), slueSerieFac.Text)


        sNFactura = objFunciones.ComponerNumeroDoc(slueSerieFac.text, Year(Now), sNFactura)


        '...Inserta Cabecera
        sCampos = "strNumFactura"
        sValores = "'" & objFunciones.QuitarNulo(sNFactura) & "'"

        sCampos = sCampos & ",fecFecha"
        ' The date is written as dd/MM/yyyy text rather than as a parameter.
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & Replace(slueSerieFac.Text, "'", "''") & "'"

        sCampos = sCampos & ",strObserva"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(memDiagnostico.Text) & "'"

        sCampos = sCampos & ",numCdCliente"
        sValores = sValores & "," & nCdCliente

        sCampos = sCampos & ",numCdRepresentante"
        sValores = sValores & "," & objFunciones.QuitarNuloN(dr.Item("numCdRepresentante"))

        sCampos = sCampos & ",numCdDivisa"
        sValores = sValores & "," & objFunciones.QuitarNuloN(dr.Item("numCdDivisa"))

        sCampos = sCampos & ",numCdFormaPago"
        sValores = sValores & "," & objFunciones.QuitarNuloN(dr.Item("numCdFormaPago"))

        sCampos = sCampos & ",numCdTransportista"
        sValores = sValores & "," & objFunciones.QuitarNuloN(dr.Item("numCdTransportista"))

        sCampos = sCampos & ",numTotalImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

        sCampos = sCampos & ",strRegiIva"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(dr.Item("strRegiIva")) & "'"

        sCampos = sCampos & ",numTipoIva"
        sValores = sValores & "," & objFunciones.PuntosXComas(dr.Item("numTipoIva"), False)

        sCampos = sCampos & ",strNomCliente"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueNombre.EditValue), "'", "''") & "'"

        sCampos = sCampos & ",numTarifa"
        sValores = sValores & "," & objFunciones.PuntosXComas(dr.Item("numTarifa"), False)

        sCampos = sCampos & ",bolMonoIva"
        ' CLng turns the Boolean into a number, so True is written as -1 and False as 0.
        sValores = sValores & "," & CLng(dr.Item("bolMonoIva"))


        sCampos = sCampos & ",strNifCif"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(dr.Item("strNif")) & "'"

        sCampos = sCampos & ",numIdDomEnvio"
        sValores = sValores & "," & objFunciones.QuitarNuloN(dr.Item("numCdDomiEnvio"))

        sCampos = sCampos & ",strIdOperario"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"

        sCampos = sCampos & ",strUsuario"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"

        sCampos = sCampos & ",numCdCtaBancaria"
        sValores = sValores & "," & objFunciones.QuitarNuloN(dr.Item("numCdCtaBancaria"))

        '....NOVEDAD 04/2018
        sCampos = sCampos & ",strNumOrden"
        sValores = sValores & ",'" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

        sSql = "INSERT INTO FacClientes (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql)

        ' Moves every line still tagged with this user's number onto the new invoice. Any such
        ' line this user inserted earlier and never invoiced is included too.
        sSql = "UPDATE ConFacClientes SET strNumFactura='" & sNFactura & "'" & _
               " WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
        objFunciones.ExecuteSql(sSql)

        txtNumFactura.Text = sNFactura

        ' Records the new invoice number on the order row whose strNumOrden is the current
        ' document number.
        sSql = "UPDATE OrdenReparacion SET strNumFactura='" & sNFactura & "'" & _
              " WHERE strNumOrden='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

    End Sub


End Class
