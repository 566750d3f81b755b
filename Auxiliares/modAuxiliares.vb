' Holds objects shared across the whole application, each created once when the module is first
' used, plus a helper that shows a document's incidents in a modal dialog. Option Strict Off lets
' members be late bound.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.Office.CustomXmlSchemaCollection
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout

Imports Funciones
Imports Informes
Imports System.Web
Imports DevExpress.XtraEditors.Filtering.Templates
Imports System.Windows.Markup
Imports DevExpress.Utils.Drawing.Helpers
Imports DevExpress.XtraCharts.Native
Imports System.Data.Common
Imports DevExpress.XtraRichEdit.Demos
Imports DevExpress.DXperience.Demos


Public Module modAuxiliares


    ''' <summary>
    ''' Declared with no type, so it is an Object and its members are resolved at run time.
    ''' </summary>
    Public frmPrincipal

    Public objFunciones As New clsFunciones
    Public objDesignerGridBand As New clsDesignerGridBand
    ''' <summary>
    ''' One connection instance is shared by all code using the module; it is created here but not
    ''' opened.
    ''' </summary>
    Public Cn As New SqlConnection
    Public objMsgBoxVoz As New clsMsgBoxVoz
    Public objConfiguracion As New Configuraciones
    Public objSlueGrid As New clsSlueGrid
    Public objControlCambios As New clsControlCambios

    Public objInformes As New clsInformes

    Public objBuscarGrid As New clsBuscarGrid


    ''' ******************* FUNCIONES PARA MOSTRAR INFORMACION ******************'

    Public Sub MostrarIncidencias(ByVal sTipoDoc As String, ByVal sNumDoc As String, ByVal sTitulo As String, Optional ByVal sFiltro As String = "", Optional ByVal bVerOpciones As Boolean = False)

        Dim frm As New frmMostrarIncid
        frm.bVerOpciones = bVerOpciones
        ' The document number goes first and the type second, the reverse of this method's
        ' parameter order.
        frm.VerIncidencias(sNumDoc, sTipoDoc, sTitulo, sFiltro)

        ' ShowDialog blocks, so the caller resumes only after the dialog closes.
        frm.ShowDialog()

    End Sub


End Module
