' Builds the returned-items history for the warehouse chosen in slueAlmacen. EANShistorico reads
' load-order EAN rows that have at least one return, joined to their customer orders. It copies
' each row into the form-level dtHisto table and substitutes a fixed placeholder when the return
' date or time is not a valid date. dtHisto is cleared at the start of each call, and its columns
' must already exist in the same order as the values added.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scBuscarRevision As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscarListado As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents chkPerdidas As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSat As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkHistorial As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkAlquilados As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkCompraVenta As DevExpress.XtraEditors.CheckEdit
    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' The same instance is returned by EANShistorico, so anything bound to it sees its contents
    ''' cleared and refilled on the next call.
    ''' </summary>
    Dim dtHisto As New DataTable 'objeto datatable
    Dim dtEans As New DataTable 'objeto datatable
    Dim bCanceloCambio As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Refills dtHisto with the returned EANs of the selected warehouse and returns that same
    ''' table.
    ''' </summary>
    Private Function EANShistorico() As DataTable

        dtHisto.Clear()

        ' Val turns the selected warehouse value into a number, so "12" filters on
        ' numCdAlmacen=12, while text with no leading digits gives 0.
        Dim strQuery As String = "SELECT OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strNumPedido, PedClientes.strNomCliente, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, PedClientes.strObserva, PedClientes.memNotas, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strEan, OrdenesCargaEAN.numDevueltas, OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, OrdenesCargaEAN.strIdOperarioDev " &
                              "FROM OrdenesCargaEAN INNER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " &
                              "WHERE OrdenesCargaEAN.numDevueltas > 0 AND OrdenesCargaEAN.numCdAlmacen=" & Val(Convert.ToString(slueAlmacen.EditValue))

        Dim tablahistorico As DataTable = objFunciones.LlenarDataTable(strQuery)

        Dim fechaDev As Date
        Dim HoraDev As Date
        If tablahistorico.Rows.Count > 0 Then
            Dim unaFila As DataRow = tablahistorico.Rows(0) 'Recupera la primera fila para usarlo como modelo
            For Each unaFila In tablahistorico.Rows
                ' IsDate screens out null or non-date values before CDate, which would otherwise
                ' throw on them.
                If IsDate(unaFila.Item("fecFechaDev")) Then
                    fechaDev = objFunciones.QuitarNulo(CDate(unaFila.Item("fecFechaDev")))
                Else
                    ' The string is implicitly converted to a Date and marks a missing return
                    ' date.
                    fechaDev = "1900-01-01 00:00:00"
                End If
                If IsDate(unaFila.Item("HoraDev")) Then
                    HoraDev = objFunciones.QuitarNulo(unaFila.Item("HoraDev"))
                Else
                    HoraDev = "1900-01-01 00:00:00"
                End If
                ' Values are positional and must follow dtHisto's column order, which differs from
                ' the SELECT order, for example numCdAlmacen comes last here.
                dtHisto.Rows.Add(unaFila.Item("strNumPedido"), unaFila.Item("strNomCliente"), unaFila.Item("fecFechaSolicitud"), unaFila.Item("fecFechaEntrega"), unaFila.Item("strEan"), unaFila.Item("numDevueltas"), unaFila.Item("bAñadido"), unaFila.Item("strIdOperario"), unaFila.Item("fecFechaCarga"), unaFila.Item("Hora"), objFunciones.QuitarNulo(unaFila.Item("strIdOperarioDev")), objFunciones.QuitarNulo(fechaDev), objFunciones.QuitarNulo(HoraDev), unaFila.Item("strObserva"), objFunciones.QuitarNulo(unaFila.Item("memNotas")), unaFila.Item("numCdAlmacen"))
            Next
        End If

        EANShistorico = dtHisto

    End Function

End Class
