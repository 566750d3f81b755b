' Disposes the form once it has closed, by handling its own FormClosed event.
Option Strict On
Option Explicit On

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Frames
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraGrid.Views.BandedGrid
Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmAuxiliar_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' After this call the same instance cannot be shown again; a new instance must be created
        ' to reopen it.
        MyBase.Dispose()
    End Sub
End Class
