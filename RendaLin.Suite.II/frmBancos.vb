' Designer-side part of the frmBancos form: it releases the designer component container when the
' form is disposed, and declares the navigation and validation controls plus the fields that other
' code can set or read.
Imports DevExpress.Data
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports Funciones.CFunciones
Imports System.Xml.XPath
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBancos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose and only when the container exists;
        ' a finalizer-driven call skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base XtraForm cleanup runs in every case, after the container is handled.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents nbAsignar As DevExpress.XtraBars.Navigation.NavButton

    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer
    Public nIdTabla As String
    Public sTipoDocInciden As String
    Public sNombreDelRegistro As String
    Public sEl_La As String
    Public sFiltro As String
    Public nCodigo As Long
    Public sNombre As String

    Public nId As Long
    ''' <summary>
    ''' Declared As Object, so a reference of any type can be stored here.
    ''' </summary>
    Public frmQueMeLlama As Object
End Class
