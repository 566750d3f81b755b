Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

' Formularios y rejillas: los controles de datos llevan en Tag el nombre de su columna.
Partial Public Class clsFunciones

    ' Controles del contenedor y de los suyos, sin entrar en editores ni rejillas.
    Private Shared Iterator Function Controles(ByVal c As Control) As IEnumerable(Of Control)
        For Each h As Control In c.Controls
            Yield h
            If Not TypeOf h Is BaseEdit AndAlso Not TypeOf h Is GridControl Then
                For Each n As Control In Controles(h)
                    Yield n
                Next
            End If
        Next
    End Function

    ' Editores de datos: el primero de cada columna (Tag), sin distinguir mayúsculas.
    Private Shared Function EditoresDatos(ByVal frm As Control) As Dictionary(Of String, BaseEdit)
        Dim d As New Dictionary(Of String, BaseEdit)(StringComparer.OrdinalIgnoreCase)
        For Each e As BaseEdit In Controles(frm).OfType(Of BaseEdit)()
            Dim s As String = TryCast(e.Tag, String)
            If Not String.IsNullOrEmpty(s) AndAlso Not d.ContainsKey(s) Then d.Add(s, e)
        Next
        Return d
    End Function

    ' Valor para una columna según su tipo: vacío es 0 en números y lógicos, NULL en fechas; una hora sola
    ' ("HH:mm") va al día base de SQL Server (1/1/1900), como el servidor guarda ese mismo texto.
    Private Shared Function Tipar(ByVal v As Object, ByVal col As DataColumn) As Object
        Dim t As Type = col.DataType
        If TypeOf v Is Image Then Return ImagenABytes(v)
        If t Is GetType(String) Then
            Dim s As String = If(EsNulo(v), "", CStr(v))
            Return If(col.MaxLength > 0 AndAlso s.Length > col.MaxLength, s.Substring(0, col.MaxLength), s)
        End If
        If t Is GetType(Boolean) Then Return If(Not EsNulo(v) AndAlso CStr(v) <> "" AndAlso CBool(v), 1, 0)
        If t Is GetType(Date) Then Return If(Not EsNulo(v) AndAlso IsDate(v), CObj(If(CDate(v).Date = Date.MinValue, #1/1/1900#.Add(CDate(v).TimeOfDay), CDate(v))), Nothing)
        If t Is GetType(Byte()) Then Return If(TypeOf v Is Byte(), v, Nothing)
        If t Is GetType(Guid) OrElse t Is GetType(Object) Then Return If(EsNulo(v), Nothing, v)
        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
        Return If(Not EsNulo(v) AndAlso IsNumeric(v), CDec(v), 0D)
    End Function

    Private Shared Function ValorEditor(ByVal e As BaseEdit) As Object
        If TypeOf e Is CheckEdit Then Return CType(e, CheckEdit).Checked
        Return e.EditValue
    End Function

    ' Columnas de la tabla que tienen editor en el formulario (sin las de identidad ni calculadas).
    Private Function CamposFormulario(ByVal frm As Control, ByVal sTabla As String, ByRef dtEsquema As DataTable) As List(Of KeyValuePair(Of DataColumn, BaseEdit))
        dtEsquema = Esquema(sTabla)
        Dim eds As Dictionary(Of String, BaseEdit) = EditoresDatos(frm)
        Dim l As New List(Of KeyValuePair(Of DataColumn, BaseEdit))
        For Each col As DataColumn In dtEsquema.Columns
            If Not col.ReadOnly AndAlso eds.ContainsKey(col.ColumnName) Then l.Add(New KeyValuePair(Of DataColumn, BaseEdit)(col, eds(col.ColumnName)))
        Next
        Return l
    End Function

    ' Inserta en sTabla una fila con los valores de los editores del formulario.
    Public Function Crear_Registro(ByVal frm As Control, ByVal sTabla As String) As Boolean
        Dim dt As DataTable = Nothing
        Dim campos = CamposFormulario(frm, sTabla, dt)
        If campos.Count = 0 Then Return False
        Return Ejecutar("INSERT INTO " & sTabla & " (" & String.Join(",", campos.Select(Function(c) c.Key.ColumnName)) & ") VALUES (" &
                        String.Join(",", campos.Select(Function(c, i) "@p" & i)) & ")", campos.Select(Function(c) Tipar(ValorEditor(c.Value), c.Key)).ToArray()) > 0
    End Function

    ' Guarda los valores de los editores en la fila de sTabla cuyo sCampoClave vale vClave.
    Public Function Modificar_Registro(ByVal frm As Control, ByVal sTabla As String, ByVal sCampoClave As String, ByVal vClave As Object,
                                       Optional ByVal sComillas As String = "'") As Boolean
        Dim dt As DataTable = Nothing
        Dim campos = CamposFormulario(frm, sTabla, dt).Where(Function(c) String.Compare(c.Key.ColumnName, sCampoClave, True) <> 0).ToList()
        If campos.Count = 0 Then Return False
        Dim valores As New List(Of Object) From {ClaveTipada(dt, sCampoClave, vClave)}
        valores.AddRange(campos.Select(Function(c) Tipar(ValorEditor(c.Value), c.Key)))
        Return Ejecutar("UPDATE " & sTabla & " SET " & String.Join(",", campos.Select(Function(c, i) c.Key.ColumnName & "=@p" & (i + 1))) &
                        " WHERE " & sCampoClave & "=@p0", valores.ToArray()) >= 0
    End Function

    Private Shared Function ClaveTipada(ByVal dt As DataTable, ByVal sCampo As String, ByVal v As Object) As Object
        Return If(dt IsNot Nothing AndAlso dt.Columns.Contains(sCampo), Tipar(v, dt.Columns(sCampo)), ValorClave(v, NumTipoDato.Texto))
    End Function

    ' Borra las filas de sTabla con sCampo = vValor (y sCampo2 = vValor2 si se indica).
    Public Function Eliminar_Registro(ByVal sTabla As String, ByVal sCampo As String, ByVal vValor As Object, Optional ByVal sComillas As String = "'",
                                      Optional ByVal sCampo2 As String = "", Optional ByVal vValor2 As Object = "") As Boolean
        Dim dt As DataTable = Esquema(sTabla)
        If sCampo2 = "" Then Return Ejecutar("DELETE FROM " & sTabla & " WHERE " & sCampo & "=@p0", ClaveTipada(dt, sCampo, vValor)) >= 0
        Return Ejecutar("DELETE FROM " & sTabla & " WHERE " & sCampo & "=@p0 AND " & sCampo2 & "=@p1", ClaveTipada(dt, sCampo, vValor), ClaveTipada(dt, sCampo2, vValor2)) >= 0
    End Function

    ' Pone en los editores del formulario los valores de la fila iPos de la tabla sTabla del DataSet.
    Public Sub CargarDatosNew(ByVal frm As Control, ByVal sTabla As String, ByVal ds As DataSet, ByVal iPos As Integer)
        If ds Is Nothing OrElse Not ds.Tables.Contains(sTabla) OrElse iPos < 0 OrElse iPos >= ds.Tables(sTabla).Rows.Count Then Exit Sub
        Dim fila As DataRow = ds.Tables(sTabla).Rows(iPos)
        For Each par In EditoresDatos(frm)
            If Not fila.Table.Columns.Contains(par.Key) Then Continue For
            Dim v As Object = fila(par.Key)
            If TypeOf par.Value Is CheckEdit Then
                CType(par.Value, CheckEdit).Checked = Not EsNulo(v) AndAlso CBool(v)
            ElseIf TypeOf par.Value Is PictureEdit Then
                par.Value.EditValue = If(TypeOf v Is Byte(), BytesAImagen(v), Nothing)
            Else
                par.Value.EditValue = If(IsDBNull(v), Nothing, v)
            End If
        Next
    End Sub

    ' Vacía todos los editores del formulario.
    Public Sub BorrarPantalla(ByVal frm As Control)
        ' Solo los editores de datos (su Tag nombra el campo); los de opciones de la pantalla se quedan
        For Each e As BaseEdit In Controles(frm).OfType(Of BaseEdit)().Where(Function(c) Not String.IsNullOrEmpty(TryCast(c.Tag, String)))
            ' Los editores numéricos (su AccessibleName da el tipo) vuelven a 0
            If TypeOf e Is CheckEdit Then CType(e, CheckEdit).Checked = False Else e.EditValue = If(EsNumerico(e), CObj(0), Nothing)
        Next
    End Sub

    ' Bloquea (solo lectura) o desbloquea los detalles del formulario: sus rejillas, no los editores de la cabecera
    ' (las ventanas lo llaman al guardar y luego editan o dan de alta en la misma pantalla).
    Public Sub BloquearDesbloquearTodo(ByVal frm As Control, ByVal bBloquear As Boolean)
        For Each g As GridControl In Controles(frm).OfType(Of GridControl)().Where(Function(c) TypeOf c.MainView Is ColumnView)
            CType(g.MainView, ColumnView).OptionsBehavior.ReadOnly = bBloquear
        Next
    End Sub

    ' Pasa a mayúsculas el texto de los editores de texto (no los de lista ni fecha).
    Public Sub ConverMinusMayus(ByVal frm As Control)
        For Each e As TextEdit In Controles(frm).OfType(Of TextEdit)()
            If Not TypeOf e Is PopupBaseEdit AndAlso Not e.Properties.ReadOnly AndAlso TypeOf e.EditValue Is String Then e.EditValue = UCase(e.EditValue)
        Next
    End Sub

    ' True si la validación del formulario falla.
    Public Function ControlForm(ByVal dxValidacion As DXValidationProvider) As Boolean
        Return Not dxValidacion.Validate()
    End Function

    ' Preparación común de un formulario: teclas al formulario, letra de las rejillas del usuario y, con sTabla,
    ' longitud máxima de los textos según sus columnas.
    Public Sub InicializaForm(ByVal frm As Control, Optional ByVal sTabla As String = "")
        If TypeOf frm Is Form Then CType(frm, Form).KeyPreview = True
        If objConfig IsNot Nothing AndAlso objConfig.struConfiUsuarios.FuenteRejilla <> "" AndAlso objConfig.struConfiUsuarios.FuenteSizeRejilla > 0 Then
            Dim f As New Font(objConfig.struConfiUsuarios.FuenteRejilla, objConfig.struConfiUsuarios.FuenteSizeRejilla)
            For Each g As GridControl In Controles(frm).OfType(Of GridControl)()
                g.Font = f
            Next
        End If
        ' Los editores numéricos (su AccessibleName da el tipo) que el diseño deja en "" empiezan en 0
        For Each e As BaseEdit In Controles(frm).OfType(Of BaseEdit)()
            If TypeOf e.EditValue Is String AndAlso CStr(e.EditValue) = "" AndAlso EsNumerico(e) Then e.EditValue = 0
        Next
        If sTabla = "" Then Exit Sub
        Dim dt As DataTable = Esquema(sTabla)
        For Each par In EditoresDatos(frm)
            If dt.Columns.Contains(par.Key) AndAlso dt.Columns(par.Key).DataType Is GetType(String) AndAlso TypeOf par.Value Is TextEdit AndAlso
               Not TypeOf par.Value Is PopupBaseEdit AndAlso dt.Columns(par.Key).MaxLength > 0 Then
                CType(par.Value, TextEdit).Properties.MaxLength = dt.Columns(par.Key).MaxLength
            End If
        Next
    End Sub

    Public Sub InicializaFormHTML(ByVal frm As Control, Optional ByVal sTabla As String = "")
        InicializaForm(frm, sTabla)
    End Sub

    Public Sub LoadForm(ByVal frm As Control)
        InicializaForm(frm)
        ResirceForm(frm)
    End Sub

    ' Mantiene la ventana dentro del área de trabajo de su pantalla.
    Public Sub ResirceForm(ByVal frm As Control)
        Dim f As Form = If(TypeOf frm Is Form, CType(frm, Form), frm.FindForm())
        If f Is Nothing OrElse f.WindowState <> FormWindowState.Normal Then Exit Sub
        Dim r As Rectangle = Screen.FromControl(f).WorkingArea
        f.Size = New Size(Math.Min(f.Width, r.Width), Math.Min(f.Height, r.Height))
        f.Location = New Point(Math.Max(r.Left, Math.Min(f.Left, r.Right - f.Width)), Math.Max(r.Top, Math.Min(f.Top, r.Bottom - f.Height)))
    End Sub

    ' Con la ventana más baja que nAltoMinimo, el contenido (nAltoContenido de alto) se desplaza en xsc con barra y rueda.
    Public Sub ScrollForm(ByVal frm As Control, ByVal nAltoMinimo As Integer, ByVal nAltoContenido As Integer, ByVal xsc As XtraScrollableControl)
        xsc.AutoScroll = True
        Dim ajustar As EventHandler = Sub() xsc.AutoScrollMinSize = New Size(0, If(frm.Height < nAltoMinimo, nAltoContenido, 0))
        ajustar(frm, EventArgs.Empty)
        AddHandler frm.Resize, ajustar
    End Sub

    ' Registro anterior o siguiente de sTabla según sCampo respecto al del editor: lo pone en el editor y en
    ' sItemBuscarKeyDown y devuelve True; sin más registros en ese sentido desactiva su botón y devuelve False.
    Public Function MoverRegistrosBotones(ByVal sTabla As String, ByVal sCampo As String, ByVal sOrden As String, ByVal txtCampo As BaseEdit,
                                          Optional ByVal cmdAnterior As Control = Nothing, Optional ByVal cmdSiguiente As Control = Nothing,
                                          Optional ByVal sSigno As String = "<", Optional ByVal sComillas As String = "'") As Boolean
        Dim sOrd As String = If(UCase(sOrden) = "DESC", "DESC", "ASC"), sSig As String = If(sSigno = ">", ">", "<")
        Dim v As Object = txtCampo.EditValue
        Dim r As Object
        If EsNulo(v) OrElse CStr(v) = "" Then
            r = Escalar("SELECT TOP 1 " & sCampo & " FROM " & sTabla & " ORDER BY " & sCampo & " " & sOrd)
        Else
            r = Escalar("SELECT TOP 1 " & sCampo & " FROM " & sTabla & " WHERE " & sCampo & sSig & "@p0 ORDER BY " & sCampo & " " & sOrd,
                        ClaveTipada(Esquema(sTabla), sCampo, v))
        End If
        Dim cmdPulsado As Control = If(sSig = "<", cmdAnterior, cmdSiguiente), cmdOtro As Control = If(sSig = "<", cmdSiguiente, cmdAnterior)
        If cmdOtro IsNot Nothing Then cmdOtro.Enabled = True
        If cmdPulsado IsNot Nothing Then cmdPulsado.Enabled = r IsNot Nothing
        If r Is Nothing Then Return False
        txtCampo.EditValue = r
        sItemBuscarKeyDown = CStr(r)
        Return True
    End Function

    ' En la lista de un buscador, Intro elige la fila marcada.
    Public Sub sluePopupIntro(ByVal sender As Object, ByVal e As EventArgs)
        Dim slue As SearchLookUpEdit = TryCast(sender, SearchLookUpEdit)
        If slue Is Nothing Then Exit Sub
        RemoveHandler slue.KeyDown, AddressOf SlueIntro
        AddHandler slue.KeyDown, AddressOf SlueIntro
    End Sub

    Private Sub SlueIntro(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim slue As SearchLookUpEdit = sender
        If e.KeyCode <> Keys.Enter OrElse Not slue.IsPopupOpen Then Exit Sub
        Dim v As Object = slue.Properties.View.GetFocusedRowCellValue(slue.Properties.ValueMember)
        slue.ClosePopup()
        If v IsNot Nothing Then slue.EditValue = v
        e.Handled = True
    End Sub

    ' Agrupa la vista por las columnas en ese orden; nOrden es el orden de cada grupo (1 ascendente, 2 descendente).
    Private Sub Agrupar(ByVal view As GridView, ByVal bExpandir As Boolean, ByVal campos As String(), ByVal ordenes As Integer())
        Desagrupar(view)
        For i As Integer = 0 To campos.Length - 1
            Dim col As GridColumn = view.Columns(campos(i))
            If col Is Nothing Then Continue For
            col.SortOrder = If(ordenes(i) = 2, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            col.GroupIndex = i
        Next
        If bExpandir Then view.ExpandAllGroups() Else view.CollapseAllGroups()
    End Sub

    Public Sub CrearGrupoGRID(ByVal grid As GridControl, ByVal view As GridView, ByVal sCampo As String, Optional ByVal bExpandir As Boolean = True,
                              Optional ByVal nOrden As Integer = 1)
        Agrupar(view, bExpandir, {sCampo}, {nOrden})
    End Sub

    Public Sub CrearGrupoGRIDView(ByVal grid As GridControl, ByVal view As GridView, ByVal sCampo As String, Optional ByVal bExpandir As Boolean = True,
                                  Optional ByVal nOrden As Integer = 1)
        Agrupar(view, bExpandir, {sCampo}, {nOrden})
    End Sub

    Public Sub CrearDOSGruposGRID(ByVal grid As GridControl, ByVal view As GridView, ByVal sCampo1 As String, ByVal sCampo2 As String,
                                  Optional ByVal bExpandir As Boolean = True, Optional ByVal nOrden1 As Integer = 1, Optional ByVal nOrden2 As Integer = 1)
        Agrupar(view, bExpandir, {sCampo1, sCampo2}, {nOrden1, nOrden2})
    End Sub

    Public Sub CrearDOSGruposGRIDview(ByVal grid As GridControl, ByVal view As GridView, ByVal sCampo1 As String, ByVal sCampo2 As String,
                                      Optional ByVal bExpandir As Boolean = True, Optional ByVal nOrden1 As Integer = 1, Optional ByVal nOrden2 As Integer = 1)
        Agrupar(view, bExpandir, {sCampo1, sCampo2}, {nOrden1, nOrden2})
    End Sub

    Public Sub CrearTRESGruposGRID(ByVal grid As GridControl, ByVal view As GridView, ByVal sCampo1 As String, ByVal sCampo2 As String, ByVal sCampo3 As String,
                                   Optional ByVal bExpandir As Boolean = True, Optional ByVal nOrden1 As Integer = 1, Optional ByVal nOrden2 As Integer = 1,
                                   Optional ByVal nOrden3 As Integer = 1)
        Agrupar(view, bExpandir, {sCampo1, sCampo2, sCampo3}, {nOrden1, nOrden2, nOrden3})
    End Sub

    Private Shared Sub Desagrupar(ByVal view As GridView)
        For Each c As GridColumn In view.Columns
            c.GroupIndex = -1
        Next
    End Sub

    Public Sub EliminarGrupoGRID(ByVal grid As GridControl, ByVal view As GridView)
        Desagrupar(view)
        view.GroupSummary.Clear()
    End Sub

    ' Total de sCampo en el pie de cada grupo.
    Public Sub CrearSumatorioGrupoGRID(ByVal grid As GridControl, ByVal view As GridView, ByVal sCampo As String, Optional ByVal sFormato As String = "{0:c2}",
                                       Optional ByVal tipo As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.Sum)
        Dim item As New GridGroupSummaryItem With {.FieldName = sCampo, .SummaryType = tipo, .DisplayFormat = sFormato, .ShowInGroupColumnFooter = view.Columns(sCampo)}
        view.GroupSummary.Add(item)
    End Sub

    Public Sub CrearSumatorioGrupoGRIDView(ByVal grid As GridControl, ByVal view As GridView, ByVal sCampo As String, Optional ByVal sFormato As String = "{0:c2}",
                                           Optional ByVal tipo As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.Sum)
        CrearSumatorioGrupoGRID(grid, view, sCampo, sFormato, tipo)
    End Sub

    ' Borra la fila marcada de la vista activa de la rejilla.
    Public Sub EliminarRow(ByVal grid As GridControl)
        Dim v As ColumnView = TryCast(If(grid.FocusedView, grid.MainView), ColumnView)
        If v IsNot Nothing AndAlso v.IsValidRowHandle(v.FocusedRowHandle) Then v.DeleteRow(v.FocusedRowHandle)
    End Sub

    ' Editor de un número: su AccessibleName (tipo del campo en el diseñador) lo marca.
    Private Shared Function EsNumerico(ByVal e As BaseEdit) As Boolean
        Return {"Importe", "Entero", "Porcentaje", "Cantidad", "Precio"}.Contains(e.Properties.AccessibleName)
    End Function

End Class
