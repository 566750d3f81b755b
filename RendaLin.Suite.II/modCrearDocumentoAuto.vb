Imports System.Data.SqlClient
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Internal
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Filtering.Templates
Imports Funciones

Module modCrearDocumentoAuto
    '*************************************************************************************************************************************************************************
    '********** Declaración de Estructuras y Variables del módulo *************************************************************************************************************
    '*************************************************************************************************************************************************************************

    Dim sSerieCliPro As String
    Dim sNFactura As String
    Dim nNumCdCliPro As Integer
    Dim fFecha As Date
    Public Structure struCmposDoc
        Dim sTabla As String            'Nombre de la Tabla del Documento
        Dim sTablaCon As String         'Nombre de la Tabla de Lineas del Documento
        Dim sIdLineaCon As String       'Nombre del campo ID de la tabla de lineas del documento
        Dim sNombreCampoDoc As String   'Nombre del Campo del Nº de Documento
        Dim sCampoCodCliProDoc As String    'Nombre del Campo Cod. Cliente/Proveedo del Documento
        Dim sTablaCliPro As String          'Nombre de la Tabla de Cliente/Proveedor
        Dim sCampoCliPro As String          'Nombre del Campo Cod. Cliente/Proveedor en la Tabla "Clientes" - "Proveedores"
        Dim sNombreCampoCliProDoc As String 'Nombre del Campo del Nº de Cliente/Proveedor en el Documento
        Dim sTablaDomi As String            'Nombre de la tabla de Domicilios
        Dim sIdLineaDomicilio As String     'Nombre del Campo ID en la Tabla de Domicilios
        Dim sIdLineaDomCli As String        'Nombre del Campo Nº Linea de Domicilios (Al que apunta el Documento) en la tabla de Domicilios
        Dim sNombreContador As String       'Nombre del contador en la Tabla Configuración Contadores
        Dim sNombrePrecio As String         'Nombre del Campo de Precio
        Dim sNombreDocVin As String         'Nombre del Campo Nº Documento de Vinculo
        Dim sNombreIdLinVin As String       'Nombre del Campo Id de Linea de Vinculo
        Dim sNombreCampoDocVin As String    'Nombre del Campo Nº de Documento Vinculado
        Dim sNomTablaVin As String          'Nombre de la tabla Vinculada
        Dim sNomTablaConVin As String       'Nombre de la tabla de lineas Vinculada
        Dim sNomTablaBanco As String        'Nombre de la tabla de Bancos del Cliente/Proveedor
        Dim sSerieCliPro As String          'Nombre del Campo de la Serie del Documento
    End Structure

    '*************************************************************************************************************************************************************************
    '********** Declaración de Variables Publicas ****************************************************************************************************************************
    '*************************************************************************************************************************************************************************
    Public struCmposDocu As struCmposDoc        'La utilizaré para obtener los campos del Documento que deseo crear.

    '*************************************************************************************************************************************************************************
    '********** Creación y Asignación Valores Estructuras utilizadas en el proceso de Creación de Documentos *************************************************************
    '*************************************************************************************************************************************************************************

    '********** Función de Crear Documentos. Se le pasa el Documento que queremos Crear y el Documento que se envia para Crearlo *********************************************
    Function CrearDocumento(ByVal sTipoDocEnviado As String, ByVal sNumDocEnviado As String, Optional dtDeta As DataTable = Nothing,
                            Optional sFiltroFecha As String = "", Optional bVieneDeOrdenCarga As Boolean = False, Optional bSeleccionLineas As Boolean = False) As String

        Dim sSerieDoc As String = Left(sNumDocEnviado, 1)   'Serie en la que tengo que crear el documento
        Dim sLinea As String
        Dim dtDoc As DataTable
        Dim drDoc As DataRow
        Dim dr As Integer
        Dim bAlquiler As Boolean
        Dim bGastoGene As Boolean
        Dim nLin As Integer

        '********** Según el Documento que quiero crear  se establece los campos de las estructuras.
        Select Case sTipoDocEnviado

            Case "Presupuesto Venta"
                struCmposDocu.sTabla = "PedClientes"                    'Documento que creamos
                struCmposDocu.sTablaCon = "ConPedClientes"              'Tabla de lineas
                struCmposDocu.sIdLineaCon = "nIdConPedCliente"          'El campo ID de la tabla de Lineas del Documento que va a ser creado
                struCmposDocu.sNombreCampoDoc = "strNumPedido"
                struCmposDocu.sCampoCodCliProDoc = "numCdCliente"
                struCmposDocu.sTablaCliPro = "Clientes"
                struCmposDocu.sCampoCliPro = "numCdCliente"
                struCmposDocu.sNombreCampoCliProDoc = "strNomCliente"
                struCmposDocu.sTablaDomi = "DomEnvioClien"
                struCmposDocu.sIdLineaDomicilio = "numIdDomEnvio"
                struCmposDocu.sIdLineaDomCli = "numCdDomiEnvio"
                struCmposDocu.sNombreContador = "PEDIDOSVENTAS"
                struCmposDocu.sNombrePrecio = "numPrecio"
                struCmposDocu.sNombreDocVin = "sNumPresupuesto"         'Documento de Vinculo
                struCmposDocu.sNombreIdLinVin = "nIdConPreCliente"      'Campo de Lineas de Vinculo
                struCmposDocu.sNombreCampoDocVin = "strNumPresupuesto"  'Nombre del Campo del Nº de Documento
                struCmposDocu.sNomTablaVin = "PreClientes"
                struCmposDocu.sNomTablaConVin = "ConPreClientes"
                struCmposDocu.sNomTablaBanco = "BancosClientes"
                struCmposDocu.sSerieCliPro = "strSeriePed"

            Case "Pedido Venta"
                struCmposDocu.sTabla = "AlbClientes"
                struCmposDocu.sTablaCon = "ConAlbClientes"
                struCmposDocu.sIdLineaCon = "nIdConAlbCliente"
                struCmposDocu.sNombreCampoDoc = "strNumAlbaran"
                struCmposDocu.sCampoCodCliProDoc = "numCdCliente"
                struCmposDocu.sTablaCliPro = "Clientes"
                struCmposDocu.sCampoCliPro = "numCdCliente"
                struCmposDocu.sNombreCampoCliProDoc = "strNomCliente"
                struCmposDocu.sTablaDomi = "DomEnvioClien"
                struCmposDocu.sIdLineaDomicilio = "numIdDomEnvio"
                struCmposDocu.sIdLineaDomCli = "numCdDomiEnvio"
                struCmposDocu.sNombreContador = "ALBARANESVENTAS"
                struCmposDocu.sNombrePrecio = "numPrecio"
                struCmposDocu.sNombreDocVin = "sNumPedido"
                struCmposDocu.sNombreIdLinVin = "nIdConPedCliente"
                struCmposDocu.sNombreCampoDocVin = "strNumPedido"     'Nombre del Campo del Nº de Documento
                struCmposDocu.sNomTablaVin = "PedClientes"
                struCmposDocu.sNomTablaConVin = "ConPedClientes"
                struCmposDocu.sNomTablaBanco = "BancosClientes"
                struCmposDocu.sSerieCliPro = "strSerieAlb"

            Case "Albaran Venta"
                struCmposDocu.sTabla = "FacClientes"
                struCmposDocu.sTablaCon = "ConFacClientes"
                struCmposDocu.sIdLineaCon = "nIdConFacCliente"
                struCmposDocu.sNombreCampoDoc = "strNumFactura"
                struCmposDocu.sCampoCodCliProDoc = "numCdCliente"
                struCmposDocu.sTablaCliPro = "Clientes"
                struCmposDocu.sCampoCliPro = "numCdCliente"
                struCmposDocu.sNombreCampoCliProDoc = "strNomCliente"
                struCmposDocu.sTablaDomi = "DomEnvioClien"
                struCmposDocu.sIdLineaDomicilio = "numIdDomEnvio"
                struCmposDocu.sIdLineaDomCli = "numCdDomiEnvio"
                struCmposDocu.sNombreContador = "FACTURAVENTAS"
                struCmposDocu.sNombrePrecio = "numPrecio"
                struCmposDocu.sNombreDocVin = "sNumAlbaran"
                struCmposDocu.sNombreIdLinVin = "nIdConAlbCliente"
                struCmposDocu.sNombreCampoDocVin = "strNumAlbaran"
                struCmposDocu.sNomTablaVin = "AlbClientes"
                struCmposDocu.sNomTablaConVin = "ConAlbClientes"
                struCmposDocu.sNomTablaBanco = "BancosClientes"
                struCmposDocu.sSerieCliPro = "strSerieFac"

            Case "Presupuesto Compra"
                struCmposDocu.sTabla = "PedProveedores"
                struCmposDocu.sTablaCon = "ConPedProveedores"
                struCmposDocu.sIdLineaCon = "nIdConPedProve"
                struCmposDocu.sNombreCampoDoc = "strNumPedido"
                struCmposDocu.sTablaCliPro = "Proveedores"
                struCmposDocu.sCampoCliPro = "numCdProveedor"
                struCmposDocu.sCampoCodCliProDoc = "numCdProvedor"
                struCmposDocu.sNombreCampoCliProDoc = "strNombre"
                struCmposDocu.sTablaDomi = "DomRecoProv"
                struCmposDocu.sIdLineaDomicilio = "numIdDomReco"
                struCmposDocu.sIdLineaDomCli = "numCdDomiReco"
                struCmposDocu.sNombreContador = "PEDIDOSCOMPRAS"
                struCmposDocu.sNombrePrecio = "numCoste"
                struCmposDocu.sNombreDocVin = "sNumPresupuesto"
                struCmposDocu.sNombreIdLinVin = "nIdConPreProve"
                struCmposDocu.sNombreCampoDocVin = "strNumPresupuesto"
                struCmposDocu.sNomTablaVin = "PreProveedores"
                struCmposDocu.sNomTablaConVin = "ConPreProveedores"
                struCmposDocu.sNomTablaBanco = "BancosProveedores"
                struCmposDocu.sSerieCliPro = "strSeriePed"

            Case "Pedido Compra"
                struCmposDocu.sTabla = "AlbProveedores"
                struCmposDocu.sTablaCon = "ConAlbProveedores"
                struCmposDocu.sIdLineaCon = "nIdConAlbProve"
                struCmposDocu.sNombreCampoDoc = "strNumAlbaran"
                struCmposDocu.sCampoCliPro = "numCdProveedor"
                struCmposDocu.sCampoCodCliProDoc = "numCdProvedor"
                struCmposDocu.sTablaCliPro = "Proveedores"
                struCmposDocu.sNombreCampoCliProDoc = "strNombre"
                struCmposDocu.sTablaDomi = "DomRecoProv"
                struCmposDocu.sIdLineaDomicilio = "numIdDomReco"
                struCmposDocu.sIdLineaDomCli = "numCdDomiReco"
                struCmposDocu.sNombreContador = "ALBARANESCOMPRAS"
                struCmposDocu.sNombrePrecio = "numCoste"
                struCmposDocu.sNombreDocVin = "sNumPedido"
                struCmposDocu.sNombreIdLinVin = "nIdConPedProve"
                struCmposDocu.sNombreCampoDocVin = "strNumPedido"
                struCmposDocu.sNomTablaVin = "PedProveedores"
                struCmposDocu.sNomTablaConVin = "ConPedProveedores"
                struCmposDocu.sNomTablaBanco = "BancosProveedores"
                struCmposDocu.sSerieCliPro = "strSerieAlb"

            Case "Albaran Compra"
                struCmposDocu.sTabla = "FacProveedores"
                struCmposDocu.sTablaCon = "ConFacProveedores"
                struCmposDocu.sIdLineaCon = "nIdConFacProve"
                struCmposDocu.sNombreCampoDoc = "strNumFactura"
                struCmposDocu.sCampoCliPro = "numCdProveedor"
                struCmposDocu.sCampoCodCliProDoc = "numCdProvedor"
                struCmposDocu.sTablaCliPro = "Proveedores"
                struCmposDocu.sNombreCampoCliProDoc = "strNombre"
                struCmposDocu.sTablaDomi = "DomRecoProv"
                struCmposDocu.sIdLineaDomicilio = "numIdDomReco"
                struCmposDocu.sIdLineaDomCli = "numCdDomiReco"
                struCmposDocu.sNombreContador = "FACTURACOMPRAS"
                struCmposDocu.sNombrePrecio = "numCoste"
                struCmposDocu.sNombreDocVin = "sNumAlbaran"
                struCmposDocu.sNombreIdLinVin = "nIdConAlbProve"
                struCmposDocu.sNombreCampoDocVin = "strNumAlbaran"
                struCmposDocu.sNomTablaVin = "AlbProveedores"
                struCmposDocu.sNomTablaConVin = "ConAlbProveedores"
                struCmposDocu.sNomTablaBanco = "BancosProveedores"
                struCmposDocu.sSerieCliPro = "strSerieFac"
        End Select

        '********** Obtengo el Código del Cliente/Proveedor del Documento *******************************************************************************************************
        nNumCdCliPro = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, struCmposDocu.sCampoCodCliProDoc, struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Alfanumérico, NumTipoDato.Númerico, "")   'Obtengo el nº de Cliente/Proveedor para trabajar con ellos
        fFecha = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "fecFecha", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Alfanumérico, NumTipoDato.Fecha, "")

        '********** Caso en el que me traigo un DataTable *************************************************************************************************************************

        If Not IsNothing(dtDeta) Then
            For dr = 0 To dtDeta.Rows.Count - 1     'Recorro todas las lineas leidas del Datatable
                sLinea = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE nIdConPedCliente='" & dtDeta.Rows.Item(dr).Item("nIdConPedCliente") & "' AND " &
                              struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad  ORDER BY nNumLineaDocumento"
                dtDoc = objFunciones.LlenarDataTable(sLinea)
                If dtDoc.Rows.Count > 0 Then
                    nLin += 1

                    drDoc = dtDoc.Rows.Item(0)
                    If nLin = 1 Then
                        InsertarLineaInfo(drDoc)
                    End If
                    InsertarLineaDetalle(drDoc, sNumDocEnviado, dtDeta.Rows.Item(dr).Item("numLeidas"))
                    objFunciones.MoverAlmacenALQUILER_EANS_SALIDA("DEVOLUCION ALQUILER EAN", dtDeta.Rows.Item(dr).Item("strReferencia"), 1, dtDeta.Rows.Item(dr).Item("numLeidas"))
                End If
            Next
        Else
            '********** Caso en que se vengan a cargar determinadas Lineas a determinados documentos ******************************************************************************
            If Not bVieneDeOrdenCarga Then

                '******************************************************************************

                If bSeleccionLineas Then
                    'NO tengo en cuenta las lineas con cantidad leidas
                    sLinea = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad AND bolSeleccionLinea=1 " & sFiltroFecha & "  ORDER BY nNumLineaDocumento"
                Else
                    'NO tengo en cuenta las lineas con cantidad leidas
                    sLinea = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad " & sFiltroFecha & "  ORDER BY nNumLineaDocumento"
                End If

                dtDoc = objFunciones.LlenarDataTable(sLinea)
                If dtDoc.Rows.Count > 0 Then
                    drDoc = dtDoc.Rows.Item(0)
                    InsertarLineaInfo(drDoc)                                            'Crear Linea en Documento de tipo Información (Cliente/Fecha)
                    For Each drDoc In dtDoc.Rows
                        InsertarLineaDetalle(drDoc, sNumDocEnviado)
                        If bSeleccionLineas Then
                            sLinea = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET numServidas=numCantidad WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND " &
                                struCmposDocu.sNombreIdLinVin & "=" & drDoc.Item(struCmposDocu.sNombreIdLinVin) & sFiltroFecha
                            objFunciones.ExecuteSql(sLinea)
                        End If

                        If struCmposDocu.sNomTablaConVin <> "ConAlbClientes" AndAlso struCmposDocu.sNomTablaConVin <> "ConFacClientes" Then       'Si vengo de un Albarán Vinculado a una Factura, no le pongo Desvinculado el albarán, para poder hacer abonos contra él.
                            sLinea = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET bolSeleccionLinea=0 WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND " &
                                struCmposDocu.sNombreIdLinVin & "=" & drDoc.Item(struCmposDocu.sNombreIdLinVin) & sFiltroFecha
                            objFunciones.ExecuteSql(sLinea)
                        End If
                    Next
                    If Not bSeleccionLineas Then
                        sLinea = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET numServidas=numCantidad WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' " & sFiltroFecha   'Una vez cargadas todas las lineas, las actualizo como servidas
                        objFunciones.ExecuteSql(sLinea)
                    End If
                End If
            Else
                '********** Caso en el que se vengan a cargar determinadas Lineas a determinados documentos **************************************************************************
                'NO tengo en cuenta las lineas con cantidad leidas
                sLinea = "SELECT * FROM " & struCmposDocu.sNomTablaConVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numServidas<>numCantidad " & sFiltroFecha & "  AND numLeidas<>0 ORDER BY nNumLineaDocumento"
                dtDoc = objFunciones.LlenarDataTable(sLinea)
                If dtDoc.Rows.Count > 0 Then
                    drDoc = dtDoc.Rows.Item(0)
                    InsertarLineaInfo(drDoc)                                            'Crear Linea en Documento de tipo Información (Cliente/Fecha)
                    For Each drDoc In dtDoc.Rows
                        InsertarLineaDetalle(drDoc, sNumDocEnviado, drDoc.Item("numLeidas"))
                    Next
                    sLinea = "UPDATE " & struCmposDocu.sNomTablaConVin & " SET numServidas=numLeidas WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "' AND numLeidas<>0 " & sFiltroFecha
                    objFunciones.ExecuteSql(sLinea)
                End If
            End If
        End If

        '********** Obtengo Información del Documento que va a ser utilizado para crear nuevo documento **************************************************************************
        '********** Para Crear la Cabecera del Documento  ************************************************************************************************************************

        sLinea = "SELECT * FROM " & struCmposDocu.sNomTablaVin & " WHERE " & struCmposDocu.sNombreCampoDocVin & "='" & sNumDocEnviado & "'"
        dtDoc = objFunciones.LlenarDataTable(sLinea)

        If dtDoc.Rows.Count > 0 Then
            drDoc = dtDoc.Rows.Item(0)
            CrearCabeceraFactura(drDoc, sSerieDoc)                               'Creo la Cabecera del Documento
        End If

        bAlquiler = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "bolAlquiler", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Alfanumérico, NumTipoDato.Booleano, "")      'Si Vengo de un Presupuesto Alquiler, debo recalcular posteriormente los precios

        Select Case struCmposDocu.sNomTablaVin                                      'Si vengo de un Presupuesto, obtengo el gasto generales, no de los albaranes o facturas
            Case "PreClientes", "PedClientes", "AlbClientes"
                bGastoGene = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "bGastosGenerales", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Alfanumérico, NumTipoDato.Booleano, "")
            Case Else
        End Select

        sLinea = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, " & struCmposDocu.sNombrePrecio & ", numDto, numCoeficiente, numDiasAlq FROM " &
            struCmposDocu.sTablaCon & " WHERE " & struCmposDocu.sNombreCampoDoc & "='" & sNFactura & "'"

        RecalcularPrecios(sLinea, struCmposDocu.sNombreCampoDoc, struCmposDocu.sIdLineaCon, sNFactura, struCmposDocu.sTablaCon, bAlquiler, struCmposDocu.sNombrePrecio, bGastoGene)

        Return sNFactura
    End Function

    '********** Subrutina que Inserta una Linea de Detalle en el Documento. Se le pasa el DataRow del documento de donde tiene que obtener la información, el Documento que se envia par cargar y la cantidad leida.
    Sub InsertarLineaDetalle(ByVal drDoc As DataRow, ByVal sNumDocEnviado As String, Optional nCantidadLeida As Single = 0)

        Dim sAñoActual As String = Year(Now)
        Dim sCabecera As String
        Dim sLinea As String
        Dim nId As Long
        Dim nCantidad As Single
        Dim bNoControlDispo As Boolean
        Dim bAlquiler As Boolean
        Dim bVenta As Boolean
        Dim sSQL As String

        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case Else
        End Select

        nId = objFunciones.Contador("ContadorLineasDocs", "A")   'Obtengo un ID de la Linea de la Tabla General de Contadores para Documentos
        sCabecera = struCmposDocu.sIdLineaCon               'Empiezo a añadir los campos en la Cabecera de insert
        sLinea = nId                                        'Añado el Valor a la Línea de Insert.

        '********** A partir de aquí, vamos añadiendo los campos y los valores de la linea del documento *************************************************************************
        sCabecera = sCabecera & "," & struCmposDocu.sNombreCampoDoc                                 'Numero de Factura/Presupuesto/Pedido
        sLinea = sLinea & ",'" & objFunciones.UsuarioNum & "'"                                      'Valor de Numero de Factura/Presupuesto/Pedido

        sCabecera = sCabecera & ",nNumLineaDocumento"                                               'Numero de Linea del Documento
        sLinea = sLinea & "," & nId.ToString                                                        'Valor de Numero de Linea del Documento

        sCabecera = sCabecera & ",strReferencia"                                                    'Codigo de Articulo
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strReferencia")) & "'"         'Valor de Codigo de Articulo

        sCabecera = sCabecera & ",strRefFabricante"                                                 'Referencia de Fabricante
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strRefFabricante")) & "'"      'Valor de Referencia de Fabricante

        sCabecera = sCabecera & ",strDescripcion"                                                   'Descripcion del Articulo
        sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strDescripcion")) & "'"  'Valor de Descripcion del Articulo

        sCabecera = sCabecera & ",numCdAlmacen"                                                     'Codigo de Almacen
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdAlmacen"))                'Valor de Codigo de Almacen

        sCabecera = sCabecera & ",numCantidad"                                                      'Cantidad
        If nCantidadLeida <> 0 Then
            nCantidad = nCantidadLeida
        Else
            nCantidad = drDoc.Item("numCantidad") - drDoc.Item("numServidas")
        End If
        sLinea = sLinea & "," & objFunciones.PuntosXComas(nCantidad, False)                         'Valor de Cantidad
        '***** Aunque cargo la linea, no la doy de baja. Solo se da de baja, cuando la doy de "Ok" en recogida o salida **************************************************************

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            Select Case struCmposDocu.sNomTablaVin
                Case "PedClientes", "PedProveedores"
                    bNoControlDispo = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", drDoc.Item("strReferencia"), NumTipoDato.Alfanumérico, NumTipoDato.Booleano, "")
                    If bNoControlDispo Then
                        sCabecera = sCabecera & ",numDevAlq"                                                      'Cantidad Devuelta Alquiler
                        sLinea = sLinea & "," & objFunciones.PuntosXComas(nCantidad, False)                       'Valor de Cantidad Devuelta Alquiler
                    End If

                Case Else
            End Select
        End If

        If struCmposDocu.sNombrePrecio = "numPrecio" Then                                                       'Si el campo de Precio es el de numPrecio, significa que vengo de un Doc. de "Venta"
            sCabecera = sCabecera & ",nTpcSobreCoste"                                                               'Campo de % de Sobre Coste
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("nTpcSobreCoste"), False)                  'Valor de % de Sobre Coste

            sCabecera = sCabecera & ",nTpcSobreVenta"                                                               'Campo de % Sobre Venta
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("nTpcSobreVenta"), False)                  'Valor de % Sobre Venta

            sCabecera = sCabecera & ",numPrecioCoste"                                                               'Campo de Precio de Coste
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecioCoste"), False)                  'Valor de Precio de Coste

            sCabecera = sCabecera & ",numPrecioNeto"                                                                'Campo de Precio Neto
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecioNeto"), False)                   'Valor de Precio Neto
        End If

        Select Case struCmposDocu.sNomTablaVin
            Case "AlbClientes", "AlbProveedores"
                sCabecera = sCabecera & ",strNumSeries"                                                             '75. Numeros de Serie
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strNumSeries")) & "'"
            Case Else
        End Select

        sCabecera = sCabecera & ",strColor"                                                                     '76. Color
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strColor")) & "'"                          '77. Valor de Color

        sCabecera = sCabecera & ",strMarca"                                                                     '78. Marca
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strMarca")) & "'"                          '79. Valor de Marca

        sCabecera = sCabecera & ",strModelo"                                                                    '80. Modelo
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strModelo")) & "'"                         '81. Valor de Modelo

        Select Case struCmposDocu.sNomTablaVin                                                                  'Según Documento Origen, obtengo el Campo Clientes/Proveedor del Documento que voy a Crear
            Case "PreClientes", "PedClientes", "AlbClientes"
                sCabecera = sCabecera & ",numPorBene"                                                               'Porcentaje de Beneficio 
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorBene"), False)                  'Valor de  Porcentaje de Beneficio

                sCabecera = sCabecera & ",numPorDtoGasto1"                                                          'Porcentaje de Descuento de Gastos 1 
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorDtoGasto1"), False)             'Valor de  Porcentaje de Descuento de Gastos 1

                sCabecera = sCabecera & ",numPorDtoGasto2"                                                          'Porcentaje de Descuento de Gastos 2
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorDtoGasto2"), False)             'Valor de  Porcentaje de Descuento de Gastos 2
            Case Else
        End Select

        sCabecera = sCabecera & ",numDto"                                                                       'Descuento
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDto"), False)                          'Valor de Descuento

        sCabecera = sCabecera & ",numImporte"                                                                   'Importe
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImporte"), False)                      'Valor de Importe

        sCabecera = sCabecera & "," & struCmposDocu.sNombrePrecio                                               'Precio
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item(struCmposDocu.sNombrePrecio), False)       'Valor de Precio

        sCabecera = sCabecera & ",numValorDivisa"                                                               'Campo de Valor de la Divisa en la que se crea el Documento
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numValorDivisa"), False)                  'Valor de Valor de la Divisa en la que se crea el Documento

        sCabecera = sCabecera & ",numTipoIVA"                                                                   'Tipo de IVA
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTipoIva"), False)                      'Valor de Tipo de IVA

        sCabecera = sCabecera & ",numTipoRE"                                                                    'Tipo de RE
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTipoRE"), False)                       'Valor de Tipo de RE

        sCabecera = sCabecera & ",numIva"                                                                       'Importe de IVA
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numIva"), False)                          'Valor de Importe de IVA

        sCabecera = sCabecera & ",numRe"                                                                        'Importe de RE
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numRE"), False)                           'Valor de Importe de RE

        sCabecera = sCabecera & ",numTotal"                                                                     'Importe Total
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImporte"), False)                      'Valor de Importe Total

        sCabecera = sCabecera & ",numDescuento"                                                                 'Descuento
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDescuento"), False)                    'Valor de Descuento

        sCabecera = sCabecera & ",strCtaConta"                                                                  'Cuenta Contable
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strCtaConta")) & "'"                       'Valor de Cuenta Contable

        sCabecera = sCabecera & ",strGrupoRef"                                                                  'Grupo de Referencia
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strGrupoRef")) & "'"                       'Valor de Grupo de Referencia

        sCabecera = sCabecera & ",strSubGrupoRef"                                                               'SubGrupo de Referencia
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strSubGrupoRef")) & "'"                    'Valor de SubGrupo de Referencia

        sCabecera = sCabecera & ",bolLote"                                                                      'Articulo con Lote
        sLinea = sLinea & "," & CLng(drDoc.Item("bolLote"))                                                     'Valor de Articulo con Lote

        sCabecera = sCabecera & ",strLote"                                                                      'Lote
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strLote")) & "'"                           'Valor de  Lote

        sCabecera = sCabecera & ",nIdLoteCon"                                                                   'Campo ID de linea de Lotes
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("nIdLoteCon"))                               'Valor de Campo ID de linea de Lotes

        sCabecera = sCabecera & ",numCdDto"                                                                     'Codigo del Descuento (Para utiliar en el Doc y realizar el recalculo de linea con el Articulo y la Función SueldoBase)
        sLinea = sLinea & ",'" & objFunciones.PuntosXComas(drDoc.Item("numCdDto"), False) & "'"                 'Valor de Código del Descuento

        sCabecera = sCabecera & "," & struCmposDocu.sNombreIdLinVin        'Campo ID de linea de vinculo
        sLinea = sLinea & "," & objFunciones.QuitarNulo(drDoc.Item(struCmposDocu.sNombreIdLinVin))  'Valor de Campo ID de linea de vinculo

        sCabecera = sCabecera & "," & struCmposDocu.sNombreDocVin                                       'Campo Nº Documento de vinculo
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item(struCmposDocu.sNombreCampoDocVin)) & "'"    'Valor de Campo Nº Documento de vinculo

        sCabecera = sCabecera & ",bolAnotacion"                                                                  '87. Campo de Anotación
        sLinea = sLinea & "," & CLng(drDoc.Item("bolAnotacion"))                                               '88. Valor de Anotación

        sCabecera = sCabecera & ",bolNegrita"                                                                   '89. Campo Negrita
        sLinea = sLinea & "," & CLng(drDoc.Item("bolNegrita"))                                                 '90. Valor de Negrita

        sCabecera = sCabecera & ",bolSubRayado"                                                                 '91. Campo Subrayado
        sLinea = sLinea & "," & CLng(drDoc.Item("bolSubRayado"))                                               '92. Valor de Subrayado

        sCabecera = sCabecera & ",bolTachado"                                                                   '93. Campo Tachado
        sLinea = sLinea & "," & CLng(drDoc.Item("bolTachado"))                                                 '94. Valor de Tachado

        sCabecera = sCabecera & ",bolItalica"                                                                   '95. Campo Italica
        sLinea = sLinea & "," & CLng(drDoc.Item("bolItalica"))                                                 '96. Valor de Italica

        sCabecera = sCabecera & ",strFuenteDescri"                                                              '97. Campo Fuente del Campo de Descripción
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strFuenteDescri")) & "'"                   '98. Valor de la Fuente del Campo de Descripción

        sCabecera = sCabecera & ",numFuenteSize"                                                                '99. Campo Tamaño de la Fuente del Campo de Descripción
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numFuenteSize"), False)                   '100. Valor del Tamaño de la Fuente del Campo de Descripción

        sCabecera = sCabecera & ",numColorFuente"                                                               '101. Campo Color de la Fuente del Campo de Descripción
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numColorFuente"), False)                  '102. Valor del Color de la Fuente del Campo de Descripción

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then            'Sí estoy en una empresa de alquiler, inserto los días y los coeficientes

            bAlquiler = objFunciones.Vinculo(struCmposDocu.sNomTablaVin, "bolAlquiler", struCmposDocu.sNombreCampoDocVin, sNumDocEnviado, NumTipoDato.Alfanumérico, NumTipoDato.Booleano, "")

            If bAlquiler Then
                sCabecera = sCabecera & ",numDiasAlq"                                                               'Campo de Días de Alquiler
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDiasAlq"), False)                  'Valor de Días de Alquiler

                sCabecera = sCabecera & ",numCoeficiente"                                                           'Campo de Coeficiente
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numCoeficiente"), False)              'Valor de Coeficiente

                If IsDate(drDoc.Item("fecFechaInicio")) Then
                    sCabecera = sCabecera & ",fecFechaInicio"                                                           'Campo de Fecha de Inicio de Alquiler
                    sLinea = sLinea & ",'" & drDoc.Item("fecFechaInicio") & "'"                                         'Valor de Fecha de Inicio de Alquiler
                End If

                If IsDate(drDoc.Item("fecFechaFin")) Then
                    sCabecera = sCabecera & ",fecFechaFin"                                                              'Campo de Fecha de Final de Alquiler
                    sLinea = sLinea & ",'" & drDoc.Item("fecFechaFin") & "'"                                            'Valor de Fecha de Final de Alquiler
                End If
            End If
        End If

        sCabecera = sCabecera & ",strSuministrado"                                                             'Campo de Suministrador del Artículo
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strSuministrado")) & "'"                   'Valor de Suministrador del Artículo

        sCabecera = sCabecera & ",strFormulaDto"                                                               'Campo de Formula de Descuento del Articulo (Para identificar el descuento especial en nuevo recalculo)
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strFormulaDto")) & "'"                   'Valor de Formala de Descuento

        sSQL = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCabecera & ") VALUES (" & sLinea & ")"
        objFunciones.ExecuteSql(sSQL)

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler And drDoc.Item("strReferencia") <> "." Then

            Select Case struCmposDocu.sTablaCon
                Case "ConPedClientes"
                    sSQL = "DELETE FROM ControlDisponibles WHERE nIdLinPresupuesto=" & drDoc.Item(struCmposDocu.sNombreIdLinVin)
                    objFunciones.ExecuteSql(sSQL)
                    objDisponibilidad.CrearDisponibilidad("Pedido", objFunciones.UsuarioNum, drDoc.Item("strReferencia"), nId, drDoc.Item("numCdAlmacen"),
                                      drDoc.Item("fecFechaInicio"), drDoc.Item("fecFechaFin"), nCantidad, "CREAR", Nothing)
                Case "ConAlbClientes"
                    sSQL = "DELETE FROM ControlDisponibles WHERE nIdLinPedido=" & drDoc.Item(struCmposDocu.sNombreIdLinVin)
                    objFunciones.ExecuteSql(sSQL)
                    objDisponibilidad.CrearDisponibilidad("Albarán", objFunciones.UsuarioNum, drDoc.Item("strReferencia"), nId, drDoc.Item("numCdAlmacen"),
                                      drDoc.Item("fecFechaInicio"), drDoc.Item("fecFechaFin"), nCantidad, "CREAR", Nothing)
                Case "ConAlbProveedores"
                    sSQL = "DELETE FROM ControlDisponibles WHERE nIdLinPedidoProve=" & drDoc.Item(struCmposDocu.sNombreIdLinVin)
                    objFunciones.ExecuteSql(sSQL)
                    objDisponibilidad.CrearDisponibilidad("AlbaránCompra", objFunciones.UsuarioNum, drDoc.Item("strReferencia"), nId, drDoc.Item("numCdAlmacen"),
                                      drDoc.Item("fecFechaInicio"), drDoc.Item("fecFechaFin"), nCantidad, "CREAR", Nothing)
                Case Else
            End Select

        End If

        bVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", drDoc.Item("strReferencia"), NumTipoDato.Alfanumérico, NumTipoDato.Booleano, "")
        If bVenta Then      'Voy a crear el Movimiento de Almacén, Sólo sí creo un Albarán de Venta/Compra a Almacen (De donde sale "el Albarán").

            Select Case struCmposDocu.sTablaCon
                Case "ConAlbClientes"
                    objFunciones.MoverAlmacenCompraVenta("SALIDA", drDoc.Item("strReferencia"), objFunciones.QuitarNuloN(drDoc.Item("numCdAlmacen")), objFunciones.QuitarNuloN(nCantidad), 0.0F)
                Case "ConAlbProveedores"
                    objFunciones.MoverAlmacenCompraVenta("ENTRADA", drDoc.Item("strReferencia"), objFunciones.QuitarNuloN(drDoc.Item("numCdAlmacen")), objFunciones.QuitarNuloN(nCantidad), 0.0F)
                Case Else
            End Select

        End If

        If struCmposDocu.sTablaCon = "ConAlbClientes" Then
            If Not objConfiguracion.struConfiGeneral.UtilEan Then
                sLinea = "UPDATE Almacen" & objFunciones.QuitarNuloN(drDoc.Item("numCdAlmacen")) & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(nCantidad, False) & ") WHERE IdArticulo='" & drDoc.Item("strReferencia") & "'"
                objFunciones.ExecuteSql(sLinea)
            End If
        End If
    End Sub

    '********** Subrutina que Inserta una Linea de Info (Cliente/Fecha) en el Documento. Se le pasa el DataRow del documento de donde tiene que obtener la información a usar
    Private Sub InsertarLineaInfo(ByVal drDoc As DataRow)

        Dim sAñoActual As String = Year(Now)
        Dim sCabecera As String
        Dim sLinea As String
        Dim nId As Long
        Dim sNumDoc As String
        Dim sNumUsu As String

        '********** Obtengo el Número de Documento de la Factura a Crear y el Nº de Usuario que está creando la Factura *******************************************************************
        Select Case struCmposDocu.sTabla
            Case "PedClientes", "PedProveedores"
                sNumDoc = "strNumPedido"
                sNumUsu = "'" & objFunciones.UsuarioNum & "'"
            Case "AlbClientes", "AlbProveedores"
                sNumDoc = "strNumAlbaran"
                sNumUsu = "'" & objFunciones.UsuarioNum & "'"
            Case "FacClientes", "FacProveedores"
                sNumDoc = "strNumFactura"
                sNumUsu = "'" & objFunciones.UsuarioNum & "'"
            Case Else
        End Select

        '********** Obtengo el Código del Cliente/Proveedor del Documento *******************************************************************************************************
        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePre", "numCdCliente", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "PedClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSeriePed", "numCdCliente", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "AlbClientes"
                sSerieCliPro = objFunciones.Vinculo("Clientes", "strSerieAlb", "numCdCliente", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "PreProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePre", "numCdProveedor", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "PedProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSeriePed", "numCdProveedor", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case "AlbProveedores"
                sSerieCliPro = objFunciones.Vinculo("Proveedores", "strSerieAlb", "numCdProveedor", nNumCdCliPro, NumTipoDato.Númerico, NumTipoDato.Alfanumérico, "")
            Case Else
        End Select

        nId = objFunciones.Contador("ContadorLineasDocs", "A")                                          'Obtengo un ID de la Linea de la Tabla General de Contadores para Documentos
        sCabecera = sNumDoc & "," & struCmposDocu.sIdLineaCon                                           'Empiezo a añadir los campos en la Cabecera de insert
        sLinea = sNumUsu & "," & nId                                                                    'Añado el Valor a la Línea de Insert.

        '********** A partir de aquí, vamos añadiendo los campos y los valores de la línea de Cliente/fecha del documento  ***********************************************************
        sCabecera = sCabecera & ",nNumLineaDocumento"                                                               'Numero de Linea del Documento
        sLinea = sLinea & "," & nId.ToString                                                                        'Valor de Numero de Linea del Documento

        sCabecera = sCabecera & ",strReferencia"                                                    'Codigo de Articulo
        sLinea = sLinea & ",'" & "." & "'"    'Valor de Codigo de Articulo

        sCabecera = sCabecera & ",strDescripcion"                                                   'Descripcion del Articulo
        Select Case struCmposDocu.sTabla
            Case "PedClientes", "PedProveedores"
                sLinea = sLinea & ",'Presupuesto Nº " & drDoc.Item("strNumPresupuesto") & " F.: " & fFecha & "'"
            Case "AlbClientes", "AlbProveedores"
                sLinea = sLinea & ",'Pedido Nº " & drDoc.Item("strNumPedido") & " F.: " & fFecha & "'"
            Case "FacClientes", "FacProveedores"
                sLinea = sLinea & ",'Albarán Nº " & drDoc.Item("strNumAlbaran") & " F.: " & fFecha & "'"
            Case Else
        End Select

        sCabecera = sCabecera & ",strLote"                                                  'Lote
        sLinea = sLinea & ",''"                                                             'Valor de Lote

        sCabecera = sCabecera & ",bolAnotacion"                                             'Si es una linea de Anotación
        sLinea = sLinea & ",1"                                                              'Valor de Anotación = Sí

        Dim sSQL As String = "INSERT INTO " & struCmposDocu.sTablaCon & " (" & sCabecera & ") VALUES (" & sLinea & ")"
        objFunciones.ExecuteSql(sSQL)

    End Sub

    '********** Subrutina que Crea la Cabecera de la Factura. Se le pasa el DataRow y la Serie en la que lo va a crear.
    Private Sub CrearCabeceraFactura(ByVal drDoc As DataRow, ByVal sSerieDoc As String)

        Dim sAñoActual As String = Year(Now)           'Almaceno el Año Actual
        Dim sCabecera As String
        Dim sLinea As String
        Dim sSQL As String
        Dim sSerie As String

        sSerie = sSerieDoc                              'Almaceno la Serie en la que debo crear el documento
        '******************************************************************************************************************************************************************************
        If sSerie = "" Then sSerie = "A"
        '******************************************************************************************************************************************************************************

        sNFactura = objFunciones.Contador(struCmposDocu.sNombreContador & Year(Now), sSerie)        'Obtengo el último Número del Campo Doc. Asociado a la Serie y el Año
        sNFactura = objFunciones.ComponerNumeroDoc(sSerie, Year(Now), sNFactura)                    'Compongo el Número de Documento de acuerdo a los Caracteres Iniciales de la Serie, el Año y el número obtenido de la Tabla de Contadores
        sCabecera = struCmposDocu.sNombreCampoDoc                                                   'Almaceno el Nombre del Campo Nº de Documento
        sLinea = "'" & objFunciones.QuitarNulo(sNFactura) & "'"                                     'Almaceno el Valor del Nº del Documento de acuerdo al contador obtenido anteriormente
        sCabecera = sCabecera & ",fecFecha"                                                         'Campo de Fecha de la Cabecera
        sLinea = sLinea & ",'" & Format(Now, "dd/MM/yyyy") & "'"                                    'Valor de Fecha de la Cabecera

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            sCabecera = sCabecera & ",fecFechaSolicitud"       'Campo de Fecha de Solicitud
            sLinea = sLinea & ",'" & drDoc.Item("fecFechaSolicitud") & "'"   'Valor de Fecha de Solicitud

            sCabecera = sCabecera & ",fecFechaEntrega"       'Campo de Fecha de Entrega
            sLinea = sLinea & ",'" & drDoc.Item("fecFechaEntrega") & "'"   'Valor de Fecha de Entrega

            If IsDate(drDoc.Item("fecFechaMontaje")) Then
                sCabecera = sCabecera & ",fecFechaMontaje"       'Campo de Fecha de Montaje
                sLinea = sLinea & ",'" & drDoc.Item("fecFechaMontaje") & "'"   'Valor de Fecha de Montaje
            End If

            If IsDate(drDoc.Item("fecFechaDesMontaje")) Then
                sCabecera = sCabecera & ",fecFechaDesMontaje"       'Campo de Fecha de Desmontaje
                sLinea = sLinea & ",'" & drDoc.Item("fecFechaDesMontaje") & "'"   'Valor de Fecha de Desmontaje
            End If

            If IsDate(drDoc.Item("fecFechaRecogida")) Then
                sCabecera = sCabecera & ",fecFechaRecogida"       'Campo de Fecha de Recogida
                sLinea = sLinea & ",'" & drDoc.Item("fecFechaRecogida") & "'"   'Valor de Fecha de Recogida
            End If

            If IsDate(drDoc.Item("fecFechaDevolucion")) Then
                sCabecera = sCabecera & ",fecFechaDevolucion"       'Campo de Fecha de Devolución
                sLinea = sLinea & ",'" & drDoc.Item("fecFechaDevolucion") & "'"   'Valor de Fecha de Devolución
            End If
        End If

        sCabecera = sCabecera & ",strSerie"                                                         'Campo de Serie de la Cabecera
        sLinea = sLinea & ",'" & sSerie & "'"                                                       'Valor de Serie de la Cabecera

        sCabecera = sCabecera & ",strSuDocumento"                                                   'Campo de Su Documento de la Cabecera
        sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strSuDocumento")) & "'"  'Valor de Su Documento de la Cabecera

        sCabecera = sCabecera & ",strObserva"                                                       'Campo de Observación de la Cabecera
        sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strObserva")) & "'"      'Valor de Observación de la Cabecera

        sCabecera = sCabecera & ",strInfo"                                                          'Campo de Información Adicional de la Cabecera
        sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strInfo")) & "'"         'Valor de Información Adicional de la Cabecera
        '************************************************************************************************************************************************************
        sCabecera = sCabecera & ",memNotas"                                                          'El Campo de Notas de Presupuesto no viene en la Primera linea si viene de un Prepuesto"
        sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("memNotas")) & "'"         'Valor de Las Notas de Presupuesto no viene en la Primera linea si viene de un Prepuesto"

        sCabecera = sCabecera & "," & struCmposDocu.sCampoCodCliProDoc          'Campo de CodigoCliente/Proveedor
        sLinea = sLinea & "," & nNumCdCliPro                                    'Valor de CodigoCliente/Proveedor

        sCabecera = sCabecera & ",numCdRepresentante"                           'Campo de Código de Representante
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdRepresentante"))   'Valor de Código de Representante

        sCabecera = sCabecera & ",numComiRepre"                                   'Campo de % de Comisión del Representante
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numComiRepre"), False)  'Valor de % de Comisión del Representante

        sCabecera = sCabecera & ",numPorComi"                                   'Campo de % de Comisión de la Factura/Presupuesto/Pedido
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorComi"), False)    'Valor de " de Comisión de la Factura/Presupuesto/Pedido

        sCabecera = sCabecera & ",numCdDivisa"                                   'Campo Codigo de Divisa con la que se crea el Documento
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdDivisa"))  'Valor de Codigo de Divisa con la que se crea el Documento

        sCabecera = sCabecera & ",numCdFormaPago"                                   'Campo Codigo de Forma de Pago
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdFormaPago"))  'Valor de Codigo de Forma de Pago

        sCabecera = sCabecera & ",numCdTransportista"                                   'Campo Codigo de Transportista
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdTransportista"))  'Valor de Codigo de Transportista

        sCabecera = sCabecera & ",strRegiIva"                                  'Campo de Régimen de IVA
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strRegiIva")) & "'"  'Valor de Régimen de IVA

        sCabecera = sCabecera & ",numTipoIva"                                   'Campo de % del Tipo de Iva
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTipoIva"), False)    'Valor de " del Tipo de Iva

        sCabecera = sCabecera & ",nCdTipoEvento"                                   'Campo de Tipo de Evento
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("nCdTipoEvento"))   'Valor de Tipo de Evento

        sCabecera = sCabecera & ",bolAlquiler"                                   'Campo de Alquiler
        sLinea = sLinea & "," & CLng(drDoc.Item("bolAlquiler"))                  'Valor de Alquiler

        sCabecera = sCabecera & ",numIdEvento"                                   'Campo de Código id de Evento
        sLinea = sLinea & ",'" & objFunciones.QuitarNuloN(drDoc.Item("numIdEvento")) & "'" 'Valor de Código id de Evento

        If struCmposDocu.sTabla = "PedClientes" Then
            If objFunciones.QuitarNuloN(drDoc.Item("numIdEvento")) <> 0 Then
                objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & objFunciones.QuitarNuloN(drDoc.Item("numIdEvento")))
            End If
        End If

        sCabecera = sCabecera & ",strNomSolicita"                                  'Campo de Nombre de Quien lo Solecita
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strNomSolicita")) & "'"    'Valor de Nombre de Quien lo Solecita

        sCabecera = sCabecera & ",strGrupoMat"                                  'Campo de Grupo de Materiales
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strGrupoMat")) & "'"  'Valor de Grupo de Materiales

        sCabecera = sCabecera & ",strDomicilio"                                                  'Campo de Dirección
        sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strDomicilio")) & "'"       'Valor de Domicilio

        sCabecera = sCabecera & ",numCdCtaBancaria"                                               'Campo de Cuenta bancaria
        sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdCtaBancaria"))          'Valor de Cuenta Bancaria


        Select Case struCmposDocu.sTabla
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCabecera = sCabecera & ",strNomCliente"            'Campo de Nombre del Cliente
                sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strNomCliente")) & "'"     'Valor de Nombre del Cliente
                sCabecera = sCabecera & "," & struCmposDocu.sIdLineaDomicilio
                sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item(struCmposDocu.sIdLineaDomicilio))
                sCabecera = sCabecera & ",bolAsisTecnica"            'Campo de Asistencia Técnica
                sLinea = sLinea & "," & CLng(drDoc.Item("bolAsisTecnica"))     'Valor de Asistencia Técnica
                sCabecera = sCabecera & ",strEnvio"                                       'Campo de Envío
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strEnvio")) & "'"          'Valor de Envío
                sCabecera = sCabecera & ",strRecogida"                                       'Campo de Recogida
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strRecogida")) & "'"          'Valor de Recogida
            Case "PedProveedores", "AlbProveedores", "FacProveedores"
                sCabecera = sCabecera & ",strNomProve"            'Campo de Nombre del Proveedor
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strNomProve")) & "'"     'Valor de Nombre del Proveedor
                sCabecera = sCabecera & "," & struCmposDocu.sIdLineaDomicilio
                sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item(struCmposDocu.sIdLineaDomicilio))
            Case Else

        End Select

        sCabecera = sCabecera & ",numTarifa"                                         'Campo de Número de Tarifa de Clientes..., No utilizado
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTarifa"), False)   'Valor de Numero de Tarifa de Clientes..., No utilizado

        sCabecera = sCabecera & ",numPortes"                                         'Campo de Número de Portes..., No utilizado
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPortes"), False)   'Valor de Número de Portes..., No utilizado

        sCabecera = sCabecera & ",numPorDtoPP"                                       'Campo de % de Descuento por Pronto Pago
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorDtoPP"), False) 'Valor de % de Descuento por Pronto Pago

        sCabecera = sCabecera & ",numDescuentoPP"                                       'Campo de Imp. de Descuento por Pronto Pago
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDescuentoPP"), False) 'Valor de Imp. de Descuento por Pronto Pago

        sCabecera = sCabecera & ",numPorGC"                                            'Campo de % de Gastos de Compra
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorGC"), False)      'Valor de % de Gastos de Compra

        sCabecera = sCabecera & ",numMinGC"                                      'Campo de Minimo de Gastos de Compra
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numMinGC"), False)   'Valor de Mínimo de Gastos de Compra

        sCabecera = sCabecera & ",numMaxGC"                                      'Campo de Máximo de Gastos de Compra
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numMaxGC"), False)   'Valor de Máximo de Gastos de Compra

        sCabecera = sCabecera & ",numImpoMATesp"                                                 'Campo de Importe de Mano de Obra
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImpoMATesp"), False)    'Valor de Importe de Mano de Obra

        sCabecera = sCabecera & ",numImpoPEResp"                                          'Campo de Importe de Personal de Responsabilidad
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImpoPEResp"), False)   'Valor de Máximo de Personal de Responsabilidad

        sCabecera = sCabecera & ",numImpoTRANSesp"                                          'Campo de Importe de Transporte
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImpoTRANSesp"), False)   'Valor de Máximo de Transporte

        sCabecera = sCabecera & ",numBIesp"                                          'Campo de Base Imponible 
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numBIesp"), False)   'Importe de Base Imponible 

        sCabecera = sCabecera & ",numIVAesp"                                          'Campo de IVA
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numIVAesp"), False)   'Importe de Base IVA

        sCabecera = sCabecera & ",numREesp"                                          'Campo de RE
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numREesp"), False)   'Importe de Base de RE

        sCabecera = sCabecera & ",numIMPTOTALesp"                                          'Campo de IMPORTE TOTAL
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numIMPTOTALesp"), False)   'Importe TOTAL de Factura/Presupuesto/Pedido

        sCabecera = sCabecera & ",bolUtilPREesp"                                          'Campo de Utiliza Precio
        sLinea = sLinea & "," & CLng(drDoc.Item("bolUtilPREesp"))                        'Valor de Utiliza Precio (Yes)/(No)

        sCabecera = sCabecera & ",numVatios"                                          'Campo de Numerod de Vatios
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numVatios"), False)   'Valor de Numerod de Vatios

        sCabecera = sCabecera & ",numPeso"                                          'Campo de Peso
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPeso"), False)   'Valor de Peso

        sCabecera = sCabecera & ",numBultos"                                          'Campo de Bultos
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numBultos"), False)   'Valor de Bultos

        sCabecera = sCabecera & ",Hora"                                                        'Campo de Hora
        sLinea = sLinea & ",'" & Format(Now, "HH:mm") & "'"

        sCabecera = sCabecera & ",bolMonoIva"                                          'Campo de Mono IVA
        sLinea = sLinea & "," & CLng(drDoc.Item("bolMonoIva"))                         'Valor de Mono IVA

        sCabecera = sCabecera & ",strNifCif"                                              'Campo de Nif/Cif
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strNifCif")) & "'"   'Valor de Nif/Cif

        sCabecera = sCabecera & ",strIdOperario"                                                     'Campo del Operario que crea el Documento
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"                 'Usuario que se loga en el sistema

        sCabecera = sCabecera & ",strUsuario"                                                        'Campo del Usuario que crea el Documento
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"                 'Usuario que se loga en el sistema

        Select Case struCmposDocu.sNomTablaVin
            Case "PreProveedores", "PedProveedores", "AlbProveedores"
                sCabecera = sCabecera & ",numPorIrpf"                                                 'Campo de % de I.R.P.F, No utilizado
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorIrpf"), False)    'Valor de % de I.R.P.F, No utilizado

                sCabecera = sCabecera & ",numImporteIrpf"                                             'Campo de % de Imp. de I.R.P.F, No utilizado
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImporteIrpf"), False)       'Valor de % de % de Imp. de I.R.P.F, No utilizado
            Case Else
                sCabecera = sCabecera & ",numPorRetencion"                                                 'Campo de % de Retención, No utilizado
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorRetencion"), False)    'Valor de % de Retención, No utilizado

                sCabecera = sCabecera & ",numImpRectencion"                                             'Campo de Imp. de Retención, No utilizado
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImpRectencion"), False)       'Valor de Imp. de Retención, No utilizado
        End Select

        sCabecera = sCabecera & ",numPorRecFin"
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorRecFin"), False)

        sCabecera = sCabecera & ",numImpRecFin"
        sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImpRecFin"), False)

        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes"
                sCabecera = sCabecera & ",strTieneOrden"
                sLinea = sLinea & ",'NO'"
            Case Else
        End Select

        sCabecera = sCabecera & ",strBancoCobro"
        sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strBancoCobro")) & "'"

        If objConfiguracion.struConfiGeneral.UtilEan Then
            If struCmposDocu.sNomTablaVin = "PreClientes" Then
                sCabecera = sCabecera & ",strOrdenCarga"
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strOrdenCarga")) & "'"
            End If
        End If

        Select Case struCmposDocu.sNomTablaVin
            Case "PreClientes", "PedClientes", "AlbClientes"
                sCabecera = sCabecera & ",bGastosGenerales"
                sLinea = sLinea & "," & CLng(drDoc.Item("bGastosGenerales"))
            Case Else
        End Select

        If struCmposDocu.sTablaCon = "ConPedClientes" Or struCmposDocu.sTablaCon = "ConAlbClientes" Then
            sCabecera = sCabecera & ",nNumTecnicos"                                                                                         'Campo de Número de Tecnicos
            sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("nNumTecnicos"))                                                    'Valor de Número de Tecnicos
        End If

        Select Case struCmposDocu.sTabla
            Case "PedClientes", "AlbClientes", "FacClientes"
                sCabecera = sCabecera & ",sTipoRO"
                sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sTipoRO")) & "'"

                sCabecera = sCabecera & ",sDirectorRO"
                sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sDirectorRO")) & "'"

                sCabecera = sCabecera & ",sDopRO"
                sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sDopRO")) & "'"

                sCabecera = sCabecera & ",sGafferRO"
                sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("sGafferRO")) & "'"

        End Select

        sCabecera = sCabecera & ",bDtoPorImp"
        sLinea = sLinea & "," & CLng(drDoc.Item("bDtoPorImp"))

        Select Case struCmposDocu.sTabla
            Case "PedClientes"
                sSQL = "INSERT INTO PedClientes (" & sCabecera & ") VALUES (" & sLinea & ")"
            Case "AlbClientes"
                sSQL = "INSERT INTO AlbClientes (" & sCabecera & ") VALUES (" & sLinea & ")"
            Case "FacClientes"
                sSQL = "INSERT INTO FacClientes (" & sCabecera & ") VALUES (" & sLinea & ")"
            Case "PedProveedores"
                sSQL = "INSERT INTO PedProveedores (" & sCabecera & ") VALUES (" & sLinea & ")"
            Case "AlbProveedores"
                sSQL = "INSERT INTO AlbProveedores (" & sCabecera & ") VALUES (" & sLinea & ")"
            Case "FacProveedores"
                sSQL = "INSERT INTO FacProveedores (" & sCabecera & ") VALUES (" & sLinea & ")"
            Case Else
        End Select
        objFunciones.ExecuteSql(sSQL)

        Select Case struCmposDocu.sTabla
            Case "PedClientes"
                sSQL = "UPDATE ConPedClientes SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc.Item("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Pedido Cliente'")
                End If
            Case "AlbClientes"
                sSQL = "UPDATE ConAlbClientes SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc.Item("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Cliente'")
                End If
            Case "FacClientes"
                sSQL = "UPDATE ConFacClientes SET strNumFactura='" & sNFactura & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
            Case "PedProveedores"
                sSQL = "UPDATE ConPedProveedores SET strNumPedido='" & sNFactura & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc.Item("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedidoProve='" & sNFactura & "' WHERE strNumPedidoProve='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Pedido Proveedor'")
                End If
            Case "AlbProveedores"
                sSQL = "UPDATE ConAlbProveedores SET strNumAlbaran='" & sNFactura & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'"
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And drDoc.Item("bolAlquiler") = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaranProve='" & sNFactura & "' WHERE strNumAlbaranProve='" & objFunciones.UsuarioNum & "'")
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & sNFactura & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Proveedor'")
                End If
            Case "FacProveedores"
                sSQL = "UPDATE ConFacProveedores SET strNumFactura='" & sNFactura & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"
            Case Else
        End Select

        objFunciones.ExecuteSql(sSQL)

    End Sub

    '********* Función que crea una linea de presupuesto en ConPreCliente
    Public Sub InsertarLineaPresupuesto(ByVal sNumPedido As String, ByVal nIdConPedCliente As Long, ByVal sNumPresupuesto As String, ByVal bAlquiler As Boolean)
        Dim nId As Long
        Dim sCabecera As String
        Dim sLinea As String

        Dim sSQL As String = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & sNumPedido & "' AND nIdConPedCliente='" & nIdConPedCliente & "'"
        Dim dtDoc As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim drDoc As DataRow

        If dtDoc.Rows.Count > 0 Then

            drDoc = dtDoc.Rows.Item(0)

            nId = objFunciones.Contador("ContadorLineasDocs", "A")   'Obtengo un ID de la Linea de la Tabla General de Contadores para Documentos
            sCabecera = "nIdConPreCliente"               'Empiezo a añadir los campos en la Cabecera de insert
            sLinea = nId                                 'Añado el Valor a la Línea de Insert.

            '********** A partir de aquí, vamos añadiendo los campos y los valores de la linea del documento *************************************************************************

            sCabecera = sCabecera & ",strNumPresupuesto"                                                    'Numero de Presupuesto
            sLinea = sLinea & ",'" & sNumPresupuesto & "'"

            sCabecera = sCabecera & ",nNumLineaDocumento"                                                   'Numero de Linea del Documento
            sLinea = sLinea & "," & nId.ToString                                                            'Valor de Numero de Linea del Documento

            sCabecera = sCabecera & ",strReferencia"                                                        'Codigo de Articulo
            sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strReferencia")) & "'"             'Valor de Codigo de Articulo

            sCabecera = sCabecera & ",strDescripcion"                                                       'Descripcion del Articulo
            sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strDescripcion")) & "'"      'Valor de Descripcion del Articulo

            sCabecera = sCabecera & ",numCdAlmacen"
            sLinea = sLinea & "," & drDoc.Item("numCdAlmacen")

            sCabecera = sCabecera & ",numCantidad"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numCantidad"), False)

            sCabecera = sCabecera & ",numServidas"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numCantidad"), False)

            sCabecera = sCabecera & ",numPrecio"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecio"), False)

            sCabecera = sCabecera & ",numTipoIVA"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTipoIVA"), False)

            sCabecera = sCabecera & ",numTipoRE"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTipoRE"), False)

            sCabecera = sCabecera & ",strCtaConta"
            sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strCtaConta")) & "'"

            sCabecera = sCabecera & ",strGrupoRef"
            sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strGrupoRef")) & "'"

            sCabecera = sCabecera & ",strSubGrupoRef"
            sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strSubGrupoRef")) & "'"

            sCabecera = sCabecera & ",fecFechaInicio"
            sLinea = sLinea & ",'" & drDoc.Item("fecFechaInicio") & "'"

            sCabecera = sCabecera & ",fecFechaFin"
            sLinea = sLinea & ",'" & drDoc.Item("fecFechaFin") & "'"

            sCabecera = sCabecera & ",numDiasAlq"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDiasAlq"), False)

            sCabecera = sCabecera & ",numCoeficiente"                                                        '20. Coeficiente
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numCoeficiente"), False)            '21. Coeficiente

            sCabecera = sCabecera & ",nTpcSobreCoste"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("nTpcSobreCoste"), False)

            sCabecera = sCabecera & ",nTpcSobreVenta"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("nTpcSobreVenta"), False)

            sCabecera = sCabecera & ",numPrecioCoste"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecioCoste"), False)

            sCabecera = sCabecera & ",numPrecioNeto"
            sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecioNeto"), False)

            sCabecera = sCabecera & ",strFormulaDto"
            sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strFormulaDto")) & "'"

            sCabecera = sCabecera & ",bolLote"
            sLinea = sLinea & "," & CLng(drDoc.Item("bolLote"))

            sCabecera = sCabecera & ",strLote"                                  'Lote
            sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strLote")) & "'"

            sCabecera = sCabecera & ",nIdLoteCon"                                   'Campo ID de linea de Lotes
            sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("nIdLoteCon")) & "'"

            sSQL = "INSERT INTO ConPreClientes (" & sCabecera & ") VALUES (" & sLinea & ")"
            objFunciones.ExecuteSql(sSQL)

            sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & sNumPresupuesto & "' AND nIdConPreCliente=" & nId
            RecalcularPrecios(sSQL, "strNumPresupuesto", "nIdConPreCliente", sNumPresupuesto, "ConPreClientes", bAlquiler, "numPrecio", False)

            sSQL = "UPDATE ConPedClientes SET sNumPresupuesto='" & sNumPresupuesto & "', nIdConPreCliente=" & nId & " WHERE strNumPedido='" & sNumPedido & "' AND nIdConPedCliente=" & nIdConPedCliente
            objFunciones.ExecuteSql(sSQL)

        End If

    End Sub

    '********* Función que crea una linea de Control de Alquiler que guardará en la tabla ControlAlquiler:  
    Public Sub InsertarLineaControlAlquiler(ByVal sNumDocumento As String, ByVal sTipoDocumento As String, ByVal nUsu As String, ByVal sAccion As String)

        Dim sSQL As String
        Dim sEvento As String
        Dim sCabecera As String
        Dim sLinea As String
        Dim nId As Long
        Dim dtDoc As DataTable
        Dim drDoc As DataRow

        If Not objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            Exit Sub
        End If

        Select Case sTipoDocumento
            Case "Presupuesto Venta"
                sSQL = "SELECT * FROM PreClientes WHERE strNumPresupuesto='" & sNumDocumento & "'"
            Case "Pedido Venta"
                sSQL = "SELECT * FROM PedClientes WHERE strNumPedido='" & sNumDocumento & "'"
            Case "Albarán Venta"
                sSQL = "SELECT * FROM AlbClientes WHERE strNumAlbaran='" & sNumDocumento & "'"
            Case "Pedido Compra"
                sSQL = "SELECT * FROM PedProveedores WHERE strNumPedido='" & sNumDocumento & "'"
            Case "Albarán Compra"
                sSQL = "SELECT * FROM AlbProveedores WHERE strNumAlbaran='" & sNumDocumento & "'"
            Case Else
                Exit Sub
        End Select

        dtDoc = objFunciones.LlenarDataTable(sSQL)
        If dtDoc.Rows.Count > 0 Then

            drDoc = dtDoc.Rows.Item(0)

            Select Case sTipoDocumento
                Case "Presupuesto Venta", "Pedido Venta", "Albarán Venta"
                    sEvento = drDoc.Item("strNomCliente")
                Case "Pedido Compra", "Albarán Compra"
                    sEvento = drDoc.Item("strNomProve")
                Case Else
            End Select

            nId = objFunciones.ContadorPorMaximo("ControlAlquiler", "numId")       'Obtengo el ID máximo +1 de la tabla
            sCabecera = "numId"                                                     'Empiezo a añadir los campos en la Cabecera de insert
            sLinea = nId                                                            'Añado el Valor a la Línea de Insert.

            sCabecera = sCabecera & ",sTipoDocumento"                               'Campo de Tipo de Documento
            sLinea = sLinea & ",'" & sTipoDocumento & "'"                           'Valor de Tipo de Documento

            sCabecera = sCabecera & ",sNumDocumento"                                'Campo de Numero de Documento
            sLinea = sLinea & ",'" & sNumDocumento & "'"                            'Valor de Numero de Documento

            sCabecera = sCabecera & ",sUsuario"                                     'Campo de Usuario
            sLinea = sLinea & ",'" & nUsu & "'"                                     'Valor de Usuario

            If sNumDocumento <> "" Then            'Comprobar que existe el documento

                sCabecera = sCabecera & ",sCliePro"                                      'Campo de Nombre del cliente
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(sEvento) & "'"          'Valor de Nombre del cliente

                sCabecera = sCabecera & ",sEvento"                                      'Campo de Nombre del Evento
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strObserva")) & "'"                'Valor de Nombre de Evento

                sCabecera = sCabecera & ",fFecha"                                        'Campo de Fecha de creación
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(Format(drDoc.Item("fecFecha"), "dd/MM/yyyy")) & "'"    'Valor de Fecha de creación
                If IsDate(drDoc.Item("fecFechaEntrega")) Then
                    sCabecera = sCabecera & ",fFechaIni"                                        'Campo de Fecha Inicio
                    sLinea = sLinea & ",'" & objFunciones.QuitarNulo(Format(drDoc.Item("fecFechaEntrega"), "dd/MM/yyyy")) & "'"    'Valor de Fecha Inicio
                End If

                If IsDate(drDoc.Item("fecFechaSolicitud")) Then
                    sCabecera = sCabecera & ",fFechaFin"                                        'Campo de Fecha Final
                    sLinea = sLinea & ",'" & objFunciones.QuitarNulo(Format(drDoc.Item("fecFechaSolicitud"), "dd/MM/yyyy")) & "'"    'Valor de Fecha Final
                End If

            End If

            sCabecera = sCabecera & ",sAccion"                                       'Campo de Acción
            sLinea = sLinea & ",'" & sAccion & "'"                                  'Valor de Acción

            sSQL = "INSERT INTO ControlAlquiler (" & sCabecera & ") VALUES (" & sLinea & ")"
            objFunciones.ExecuteSql(sSQL)
        End If

    End Sub

    '********* Función que copia lineas de presupuesto a ConPreClientes_Versiones
    Public Sub CopiarLineaPresupuesto(ByVal sNumDocEnviado As String, ByVal sTablaLectura As String, ByVal sTablaEscritura As String, ByVal nVersion As Integer)
        Dim nId As Long
        Dim sCabecera As String
        Dim sLinea As String

        Dim sSQL As String
        If sTablaEscritura = "ConPreClientes_Versiones" Then
            sSQL = "SELECT * FROM " & sTablaLectura & " WHERE strNumPresupuesto='" & sNumDocEnviado & "'"
        Else
            sSQL = "SELECT * FROM " & sTablaLectura & " WHERE strNumPresupuesto='" & sNumDocEnviado & "' AND numVersion=" & nVersion
        End If

        Dim dtDoc As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim drDoc As DataRow

        If dtDoc.Rows.Count > 0 Then

            drDoc = dtDoc.Rows.Item(0)

            For Each drDoc In dtDoc.Rows
                sCabecera = "strNumPresupuesto"                                                                           'Campo del Nº de Documento del Documento Padre (Pedido o Factura)
                sLinea = "'" & objFunciones.QuitarNulo(drDoc.Item("strNumPresupuesto")) & "'"                             'Valor del Nº de Documento del Documento Padre (Pedido o Factura) 

                If sTablaEscritura = "ConPreClientes_Versiones" Then
                    nId = objFunciones.Contador("ContadorLineasDocs", "A")   'Obtengo un ID de la Linea de la Tabla General de Contadores para Documentos
                    sCabecera = sCabecera & ",numId"                                                                          'Campo del Id interno de la linea de la Tabla
                    sLinea = sLinea & "," & nId.ToString                                                                      'Valor del Id interno de la linea de la Tabla
                End If

                sCabecera = sCabecera & ",nIdConPreCliente"                                                                'Campo de Id de Línea de ConPreClientes
                sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("nIdConPreCliente"))                           'Valor de Id de Linea de ConPreClientes

                sCabecera = sCabecera & ",nNumLineaDocumento"                                                               'Campo de Número de Línea
                sLinea = sLinea & "," & drDoc.Item("nNumLineaDocumento")                                                    'Valor de Número de Línea

                sCabecera = sCabecera & ",strReferencia"                                                                   'Campo de Código de Artículo
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strReferencia")) & "'"                        'Valor de Código de Artículo

                sCabecera = sCabecera & ",strRefFabricante"                                                                   'Campo de Referencia de Fabricante
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strRefFabricante")) & "'"                        'Valor de Referencia de Fabricante

                sCabecera = sCabecera & ",strDescripcion"                                                                   'Campo de Descripción
                sLinea = sLinea & ",'" & objFunciones.CaracterNoValido(drDoc.Item("strDescripcion")) & "'"                     'Valor de Descripción

                sCabecera = sCabecera & ",numCdAlmacen"                                                                     'Campo de Código de Almacén
                sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("numCdAlmacen"))                                'Valor de Código de Almacén

                sCabecera = sCabecera & ",numCantidad"                                                                      'Campo de Cantidad
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numCantidad"), False)                         'Valor de Cantidad

                sCabecera = sCabecera & ",numServidas"
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numServidas"), False)

                sCabecera = sCabecera & ",numPrecio"                                                                        'Campo de Precio
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecio"), False)                           'Valor de Precio

                sCabecera = sCabecera & ",numDto"                                                                           'Campo de % de Descuento
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDto"), False)                              'Valor de % de Descuento

                sCabecera = sCabecera & ",numTipoIVA"                                                                       'Campo de % de Iva
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTipoIva"), False)                          'Valor de % de Iva

                sCabecera = sCabecera & ",numTipoRE"
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numTipoRE"), False)

                sCabecera = sCabecera & ",numImporte"                                                                       'Campo de Importe
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImporte"), False)                          'Valor de Importe

                sCabecera = sCabecera & ",numDescuento"                                                                     'Campo de Importe de Descuento
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDescuento"), False)                        'Valor de Importe de Descuento

                sCabecera = sCabecera & ",numIva"                                                                           'Campo de Importe de IVA
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numIva"), False)                              'Valor de Importe de IVA

                sCabecera = sCabecera & ",numRe"                                                                            'Campo de Importe de RE
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numRE"), False)                               'Valor de Importe de  RE

                sCabecera = sCabecera & ",numTotal"                                                                         'Campo de Importe Total
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImporte"), False)                          'Valor de Importe Total

                sCabecera = sCabecera & ",strCtaConta"                                                                      'Campo de Cuenta Contable
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strCtaConta")) & "'"                           'Valor de Cuenta Contable

                sCabecera = sCabecera & ",bolAnotacion"                                                                     'Campo de Anotación
                sLinea = sLinea & "," & CLng(drDoc.Item("bolAnotacion"))                                                       'Valor de Anotación

                sCabecera = sCabecera & ",nTpcSobreCoste"                                                                   'Campo de % de Sobre Coste
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("nTpcSobreCoste"), False)                      'Valor de % de Sobre Coste

                sCabecera = sCabecera & ",nTpcSobreVenta"                                                                   'Campo de % Sobre Venta
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("nTpcSobreVenta"), False)                      'Valor de % Sobre Venta

                sCabecera = sCabecera & ",numPrecioCoste"                                                                   'Campo de Precio de Coste
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecioCoste"), False)                      'Valor de Precio de Coste

                sCabecera = sCabecera & ",numPrecioNeto"                                                                    'Campo de Precio Neto
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPrecioNeto"), False)                       'Valor de Precio Neto

                sCabecera = sCabecera & ",numDiasAlq"                                                                       '20. Dias de Alquiler
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numDiasAlq"), False)                          '21. Dias de Alquiler

                sCabecera = sCabecera & ",numCoeficiente"                                                                   '20. Coeficiente
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numCoeficiente"), False)                      '21. Coeficiente

                sCabecera = sCabecera & ",fecFechaInicio"                                                                   'Campo de Fecha de Inicio de Alquiler
                sLinea = sLinea & ",'" & drDoc.Item("fecFechaInicio") & "'"                                               'Valor de Fecha de Inicio de Alquiler

                sCabecera = sCabecera & ",fecFechaFin"                                                                      'Campo de Fecha de Final de Alquiler
                sLinea = sLinea & ",'" & drDoc.Item("fecFechaFin") & "'"                                                'Valor de Fecha de Final de Alquiler

                sCabecera = sCabecera & ",strGrupoRef"
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strGrupoRef")) & "'"

                sCabecera = sCabecera & ",strSubGrupoRef"
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strSubGrupoRef")) & "'"

                sCabecera = sCabecera & ",bolLote"
                sLinea = sLinea & "," & CLng(drDoc.Item("bolLote"))

                sCabecera = sCabecera & ",strLote"                                  'Lote
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strLote")) & "'"

                sCabecera = sCabecera & ",nIdLoteCon"                                   'Campo ID de linea de Lotes
                sLinea = sLinea & "," & objFunciones.QuitarNuloN(drDoc.Item("nIdLoteCon"))                               'Valor de Campo ID de linea de Lotes

                sCabecera = sCabecera & ",bolTachado"                                   'Campo Tachado
                sLinea = sLinea & "," & CLng(drDoc.Item("bolTachado"))                    'Valor Tachado

                sCabecera = sCabecera & ",bolItalica"                                   'Campo Italica
                sLinea = sLinea & "," & CLng(drDoc.Item("bolItalica"))                    'Valor Italica

                sCabecera = sCabecera & ",bolNegrita"                                   'Campo Negrita
                sLinea = sLinea & "," & CLng(drDoc.Item("bolNegrita"))                    'Valor Negrita

                sCabecera = sCabecera & ",bolSubRayado"                                   'Campo SubRayado
                sLinea = sLinea & "," & CLng(drDoc.Item("bolSubRayado"))                    'Valor SubRayado

                sCabecera = sCabecera & ",strFuenteDescri"                  'Campo Fuente del Campo de Descripción
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strFuenteDescri")) & "'"     'Valor de la Fuente del Campo de Descripción

                sCabecera = sCabecera & ",numFuenteSize"                    'Campo Tamaño de la Fuente del Campo de Descripción
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numFuenteSize"), False)       'Valor del Tamaño de la Fuente del Campo de Descripción

                sCabecera = sCabecera & ",numColorFuente"                      'Campo de Color de la Fuente del Campo de Descripción
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numColorFuente"), False)           'Valor de Color de la Fuente

                sCabecera = sCabecera & ",strColor"                      'Campo de Color, el pongo antes que marca, para coincidir con las tablas temporales que es como se llaman las columnas. (en las de status)
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strColor")) & "'"       'Valor de Color

                sCabecera = sCabecera & ",strMarca"                                                       '87. Campo Marca
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strMarca")) & "'"          '88. Valor Marca

                sCabecera = sCabecera & ",strModelo"                                                      '89. Campo Modelo
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strModelo")) & "'"          '90. Valor Modelo

                sCabecera = sCabecera & ",strSuministrado"                                                      '91. Campo Suministrado
                sLinea = sLinea & ",'" & objFunciones.QuitarNulo(drDoc.Item("strSuministrado")) & "'" '90. Valor Suministrado

                sCabecera = sCabecera & ",numImpBrutoAlq"                                                   'Campo de Importe Bruto de Alquiler
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numImpBrutoAlq"), False)      'Valor de Importe Bruto de Alquiler

                sCabecera = sCabecera & ",numPorBene"                                                       'Campo de % de Beneficio
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorBene"), False)          'Valor de % de Beneficio

                sCabecera = sCabecera & ",numPorDtoProve"                                                   'Campo de % de Descuento Proveedor
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numPorDtoProve"), False)      'Valor de % de Descuento Proveedor

                sCabecera = sCabecera & ",numSubTotal"                                                      'Campo de % de Sub Total
                sLinea = sLinea & "," & objFunciones.PuntosXComas(drDoc.Item("numSubTotal"), False)         'Valor de % de Sub Total

                '*************************************************************************************************************************************************
                If sTablaEscritura = "ConPreClientes_Versiones" Then
                    sCabecera = sCabecera & ",numVersion"                                                           'Campo de Versión
                    sLinea = sLinea & "," & nVersion                                                                'Valor de Versión
                End If

                sSQL = "INSERT INTO " & sTablaEscritura & " (" & sCabecera & ") VALUES (" & sLinea & ")"
                objFunciones.ExecuteSql(sSQL)

            Next

        End If

    End Sub

End Module
