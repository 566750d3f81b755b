''' <summary>
''' Carries a user's connection and session settings and builds an SQL Server connection string from
''' Server, DbName, UseWinAuth, Login and Password. ConnectionString chooses integrated security or
''' a user id and password pair. For the password pair, QuoteValue guards the credentials against
''' breaking the key=value syntax. The remaining fields are only carried along.
''' </summary>
Public Structure SqlDbConfi
    Public Server As String
    Public DbName As String
    Public UseWinAuth As Boolean
    Public Login As String
    Public Password As String
    Public IdUsuario As String
    Public NombreUsuario As String
    Public NombreEmpresa As String
    Public Idioma As String
    Public ImagenFondo As String
    Public NombreDepartamento As String
    Public Categoria As String
    Public RutaExeRendaLin As String
    Public UltimaConexion As String
    Public NombrePC As String
    Public sClave As String
    Public nAlmacen As Integer
    Public ReadOnly Property ConnectionString() As String
        Get
            ' Database or Initial Catalog string
            Dim catalog As String
            ' With no database name, no catalog is named and the server's default database for the
            ' login applies. For example, DbName "Ventas" gives "initial catalog=Ventas".
            If String.IsNullOrEmpty(DbName) Then
                catalog = "User Instance=False"
            Else
                catalog = String.Format("initial catalog={0}", DbName)
            End If

            If UseWinAuth Then
                ' Integrated Windows Authentication
                Return String.Format("data source={0};integrated security=SSPI;{1}", Server, catalog)
            Else
                ' SQL Server Authentication
                Return String.Format("data source={0};user id={1};password={2};{3}", Server, QuoteValue(Login), QuoteValue(Password), catalog)
            End If
        End Get
    End Property

    Private Shared Function QuoteValue(ByVal value As String) As String
        If value Is Nothing Then Return value
        ' Plain values pass unchanged. A value with ; = or quotes, or with leading or trailing
        ' spaces, is wrapped in double quotes with inner quotes doubled. For example, a;b becomes
        ' "a;b" and p"x becomes "p""x".
        If value.IndexOfAny(New Char() {";"c, "="c, """"c, "'"c}) < 0 AndAlso value.Trim() = value Then Return value
        Return """" & value.Replace("""", """""") & """"
    End Function
End Structure
