' Links a search control to a grid and keeps each user's column layout for a grid view. Each view
' is mapped to a window name in a shared dictionary, so loading and saving use the same key of
' window, grid, view and user. Loading restores the layout from a stored UTF-8 string. Saving
' replaces the stored row with one made from the view's current layout.
Imports System.IO
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

' Buscador de las rejillas y diseño de columnas de cada usuario (tabla Configuracion_ColsGrid).
Public Class clsBuscarGrid

    ' Ventana a la que pertenece cada vista, para guardar y cargar su diseño.
    Private Shared dicVentanas As New Dictionary(Of DevExpress.XtraGrid.Views.Base.ColumnView, String)

    ' Enlaza el buscador con la rejilla. Con bGuardarDiseño, el diseño de columnas de la vista se
    ' guarda para el usuario al cerrar la ventana.
    Public Sub InicializaControlBuscar(ByVal grid As GridControl, ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView, ByVal sNombreVentana As String,
                                       ByVal ctlBuscar As SearchControl, Optional ByVal bGuardarDiseño As Boolean = False)
        ctlBuscar.Client = grid
        view.OptionsFind.AllowFindPanel = True
        ' Recorded before the early exit, so loading finds this window name even when saving is
        ' off; registering the same view again overwrites its name.
        dicVentanas(view) = sNombreVentana
        If Not bGuardarDiseño Then Exit Sub
        Dim frm As Form = grid.FindForm()
        ' If the grid is not yet on a form, FindForm gives Nothing and this view's layout is never
        ' saved.
        If frm IsNot Nothing Then AddHandler frm.FormClosing, Sub() GuardaConfiguracionPosicionColGrid(grid, view)
    End Sub

    Public Sub InicializaControlBuscar2(ByVal grid As GridControl, ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView, ByVal sNombreVentana As String,
                                        ByVal ctlBuscar As SearchControl, Optional ByVal bGuardarDiseño As Boolean = False)
        InicializaControlBuscar(grid, view, sNombreVentana, ctlBuscar, bGuardarDiseño)
    End Sub

    Private Function Ventana(ByVal grid As GridControl, ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView) As String
        ' A registered name wins over the form's name, so load and save resolve the same key for
        ' this view.
        If dicVentanas.ContainsKey(view) Then Return dicVentanas(view)
        Dim frm As Form = grid.FindForm()
        Return If(frm Is Nothing, "", frm.Name)
    End Function

    ' Aplica a la vista el diseño de columnas que el usuario guardó.
    Public Sub CargaConfiguracionPosicionColGrid(ByVal grid As GridControl, ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim sDiseño As String = objFun.QuitarNulo(objFun.Escalar("SELECT sLayoutGrid FROM Configuracion_ColsGrid WHERE sNombreVentana=@p0 AND sNombreGrid=@p1 AND sNombreGridView=@p2 AND nCdUsuario=@p3",
                                                                 Ventana(grid, view), grid.Name, view.Name, nUsuario()))
        ' No row or a NULL layout comes back empty, and the view keeps the design its own code
        ' gave it.
        If sDiseño = "" Then Exit Sub
        Using ms As New MemoryStream(Encoding.UTF8.GetBytes(sDiseño))
            view.RestoreLayoutFromStream(ms)
        End Using
    End Sub

    Private Sub GuardaConfiguracionPosicionColGrid(ByVal grid As GridControl, ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView)
        Dim sVentana As String = Ventana(grid, view)
        Using ms As New MemoryStream
            view.SaveLayoutToStream(ms)
            ' Deleting first keeps one row per key; the new numID is one above the largest, or 1
            ' on an empty table.
            objFun.Ejecutar("DELETE FROM Configuracion_ColsGrid WHERE sNombreVentana=@p0 AND sNombreGrid=@p1 AND sNombreGridView=@p2 AND nCdUsuario=@p3",
                            sVentana, grid.Name, view.Name, nUsuario())
            objFun.Ejecutar("INSERT INTO Configuracion_ColsGrid (numID, sNombreVentana, sNombreGrid, sNombreGridView, nCdUsuario, sLayoutGrid) " &
                            "SELECT ISNULL(MAX(numID), 0) + 1, @p0, @p1, @p2, @p3, @p4 FROM Configuracion_ColsGrid",
                            sVentana, grid.Name, view.Name, nUsuario(), Encoding.UTF8.GetString(ms.ToArray()))
        End Using
    End Sub

End Class
