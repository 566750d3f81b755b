' Declares controls and public fields for one part of a partial DevExpress form class. The
' controls are label, text, check and panel editors, each declared Friend WithEvents, so code in
' the same assembly can reach them and Handles clauses in the class can attach to their events.
' The public string and numeric fields have no initializers, so they stay Nothing or zero until
' assigned. Every declaration uses a fully qualified type name, so none of them relies on these
' file-scoped Imports.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes each assignment to one of these fields detach Handles-bound events from the
    ''' old control and attach them to the new one.
    ''' </summary>
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSucursal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEntidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These editors hold free text, so a blank box yields an empty string rather than Nothing, and
    ''' any format checking has to happen wherever their values are read.
    ''' </summary>
    Friend WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDirP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCPP As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCPR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDirR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDirF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCPF As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A CheckEdit's state is read through Checked or EditValue, not through text like the editors
    ''' above it.
    ''' </summary>
    Friend WithEvents chkAnota As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Each panel is declared next to one label, in pairs numbered 2 to 6 with labels 45 to 49,
    ''' though the pairing is by order here and not enforced.
    ''' </summary>
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNumeroR As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' These strings start as Nothing, so callers comparing them or calling members on them before
    ''' assignment must allow for that.
    ''' </summary>
    Public sNumDocumento As String
    Public sTipoDoc As String
    Public sTabla As String
    Public sNombreCampo As String
    Public sNombreCampoTotal As String
    'Clientes

    Public numCdCliente As Long
    ''' <summary>
    ''' Long is 64-bit and starts at zero, so zero cannot be told apart from "not set".
    ''' </summary>
    Public nIdDomicilio As Long


    ''' <summary>
    ''' Integer is only 32-bit, so assigning a Long beyond Integer range throws OverflowException at
    ''' run time under default overflow checking.
    ''' </summary>
    Public nIdBancoRemesa As Integer
End Class
