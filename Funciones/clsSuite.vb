' Opens the program's office tools (spreadsheet, text editor, PDF and diagram viewers, map, web
' pages) and manages files attached to records in the Docu_Fotos table. Tools are built by Ventana
' around one docked control and shown by MostrarVentana. IgualaObj must run first, because every
' other method reads the shared objFun, objConfig and frmPrin fields it sets. The Archivo* methods
' pass a stored file's bytes and a path to objFun.AbrirArchivo and open the path it returns. For
' text and spreadsheets, a nonzero line id makes saving send the file back through
' objFun.GuardarArchivo. Files not hosted in a window go to Abrir, which hands them to the
' operating system.
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit

' Herramientas de oficina del programa (hoja de cálculo, procesador de textos, visores, mapa, organigramas)
' y archivos adjuntos de las fichas y documentos (tabla Docu_Fotos).
Public Class clsSuite

    ' Deja a las clases de la librería la configuración, las funciones y el formulario principal del programa.
    Public Sub IgualaObj(ByVal objConfiguracion As Configuraciones, ByVal objFunciones As clsFunciones, ByVal frm As Form, ByVal cn As SqlConnection)
        ' Each library class reads these module-level fields rather than receiving the objects on
        ' every call.
        objConfig = objConfiguracion
        objFun = objFunciones
        frmPrin = frm
    End Sub

    Public Sub HojaCalculo(ByVal frm As Form)
        ' A frm of Nothing makes MostrarVentana fall back to the main form, and the window becomes
        ' an MDI child only when that parent is an MDI container.
        MostrarVentana(Ventana("Hoja de Cálculo", New ctlHojaCalculo), frm)
    End Sub

    ' Procesador de textos con el archivo sArchivo (si existe); al cerrar guarda los cambios en él.
    Public Sub ProcesadorTexto(ByVal frm As Form, ByVal sArchivo As String)
        ' Line id 0 means the close handler only writes the file to disk and never sends it to
        ' Docu_Fotos.
        MostrarVentana(Texto(sArchivo, 0), frm)
    End Sub

    ''' <summary>
    ''' sArchivo titles the window (a generic title when empty), and nIdLinea, read through
    ''' objFun.QuitarNuloN, decides whether closing also uploads the saved file to that Docu_Fotos
    ''' line.
    ''' </summary>
    Private Function Texto(ByVal sArchivo As String, ByVal nIdLinea As Object) As Form
        Dim rich As New RichEditControl
        ' A missing or empty path leaves an empty document instead of failing, so the tool opens
        ' blank.
        If File.Exists(sArchivo) Then rich.LoadDocument(sArchivo)
        Dim ventanaTexto As Form = Ventana(If(sArchivo = "", "Procesador de Textos", sArchivo), rich)
        AddHandler ventanaTexto.FormClosing, Sub()
                                                 ' Closing without edits saves nothing, and an
                                                 ' untitled document (empty sArchivo) has no file to
                                                 ' save to.
                                                 If Not rich.Modified OrElse sArchivo = "" Then Exit Sub
                                                 ' Without arguments SaveDocument writes to the file
                                                 ' the document was loaded from.
                                                 rich.SaveDocument()
                                                 ' The upload runs only after the disk copy is
                                                 ' written, so the file handed to GuardarArchivo
                                                 ' holds the edits.
                                                 If objFun.QuitarNuloN(nIdLinea) <> 0 Then objFun.GuardarArchivo(nIdLinea, sArchivo)
                                             End Sub
        Return ventanaTexto
    End Function

    Public Sub VisorPDF(ByVal frm As Form)
        Using dlg As New OpenFileDialog With {.Filter = "PDF|*.pdf"}
            If dlg.ShowDialog() = DialogResult.OK Then CargarPDF(dlg.FileName, frm)
        End Using
    End Sub

    ''' <summary>
    ''' A path that does not exist still opens an empty viewer titled with that path.
    ''' </summary>
    Public Sub CargarPDF(ByVal sRuta As String, Optional ByVal frm As Form = Nothing)
        Dim visor As New DevExpress.XtraPdfViewer.PdfViewer
        If File.Exists(sRuta) Then visor.LoadDocument(sRuta)
        MostrarVentana(Ventana(sRuta, visor), frm)
    End Sub

    Public Sub VisorMSGOutlook(ByVal frm As Form)
        Using dlg As New OpenFileDialog With {.Filter = "Outlook|*.msg"}
            ' Outlook messages are not hosted in a window; the chosen file goes to the operating
            ' system through Abrir.
            If dlg.ShowDialog() = DialogResult.OK Then Abrir(dlg.FileName)
        End Using
    End Sub

    Public Sub Organigramas(ByVal frm As Form)
        MostrarVentana(Ventana("Organigramas", New DevExpress.XtraDiagram.DiagramControl), frm)
    End Sub

    ' Mapa centrado en sDestino cuando viene como "latitud,longitud".
    Public Sub Mapa(ByVal frm As Form, ByVal sDestino As String, ByVal sOrigen As String, ByVal sDato3 As String, ByVal sDato4 As String, ByVal sDato5 As String)
        Dim ctl As New ctlMapaNEW
        MostrarVentana(Ventana("Mapa " & sDestino, ctl), frm)
        ' Only a destination with exactly one comma is centred. An empty origin makes origin and
        ' destination the same point, so "40.4,-3.7" alone centres the map on (40.4, -3.7).
        ' CalcularDestino still ignores pairs that do not parse as numbers.
        If sDestino.Split(","c).Length = 2 Then ctl.CalcularDestino(If(sOrigen = "", sDestino, sOrigen), sDestino)
    End Sub

    Public Sub AlmacenArchivos(ByVal frm As Form)
        ' The type "Almacén de Archivos" and number "0" key a general file store that is not tied
        ' to any record.
        AdjuntarFicheros("Almacén de Archivos", "0", False)
    End Sub

    Public Sub CargarWeb(ByVal sDireccion As String)
        ' An empty or blank address does nothing.
        If objFun.QuitarNulo(sDireccion).Trim = "" Then Exit Sub
        Abrir(If(sDireccion.Contains("://"), sDireccion, "http://" & sDireccion.Trim))
    End Sub

    ' Archivos de Docu_Fotos (línea nIdLinea): se escriben en sRuta y se abren; los cambios vuelven a la línea.
    Public Sub ArchivoVisorPDF(ByVal sRuta As String, ByVal bContenido As Object, ByVal frm As Form, ByVal nIdLinea As Object)
        CargarPDF(objFun.AbrirArchivo(sRuta, bContenido), frm)
    End Sub

    Public Sub ArchivoHojaCalculo(ByVal sRuta As String, ByVal bContenido As Object, ByVal frm As Form, ByVal nIdLinea As Object)
        ' The control keeps the line id and the returned path, so its Guardar button saves there
        ' and, with a nonzero id, returns the workbook to Docu_Fotos.
        Dim ctl As New ctlHojaCalculo With {.IdLinea = nIdLinea, .strRutaArchivoTemporal = objFun.AbrirArchivo(sRuta, bContenido)}
        If File.Exists(sRuta) Then ctl.SpreadsheetControl1.LoadDocument(sRuta)
        MostrarVentana(Ventana(Path.GetFileName(sRuta), ctl), frm)
    End Sub

    Public Sub ArchivoProcesadorTexto(ByVal sRuta As String, ByVal bContenido As Object, ByVal frm As Form, ByVal nIdLinea As Object)
        ' Reuses Texto, so closing the window saves the edits and returns them to line nIdLinea.
        MostrarVentana(Texto(objFun.AbrirArchivo(sRuta, bContenido), nIdLinea), frm)
    End Sub

    Public Sub ArchivoDiseñoImagen(ByVal sRuta As String, ByVal bContenido As Object, ByVal frm As Form, ByVal nIdLinea As Object)
        ' Opened by an external program, so changes made there are not returned to Docu_Fotos.
        Abrir(objFun.AbrirArchivo(sRuta, bContenido))
    End Sub

    Public Sub ArchivoVisorMSGOutlook(ByVal sRuta As String, ByVal bContenido As Object, ByVal frm As Form, ByVal nIdLinea As Object)
        Abrir(objFun.AbrirArchivo(sRuta, bContenido))
    End Sub

    Public Sub ArchivoVisorVideos(ByVal sRuta As String, ByVal frm As Form)
        Abrir(sRuta)
    End Sub

    Public Sub ArchivoVisorPDFGPS(ByVal sRuta As String)
        CargarPDF(sRuta)
    End Sub

    Public Sub ArchivoHojaCalculoGPS(ByVal sRuta As String)
        ' No stored content and id 0: saving from this sheet never writes to Docu_Fotos.
        ArchivoHojaCalculo(sRuta, Nothing, Nothing, 0)
    End Sub

    ' Abre el archivo o la dirección con el programa del sistema.
    Private Sub Abrir(ByVal sRuta As String)
        Try
            ' Process.Start with a single path lets the shell choose the associated program or
            ' browser. Any failure, such as a missing file or no association, becomes a message
            ' instead of an exception.
            Process.Start(sRuta)
        Catch ex As Exception
            objMsg.Show("No se puede abrir " & sRuta, False, False, False, ex.Message, "")
        End Try
    End Sub

    ' Ventana de archivos adjuntos del registro sNumDoc de sTipoDoc: añadir, abrir y quitar.
    ' bDocumento indica que el registro es un documento (número de documento) y no una ficha.
    Public Sub AdjuntarFicheros(ByVal sTipoDoc As String, ByVal sNumDoc As Object, Optional ByVal bDocumento As Boolean = False)
        ' The record number is normalised to a string once, so the title, the list query and the
        ' insert all use the same key.
        Dim sNum As String = objFun.QuitarNulo(sNumDoc)
        Dim grid As New GridControl, vista As New GridView
        grid.MainView = vista
        ' The grid is read-only; every action goes through the toolbar buttons.
        vista.OptionsBehavior.Editable = False
        Dim barra As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 34}
        Dim frm As Form = Ventana((If(bDocumento, "Documento ", "") & sTipoDoc & ": " & sNum), grid)
        ' The bar is added after the grid, and WinForms docks the last-added control first, so the
        ' bar takes its top strip before the grid fills the rest.
        frm.Controls.Add(barra)
        ' Lists this record's attachments in numID order. Every button click ends with this
        ' reload, so the grid reflects inserts and deletes.
        Dim cargar As Action = Sub() grid.DataSource = objFun.Tabla("SELECT numID, strNombreArchivo, strEXT, fecFecha, strComentarios FROM Docu_Fotos WHERE strTipoDoc=@p0 AND strNumDoc=@p1 ORDER BY numID", sTipoDoc, sNum)
        ' Returns the focused row's numID, or Nothing when no row is focused.
        Dim idActual As Func(Of Object) = Function() vista.GetFocusedRowCellValue("numID")
        For Each par In {"Añadir", "Abrir", "Quitar"}
            Dim boton As New Button With {.Text = par, .AutoSize = True}
            barra.Controls.Add(boton)
            ' The handler switches on the caption, so the button texts double as command names and
            ' renaming one would drop its action.
            AddHandler boton.Click, Sub()
                                        Select Case boton.Text
                                            Case "Añadir"
                                                Using dlg As New OpenFileDialog
                                                    If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                                                    ' The new numID is one more than the current maximum
                                                    ' in the whole table, or 1 when the table is empty.
                                                    ' The entire file goes into memFichero as bytes,
                                                    ' with bolAdjunto set to 1.
                                                    objFun.Ejecutar("INSERT INTO Docu_Fotos (numID, strTipoDoc, strNumDoc, strNombreArchivo, strEXT, fecFecha, memFichero, bolAdjunto) " &
                                                                    "SELECT ISNULL(MAX(numID), 0) + 1, @p0, @p1, @p2, @p3, @p4, @p5, 1 FROM Docu_Fotos",
                                                                    sTipoDoc, sNum, Path.GetFileName(dlg.FileName), Path.GetExtension(dlg.FileName), Now, File.ReadAllBytes(dlg.FileName))
                                                End Using
                                            Case "Abrir"
                                                If idActual() Is Nothing Then Exit Sub
                                                ' The file bytes are fetched only when a file is
                                                ' opened, not with the list.
                                                Dim dr As DataRow = objFun.Tabla("SELECT strNombreArchivo, memFichero FROM Docu_Fotos WHERE numID=@p0", idActual()).Rows(0)
                                                ' The file is written under the temp folder with its
                                                ' stored name and opened externally; edits made
                                                ' there are not saved back.
                                                Abrir(objFun.AbrirArchivo(Path.Combine(Path.GetTempPath(), objFun.QuitarNulo(dr("strNombreArchivo"))), dr("memFichero")))
                                            Case "Quitar"
                                                ' Nothing is deleted without a focused row and a Yes
                                                ' answer.
                                                If idActual() Is Nothing OrElse objMsg.Show("¿Desea Quitar el Archivo?", False, True) <> MsgBoxResult.Yes Then Exit Sub
                                                objFun.Ejecutar("DELETE FROM Docu_Fotos WHERE numID=@p0", idActual())
                                        End Select
                                        cargar()
                                    End Sub
        Next
        cargar()
        ' No parent is given, so the window attaches to the main form when that form is an MDI
        ' container.
        MostrarVentana(frm)
    End Sub

End Class
