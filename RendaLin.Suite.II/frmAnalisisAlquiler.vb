' Declares the analysis form's designer half, a DevExpress form whose Dispose override releases
' the designer's component container before the base form cleans up its own resources.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is true only for an explicit Dispose call, and components stays
        ' Nothing when the designer created no components, so both are checked.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called on every path so the base form still releases its handles.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls' events.
    ''' </summary>
    Friend WithEvents cmdResumen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdResumen As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdResumenView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GrgrdResumenBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdSeleccion As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form.
    ''' </summary>
    Dim bPrimera As Boolean
    Dim nrow As Integer
    Dim bPrimeraPre As Boolean
    Dim bPrimeraPed As Boolean
    Dim bPrimeraAlb As Boolean
    Dim bPrimeraFac As Boolean
    Dim bPrimeraVez As Boolean

End Class
