' Declares a designer-generated DevExpress XtraForm with four label controls and private integer,
' long, string and boolean fields, which nothing in this code assigns or reads.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports RendaLin.Suite.II.Auxiliares
Imports RendaLin.Suite.II.Constantes
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods using Handles attach to these labels' events, and Friend makes the
    ''' labels reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl

#Region "Declaraciones"
    ''' <summary>
    ''' These fields keep their default values (0, False, or Nothing for the strings) until other
    ''' code sets them, so reading one before assignment returns that default.
    ''' </summary>
    Private nNumeroCaja As Integer
    Private nRowHandle As Long ' Almacena la fila seleccionada del grid selected
    Private sCtaContableCliPro As String
    Private nPosicionRow As Integer
    Private strNumReciboOut As String
    Private bPrimeraVez As Boolean
    Private sCol As String
#End Region

End Class
