' Saves a customer service order typed into the form, loads stored orders back into it and keeps
' the bar buttons in step with the order's related rows. Validar checks the required fields and
' then either logs and updates the row (EDITAR) or draws a number, checks it is free and inserts
' the row (ALTAS). Either way it moves incidents stored under the user number to the document
' number, switches the form to CONSULTAS, reloads obRegistros, releases the lock and locks the
' controls. CargarDocumento loads the order named by the shared key sItemBuscarKeyDown and empties
' that key when it finishes, and the previous/next buttons call it after a move.
' NotificacionesBarra counts attachments, conversations and incidents to colour three bar buttons,
' and InsertarLineaDetalle writes two invoice concept lines.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel

Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Validar()
        Dim obrRegistro As Funciones.struDatos
        Dim sMensaje As String

        ' An empty state is set to Pendiente before any check runs, so it stays filled even when a
        ' later check stops the save.
        If cboEstado.Text = "" Then cboEstado.Text = "Pendiente"

        ' The serial number and the article are checked first. A missing one shows a spoken
        ' message, moves focus to that field and leaves without saving.
        If txtNumSerie.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Número de Serie", False)
            txtNumSerie.Focus()
            Exit Sub
        End If

        If txtArticulo.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Artículo", False)
            txtArticulo.Focus()
            Exit Sub
        End If

        'Revisamos los controles obligados a rellenar
        Call ComprobarControlesObligados(False)

        'Valores Defecto
        Call AsignarValoresDefecto()

        'Validamos el Formulario
        If objFunciones.ControlForm(DxValidationProvider1) Then Exit Sub

        ' The bar mode picks update or insert. There is no Case Else, so any other mode skips both
        ' branches but still runs every step after End Select.
        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"

                'Captura la fila para Modificar
                iPos = obRegistros.dsDatos.Tables("SAT_Clientes").Rows.IndexOf(obRegistros.drFila)

                'Registramos el Movimiento del Control
                objControlcambios.ControlCambios(Me, "Editar", "SAT_Clientes", obRegistros.dsDatos, iPos, objFunciones.Usuario, "ORDENSATCLIENTES", txtNumeroDoc, True)

                'Modificar Registro
                objFunciones.Modificar_Registro(Me, "SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text, "'")

            ' In ALTAS the order is stamped with the current user, and iPos is reset to 0.
            Case "ALTAS"

                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0

                'Creamos el Número de la Orden de Trabajo
                If CInt(txtNumero.EditValue) = 0 Then

                    ' A number of 0 means none was typed, so one is drawn from the counter keyed
                    ' by "SATCLIENTES" joined to the year, for the chosen series. If the counter
                    ' also returns 0, the save stops with nothing written.
                    txtNumero.EditValue = objFunciones.Contador("SATCLIENTES" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then Exit Sub

                End If

                ' The document number is built from series, year and number. It is the key
                ' strNumOrdenCli used by every later lookup, lock and incident.
                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                'Buscamos antes de guardar el num Documento, si ya existe grabamos
                obrRegistro = objFunciones.ConsultarRegistroNew("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text)
                ' A Nothing dsDatos means no order has this number yet, so the row can be created.
                ' Otherwise the number field is re-enabled so the user can type a different one.
                If obrRegistro.dsDatos Is Nothing Then

                    ' The ALTA incident records the number and date and is written before the row
                    ' itself is created.
                    sMensaje = "ALTA" & vbCrLf & "SAT Clientes Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue)

                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ORDENSATCLIENTES", txtNumeroDoc.Text, sMensaje)

                    objFunciones.Crear_Registro(Me, "SAT_Clientes")

                Else

                    objMsgBoxVoz.Show("El Número para Crear este Documento ya existe, Introduzca otro Número", False)
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    Exit Sub

                End If

        End Select

        ' An order saved with state Realizado goes through FinalizarOrden after the update or
        ' insert.
        If cboEstado.Text = "Realizado" Then
            Call FinalizarOrden()
        End If

        TabFactura.PageVisible = True
        TabMaterial.PageVisible = True

        'Cambiamos Incidencias
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")

        'Botones CRUD Principal
        CtlBarraMto.ControlModo("CONSULTAS")
        ' The caption and green colour mirror the CONSULTAS mode set on the bar just above.
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True

        'Activamos o Desactivamos Botones de la Botonera
        Call EnciendeBotones(False)

        'Activamos o Desactivamos Botones de la Barra
        Call EnciendeBotonesBarra(True)

        'Notificaciones en Barra
        NotificacionesBarra()

        'Llenamos el DS
        obRegistros = objFunciones.ConsultarRegistroNew("SAT_Clientes", "strNumOrdenCli", txtNumeroDoc.Text)

        'Llamada EliminaBloqueo
        objBloqueos.EliminaBloqueo("SAT_Clientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        'Limpiamos la coleccion
        modifiedCells.Clear()

        'Bloqueamos Controles
        Call objFunciones.BloquearDesbloquearTodo(Me, True)

        ' These controls are adjusted after BloquearDesbloquearTodo: the serial number and the
        ' state stay disabled while the order is only being viewed.
        txtNumSerie.Enabled = False
        CtlBarraMto.aceImprimir.Visible = True
        cmdNuevoCliente.Visible = False
        cboEstado.Enabled = False
    End Sub

    ''' <summary>
    ''' True disables, and False enables, the four fields that make up the document number: series,
    ''' year, full number and number.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)

        If bBloquear = True Then

            slueSerie.Enabled = False
            txtAño.Enabled = False
            txtNumeroDoc.Enabled = False
            txtNumero.Enabled = False

        Else

            slueSerie.Enabled = True
            txtAño.Enabled = True
            txtNumeroDoc.Enabled = True
            txtNumero.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' The move runs in descending strNumOrdenCli order with "&lt;" against the current number, and
    ''' the quote character wraps the text key. The form is reloaded only when the move reports
    ''' True.
    ''' </summary>
    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        Dim bMueve As Boolean

        'Movemos Registros
        bMueve = objFunciones.MoverRegistrosBotones("SAT_Clientes", "strNumOrdenCli", "DESC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If bMueve = True Then Call CargarDocumento()

    End Sub

    ''' <summary>
    ''' The move mirrors the previous button, using ascending order and "&gt;" to reach the next
    ''' number.
    ''' </summary>
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        Dim bMueve As Boolean

        'Movemos Registros
        bMueve = objFunciones.MoverRegistrosBotones("SAT_Clientes", "strNumOrdenCli", "ASC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If bMueve = True Then Call CargarDocumento()

    End Sub

    ''' <summary>
    ''' The bar is refreshed after the incidents dialog, so its count reflects anything added or
    ''' removed there.
    ''' </summary>
    Private Sub Incidencias()

        'Mostramos Incidencias
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, "ORDENSATCLIENTES", "Incidencias de la Orden Número: " & txtNumeroDoc.Text, "", False)

        'Notificaciones en Barra
        NotificacionesBarra()

    End Sub

    Private Sub AsignarValoresDefecto()

        ' A year of 0 is replaced by the current year. Validar needs a year to build the counter
        ' key and the document number.
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)

    End Sub

    Private Sub NotificacionesBarra()

        'Adjuntos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='SAT Clientes' AND strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "
        ' Each of the three blocks gives its button a red back colour and a count when rows exist,
        ' for example "Adjuntos (2)" for two rows. With no rows, the colours are reset and the
        ' plain caption is shown.
        Dim dttFotos As DataTable = objFunciones.LlenarDataTable(lSql)
        If dttFotos.Rows.Count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & dttFotos.Rows.Count & ")"
        Else
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' The Calmness and Sharpness palettes get their own colours after the reset to
            ' Color.Empty. The same pattern repeats for conversations and incidents.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If

            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If

        'Conversaciones
        lSql = "SELECT numId FROM Documentos_Seg " &
            "WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' " &
            "AND strTipoDoc='SAT Clientes' "
        Dim dttCoversaciones As DataTable = objFunciones.LlenarDataTable(lSql)
        If dttCoversaciones.Rows.Count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & dttCoversaciones.Rows.Count & ")"
        Else
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If

            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        'Incidencias
        lSql = "SELECT  nNumDocumento FROM Inciden " &
            "WHERE nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' " &
            "AND strTipoDocumento='ORDENSATCLIENTES' "
        ' Incidents are matched by document number and the type ORDENSATCLIENTES, the same type
        ' Validar uses when it records the ALTA.
        Dim dttInciden As DataTable = objFunciones.LlenarDataTable(lSql)
        If dttInciden.Rows.Count > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & dttInciden.Rows.Count & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If

            CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If

    End Sub

    ''' <summary>
    ''' The order is loaded only when the shared key is set and the bar is in CONSULTAS. With an
    ''' empty key the screen is cleared and the bar cancelled. The key is emptied at the end in
    ''' every case.
    ''' </summary>
    Public Sub CargarDocumento()
        Dim s As String = ""

        If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then

            If CtlBarraMto.ModoBarra = "CONSULTAS" Then

                'Rellenamos el DS
                obRegistros = objFunciones.ConsultarRegistroNew("SAT_Clientes", "strNumOrdenCli", Funciones.clsFunciones.sItemBuscarKeyDown)

                If obRegistros.dsDatos IsNot Nothing Then

                    'Inicializamos posición DS
                    iPos = obRegistros.dsDatos.Tables("SAT_Clientes").Rows.IndexOf(obRegistros.drFila)

                    'Cargamos Datos Tablas Pestañas
                    objFunciones.CargarDatosNew(Me, "SAT_Clientes", obRegistros.dsDatos, iPos)

                    'Botones CRUD Principal
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    CtlBarraMto.aceUtilidades.Visible = False
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                    ' The series is the first character of the loaded document number, so a number
                    ' starting with B selects series B.
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)

                    'Notificaciones Barra
                    NotificacionesBarra()

                    txtNumSerie.Enabled = False

                    'Cargamos los Datos del Cliente
                    slueProveedor.EditValue = txtCdPro.EditValue
                    ' When the order holds a non-zero numeric supplier code, the code and the
                    ' supplier name now shown by slueProveedor are written back to the row.
                    If IsNumeric(txtCdPro.EditValue) AndAlso CInt(txtCdPro.EditValue) <> 0 Then
                        lSql = "UPDATE SAT_Clientes SET numCdProveedor=" & txtCdPro.EditValue & ", strNombrePro='" & Replace(slueProveedor.Text, "'", "''") & "' WHERE strNumOrdenCli='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                        objFunciones.ExecuteSql(lSql)
                    End If

                    cboEstado.Enabled = False
                    CtlBarraMto.aceImprimir.Visible = True

                    'Ponemos las reparaciones realizadas con el mismo número de serie
                    s = "SELECT * FROM SAT_Clientes WHERE strNumSerie='" & Replace(txtNumSerie.Text, "'", "''") & "' AND numCdCliente= " & txtCodigo.EditValue
                    ' Other repairs with the same serial number for the same customer code are
                    ' listed as references.
                    Call CargaReparacionesRef(s)

                    'Lista de Materiales Utilizados
                    Call MaterialUtilizado()

                    ' Images are loaded only while the utilities navigation shows its first page.
                    If NavigationUtilidades.SelectedPageIndex = 0 Then CargarImagenes()

                Else

                    'Mostramos Aviso
                    objMsgBoxVoz.Show("El Documento no Existe", False)
                    ' When the key finds no order, the screen is cleared and reset to series A and
                    ' the current year, ready for a new entry.
                    objFunciones.BorrarPantalla(Me)
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now)

                End If

            End If

        Else

            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                'Mostramos Aviso
                objMsgBoxVoz.Show("El Documento no Existe", False)
            End If

            objFunciones.BorrarPantalla(Me)
            CtlBarraMto.ControlModo("CANCELAR")
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)

        End If

        TabFactura.PageVisible = True
        TabMaterial.PageVisible = True

        ' Emptying the key means a later call loads nothing until the key is set again.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' Attachments are stored by document number, so nothing happens before the order has one.
        If txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("SAT Clientes", txtNumeroDoc.Text, True)
    End Sub

    ''' <summary>
    ''' F7 only works in CONSULTAS. It lists pending orders on the first page, cancels the bar,
    ''' hides its search button and puts focus in the search box.
    ''' </summary>
    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then

            CargarOrdenesPendientes("Pendiente")
            Me.NavigationMAIN.SelectedPageIndex = 0

            CtlBarraMto.ControlModo("CANCELAR")
            CtlBarraMto.aceBuscar.Visible = False

            'Actualizamos CRUD Principal
            nbModoBarra.Caption = "CONSULTAS"

            'Activamos Foco Búsquedas
            CtlBusquedas1.scBuscar.Focus()

        End If
    End Sub

    Private Sub slueNombre_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueNombre.QueryCloseUp
        ' Closing the customer lookup copies the focused row's code into txtCodigo, which
        ' CargarDocumento uses to find repairs.
        txtCodigo.Text = slueViewNombre.GetFocusedRowCellValue("numCdCliente")

    End Sub

    Private Sub slueProveedor_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueProveedor.QueryCloseUp

        ' The supplier code goes to txtCdPro, which CargarDocumento reads to set slueProveedor and
        ' write the supplier back to the row.
        txtCdPro.Text = slueViewProveedor.GetFocusedRowCellValue("numCdProveedor")

    End Sub

    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Inserts two ConFacClientes lines under the user number as the invoice key. The first line
    ''' holds the diagnosis, the repair amount and its taxes. The second holds the work text with
    ''' quantity 1 and discount 0 only.
    ''' </summary>
    Private Sub InsertarLineaDetalle()
        Dim ob As Object
        Dim sCampos As String
        Dim sValores As String
        Dim nId As Long
        Dim sSql As String
        Dim t As Integer
        Dim nIvaCalculado As Single
        Dim nReCalculado As Single

        'Buscamos Codigo de Cliente
        ob = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)

        If ob Is Nothing Then
            nCdCliente = 0
        Else
            Dim drv As DataRowView = CType(ob, DataRowView)
            ' The customer code is taken from the first column of the selected lookup row. With no
            ' selection it is 0, and the tax lookups below run with code 0.
            nCdCliente = drv.Row.ItemArray(0)
        End If

        ' Pass 1 builds the diagnosis line and pass 2 the work line. They differ in description
        ' and in the amount and tax fields added only on pass 1.
        For t = 1 To 2

            'Buscamos Identificador unico
            nId = objFunciones.Contador("ContadorLineasDocs")

            sCampos = "nIdConFacCliente"
            sValores = nId

            sCampos += ", strNumFactura"
            sValores += ",'" & objFunciones.UsuarioNum & "'"

            sCampos += ", strReferencia"
            sValores += ",'.'"

            sCampos += ",nNumLineaDocumento"
            sValores += "," & nId

            sCampos += ",strDescripcion"
            Select Case t
                Case 1
                    sValores += ",'" & Replace(memDiagnostico.Text, "'", "''") & "'"

                Case 2
                    sValores += ",'" & Replace(memTrabajo.Text, "'", "''") & "'"

            End Select

            sCampos += ",numCdAlmacen"
            sValores += ",1"

            sCampos += ",numCantidad"
            sValores += ",1"

            sCampos += ",numDto"
            sValores += ",0"

            If t = 1 Then

                sCampos += ",numImporte"
                ' Amount, price and total all take the repair amount, because the line has
                ' quantity 1 and discount 0.
                sValores += "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue)

                sCampos += ",numPrecio"
                sValores += "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue)

                sCampos += ",numTotal"
                sValores += "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue)

                ' The customer's tax type selects the TiposIva row that gives both the VAT and the
                ' surcharge percentages.
                Dim nTipoIva As Integer = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.numerico, Funciones.NumTipoDato.texto)
                Dim nPorceIva As Single = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nTipoIva, Funciones.NumTipoDato.numerico, Funciones.NumTipoDato.numerico)

                sCampos += ",numTipoIVA"
                sValores += "," & objFunciones.PuntosXComas(nPorceIva)

                Dim nPorceRe As Single = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nTipoIva, Funciones.NumTipoDato.numerico, Funciones.NumTipoDato.numerico)
                sCampos += ",numTipoRE"
                sValores += "," & objFunciones.PuntosXComas(nPorceRe)

                Dim sTipoRegimen As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, Funciones.NumTipoDato.numerico, Funciones.NumTipoDato.texto)
                ' General charges VAT only, Regimen charges VAT and surcharge, and Exento charges
                ' neither. Any other regime leaves both amounts at 0, because pass 1 is the only
                ' place they are set.
                Select Case sTipoRegimen
                    Case "General"

                        nIvaCalculado = objFunciones.CalcuPorcentaje(nPorceIva, txtImporteRepa.EditValue)
                        nReCalculado = 0

                    Case "Regimen"

                        nIvaCalculado = objFunciones.CalcuPorcentaje(nPorceIva, txtImporteRepa.EditValue)
                        nReCalculado = objFunciones.CalcuPorcentaje(nPorceRe, txtImporteRepa.EditValue)

                    Case "Exento"

                        nIvaCalculado = 0
                        nReCalculado = 0

                End Select

                sCampos += ",numIva"
                sValores += "," & objFunciones.PuntosXComas(nIvaCalculado)

                sCampos += ",numRe"
                sValores += "," & objFunciones.PuntosXComas(nReCalculado)

            End If

            'Montamos la Sql
            sSql = "INSERT INTO ConFacClientes (" & sCampos & ") VALUES (" & sValores & ")"
            ' Each line is executed as its own INSERT inside the loop, so a failure on pass 2
            ' leaves pass 1's line already written.
            objFunciones.ExecuteSql(sSql)

        Next

    End Sub


End Class
