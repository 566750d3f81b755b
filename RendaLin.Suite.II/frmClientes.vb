' Declares the fields of a DevExpress XtraForm: a NavigationFrame with three NavigationPage
' members, check, date and combo editors, buttons, labels, a DXValidationProvider and a scrollable
' container, followed by six plain state fields. The class is Partial and marked
' DesignerGenerated, so these members are joined with every other declaration of frmClientes into
' one type at compile time. Every control field is Friend WithEvents, so handlers in any part of
' the class can bind to its events with Handles clauses, and other code in the same assembly can
' reach it. The state fields are Private and have no initializers, so each starts at its type's
' default.
Imports System.ComponentModel
Imports System.Windows
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.ProviderBase

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Typed as the IContainer interface and given no initializer, so it stays Nothing until some
    ''' code assigns a container to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A NavigationFrame displays one of its NavigationPage children at a time, and its
    ''' SelectedPage decides which one is visible.
    ''' </summary>
    Friend WithEvents NavigationUtilidades As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents chkB2B As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents chkMonoIva As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFechaAlta As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkInactivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBloqueado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSoloContado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl58 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A ComboBoxEdit keeps its choices in Properties.Items, and by default the user can also type
    ''' text that is not in that list unless TextEditStyle is set to DisableTextEditor.
    ''' </summary>
    Friend WithEvents cboTipoFacturacion As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboMesNcobro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkCondiEspPre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConEspDes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDtoSubFamilia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDtoFamilia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl70 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl68 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl66 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl65 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A DXValidationProvider checks only the editors that have rules assigned to it, and it does
    ''' so when its Validate method is called, marking each failing editor with an error icon.
    ''' </summary>
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cboRegiIva As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTransporte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAlma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBancoCobro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBanco As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDomicilios As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdTipoIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnCondiEspDto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEtiquetasTrasnporte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegAnterior As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAceptarArti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelarArti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnContactos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl83 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage10 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' An XtraScrollableControl adds scroll bars when its child controls extend past its visible
    ''' area, so the content it hosts can be larger than the space the form gives it.
    ''' </summary>
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl

    ''' <summary>
    ''' A class-level Dim makes this field and the five after it Private to frmClientes: every
    ''' partial part of the class can see them, but other types cannot.
    ''' </summary>
    Dim obRegistros As Funciones.struDatos
    ''' <summary>
    ''' An Integer field with no initializer starts at 0.
    ''' </summary>
    Dim iPos As Integer
    ''' <summary>
    ''' A String field with no initializer starts as Nothing, not as an empty string, so any read
    ''' before the first assignment has to allow for Nothing.
    ''' </summary>
    Dim SeleccionMov As String
    ''' <summary>
    ''' Starts at 0 until it is assigned.
    ''' </summary>
    Dim nCodigoCliActual As Long
    ''' <summary>
    ''' A Boolean field with no initializer starts as False.
    ''' </summary>
    Dim bGridSoloconsulta As Boolean
    ''' <summary>
    ''' Also starts as False, and reads False until some code sets it to True.
    ''' </summary>
    Dim bPrimeraVez As Boolean

End Class
