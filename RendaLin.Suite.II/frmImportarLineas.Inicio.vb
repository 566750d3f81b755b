' Lets the user tick rows in a detail grid and import each ticked row as a document line, then
' closes. Load wires the search box to the grid and applies the common form setup. Import runs
' only after a yes/no confirmation. Closing the form closes the cnOtraBD connection and resets the
' bOtraBD flag.
Imports System.Data.SqlClient
Imports Funciones.clsFunciones
Imports Informes
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraPdfViewer
Imports DevExpress.Pdf
Imports System.IO.Directory
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Pdf.Native.BouncyCastle.Cms
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XPO.DB
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Partial Public Class frmImportarLineas
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Public WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents tnpBotonesDoc As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents nbClientes As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPreV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPedV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAlbV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbFacV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbProveedores As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPreC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPedC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAlbC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbFacC As DevExpress.XtraBars.Navigation.NavButton

    ''' <summary>
    ''' Connection kept for the form's lifetime and closed in FormClosed.
    ''' </summary>
    Public cnOtraBD As New SqlConnection

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Walks GridDetallesView by visible row index and passes each row whose bolSelected cell is
    ''' True to AltasLineasDetalle. The form then closes, even when no row was ticked.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim result = objMsgBoxVoz.Show("¿Desea Importar las Referencias Seleccionadas?", False, True, False, "", "")
        ' A No answer leaves the form open with nothing imported.
        If result = vbNo Then Exit Sub
        Dim Sel As Boolean
        With GridDetallesView
            ' The wait form stays open for the whole loop, so one wait form covers every imported
            ' row.
            AbrirFrmEspere()
            ' With 3 rows, indices 0, 1 and 2 are checked in grid order, so lines are added in
            ' that order.
            For i As Integer = 0 To .RowCount - 1
                If .GetRowCellValue(i, "bolSelected") = True Then
                    AltasLineasDetalle(GridDetallesView, i, "", True)
                    Sel = True
                End If
            Next
            CerrarFrmEspere()
        End With
        Me.Close()
    End Sub

    Private Sub frmImportarLineas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Binds scBuscar to GridControl and BandedGridView1 under this form's name.
        objBuscarGrid.InicializaControlBuscar(GridControl, BandedGridView1, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")

    End Sub

    Private Sub frmImportarLineas_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        cnOtraBD.Close()
        ' Resets the shared flag so later code no longer sees bOtraBD as set.
        bOtraBD = False
        Me.Dispose()
    End Sub
End Class
