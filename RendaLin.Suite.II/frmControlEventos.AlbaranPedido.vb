' Inserts rows into the delivery-note and order tables, building each INSERT as a column list and
' a value list that grow in step. InsertarLineaDetalleAlba adds one line to ConAlbClientes,
' reading price, VAT, accounting and rental-day data through Vinculo lookups and Articulos
' queries. CrearCabeceraPedido writes a PedClientes header from the current client and a
' placeholder ConPedClientes line. Unless it is called from the material-sending path, it then
' opens the EAN reading form and either confirms the order or rolls back the rows it created. It
' relies on form-level state: nCdCliente, nIdEvento and sNumPedido.
Imports System.Data.OleDb
Imports Funciones
Imports Auxiliares
Imports DevExpress.Tutorials
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds one line to the delivery note sNumAlbaran for reference sReferencia. The client comes
    ''' from the delivery note's header, and the rental start and end dates are read from that
    ''' header. bSinPrecio keeps every lookup but stores a price of 0. nIdConPedCliente and
    ''' sNumPedido link the line to its order line.
    ''' </summary>
    Sub InsertarLineaDetalleAlba(sNumAlbaran As String, sReferencia As String, sDescripcion As String, nCantidadLeida As Integer,
                              bSinPrecio As Boolean, sNumPedido As String, nIdConPedCliente As Long, nAlma As Integer)
        Dim nIdCampoMaximo As Long
        Dim sCampos As String
        Dim sValores As String
        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nPrecio As Single
        Dim nCdCliente As Long
        Dim nTarifa As Integer
        Dim nNumTpcIva As Single
        Dim nNumTpcRE As Single
        Dim sRegiIva As String
        Dim nNumTipoIva As Integer
        Dim bMonoIva As Boolean
        Dim sCta As String
        Dim sGrupo As String
        Dim sSubGrupo As String
        Dim nDias As Integer
        Dim fFechaInicio As Date
        Dim fFechaFin As Date
        Dim bDtoDistinto As Boolean

        'recogemos el id para el contador
        nIdCampoMaximo = objFunciones.Contador("ContadorLineasDocs", "A")

        ' sCampos and sValores must gain their entries in the same order, or the INSERT pairs
        ' columns with the wrong values. The one counter value is used both as the line key and as
        ' nNumLineaDocumento.
        sCampos = "nIdConAlbCliente"
        sValores = nIdCampoMaximo
        'Lineas
        sCampos += ",strNumAlbaran"
        sValores += ",'" & Replace(sNumAlbaran, "'", "''") & "'"
        sCampos += ",nNumLineaDocumento"
        sValores += "," & nIdCampoMaximo
        sCampos += ",strReferencia"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sReferencia), "'", "''") & "'"
        sCampos += ",strDescripcion"
        sValores += ",'" & objFunciones.CaracterNoValido(sDescripcion) & "'"
        sCampos += ",sNumPedido"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sNumPedido), "'", "''") & "'"
        sCampos += ",nIdConPedCliente"
        sValores += ",'" & objFunciones.QuitarNuloN(nIdConPedCliente) & "'"
        sCampos += ",numCdAlmacen"
        sValores += "," & nAlma
        sCampos += ",numCantidad"
        sValores += "," & objFunciones.PuntosXComas(nCantidadLeida, False)

        sCampos += ",numPrecio"
        'Obtenemos el Precio del Cliente
        nCdCliente = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Numerico, "")
        ' The client's tariff number picks which Articulos price column is used below. The client
        ' code is the Vinculo result for the delivery note's numCdClient, so the header must
        ' already exist.
        nTarifa = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "")

        ' If the reference is not in Articulos, nPrecio keeps its default of 0.
        sSql = "SELECT * FROM Articulos WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "'"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' Tariff 0 reads numPVP and tariffs 1 to 4 read numTarifa1 to numTarifa4. Any other
            ' tariff matches no case, so the price stays 0.
            Select Case nTarifa
                Case 0
                    nPrecio = objFunciones.QuitarNuloN(dr("numPVP"))
                Case 1
                    nPrecio = objFunciones.QuitarNuloN(dr("numTarifa1"))
                Case 2
                    nPrecio = objFunciones.QuitarNuloN(dr("numTarifa2"))
                Case 3
                    nPrecio = objFunciones.QuitarNuloN(dr("numTarifa3"))
                Case 4
                    nPrecio = objFunciones.QuitarNuloN(dr("numTarifa4"))
            End Select
        End If
        ' This runs after the lookup, so bSinPrecio overrides whatever tariff price was found.
        If bSinPrecio = True Then
            nPrecio = 0
        End If
        sValores += "," & objFunciones.PuntosXComas(nPrecio, False)

        ' The client's VAT regime and its bolMonoIva flag decide where the VAT type comes from. An
        ' empty or unmatched regime leaves both percentages at 0, the same result as Exento.
        sRegiIva = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
        bMonoIva = objFunciones.Vinculo("Clientes", "bolMonoIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Booleano, "")
        Select Case sRegiIva
            Case "General"
                ' When bolMonoIva is False, the article's own VAT type is used. When it is True,
                ' the client's single VAT type applies to every line. Either code is then turned
                ' into a percentage through TiposIva.
                If bMonoIva = False Then
                    nNumTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Numerico, "")
                Else
                    nNumTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                End If
                nNumTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nNumTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
            ' Only the Recargo regime also fills the surcharge percentage. Under General,
            ' nNumTpcRE stays 0.
            Case "Recargo"
                If bMonoIva = False Then
                    nNumTipoIva = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Numerico, "")
                Else
                    nNumTipoIva = objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nCdCliente, NumTipoDato.Texto, NumTipoDato.Numerico, "")
                End If
                nNumTpcIva = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nNumTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
                nNumTpcRE = objFunciones.Vinculo("TiposIva", "numTpcRe", "numCodigo", nNumTipoIva, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
            Case "Exento"
                nNumTpcIva = 0
                nNumTpcRE = 0
        End Select

        sCampos += ",numTipoIVA"
        sValores += "," & objFunciones.PuntosXComas(nNumTpcIva, False)
        sCampos += ",numTipoRE"
        sValores += "," & objFunciones.PuntosXComas(nNumTpcRE, False)

        ' The article's sales account is copied onto the line. A missing value becomes an empty
        ' string through QuitarNulo.
        sCta = objFunciones.Vinculo("Articulos", "strCtaVentas", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
        sCampos += ",strCtaConta"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sCta), "'", "''") & "'"

        sCampos += ",strGrupoRef"
        ' Group and subgroup take two steps: first the article's group code, then that code's
        ' description from GrupoRef or SubGrupoRef. The description, not the code, is stored.
        sGrupo = objFunciones.Vinculo("Articulos", "strCdGrupoRef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
        sGrupo = objFunciones.Vinculo("GrupoRef", "strDescripcion", "strCdGrupoRef", sGrupo, NumTipoDato.Texto, NumTipoDato.Texto, "")
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sGrupo), "'", "''") & "'"
        sCampos += ",strSubGrupoRef"
        sSubGrupo = objFunciones.Vinculo("Articulos", "strCdSubGrupoRef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto, "")
        sSubGrupo = objFunciones.Vinculo("SubGrupoRef", "strDescripcion", "strCdSubGrupoRef", sSubGrupo, NumTipoDato.Texto, NumTipoDato.Texto, "")
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sSubGrupo), "'", "''") & "'"

        sCampos += ",fecFechaInicio"
        ' Both dates are put into the SQL text through VB's default Date-to-String conversion, so
        ' their written form follows the current culture.
        fFechaInicio = objFunciones.Vinculo("AlbClientes", "fecFechaSolicitud", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Fecha, "")
        sValores += ",'" & fFechaInicio & "'"
        sCampos += ",fecFechaFin"
        fFechaFin = objFunciones.Vinculo("AlbClientes", "fecFechaEntrega", "strNumAlbaran", sNumAlbaran, NumTipoDato.Texto, NumTipoDato.Fecha, "")
        sValores += ",'" & fFechaFin & "'"

        sCampos += ",numDiasAlq"
        ' The count includes both ends. The same start and end day gives 1, and an end two days
        ' after the start gives 2 + 1 = 3.
        nDias = DateDiff(DateInterval.Day, fFechaInicio, fFechaFin) + 1
        sValores += "," & objFunciones.PuntosXComas(nDias, False)

        sCampos += ",numCoeficiente"
        ' The coefficient is 1 when the general setting disables coefficients or the article has
        ' bolCoeficientePorUno set. Otherwise it comes from the Coeficientes row for the rental
        ' day count.
        If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
            sValores += "," & 1
        Else
            bDtoDistinto = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "")

            If bDtoDistinto = True Then
                sValores += "," & 1
            Else
                ' Only the first row matching the exact day count is used. For example, 3 rental
                ' days reads the numCoef of the row with numDia=3.
                sSql = "SELECT * FROM Coeficientes WHERE numDia=" & nDias
                dt = objFunciones.LlenarDataTable(sSql)
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows(0)
                    sValores += "," & objFunciones.PuntosXComas(dr("numCoef"), False)
                Else
                    ' With no row for that day count, the largest coefficient in the table is
                    ' used. For example, 40 days with rows only up to 30 takes the MAX value.
                    sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                    dt = objFunciones.LlenarDataTable(sSql)
                    dr = dt.Rows(0)
                    sValores += "," & objFunciones.PuntosXComas(dr("maxCoef"), False)
                End If
            End If
        End If

        'Realizamos la Inserción
        sSql = "INSERT INTO ConAlbClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Creates a rental order for the form's current client, with sEvento stored as observations
    ''' and nIdEvento as the linked event. The new number is left in the form-level sNumPedido.
    ''' bDesdeEnviarMaterial switches the date source and skips the reading step.
    ''' BNoSalirSinReferencias is passed straight through to the reading form.
    ''' </summary>
    Private Sub CrearCabeceraPedido(sEvento As String, bDesdeEnviarMaterial As Boolean, Optional ByVal BNoSalirSinReferencias As Boolean = False)
        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sCampos As String
        Dim sValores As String
        Dim sNomCliente As String
        Dim nIdCampoMaximo As Long
        sSql = "SELECT * FROM Clientes  WHERE numCdCliente=" & nCdCliente
        dt = objFunciones.LlenarDataTable(sSql)
        ' Rows(0) is read without a count check, so nCdCliente must match an existing Clientes
        ' row.
        dr = dt.Rows(0)
        sCampos = "strNumPedido"
        ' The order counter is kept per calendar year, because the current year is part of its
        ' key. ComponerNumeroDoc then builds the final document number from series "A", the year
        ' and that counter value.
        sNumPedido = objFunciones.Contador("PEDIDOSVENTAS" & Year(Now), "A")
        sNumPedido = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumPedido)
        sValores = "'" & objFunciones.QuitarNulo(sNumPedido) & "'"
        sCampos += ",strSerie"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(dr("strSeriePed")), "'", "''") & "'"

        ' From this form the dates come from its own editors, and pickup and return dates are
        ' added only when they hold valid dates, formatted dd/MM/yyyy. From the material-sending
        ' control only the start and end dates are written.
        If bDesdeEnviarMaterial = False Then
            sCampos += ",fecFecha"
            sValores += ",'" & dtFechaInicio.EditValue & "'"
            sCampos += ",fecFechaSolicitud"
            sValores += ",'" & dtFechaInicio.EditValue & "'"
            sCampos += ",fecFechaEntrega"
            sValores += ",'" & dtFechaDevol.EditValue & "'"
            If IsDate(deFRecogida.EditValue) Then
                sCampos += ",fecFechaRecogida"
                sValores += ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                sCampos += ",fecFechaDevolucion"
                sValores += ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        Else
            sCampos += ",fecFecha"
            sValores += ",'" & CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue & "'"
            sCampos += ",fecFechaSolicitud"
            sValores += ",'" & CtlEnviarMaterialAlquilado1.ccDeFecha.EditValue & "'"
            sCampos += ",fecFechaEntrega"
            sValores += ",'" & CtlEnviarMaterialAlquilado1.ccAFecha.EditValue & "'"
        End If


        sCampos += ",strObserva"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sEvento), "'", "''") & "'"

        sCampos += ",numIdEvento"
        sValores += "," & nIdEvento

        sCampos += ",numCdCliente"
        sValores += "," & nCdCliente
        sCampos += ",numCdRepresentante"
        sValores += "," & objFunciones.QuitarNuloN(dr("numCdRepresentante"))
        sCampos += ",numCdDivisa"
        sValores += "," & objFunciones.QuitarNuloN(dr("numCdDivisa"))
        sCampos += ",numCdFormaPago"
        sValores += "," & objFunciones.QuitarNuloN(dr("numCdFormaPago"))
        sCampos += ",numCdTransportista"
        sValores += "," & objFunciones.QuitarNuloN(dr("numCdTransportista"))
        sCampos += ",strRegiIva"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(dr("strRegiIva")), "'", "''") & "'"
        sCampos += ",numTipoIva"
        sValores += "," & objFunciones.PuntosXComas(dr("numTipoIva"), False)

        sCampos += ",strNomCliente"
        sNomCliente = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCdCliente, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        sValores += ",'" & Replace(objFunciones.QuitarNulo(sNomCliente), "'", "''") & "'"
        sCampos += ",numTarifa"
        sValores += "," & objFunciones.QuitarNuloN(dr("numTarifa"))
        sCampos += ",strNifCif"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(dr("strNif")), "'", "''") & "'"
        sCampos += ",numIdDomEnvio"
        sValores += "," & objFunciones.PuntosXComas(dr("numCdDomiEnvio"), False)

        ' The current user is written both as the operator and as the recording user.
        sCampos += ",strIdOperario"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"

        sCampos += ",strUsuario"
        sValores += ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"

        sCampos += ",bolAlquiler"
        sValores += ",1"
        sCampos += ",Hora"
        sValores += ",'" & Format(Now, "HH:mm") & "'"

        ' strTieneOrden starts as 'NO' and is changed to 'SI' below only after readings exist for
        ' the order.
        sCampos += ",strTieneOrden"
        sValores += ",'NO'"

        sCampos += ",strOrdenCarga"
        sValores += ",'Igualar al Pedido'"

        sSql = "INSERT INTO PedClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)
        ' The detail line takes its id from the same ContadorLineasDocs counter as delivery-note
        ' lines. So ids are shared across both line tables.
        nIdCampoMaximo = CType(objFunciones.Contador("ContadorLineasDocs", "A"), Long)
        '-INSERCION DETALLE PEDIDOS
        sCampos = "nIdConPedCliente"
        sValores = nIdCampoMaximo

        sCampos += ",strNumPedido"
        sValores += ",'" & objFunciones.QuitarNulo(sNumPedido) & "'"

        sCampos += ",nNumLineaDocumento"
        sValores += "," & nIdCampoMaximo

        ' This line holds a fixed quantity of 1, reference "." and a fixed description. It stands
        ' as the order's content until the reading form updates the order.
        sCampos += ",numCantidad"
        sValores += ",1"

        sCampos += ",strReferencia"
        sValores += ",'" & "." & "'"

        sCampos += ",strDescripcion"
        sValores += ",'" & "Pedido Creado desde el Control de Eventos" & "'"

        sSql = "INSERT INTO ConPedClientes (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' When called from the material-sending path, the header and placeholder line are kept as
        ' written and nothing below runs.
        If bDesdeEnviarMaterial = False Then
            Dim frm As New frmOrdenCargaEANSalida
            frm.txtNumPedido.Text = sNumPedido
            frm.lblPedidoActualizable.Visible = True
            frm.BNoSalirSinReferencias = BNoSalirSinReferencias
            frm.bHabilitarActuPedido = True
            frm.chkActuPedido.Visible = False
            ' ShowDialog blocks until the reading form closes. Only after that can the query below
            ' tell whether any EAN reading was saved against this order number.
            frm.ShowDialog()

            sSql = "SELECT strNumPedido FROM OrdenesCargaEAN  WHERE strNumPedido='" & sNumPedido & "'"
            dt = objFunciones.LlenarDataTable(sSql)
            If dt.Rows.Count > 0 Then
                Dim ctlIVA As New ctlResumenIva
                ' The VAT summary for the order header is recalculated from its lines before the
                ' order is marked as having a load order.
                ctlIVA.CalcularResumenIva("numTotalPedido", "Ped Ven", sNumPedido, "PedClientes", "ConPedClientes", "strNumPedido", 0, False, 0, 0, 0, 0, True, "numPrecio", 0, 0, 0, False, 0)

                objFunciones.ExecuteSql("UPDATE PedClientes SET strTieneOrden='SI' WHERE strNumPedido='" & sNumPedido & "'")

                ' A quote header is created only on this successful path, after the order is
                ' flagged with strTieneOrden 'SI'.
                CrearCabeceraPresupuesto()
            Else
                ' No reads were recorded: the order lines, the order header and the event record are deleted.
                EjecutarPar("DELETE FROM ConPedClientes WHERE strNumPedido=@p0", sNumPedido)
                ' The lines are deleted before the header, and then the event row created for this
                ' order is removed.
                objFunciones.ExecuteSql("DELETE FROM PedClientes WHERE strNumPedido='" & sNumPedido & "'")
                objFunciones.ExecuteSql("DELETE FROM CRM_Eventos WHERE numID=" & nIdEvento)
                ' Resetting nIdEvento keeps later code on this form from using the event that was
                ' just deleted.
                nIdEvento = 0
                objMsgBoxVoz.Show("PROCESO CANCELADO" & vbCrLf & "Al no haber realizado ninguna Lectura NO se Creará NADA", False, False, False, "", "")
            End If
        End If
    End Sub

End Class
