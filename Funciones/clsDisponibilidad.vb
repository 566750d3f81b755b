' Disponibilidad del material de alquiler (tabla ControlDisponibles): una fila por día de uso de cada
' línea de documento, con la cantidad en la columna del tipo de documento.
Public Class clsDisponibilidad

    ' Columnas de número de documento, cantidad y línea de cada tipo de documento; después el tipo de documento
    ' de Disponibilidad_Incid y la tabla de líneas del documento con su id.
    Private Function Columnas(ByVal sTipoDoc As String) As String()
        Select Case sTipoDoc
            Case "Presupuesto" : Return {"strNumPresupuesto", "numPresupuestadas", "nIdLinPresupuesto", "Presupuesto Cliente", "ConPreClientes", "nIdConPreCliente"}
            Case "Pedido" : Return {"strNumPedido", "numPedidas", "nIdLinPedido", "Pedido Cliente", "ConPedClientes", "nIdConPedCliente"}
            Case "Albarán" : Return {"strNumAlbaran", "numAlquiladas", "nIdLinAlbaran", "Albarán Cliente", "ConAlbClientes", "nIdConAlbCliente"}
            Case "PedidoCompra", "PedidoProve" : Return {"strNumPedidoProve", "numPedidasProve", "nIdLinPedidoProve", "Pedido Proveedor", "ConPedProveedores", "nIdConPedProve"}
            Case "AlbaránCompra", "AlbaránProve" : Return {"strNumAlbaranProve", "numAlquiladasProve", "nIdLinAlbaranProve", "Albarán Proveedor", "ConAlbProveedores", "nIdConAlbProve"}
        End Select
        Throw New ArgumentException("Tipo de documento sin disponibilidad: " & sTipoDoc)
    End Function

    ' sAccion: CREAR añade los días de la línea, MODIFICAR los rehace y ELIMINAR los quita.
    ' lstProcesos (lista de procesos del formulario, opcional) recibe una línea con lo hecho.
    Public Sub CrearDisponibilidad(ByVal sTipoDoc As String, ByVal sNumDoc As Object, ByVal sRef As Object, ByVal nIdLinea As Object, ByVal nAlmacen As Object,
                                   ByVal fInicio As Object, ByVal fFin As Object, ByVal nCantidad As Object, ByVal sAccion As String,
                                   Optional ByVal lstProcesos As Object = Nothing)
        Dim c() As String = Columnas(sTipoDoc)
        Dim sNum As String = NumeroDoc(sNumDoc), sReferencia As String = objFun.QuitarNulo(sRef)
        Dim nLinea As Long = CLng(objFun.QuitarNuloN(nIdLinea)), nAlma As Integer = CInt(objFun.QuitarNuloN(nAlmacen))
        If sAccion <> "CREAR" Then
            ' Las faltas de la línea son las de sus días.
            objFun.Ejecutar("DELETE FROM Disponibilidad_Incid WHERE strTipoDoc=@p0 AND strNumDoc=@p1 AND strReferencia=@p2 AND fDia IN " &
                            "(SELECT fecFecha FROM ControlDisponibles WHERE " & c(0) & "=@p1 AND " & c(2) & "=@p3 AND strReferencia=@p2)", c(3), sNum, sReferencia, nLinea)
            objFun.Ejecutar("DELETE FROM ControlDisponibles WHERE " & c(0) & "=@p0 AND " & c(2) & "=@p1 AND strReferencia=@p2", sNum, nLinea, sReferencia)
        End If
        If sAccion <> "ELIMINAR" AndAlso IsDate(fInicio) Then
            Dim dtArt As DataTable = objFun.Tabla("SELECT strDescripcion, bNoControlDispo FROM Articulos WHERE strReferencia=@p0", sReferencia)
            Dim sDescri As String = "", bNoControl As Boolean, sLinea As String = "SI"
            If dtArt.Rows.Count > 0 Then
                sDescri = objFun.QuitarNulo(dtArt.Rows(0)("strDescripcion"))
                bNoControl = objFun.QuitarNuloN(dtArt.Rows(0)("bNoControlDispo")) <> 0
            End If
            ' Los documentos de proveedor suman sus unidades a las libres; los de cliente las restan.
            Dim nCanti As Double = objFun.QuitarNuloN(nCantidad), nSigno As Integer = If(sTipoDoc.Contains("Compra") OrElse sTipoDoc.Contains("Prove"), 1, -1)
            Dim dInicio As Date = CDate(fInicio).Date, dDia As Date = dInicio, dFin As Date = If(IsDate(fFin), CDate(fFin).Date, dDia)
            ' El stock del almacén y el ajuste de los presupuestos son los mismos todos los días de la línea.
            Dim bNoPresu As Boolean = objFun.QuitarNuloN(objFun.Escalar("SELECT bNoCalcuPresuDispoActual FROM ConfiguracionGeneral WHERE Id=1")) <> 0
            Dim nStock As Double = If(bNoControl, 0, Stock(sReferencia, nAlma))
            Do While dDia <= dFin
                ' Un artículo sin control de disponibilidad nunca falta.
                Dim nFaltan As Double = If(bNoControl, 0, -(nStock - Reservadas(sReferencia, nAlma, dDia, bNoPresu) + nSigno * nCanti))
                Dim sDispo As String = If(nFaltan > 0, "NO", "SI")
                objFun.Ejecutar("INSERT INTO ControlDisponibles (numID, fecFecha, strReferencia, strDescripcion, nIdAlmacen, sDispo, " & c(0) & ", " & c(1) & ", " & c(2) & ") " &
                                "SELECT ISNULL(MAX(numID), 0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7 FROM ControlDisponibles",
                                dDia, sReferencia, sDescri, nAlma, sDispo, sNum, nCanti, nLinea)
                If nFaltan > 0 Then
                    sLinea = "NO"
                    objFun.Ejecutar("INSERT INTO Disponibilidad_Incid (numID, strUsuario, strReferencia, strDescripcion, nIdAlmacen, nCanti, fecFecha, Hora, strTipoDoc, strNumDoc, sDispo, fInicio, fFin, fDia) " &
                                    "SELECT ISNULL(MAX(numID), 0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, 'NO', @p9, @p10, @p11 FROM Disponibilidad_Incid",
                                    clsFunciones.Usuario, sReferencia, sDescri, nAlma, CInt(Math.Ceiling(nFaltan)), Now.Date, Now, c(3), sNum, dInicio, dFin, dDia)
                End If
                dDia = dDia.AddDays(1)
            Loop
            objFun.Ejecutar("UPDATE " & c(4) & " SET sDispo=@p0 WHERE " & c(5) & "=@p1", sLinea, nLinea)
        End If
        If lstProcesos IsNot Nothing Then lstProcesos.Items.Add("Disponibilidad " & sAccion & ": " & sReferencia)
    End Sub

    ' Quita la disponibilidad de todas las líneas del documento, y sus faltas.
    Public Sub EliminarDisponibilidad(ByVal sTipoDoc As String, ByVal sNumDoc As Object)
        objFun.Ejecutar("DELETE FROM ControlDisponibles WHERE " & Columnas(sTipoDoc)(0) & "=@p0", NumeroDoc(sNumDoc))
        objFun.Ejecutar("DELETE FROM Disponibilidad_Incid WHERE strTipoDoc=@p0 AND strNumDoc=@p1", Columnas(sTipoDoc)(3), NumeroDoc(sNumDoc))
    End Sub

    ' Un documento aún sin número (en altas) tiene sus líneas con el número del usuario, que al guardarlo se cambia
    ' por el suyo.
    Private Function NumeroDoc(ByVal sNumDoc As Object) As String
        Dim sNum As String = objFun.QuitarNulo(sNumDoc)
        Return If(sNum = "", CStr(clsFunciones.UsuarioNum), sNum)
    End Function

    ' Unidades libres del artículo en el almacén ese día sin la línea, contadas como AnalizarDisponibilidadReferencia
    ' (frmSubAlquilar): stock - reparaciones - agenda pendiente (Stock) - presupuestadas - pedidas - alquiladas + pedidas
    ' y alquiladas a proveedores (Reservadas). Sin bNoCalcuPresuDispoActual ni BloquearPedDispo solo cuentan las filas
    ' disponibles; con bNoCalcuPresuDispoActual no cuentan las presupuestadas.
    Private Function Stock(ByVal sRef As String, ByVal nAlma As Integer) As Double
        ' Una línea sin almacén (o de uno sin tabla) no tiene stock.
        Dim dtAlm As DataTable = If(objFun.existeTabla("Almacen" & nAlma), objFun.Tabla("SELECT numStock, nReparaciones, nAgendaPend FROM Almacen" & nAlma & " WHERE IdArticulo=@p0", sRef), New DataTable)
        If dtAlm.Rows.Count = 0 Then Return 0
        Return objFun.QuitarNuloN(dtAlm.Rows(0)("numStock")) - objFun.QuitarNuloN(dtAlm.Rows(0)("nReparaciones")) - objFun.QuitarNuloN(dtAlm.Rows(0)("nAgendaPend"))
    End Function

    Private Function Reservadas(ByVal sRef As String, ByVal nAlma As Integer, ByVal dDia As Date, ByVal bNoPresu As Boolean) As Double
        Dim bSoloSI As Boolean = Not bNoPresu AndAlso Not objConfig.struConfiGeneral.BloquearPedDispo
        Dim dtMov As DataTable = objFun.Tabla("SELECT SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " &
                                              "FROM ControlDisponibles WHERE fecFecha>=@p0 AND fecFecha<@p1 AND strReferencia=@p2 AND nIdAlmacen=@p3" & If(bSoloSI, " AND sDispo='SI'", ""), dDia, dDia.AddDays(1), sRef, nAlma)
        If dtMov.Rows.Count = 0 Then Return 0
        Dim m As DataRow = dtMov.Rows(0)
        Return If(bNoPresu, 0, objFun.QuitarNuloN(m("nPre"))) + objFun.QuitarNuloN(m("nPed")) + objFun.QuitarNuloN(m("nAlq")) - objFun.QuitarNuloN(m("nPediProve")) - objFun.QuitarNuloN(m("nAlquiProve"))
    End Function

End Class
