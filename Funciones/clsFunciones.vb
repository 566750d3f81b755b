Imports System.Data.SqlClient
Imports System.IO

' Funciones generales de la aplicación: acceso a datos sobre la conexión común, contadores y archivos.
' La conexión y los datos del usuario son comunes a todas las instancias (las de cada librería).
Partial Public Class clsFunciones

    Private Shared cnConexion As SqlConnection
    Private Shared sCadenaConexion As String
    Private Shared objPrincipal As clsFunciones
    Private Shared objConfig As Configuraciones
    Private Shared frmMain As Form

    ' Valor buscado que un formulario deja para que otro cargue ese registro.
    Public Shared sItemBuscarKeyDown As String = ""
    Public Shared Property Usuario As String = ""
    Public Shared Property UsuarioNum As Long
    Public Shared Property NombreEmpresa As String = ""
    ' Con bNoMensaje a True los errores de SQL no se muestran (p. ej. al actualizar la base de datos).
    Public Shared Property bNoMensaje As Boolean
    ' Sentencias que han fallado en Ejecutar: quien abre una transacción compara la cuenta al terminarla.
    Public Shared Property ErroresSql As Integer

    Public Sub Conexion(ByVal cn As SqlConnection, ByVal sCadena As String)
        cnConexion = cn
        sCadenaConexion = sCadena
    End Sub

    Public Function CreaFunciones(ByVal obj As clsFunciones) As clsFunciones
        If obj Is Nothing Then obj = Me
        objPrincipal = obj
        Return obj
    End Function

    Public Sub IgualaObj(ByVal objConfiguracion As Configuraciones, ByVal frm As Form)
        objConfig = objConfiguracion
        frmMain = frm
    End Sub

    Private Function Cn() As SqlConnection
        If cnConexion Is Nothing Then cnConexion = New SqlConnection(sCadenaConexion)
        If cnConexion.State = ConnectionState.Broken Then cnConexion.Close()
        If cnConexion.State = ConnectionState.Closed Then
            If cnConexion.ConnectionString = "" Then cnConexion.ConnectionString = sCadenaConexion
            cnConexion.Open()
        End If
        Return cnConexion
    End Function

    ' Comando con los valores como parámetros @p0, @p1...
    Private Function Comando(ByVal sSql As String, ByVal ParamArray valores() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sSql, Cn()) With {.CommandTimeout = 300}
        For i As Integer = 0 To valores.Length - 1
            Dim v As Object = valores(i)
            If TypeOf v Is Image Then v = ImagenABytes(v)
            If TypeOf v Is Date AndAlso CDate(v) = Date.MinValue Then v = Nothing
            cmd.Parameters.AddWithValue("@p" & i, If(v Is Nothing, DBNull.Value, v))
        Next
        Return cmd
    End Function

    Private Sub MostrarError(ByVal ex As Exception, ByVal sSql As String)
        If Not bNoMensaje Then MessageBox.Show(ex.Message & vbCrLf & vbCrLf & sSql, "Error SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Function ExecuteSql(ByVal sSql As String, ByVal ParamArray valores() As Object) As Boolean
        Return Ejecutar(sSql, valores) >= 0
    End Function

    ' Ejecuta con parámetros y devuelve las filas afectadas, o -1 si falla.
    Friend Function Ejecutar(ByVal sSql As String, ByVal ParamArray valores() As Object) As Integer
        Try
            Using cmd As SqlCommand = Comando(sSql, valores)
                Return Math.Max(cmd.ExecuteNonQuery(), 0)
            End Using
        Catch ex As Exception
            ErroresSql += 1
            MostrarError(ex, sSql)
            Return -1
        End Try
    End Function

    Public Function LlenarDataTable(ByVal sSql As String) As DataTable
        Return Tabla(sSql)
    End Function

    Friend Function Tabla(ByVal sSql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim dt As New DataTable
        Try
            Using da As New SqlDataAdapter(Comando(sSql, valores))
                da.Fill(dt)
            End Using
        Catch ex As Exception
            MostrarError(ex, sSql)
        End Try
        Return dt
    End Function

    Public Function LlenarDataSet(ByVal sSql As String) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(Tabla(sSql))
        Return ds
    End Function

    Friend Function Escalar(ByVal sSql As String, ByVal ParamArray valores() As Object) As Object
        Dim dt As DataTable = Tabla(sSql, valores)
        If dt.Rows.Count = 0 OrElse dt.Columns.Count = 0 Then Return Nothing
        Return If(IsDBNull(dt.Rows(0)(0)), Nothing, dt.Rows(0)(0))
    End Function

    ' Familia del tipo de dato (0 número, 1 texto, 2 fecha, 3 lógico, 4 imagen).
    Private Shared Function Familia(ByVal tipo As Object) As Integer
        If tipo Is Nothing OrElse Not IsNumeric(tipo) Then Return -1
        Return CInt(tipo)
    End Function

    ' Valor de la clave según su tipo: un número que llega como texto se pasa como número.
    Private Shared Function ValorClave(ByVal valor As Object, ByVal tipo As Object) As Object
        If IsDBNull(valor) Then Return Nothing
        If Familia(tipo) = NumTipoDato.Numerico AndAlso TypeOf valor Is String AndAlso IsNumeric(valor) Then Return CDec(valor)
        If TypeOf valor Is Boolean Then Return If(CBool(valor), 1, 0)
        Return valor
    End Function

    ' Lee sCampo de la fila de sTabla cuyo sCampoClave vale vClave (con sCondicion añadida al WHERE).
    ' Sin fila o con NULL devuelve el vacío del tipo pedido: 0, Nothing o False. En texto es Nothing, que vale ""
    ' para quien lo guarda en un String y 0 para quien lo guarda en un número.
    Public Function Vinculo(ByVal sTabla As String, ByVal sCampo As String, ByVal sCampoClave As String, ByVal vClave As Object,
                            Optional ByVal tipoClave As NumTipoDato = NumTipoDato.Texto, Optional ByVal tipoDato As Object = Nothing,
                            Optional ByVal sCondicion As String = "") As Object
        Dim sSql As String = "SELECT TOP 1 " & sCampo & " FROM " & sTabla & " WHERE " & sCampoClave & "=@p0 " & sCondicion
        Dim v As Object = Escalar(sSql, ValorClave(vClave, tipoClave))
        Select Case Familia(tipoDato)
            Case NumTipoDato.Numerico : Return If(v Is Nothing, 0, v)
            Case NumTipoDato.Texto : Return If(v Is Nothing, Nothing, If(TypeOf v Is String, v, CStr(v)))
            Case NumTipoDato.Booleano : Return v IsNot Nothing AndAlso CBool(v)
            Case NumTipoDato.Imagen : Return If(TypeOf v Is Byte(), BytesAImagen(v), Nothing)
        End Select
        Return v
    End Function

    Public Function existeTabla(ByVal sTabla As String) As Boolean
        Return SeEjecuta("SELECT COUNT(*) FROM " & sTabla & " WHERE 1=0")
    End Function

    ' Ejecuta sin mostrar errores; True si el servidor la acepta.
    Friend Function SeEjecuta(ByVal sSql As String) As Boolean
        Try
            Using cmd As SqlCommand = Comando(sSql)
                cmd.ExecuteScalar()
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

    ' Columnas de la tabla con tipo y longitud; ReadOnly marca las de identidad o calculadas.
    ' Con bClave pide también la clave primaria (si el servidor no la da, no hay columnas).
    Friend Function Esquema(ByVal sTabla As String, Optional ByVal bClave As Boolean = False) As DataTable
        Dim dt As New DataTable
        Try
            Using cmd As SqlCommand = Comando("SELECT * FROM " & sTabla & " WHERE 1=0"),
                  rd As SqlDataReader = cmd.ExecuteReader(If(bClave, CommandBehavior.KeyInfo, CommandBehavior.Default))
                Dim claves As New List(Of DataColumn)
                For Each r As DataRow In rd.GetSchemaTable().Rows
                    Dim col As DataColumn = dt.Columns.Add(CStr(r("ColumnName")), CType(r("DataType"), Type))
                    col.ReadOnly = r("IsReadOnly") IsNot DBNull.Value AndAlso CBool(r("IsReadOnly"))
                    If col.DataType Is GetType(String) AndAlso CInt(r("ColumnSize")) < 100000 Then col.MaxLength = CInt(r("ColumnSize"))
                    If bClave AndAlso r("IsKey") IsNot DBNull.Value AndAlso CBool(r("IsKey")) Then claves.Add(col)
                Next
                dt.PrimaryKey = claves.ToArray()
            End Using
        Catch ex As Exception
            If Not bClave Then MostrarError(ex, sTabla)
            dt = New DataTable
        End Try
        Return dt
    End Function

    ' Columna de clave primaria de la tabla; sin clave, la de identidad o la primera. Nothing si la tabla no existe.
    Public Function ColClavePrincipal(ByVal sTabla As String) As DataColumn
        Dim dt As DataTable = Esquema(sTabla, True)
        If dt.Columns.Count = 0 Then dt = Esquema(sTabla)
        If dt.PrimaryKey.Length > 0 Then Return dt.PrimaryKey(0)
        Return If(dt.Columns.Cast(Of DataColumn).FirstOrDefault(Function(c) c.ReadOnly), If(dt.Columns.Count > 0, dt.Columns(0), Nothing))
    End Function

    ' Siguiente número del contador sNomTabla (fila de Contadores) en la columna de la serie:
    ' suma 1 al último guardado, lo guarda y lo devuelve. Si la fila no existe la crea con 1.
    Public Function Contador(ByVal sNomTabla As String, Optional ByVal sSerie As String = "A") As Long
        If sSerie = "" Then sSerie = "A"
        Dim n As Long = CLng(QuitarNuloN(Escalar("SELECT " & sSerie & " FROM Contadores WHERE NomTabla=@p0", sNomTabla))) + 1
        If Ejecutar("UPDATE Contadores SET " & sSerie & "=@p1 WHERE NomTabla=@p0", sNomTabla, n) = 0 Then
            Ejecutar("INSERT INTO Contadores (NomTabla," & sSerie & ") VALUES (@p0,@p1)", sNomTabla, n)
        End If
        Return n
    End Function

    ' Máximo de sCampo en sTabla más 1 (1 si está vacía).
    Public Function ContadorPorMaximo(ByVal sTabla As String, ByVal sCampo As String) As Long
        Return CLng(QuitarNuloN(Escalar("SELECT MAX(" & sCampo & ") FROM " & sTabla))) + 1
    End Function

    ' Número de documento: serie, año con 4 cifras y número con 6 cifras. ("A", 2024, 123) -> "A2024000123".
    Public Function ComponerNumeroDoc(ByVal sSerie As Object, ByVal nAño As Object, Optional ByVal nNumero As Object = 0) As String
        Return QuitarNulo(sSerie) & Format(CInt(QuitarNuloN(nAño)), "0000") & Format(CLng(QuitarNuloN(nNumero)), "000000")
    End Function

    ' Registro de sTabla cuyo sCampo vale vValor; dsDatos queda en Nothing si no existe.
    Public Function ConsultarRegistroNew(ByVal sTabla As String, ByVal sCampo As String, ByVal vValor As Object, Optional ByVal tipo As NumTipoDato = NumTipoDato.Texto) As struDatos
        Dim r As New struDatos
        Dim dt As DataTable = Tabla("SELECT * FROM " & sTabla & " WHERE " & sCampo & "=@p0", ValorClave(vValor, tipo))
        If dt.Rows.Count > 0 Then
            dt.TableName = sTabla
            r.dsDatos = New DataSet
            r.dsDatos.Tables.Add(dt)
            r.drFila = dt.Rows(0)
        End If
        Return r
    End Function

    ' Guarda la imagen en sCampoImagen de la fila con la clave; si la fila no existe la crea.
    Public Sub GuardarImagen(ByVal sTabla As String, ByVal sCampoClave As String, ByVal sCampoImagen As String, ByVal tipoClave As NumTipoDato,
                             ByVal img As Image, ByVal vClave As Object, Optional ByVal sTitulo As String = "")
        Dim k As Object = ValorClave(vClave, tipoClave)
        If Ejecutar("UPDATE " & sTabla & " SET " & sCampoImagen & "=@p1 WHERE " & sCampoClave & "=@p0", k, ImagenABytes(img)) = 0 Then
            Ejecutar("INSERT INTO " & sTabla & " (" & sCampoClave & "," & sCampoImagen & ") VALUES (@p0,@p1)", k, ImagenABytes(img))
        End If
    End Sub

    ' Ruta con el separador del sistema (las rutas del programa llevan "\").
    Friend Shared Function RutaLocal(ByVal sRuta As String) As String
        Return If(sRuta, "").Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    ' Guarda el archivo sRuta en Docu_Fotos.memFichero de la fila numID.
    Public Sub GuardarArchivo(ByVal numID As Object, ByVal sRuta As String)
        If File.Exists(RutaLocal(sRuta)) Then Ejecutar("UPDATE Docu_Fotos SET memFichero=@p1 WHERE numID=@p0", numID, File.ReadAllBytes(RutaLocal(sRuta)))
    End Sub

    ' Escribe el contenido en sRuta y devuelve la ruta.
    Public Function AbrirArchivo(ByVal sRuta As String, ByVal bContenido As Object) As String
        If TypeOf bContenido Is Byte() Then BytesAArchivo(bContenido, sRuta)
        Return RutaLocal(sRuta)
    End Function

    Public Function ArchivoABytes(ByVal sRuta As String) As Byte()
        Return File.ReadAllBytes(RutaLocal(sRuta))
    End Function

    Public Sub BytesAArchivo(ByVal bDatos As Object, ByVal sRuta As String)
        If Not TypeOf bDatos Is Byte() Then Exit Sub
        sRuta = RutaLocal(sRuta)
        Dim sDir As String = Path.GetDirectoryName(sRuta)
        If sDir <> "" Then Directory.CreateDirectory(sDir)
        File.WriteAllBytes(sRuta, bDatos)
    End Sub

    Private Shared Function ImagenABytes(ByVal img As Image) As Byte()
        If img Is Nothing Then Return Nothing
        Using ms As New MemoryStream
            Try
                img.Save(ms, img.RawFormat)
            Catch
                ms.SetLength(0)
                img.Save(ms, Imaging.ImageFormat.Png)
            End Try
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function BytesAImagen(ByVal b As Byte()) As Image
        If b Is Nothing OrElse b.Length = 0 Then Return Nothing
        Try
            Return Image.FromStream(New MemoryStream(b))
        Catch
            Return Nothing
        End Try
    End Function

    ' Guarda en ConfiguracionGeneral los valores de struConfiGeneral (las columnas que se cargan al iniciar).
    Public Sub GuardarConfiguracionGeneral()
        If objConfig Is Nothing Then Exit Sub
        Dim c As Configuraciones.ConfiGeneral = objConfig.struConfiGeneral
        Dim v() As Object = {c.DivisaBase, c.bEsEmpresaAlquiler, c.NoMostrarCostes, c.NombreEmpresa, c.CifEmp, c.DirEmp, c.CodPosEmp, c.PoblacionEmp,
            c.ProvinciaEmp, c.EmailEmp, c.Tel1Emp, c.Tel2Emp, c.FaxEmp, c.nDiaDefectoVtoCli, c.nDecimalPre, c.nDecimalCant, c.nDecimalPorcent,
            c.bRestaDiaFebrero, c.bRedonDiaVto, c.bDesgloAsien, c.sCtaVentaPortes, c.sCtaCompraPortes, c.sCtaRectencion, c.sCtaRecFinan,
            c.sCtaProntoPago, c.bNoVenderSTcero, c.bCalcularSobreCoste, c.bolPartEstad, c.bolPedirNumSeries, c.Mayusculas,
            c.DiasValidezPresu, c.PermitirFacSinDevol, c.RutaContabilidad, c.DigitosConta, c.ImpClausulas, c.bNoUsarCoef, c.DiasDuraEvento,
            c.NoImprimirCerosDetail, c.AvisarCopiaSegFTP, c.CdClienteEA, c.UtilEan, c.EmailCambioEtapa, c.CambiarEtapaAlCrearDoc,
            c.EtapaAvisoEmail, c.AutoCodBarraslote, c.IgualarFecCrmDoc, c.PedirNumDocCompra, c.ControlDisponibilidad, c.BloquearPreDispo,
            c.BloquearPedDispo, c.BloquearAlbDispo, c.ConfirmarVersion, c.MarcaModeloGD, c.CalGoogleTipoEvento, c.bMultiAlmacen, c.bEanVencom}
        Dim sCols() As String = Split("nDivisaBase,bEsEmpresaAlquiler,bNoMostrarCostes,sNombreEmpresa,sCifEmp,sDirEmp,sCodPosEmp,sPoblacionEmp," &
            "sProvinciaEmp,strEmail,strTel1,strTel2,strFax,nDiaDefectoVtoCli,nDecimalPre,nDecimalCant,nDecimalPorcent," &
            "bRestaDiaFebrero,bRedonDiaVto,bDesgloAsien,sCtaVentaPortes,sCtaCompraPortes,sCtaRectencion,sCtaRecFinan," &
            "sCtaProntoPago,bNoVenderSTcero,bCalcularSobreCoste,bolPartEstad,bolPedirNumSeries,bMayusculas," &
            "nDiasValidezPresu,bolPermitFacSinDevol,strRutaContabilidad,numDigitosConta,bolClausulas,bolNoUsarCoef,numDiasDuraEvento," &
            "bNoImprimirCero,bolAvisarCopiaSegFTP,numCdClienteEA,bolUtilEan,strEmailCambioEtapa,strCambioGruposPedido," &
            "strEtapaAvisoEmail,bAutoCodBarraslote,bIgualarFecCrmDoc,bPedirNumDocCompra,bControlDispo,bBloqPreDispo," &
            "bBloqPedDispo,bBloqAlbDispo,bConfirmarVersion,bMarcaModeloGD,bolCalGoogleTipoEvento,bMultiAlmacen,bEanVencom", ",")
        Dim sSet As String = ""
        For i As Integer = 0 To sCols.Length - 1
            sSet &= If(i > 0, ",", "") & sCols(i) & "=@p" & i
            If TypeOf v(i) Is Boolean Then v(i) = If(CBool(v(i)), 1, 0)
        Next
        Ejecutar("UPDATE ConfiguracionGeneral SET " & sSet, v)
    End Sub

End Class
