' Partial form class that edits an auxiliary table in a banded grid, with behaviour chosen by the
' table name in sTabla. Load sets up the form, the series lookup and the grid's search control,
' then calls CargarTabla, and only afterwards decides whether the grid can be edited. The Delete
' key removes the current record unless the table is CRM. Colour columns are unbound grid columns
' that read and write integer ARGB fields in the bound DataView rows.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtCodPaqueteCab As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCodPaqueteGrupo As DevExpress.XtraEditors.TextEdit
    Public WithEvents LabelControl135 As DevExpress.XtraEditors.LabelControl
    Public WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public WithEvents lblLateral As DevExpress.XtraEditors.LabelControl

    Public WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents chkBloquearDiasEvento As DevExpress.XtraEditors.CheckEdit

    Dim lSql As String = ""
    ''' <summary>
    ''' Table name set by the caller before the form loads; Load and KeyDown compare it against
    ''' literal names to switch features on or off.
    ''' </summary>
    Public sTabla As String = ""
    Public sFiltro As String = ""
    Public sDescriNombre As String = ""
    Public bCampoCodigoTexto As Boolean = False
    ''' <summary>
    ''' Cells tracked by grid row handle and column object; CellExists queries this list.
    ''' </summary>
    Private modifiedCells As List(Of GridCell) = New List(Of GridCell)()

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Linear scan that matches on the row handle and the column reference, so a different column
    ''' object with the same field name does not count as a match.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As GridColumn) As Boolean
        Return modifiedCells.Where(Function(fd) fd.RowHandle = sourceRowIndex AndAlso fd.Column Is col).FirstOrDefault() IsNot Nothing
    End Function


    Private Sub frmAuxiliar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSeriePreTipoEvento, "")

        objBuscarGrid.InicializaControlBuscar(Me.GridControl, Me.BandedGridView1, Me.Name, ctlBuscar, True)
        aceImprimir.Visible = False

        CargarTabla()
        ' Editing is turned on only after CargarTabla has run, and only when bTecnicosDeDocumentos
        ' is False; otherwise the view keeps its designer setting.
        If bTecnicosDeDocumentos = False Then
            BandedGridView1.OptionsBehavior.Editable = True
        End If

        ' The role choices and the Duplicate action are added only for this table, and only once
        ' because Load runs once per form instance.
        If sTabla = "FE_CentrosAdmin" Then
            cboTipoRolFE.Properties.Items.Add("Gestor")
            cboTipoRolFE.Properties.Items.Add("Contable")
            cboTipoRolFE.Properties.Items.Add("Tramitadora")
            aceDuplicar.Visible = True
        End If

    End Sub

    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' For CRM the Delete key does nothing at all.
            If sTabla = "CRM" Then
                Exit Sub
            End If
            EliminarRegistro()
        End If
    End Sub


    ''' <summary>
    ''' The grid calls this for each unbound cell; ListSourceRowIndex indexes the DataView itself,
    ''' not the visible sorted row, so Dt(index) is the correct source row.
    ''' </summary>
    Private Sub BandedGridView1_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles BandedGridView1.CustomUnboundColumnData

        Dim vi = TryCast(sender, GridView)
        Dim Dt = TryCast(vi.DataSource, DataView)
        Dim Campo As String
        ' Each colour column maps to its own integer field. On read, the stored text is turned
        ' into a Color. On write, the Color is stored as ToArgb, so opaque red is saved as -65536.
        If e.Column.Name = "colColorFondo" Then
            Campo = "nColor"
            If e.IsGetData Then
                ' Aquí GetData
                e.Value = objFunciones.GetColorFromString(CStr(Dt(e.ListSourceRowIndex)(Campo).ToString))
            Else
                ' Aquí SetData
                Dt(e.ListSourceRowIndex)(Campo) = e.Value.ToArgb
            End If
        End If

        If e.Column.Name = "colColorTexto" Then
            Campo = "nColorF"
            If e.IsGetData Then
                ' Aquí GetData
                e.Value = objFunciones.GetColorFromString(CStr(Dt(e.ListSourceRowIndex)(Campo).ToString))
            Else
                ' Aquí SetData
                Dt(e.ListSourceRowIndex)(Campo) = e.Value.ToArgb
            End If
        End If
        If e.Column.Name = "colColor1" Then
            Campo = "nColor1"
            If e.IsGetData Then
                ' Aquí GetData
                e.Value = objFunciones.GetColorFromString(CStr(Dt(e.ListSourceRowIndex)(Campo).ToString))
            Else
                ' Aquí SetData
                Dt(e.ListSourceRowIndex)(Campo) = e.Value.ToArgb
            End If
        End If
        If e.Column.Name = "colColorFuente" Then
            Campo = "nColorTexto"
            If e.IsGetData Then
                ' Aquí GetData
                e.Value = objFunciones.GetColorFromString(CStr(Dt(e.ListSourceRowIndex)(Campo).ToString))
            Else
                ' Aquí SetData
                Dt(e.ListSourceRowIndex)(Campo) = e.Value.ToArgb
            End If
        End If
        ' Same pattern as above for the event colour fields; a new colour column needs its own
        ' block naming both the column and the field.
        If e.Column.Name = "colColorEvento" Then
            Campo = "nColorEvento"
            If e.IsGetData Then
                ' Aquí GetData
                e.Value = objFunciones.GetColorFromString(CStr(Dt(e.ListSourceRowIndex)(Campo).ToString))
            Else
                ' Aquí SetData
                Dt(e.ListSourceRowIndex)(Campo) = e.Value.ToArgb
            End If
        End If
        If e.Column.Name = "colColorTextoEvento" Then
            Campo = "nColorTextoEvento"
            If e.IsGetData Then
                ' Aquí GetData
                e.Value = objFunciones.GetColorFromString(CStr(Dt(e.ListSourceRowIndex)(Campo).ToString))
            Else
                ' Aquí SetData
                Dt(e.ListSourceRowIndex)(Campo) = e.Value.ToArgb
            End If
        End If

    End Sub

End Class
