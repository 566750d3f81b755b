' Declares the designer part of a DevExpress form: a tile navigation pane, buttons and labels
' bound with WithEvents, some private state fields, and the cleanup of the form's component
' container.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTransportistas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the non-visual components; it stays Nothing if none were added, which is why Dispose
    ''' checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnContactos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBanco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl

    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer
    Dim SeleccionMov As String
    Dim bGridSoloconsulta As Boolean

    'Descartar reemplazos de Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every path so the base form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
