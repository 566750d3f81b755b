' Declares the state of a DevExpress user control: designer components, drag-drop and behavior
' helpers, public event fields, private flags, a grid check-mark helper and the ClickSalir event.
Imports DevExpress.XtraScheduler
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository


Imports System.Drawing.Printing
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports DevExpress.Charts.Native
Imports Google.Apis.Calendar.v3
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors


Imports DevExpress.XtraRichEdit

Imports DevExpress.Export
Imports DevExpress.Printing.Core                'import Print System.
Imports DevExpress.Export.Xl
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data
Imports DevExpress.XtraBars.Navigation
Imports System.Media
Imports Google.Apis.Drive
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods handle these components' events through Handles clauses.
    ''' </summary>
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents ddHorarios As DevExpress.Utils.DragDrop.DragDropEvents

    ''' <summary>
    ''' Public so outside code can assign them; until then they hold 0 and Nothing.
    ''' </summary>
    Public nIdEvento As Long
    Public sNombreEvento As String

    Dim GridCheckGroup As Funciones.GridCheckMarksSelection

    ''' <summary>
    ''' Class-level Dim fields are Private and start as False or Nothing.
    ''' </summary>
    Dim bRejillaPrimeraVez As Boolean

    Dim bMostrarPreciosHR As Boolean
    Dim bNoUsarArtistasHR As Boolean
    ''' <summary>
    ''' If it is raised while no handler is attached, RaiseEvent does nothing.
    ''' </summary>
    Public Event ClickSalir As ClickSalirEventHandler

    Dim bCanceloCambio As Boolean
    Dim sAntiguoValor As String

    Dim bOperTieneDoc As Boolean

End Class
