Imports System.Data.SqlClient
Imports Funciones

' Puerta de entrada del programa a las ventanas de la librería Auxiliares
Public Class clsAuxiliares

    Public Sub IgualaObj(ByRef objConfi As Configuraciones, ByRef objFun As clsFunciones, ByVal frm As Form, ByVal cnConexion As SqlConnection)
        objConfiguracion = objConfi
        objFunciones = objFun
        frmPrincipal = frm
        Cn = cnConexion
        objInformes.IgualaObj(objConfi, objFun, frm, cnConexion)
    End Sub

    ' Consultas y órdenes con parámetros sobre la conexión del programa
    Friend Shared Function Consulta(ByVal sSql As String, ByVal ParamArray aParam() As SqlParameter) As DataTable
        Dim dt As New DataTable
        Using cmd As New SqlCommand(sSql, Cn)
            cmd.Parameters.AddRange(aParam)
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Friend Shared Sub Ejecutar(ByVal sSql As String, ByVal ParamArray aParam() As SqlParameter)
        Dim bAbierta As Boolean = Cn.State = ConnectionState.Open
        If Not bAbierta Then Cn.Open()
        Try
            Using cmd As New SqlCommand(sSql, Cn)
                cmd.Parameters.AddRange(aParam)
                cmd.ExecuteNonQuery()
            End Using
        Finally
            If Not bAbierta Then Cn.Close()
        End Try
    End Sub

    Private Sub Abrir(ByVal frm As Form)
        frm.ShowDialog()
    End Sub

    Public Sub EstadoEmprea()
        Abrir(New frmEstadoEmpresa)
    End Sub

    Public Sub AsientosManual()
        Abrir(New frmAsientosManual)
    End Sub

    Public Sub ArchivarDocumentos()
        Abrir(New frmArchivarDocumentos)
    End Sub

    Public Sub RecodificarRef()
        Abrir(New frmRecodificarRef)
    End Sub

    ' Todas las incidencias de los usuarios
    Public Sub IncidenciasUsuarios()
        Abrir(New frmMostrarIncid)
    End Sub

    Public Sub MostrarIncidenciasDoc(ByVal sNumDoc As String, ByVal sTipoDoc As String, ByVal sTitulo As String, Optional ByVal sFiltro As String = "", Optional ByVal bVerOpciones As Boolean = False)
        MostrarIncidencias(sTipoDoc, sNumDoc, sTitulo, sFiltro, bVerOpciones)
    End Sub

    ' Material marcado para envío al servicio técnico
    Public Sub AvisosEnviosSat()
        Abrir(New frmEntradaEanSat)
    End Sub

    ' Listados del histórico de compras o de ventas
    Public Sub RelacionHistorico(ByVal sTipo As String)
        objInformes.MuestraInformes("Histórico de " & sTipo)
    End Sub

    ' Agrupaciones de códigos de barras
    Public Sub AgrupacinEan()
        Abrir(New frmAuxiliar With {.sTabla = "ArticulosAgrupacionEan"})
    End Sub

    ' Listados de las marcas de los proveedores
    Public Sub MarcasProve()
        objInformes.MuestraInformes("Marcas")
    End Sub
End Class
