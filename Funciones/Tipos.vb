' Tipos comunes de la librería Funciones: tipo de dato de los campos, resultado de consulta y diseño de rejilla.

' Tipo de dato de un campo. Los llamadores usan muchos nombres; cada uno vale lo que su familia:
' 0 numérico, 1 texto, 2 fecha, 3 lógico, 4 imagen.
Public Enum NumTipoDato
        ''' <summary>
        ''' Because names share values, NumTipoDato.Entero = NumTipoDato.Texto is False but
        ''' NumTipoDato.Entero = NumTipoDato.Real is True, and ToString on a value may return any
        ''' name of its family.
        ''' </summary>
        Numerico = 0 : adEntero = 0 : Anyo_corto = 0 : CampoNumerico = 0 : CaracterNumerico = 0 : Cero = 0
        ''' <summary>
        ''' [Decimal], and below it [String], [Char] and [Boolean], are bracketed because they are
        ''' Visual Basic keywords.
        ''' </summary>
        Constante = 0 : DatoNumerico = 0 : DatoNumericoEntero = 0 : [Decimal] = 0 : dNumerico = 0 : Entero = 0
        EsInteger = 0 : EsNum = 0 : EsNumero = 0 : fgEntero = 0 : FINumerico = 0 : iEntero = 0 : IsNumeric = 0
        lngNumerico = 0 : Num = 0 : Number = 0 : numEntero = 0 : Numerico_Entero = 0 : Numero = 0
        NumeroDec = 0 : NumeroEnt = 0 : numeroEntero = 0 : NumeroInsercion = 0 : NumeroN = 0 : NumInteger = 0
        Numérico = 0 : Númerico = 0 : p_int = 0 : PorCodigo = 0 : Real = 0 : tdNumeric = 0 : tipoEntero = 0
        tNumerico = 0 : uno = 0 : ValorNumerico = 0
        ''' <summary>
        ''' Names such as Si, No, Normal and Empresa also carry 1, so anything passing them is
        ''' treated as text.
        ''' </summary>
        Texto = 1 : A_Str = 1 : Alfanumérico = 1 : Anchocar = 1 : Cadena = 1 : CadenaCar = 1
        CadenaCaracteres = 1 : CadenaCondicion = 1 : Cadenas = 1 : CadenaSTR = 1 : CadenaTexto = 1
        CampoCadena = 1 : Caracter = 1 : CaracteresBD = 1 : Carácter = 1 : cblString = 1 : cdTipoVarChar = 1
        [Char] = 1 : Criterio = 1 : distinto = 1 : dString = 1 : Empresa = 1 : EsCadena = 1 : EsString = 1
        eString = 1 : fgTexto = 1 : inTexto = 1 : IsString = 1 : iTexto = 1 : Literal = 1 : No = 1
        No_Texto = 1 : Normal = 1 : numAlfanumerico = 1 : numCadena = 1 : NumString = 1 : numTexto = 1
        NumToStr_a_Str = 1 : PorTexto = 1 : Si = 1 : Sin_Comillas = 1 : sTexto = 1 : str1 = 1
        [String] = 1 : StrSQL = 1 : tdString = 1 : [Text] = 1 : TextoCad = 1 : TextoCadena = 1 : TextoCorto = 1
        TextoEntrecomillas = 1 : TextoGrande = 1 : TextoNo = 1 : TextoSi = 1 : TextoSinTildes = 1 : TextoST = 1
        TextoT = 1 : TextoTipoDato = 1 : tIgual = 1 : tipoCadena = 1 : TipoTexto = 1 : toCadena = 1
        toCombo = 1 : tpCadena = 1 : tstr = 1 : Alfanum = 1
        ''' <summary>
        ''' Only five names map to 2, the date family.
        ''' </summary>
        Fecha = 2 : dDatetime = 2 : dt2 = 2 : FechaInsercion = 2 : FechaTipoDato = 2
        ''' <summary>
        ''' Si_No and NumericoDecimalLogico are 3 here, unlike Si and No, which are text (1).
        ''' </summary>
        Booleano = 3 : Boleano = 3 : [Boolean] = 3 : BooleanoInsercion = 3 : booleanoTexto = 3
        ByteNumBoll = 3 : CodigoLogico = 3 : eBoolean = 3 : fgBooleano = 3 : iBooleano = 3 : inBoolean = 3
        Logico = 3 : Logicos = 3 : LogicoTipoDato = 3 : Lógico = 3 : NumBoolean = 3 : NumericoDecimalLogico = 3
        p_bln = 3 : Si_No = 3 : tbool = 3 : tBooleano = 3 : tipoBoleano = 3 : TipoBooleano = 3
        ValorLogico = 3
        ''' <summary>
        ''' Value 4 equals NumTipoDatoImagen.Med, even though the two are separate enum types.
        ''' </summary>
        Imagen = 4 : adLongVarBinary = 4 : Binario = 4 : BLOB = 4 : [Image] = 4 : ImagenBinario = 4
        ImagenByte = 4 : numImagen = 4 : Objeto = 4 : sImagen = 4 : tipoImagen = 4
End Enum

' Tipo de dato imagen (mismo valor que NumTipoDato.Imagen).
Public Enum NumTipoDatoImagen
    ''' <summary>
    ''' Comparing this with NumTipoDato needs an Integer conversion, so CInt(NumTipoDatoImagen.Med)
    ''' = CInt(NumTipoDato.Imagen) is True.
    ''' </summary>
    Med = 4
End Enum

' Resultado de ConsultarRegistroNew: dsDatos es Nothing si no hay registro.
Public Structure struDatos
    ''' <summary>
    ''' Check dsDatos Is Nothing before using drFila, because that is how a missing record shows.
    ''' </summary>
    Public dsDatos As DataSet
    Public drFila As DataRow
End Structure

' Diseño de columnas de una rejilla: {Título, Campo, Ancho, Formato} por fila.
Public Structure DiseñoGrid
    ''' <summary>
    ''' The array is Nothing until it is sized. Following the layout above, ReDim sDatosGridView(2,
    ''' 3) gives three columns, and item (0, 1) is the field of the first. Widths are stored as
    ''' String and must be converted before use.
    ''' </summary>
    Public sDatosGridView(,) As String
End Structure

' Nombres de columnas y de tablas para componer consultas.
Public NotInheritable Class Campos
    ''' <summary>
    ''' Each constant equals its own name, so Campos.fecFecha is "fecFecha". Spellings such as
    ''' numCdProvedor and nAño must match the database columns exactly, because these strings go
    ''' into SQL text.
    ''' </summary>
    Public Const Hora As String = "Hora", bolAlquiler As String = "bolAlquiler", bolArchivado As String = "bolArchivado"
    Public Const bolEnviado As String = "bolEnviado", fecFecha As String = "fecFecha", fecFechaEntrega As String = "fecFechaEntrega"
    Public Const fecFechaSolicitud As String = "fecFechaSolicitud", memNotas As String = "memNotas", nAño As String = "nAño"
    Public Const numBIesp As String = "numBIesp", numCantidad As String = "numCantidad", numCdAlmacen As String = "numCdAlmacen"
    Public Const numCdFormaPago As String = "numCdFormaPago", numCdProvedor As String = "numCdProvedor", numCdRepresentante As String = "numCdRepresentante"
    Public Const numDescuentoPP As String = "numDescuentoPP", numDtoTotal As String = "numDtoTotal", numIdDomReco As String = "numIdDomReco"
    Public Const numImpBruto As String = "numImpBruto", numPorDtoPP As String = "numPorDtoPP", numPortes As String = "numPortes"
    Public Const numServidas As String = "numServidas", numTotalImporte As String = "numTotalImporte", numTotalIva As String = "numTotalIva"
    Public Const numTotalPedido As String = "numTotalPedido", numTotalPresupuesto As String = "numTotalPresupuesto"
    Public Const numTotalRE As String = "numTotalRE", strEstado As String = "strEstado", strEstadoContrato As String = "strEstadoContrato"
    Public Const strGrupoMat As String = "strGrupoMat", strIdOperario As String = "strIdOperario", strInfo As String = "strInfo"
    Public Const strNomAlmacen As String = "strNomAlmacen", strNomProve As String = "strNomProve", strNomSolicita As String = "strNomSolicita"
    Public Const strNombre As String = "strNombre", strNumPedido As String = "strNumPedido", strNumPresupuesto As String = "strNumPresupuesto"
    Public Const strObserva As String = "strObserva", strSerie As String = "strSerie", strSuDocumento As String = "strSuDocumento"
End Class

''' <summary>
''' This class holds only constants, read as Tablas.Almacenes with no instance, and each value is
''' the table name itself, e.g. Tablas.PedProveedores is "PedProveedores".
''' </summary>
Public NotInheritable Class Tablas
    Public Const Almacenes As String = "Almacenes", ConPedProveedores As String = "ConPedProveedores", ConPreProveedores As String = "ConPreProveedores"
    Public Const DomRecoProv As String = "DomRecoProv", FormasPago As String = "FormasPago", PedProveedores As String = "PedProveedores"
    Public Const PreProveedores As String = "PreProveedores"
End Class
