' Declares part of the application's main ribbon form: its ribbon commands, groups, sub-menus,
' labels, a status progress editor, several private state fields and a native Windows call for
' trimming the process working set. Each control field is declared WithEvents, so methods of this
' class can handle its events through Handles clauses. The state fields are reached only through
' this class except bRibonNoVisible, which is Public. The form inherits RibbonForm, so the ribbon
' control merges with the window's title bar.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars.ToastNotifications
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraBars.Docking2010.Views

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls. WithEvents means that
    ''' assigning a new instance moves any Handles-based handlers to it automatically.
    ''' </summary>
    Friend WithEvents btnTesoreriaCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTesoreriaPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRemesaPagare As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRemesasClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGeneradorVtoPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGeneradorVtoCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlFacturas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup13 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCtasContables As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGruposCtasConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTiposIva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn130 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn303 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn347 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup14 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCentroAdmin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIntroAsientos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDiario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGestionCajas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnEstadoEmp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup17 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup18 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDiseñadorInf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHojaCalculo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProcesadorTexto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlDepositos As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A NoDocumentsView is a document-manager view that shows no documents.
    ''' </summary>
    Friend WithEvents NoDocumentsView1 As DevExpress.XtraBars.Docking2010.Views.NoDocuments.NoDocumentsView
    Friend WithEvents bbiCambioConexion As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem shows its EditValue through the repository editor set as its Edit property. A
    ''' RepositoryItemProgressBar draws a numeric value as a filled bar.
    ''' </summary>
    Friend WithEvents BarraProgresoMain As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents btnRenombrarRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFusionarRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFusionarMovAlm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambioTarifas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTiposClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBancosCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDomiCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEstadVentasRepre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAvisosAlquileres As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBloqueoAlmacen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup20 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnNuestrosBancos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfigGral As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a drop-down list of the item links added to it. Clicking it shows that
    ''' list rather than running a command of its own.
    ''' </summary>
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnComparativaPresuCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCrearUsu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuHisto As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdHistoCompras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdHistoVentas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgMenuHisto As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A GalleryDropDown is a pop-up gallery of images that can be attached to a bar or ribbon
    ''' item.
    ''' </summary>
    Friend WithEvents GalleryDropDown1 As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnCierreGastosMes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEstrategiaComercial As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' RepositoryItemRibbonSearchEdit lives in DevExpress's Internal namespace, so its members may
    ''' change between library releases.
    ''' </summary>
    Friend WithEvents RepositoryItemRibbonSearchEdit1 As DevExpress.XtraBars.Ribbon.Internal.RepositoryItemRibbonSearchEdit
    Friend WithEvents btnEventosPOrdiasOper As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCalenGeral As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level declares a Private field. Boolean fields start as False.
    ''' </summary>
    Dim bCancelar As Boolean
    ''' <summary>
    ''' This is the only Public state field here, so it can be read and set from outside the class
    ''' and the assembly.
    ''' </summary>
    Public bRibonNoVisible As Boolean
    ''' <summary>
    ''' The Thread reference stays Nothing until it is assigned. Code using it must check for
    ''' Nothing before calling Start, Join or IsAlive.
    ''' </summary>
    Dim trdFTP As System.Threading.Thread

    ''' <summary>
    ''' Long is a 64-bit signed value and starts at zero.
    ''' </summary>
    Dim nTiempoMensajeGPS As Long
    ''' <summary>
    ''' The leading underscore follows the usual naming pattern for a field that backs a property.
    ''' It starts as False.
    ''' </summary>
    Private _IsOperationInProgress As Boolean


    ''' <summary>
    ''' Binds to the kernel32 function that sets the minimum and maximum working-set sizes for a
    ''' process handle. Passing -1 for both sizes asks Windows to trim the working set as far as it
    ''' can. ExactSpelling stops the runtime from searching for A or W suffixed names. SetLastError
    ''' lets Marshal.GetLastWin32Error return the error code when the call returns zero, which means
    ''' failure. CharSet has no effect here because no strings are passed.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", ExactSpelling:=True,
   CharSet:=CharSet.Ansi, SetLastError:=True)>
    Private Shared Function SetProcessWorkingSetSize _
      (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer
    End Function
End Class
