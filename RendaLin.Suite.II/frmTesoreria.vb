' Treasury form hosting the due-date control CtlVencimientosII1. Loading initialises the form,
' adds scrolling when the user configuration asks for it, and shows the grouping checkbox. Each
' activation re-runs CompruebaDocSelec(False) unless bNoActivatedForm is set. Other code can call
' AutoCargarVtosPendCliPro to open the form already searching a customer's or supplier's pending
' items.
#Region "Imports"
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Windows.Forms
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraCharts
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Data.SqlClient


Imports Funciones.modFunciones
Imports Funciones.modFunciones.clases
Imports Funciones.modFunciones.Acceso
Imports Informes.modReportes
Imports Auxiliares.clases
Imports Funciones.MantenimientoArchivos
Imports Informes.DocIext.clases
Imports Auxiliares.modAuxiliares
Imports Auxiliares.modEntornoEs


#End Region

Public Class frmTesoreria
    Sub New()
        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
    End Sub

    Private Sub frmTesoreria_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then Exit Sub
        CtlVencimientosII1.CompruebaDocSelec(False)
    End Sub

    Private Sub frmTesoreria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm Then
            objFunciones.ScrollForm(Me, 840, 1880, Me.XtraScrollableControl1)
        End If
        CtlVencimientosII1.chkAgrupar.Visible = True
    End Sub

    ''' <summary>
    ''' The search text and the LimeGreen Pendientes marker are set before CompruebaDocSelec(False),
    ''' so that call sees both. DoEvents then lets the interface process pending messages before
    ''' returning.
    ''' </summary>
    Public Sub AutoCargarVtosPendCliPro(ByVal sNomCliPro As String)
        CtlVencimientosII1.scBuscar.Text = sNomCliPro
        CtlVencimientosII1.nbPendientes.Appearance.BackColor = System.Drawing.Color.LimeGreen
        CtlVencimientosII1.CompruebaDocSelec(False)
        Application.DoEvents()
    End Sub

End Class
