Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Drawing
Imports Google.Apis.Drive.v3.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A banded view shows a column only if that column is placed in one of its bands. Columns
    ''' added to this view, or to grdGruposView below, need a band to appear.
    ''' </summary>
    Friend WithEvents GridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdGruposView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdGruposBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelDetalles As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAnularDetalles As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tvstrNomCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents hccEntregas As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents hccRecogidas As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents hccOrdenCargaLeidaTotal As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccOrdenCargaLeidaParcial As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccOrdenCargaSinLeer As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccPresupuestos As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccAvisos As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMasivos As DevExpress.XtraEditors.SimpleButton

    Private sOpcion As String ' Variable local para almacenar el tipo de acceso (Nuevo)
    ''' <summary>
    ''' A Boolean field starts as False, so this flag reads as not loading until code sets it to
    ''' True.
    ''' </summary>
    Private bInicio As Boolean  ' Variable local para controlar cuando estamos en la carga del formulario.
    ''' <summary>
    ''' Dim at class level makes this field Private to the form, like the fields declared with
    ''' Private. A Long field reads as zero until code assigns it. Zero cannot be told apart from a
    ''' stored identifier of zero.
    ''' </summary>
    Dim nIdLineaCon As Long
    ''' <summary>
    ''' Like the field above, this reads as zero until assigned. Code that uses it before an event
    ''' is chosen works with zero.
    ''' </summary>
    Dim nIdEvento As Long
    ''' <summary>
    ''' Like the other Long fields, this is zero until the detail assigns it. Opening the client
    ''' record before that passes zero.
    ''' </summary>
    Dim nCdCliente As Long 'Variable Global, que se le asigna en el detalle y despues se la pasamos como parametro a la funcion de abrir ficha cliente.
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. Code that reads this before an
    ''' order is saved must allow for Nothing.
    ''' </summary>
    Dim sNumPedido As String 'Gestionar cuando guardamos el pedido para que no se vacie en el grid de pdf
    ''' <summary>
    ''' These are instance fields, so both start as False for each new form and keep no value
    ''' between instances.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private bPrimeraVezDetail As Boolean

End Class
