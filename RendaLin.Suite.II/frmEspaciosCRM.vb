' Declares part of a DevExpress form: buttons, labels and a memo editor as event-capable fields, a
' few private state fields, and disposal that releases the component container before the base
' form cleans up.
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEspaciosCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memUbicacion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdUbica As DevExpress.XtraEditors.SimpleButton

    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer
    Dim SeleccionMov As String

    Public bLlamaDesdeFuera As Boolean
    Private sAntiguoValor As String

    Private bPrimeraVezDocu As Boolean
    Private bPrimera As Boolean

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, not during finalization, and only
        ' if one was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every call, even when no container exists.
        MyBase.Dispose(disposing)
    End Sub

End Class
