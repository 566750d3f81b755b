' Configuración general de la empresa y del usuario conectado, cargadas al iniciar sesión.
Public Class Configuraciones

    ''' <summary>
    ''' Writing a member through this public structure field changes the stored settings. Assigning
    ''' struConfiGeneral to a local variable copies every member instead, so changes made to that
    ''' copy are not seen here.
    ''' </summary>
    Public struConfiGeneral As ConfiGeneral
    ''' <summary>
    ''' The user settings follow the same copy rules as struConfiGeneral and hold one user's values
    ''' at a time, so assigning a new structure replaces every member.
    ''' </summary>
    Public struConfiUsuarios As ConfiUsuarios

    ''' <summary>
    ''' Until assigned, Integer and Long members are 0, Booleans are False and Strings are Nothing,
    ''' so code reading an unloaded configuration sees those defaults.
    ''' </summary>
    Public Structure ConfiGeneral
        Public DivisaBase, nDiaDefectoVtoCli, nDecimalPre, nDecimalCant, nDecimalPorcent, DiasValidezPresu As Integer
        Public DigitosConta, DiasDuraEvento As Integer
        Public bEsEmpresaAlquiler, NoMostrarCostes, bRestaDiaFebrero, bRedonDiaVto, bDesgloAsien, bNoVenderSTcero As Boolean
        Public bCalcularSobreCoste, bolPartEstad, bolPedirNumSeries, Mayusculas, PermitirFacSinDevol, ImpClausulas As Boolean
        Public bNoUsarCoef, NoImprimirCerosDetail, AvisarCopiaSegFTP, UtilEan, AutoCodBarraslote, IgualarFecCrmDoc As Boolean
        Public PedirNumDocCompra, ControlDisponibilidad, BloquearPreDispo, BloquearPedDispo, BloquearAlbDispo As Boolean
        Public ConfirmarVersion, MarcaModeloGD, CalGoogleTipoEvento, bMultiAlmacen, bEanVencom As Boolean
        Public NombreEmpresa, CifEmp, DirEmp, CodPosEmp, PoblacionEmp, ProvinciaEmp, EmailEmp, Tel1Emp, Tel2Emp As String
        Public FaxEmp, sCtaVentaPortes, sCtaCompraPortes, sCtaRectencion, sCtaRecFinan, sCtaProntoPago, sLicencia As String
        Public RutaContabilidad, EmailCambioEtapa, CambiarEtapaAlCrearDoc, EtapaAvisoEmail As String
        ''' <summary>
        ''' CdClienteEA is the only Long member of ConfiGeneral, so it can hold codes beyond the
        ''' Integer range.
        ''' </summary>
        Public CdClienteEA As Long
    End Structure

    Public Structure ConfiUsuarios
        ''' <summary>
        ''' Identifiers and CRM stage codes here are Long, while the ports and AlmaPredetV are
        ''' Integer.
        ''' </summary>
        Public nIdUsu, ClienteAsignado, nEtpaInicioCRM, nEtpaConfirmadoCRM, nEtpaRechazadoCRM As Long
        Public sUsuario, sDepartamento, sCategoria, sContraUsu, RutaPDF, strPresuVentas, strPediVentas, strAlbaVentas As String
        Public strFactuVentas, strRecibos, strPresuCompras, strPedidoCompras, strAlbaCompra, strFactuCompra As String
        Public strEtiqueta, strRestoDocu, strAlaAtencion, strLeAdjuntamos, strSinOtroParti, strDepaComercial As String
        Public strPresupuesto, strPedido, strAlbaran, strFactura, strDeCompra, strDeVenta, strDeAlquiler, sCuentaEmailUsuario As String
        Public sContraseña, sSMTP, sCuentaEmailUsuarioGM, sContraseñaGM, sSMTPGM, CtaEmailPred, AvisoEmailSalMat As String
        Public AvisoEmailEntMat, OrdenDocuRejilla, SerieVentas, RutaImagenEspera, FuenteRejilla As String
        Public bNoVerPrecios, bSSL, bMostrarSTGrid, bEntSalMatAlq, bModoTPV, bAutoCRM, UsuarioEmpresa, bSSLGM As Boolean
        Public bImprimirLote, MultiUsuarioCRM, ImprimirCompoLotePre, ImprimirCompoLotePed, ImprimirCompoLoteAlb As Boolean
        Public ImprimirCompoLoteFac, MensajesVoz, NoDevolTotal, NoElimDocNiDetal, AutoCodUsuario, Calendario As Boolean
        Public EventosActivos, UtilFechaMyD, UsarFechaRecyDev, IgualarPresu, bNoAltasFacturas, NoElimEvenCRM As Boolean
        Public OCIgualarAlPedido, GoogleCalendario, bSat, SoloDocusUsu, EmimRefPendSalir, UsarFirmaDig, bGoogleDrive As Boolean
        Public UsarScrollsForm, bColorSkinGrisOscuro As Boolean
        Public nPuerto, nPuertoGM, AlmaPredetV As Integer
        ''' <summary>
        ''' FuenteSizeRejilla is a Single, so a font size such as 8.25 keeps its fraction.
        ''' </summary>
        Public FuenteSizeRejilla As Single
    End Structure

End Class
