' Holds part of a DevExpress XtraForm: the designer's component container, plus private integer
' and string fields and a Funciones.struDatos field, with no methods here that read or set them.
Imports System.Net.Mail
Imports DevExpress.Utils.Paint
Imports DevExpress.Office.History
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel.DataAnnotations

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Private iPos As Integer
    Private SeleccionMov As String
    Private obRegistros As Funciones.struDatos

    Private sRefAntigua As String
    Private sIdCarpetaConfiGeneral As String

    ''' <summary>
    ''' Declared with Dim, which at class level in Visual Basic gives the same Private access as the
    ''' fields above.
    ''' </summary>
    Dim sCdFamilia As String
    Dim sCdSubFamilia As String
    Dim sCdPartEstad As String

End Class
