Imports DevExpress.XtraReports.UI

' Visor de los listados de frmInformesList: el informe con el filtro y el orden elegidos
Public Class frmVisorInfoNew
    Public sGrupo As String
    Public sWhere As String
    Public sOrden As String
    Public bFormato As Boolean
    Public sFiltro As String

    Public Sub MuestraInformes(ByVal sNombre As String)
        Dim rpt As XtraReport = objInformes.DameRpt(sNombre, sGrupo, sWhere & " " & sOrden, bFormato)
        If rpt Is Nothing Then Exit Sub
        Text = sGrupo & ": " & sNombre
        lblFiltro.Text = If(sFiltro = "", "Sin filtro", "Filtro: " & sFiltro)
        rpt.CreateDocument()
        DocumentViewer1.DocumentSource = rpt
        Show()
    End Sub
End Class
