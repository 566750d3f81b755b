Imports System.Data.SqlClient
Imports Funciones

' Objetos compartidos de la librería de informes; clsInformes.IgualaObj los iguala a los del programa.
Module modInformes
    Public frmPrincipal As Form
    Public objFunciones As New clsFunciones
    Public objConfiguracion As New Configuraciones
    Public objMsgBoxVoz As New clsMsgBoxVoz
    Public objDesignerGridBand As New clsDesignerGridBand
    Public Cn As New SqlConnection
    Public objInformes As New clsInformes
    ' Informe elegido en frmInformesList
    Public sNombreInforme As String
End Module
