' Loads, shows, designs, imports and exports reports stored one per row in InformesNew. A caller
' names a report, or leaves the name empty to take the group's first document format. FilaInforme
' finds the row, CrearRpt rebuilds an XtraReport from the stored XML layout and binds it to the
' row's SELECT plus the caller's extra clause, and Mostrar previews or prints it. IgualaObj must
' run first, since every query uses the connection Cn it stores. VistaPrevia also records the
' document in struDatosEnvioEmail, and the designer path saves both the layout and the report's
' filterable columns in InformesClasi.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions
Imports DevExpress.XtraReports.UI
Imports Funciones

' Informes y formatos guardados en la tabla InformesNew: sNombreReport, sDescripcion, sGrupo,
' bFormato (formato de documento o listado), sSql (consulta de los datos, a la que se añade el
' WHERE/ORDER BY del que llama) y sTodoEnteroXml (diseño del informe en XML).
Public Class clsInformes

    ''' <summary>
    ''' Identifies the document last shown: VistaPrevia fills every field, and MuestraFormatos
    ''' replaces only the number.
    ''' </summary>
    Public Structure DatosEnvioEmail
        Public sTablaDoc As String
        Public sNumDoc As String
        Public nCodigoCliPro As Long
        Public bAlquiler As Boolean
    End Structure
    ' Documento mostrado por última vez; lo leen los envíos por email
    Public struDatosEnvioEmail As DatosEnvioEmail

    ''' <summary>
    ''' Stores the shared objects in module-level fields that every method uses, and sets
    ''' objInformes to this instance.
    ''' </summary>
    Public Sub IgualaObj(ByRef objConfi As Configuraciones, ByRef objFun As clsFunciones, ByVal frm As Form, ByVal cnConexion As SqlConnection)
        objConfiguracion = objConfi
        objFunciones = objFun
        frmPrincipal = frm
        Cn = cnConexion
        objInformes = Me
    End Sub

#Region "Acceso a datos"
    ''' <summary>
    ''' The table is named InformesNew whatever the query. SqlDataAdapter.Fill opens and closes Cn
    ''' itself when it is closed, so no explicit open is needed here.
    ''' </summary>
    Private Function Consulta(ByVal sSql As String, ByVal ParamArray aParam() As SqlParameter) As DataTable
        Dim dt As New DataTable("InformesNew")
        Using cmd As New SqlCommand(sSql, Cn)
            ' An empty ParamArray adds nothing, so queries without parameters work.
            cmd.Parameters.AddRange(aParam)
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Private Sub Ejecutar(ByVal sSql As String, ByVal ParamArray aParam() As SqlParameter)
        ' Only a connection opened here is closed afterwards, even when the command fails; a
        ' caller's open connection stays open.
        Dim bAbierta As Boolean = Cn.State = ConnectionState.Open
        If Not bAbierta Then Cn.Open()
        Try
            Using cmd As New SqlCommand(sSql, Cn)
                cmd.Parameters.AddRange(aParam)
                cmd.ExecuteNonQuery()
            End Using
        Finally
            If Not bAbierta Then Cn.Close()
        End Try
    End Sub

    ' Fila del informe por su nombre (el del grupo antes que otro del mismo nombre); sin nombre, el primer formato del grupo
    Private Function FilaInforme(ByVal sNombre As String, ByVal sGrupo As String) As DataRow
        Dim dt As DataTable
        If sNombre <> "" Then
            ' Rows with this name sort the caller's group first, so Rows(0) is that group's
            ' version when it exists and another group's otherwise.
            dt = Consulta("SELECT * FROM InformesNew WHERE sNombreReport=@sNombre ORDER BY CASE WHEN sGrupo=@sGrupo THEN 0 ELSE 1 END", New SqlParameter("@sNombre", sNombre), New SqlParameter("@sGrupo", sGrupo))
        Else
            ' With no name, the group's alphabetically first format is taken; listings (bFormato
            ' 0) are never chosen this way.
            dt = Consulta("SELECT * FROM InformesNew WHERE bFormato=1 AND sGrupo=@sGrupo ORDER BY sNombreReport", New SqlParameter("@sGrupo", sGrupo))
        End If
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    Private Sub GuardarInforme(ByVal dr As DataRow)
        ' Saving replaces by name: rows with this name in any group are deleted before the insert,
        ' so the name acts as the report's unique key.
        Ejecutar("DELETE FROM InformesNew WHERE sNombreReport=@sNombre", New SqlParameter("@sNombre", dr("sNombreReport")))
        ' The layout parameter is declared NText, so the XML is sent as a large text value
        ' whatever its length.
        Ejecutar("INSERT INTO InformesNew (sNombreReport, sDescripcion, sGrupo, bFormato, sSql, sTodoEnteroXml) VALUES (@sNombre, @sDescripcion, @sGrupo, @bFormato, @sSql, @sTodoEnteroXml)",
                 New SqlParameter("@sNombre", dr("sNombreReport")), New SqlParameter("@sDescripcion", dr("sDescripcion")),
                 New SqlParameter("@sGrupo", dr("sGrupo")), New SqlParameter("@bFormato", dr("bFormato")),
                 New SqlParameter("@sSql", dr("sSql")), New SqlParameter("@sTodoEnteroXml", SqlDbType.NText) With {.Value = dr("sTodoEnteroXml")})
    End Sub
#End Region

#Region "Informes"
    ''' <summary>
    ''' Builds the report without showing it. Returns Nothing when no row matches, after CrearRpt
    ''' has shown the message.
    ''' </summary>
    Public Function DameRpt(ByVal sFormato As String, ByVal sGrupo As String, ByVal sWhere As String, Optional ByVal bFormato As Boolean = True) As XtraReport
        Return CrearRpt(sFormato, sGrupo, sWhere)
    End Function

    Private Function CrearRpt(ByVal sFormato As String, ByVal sGrupo As String, ByVal sWhere As String, ByVal ParamArray aParam() As SqlParameter) As XtraReport
        Dim dr As DataRow = FilaInforme(sFormato, sGrupo)
        If dr Is Nothing Then
            objMsgBoxVoz.Show("No existe el informe o formato '" & sFormato & "' (" & sGrupo & ")", False, False, False, "", "")
            Return Nothing
        End If
        Dim rpt As New XtraReport
        Dim sDiseño As String = objFunciones.QuitarNulo(dr("sTodoEnteroXml"))
        ' An empty layout leaves a blank report that is still bound to the data.
        If sDiseño <> "" Then
            ' The text goes back to UTF-8 bytes, matching the UTF-8 decoding used when the
            ' designer's layout was stored.
            Using ms As New MemoryStream(System.Text.Encoding.UTF8.GetBytes(sDiseño))
                rpt.LoadLayoutFromXml(ms)
            End Using
        End If
        rpt.Name = dr("sNombreReport")
        ' The data is read once here and handed to the report as a DataTable.
        rpt.DataSource = Consulta(objFunciones.QuitarNulo(dr("sSql")) & " " & sWhere, aParam)
        Return rpt
    End Function

    Private Sub Mostrar(ByVal rpt As XtraReport, ByVal bVistaPrevia As Boolean)
        ' Nothing is ignored, since CrearRpt has already told the user the report is missing.
        If rpt Is Nothing Then Exit Sub
        Dim tool As New ReportPrintTool(rpt)
        If bVistaPrevia Then tool.ShowPreviewDialog() Else tool.Print()
    End Sub

    ' Formato de documento: vista previa o directo a la impresora
    Public Sub MuestraFormatos(ByVal sFormato As String, ByVal sGrupo As String, ByVal sWhere As String, Optional ByVal bVistaPrevia As Boolean = True, Optional ByVal sNumDoc As String = "")
        ' Only a given number overwrites the email data; the other fields stay from the last
        ' VistaPrevia.
        If sNumDoc <> "" Then struDatosEnvioEmail.sNumDoc = sNumDoc
        Mostrar(CrearRpt(sFormato, sGrupo, sWhere), bVistaPrevia)
    End Sub

    ' Listados del grupo, con sus filtros
    Public Sub MuestraInformes(ByVal sGrupo As String)
        Dim frm As New frmInformesList(sGrupo)
        frm.Show()
    End Sub

    ' Documento (presupuesto, pedido, albarán, factura, recibo) con el formato del cliente/proveedor
    Public Sub VistaPrevia(ByVal sTabla As String, ByVal sNumDoc As String, ByVal nCodCliPro As Long, ByVal sCampo As String, Optional ByVal bAlquiler As Boolean = False, Optional ByVal sFormato As String = "", Optional ByVal bImprimirDirecto As Boolean = False)
        ' Recorded before the report is built, so the email send sees this document even if the
        ' report is missing.
        With struDatosEnvioEmail
            .sTablaDoc = sTabla
            .sNumDoc = sNumDoc
            .nCodigoCliPro = nCodCliPro
            .bAlquiler = bAlquiler
        End With
        ' The first three letters of the table name pick the document kind. Anything other than
        ' Pre, Ped, Alb or Fac counts as a customer receipt: its group takes no Compras/Ventas
        ' suffix, and its format comes only from sFormato, where empty means the group's first
        ' format.
        Dim sTipo As String = Left(sTabla, 3)
        Dim bCompras As Boolean = sTabla.EndsWith("Proveedores")
        Dim sGrupo As String
        Select Case sTipo
            Case "Pre" : sGrupo = "Presupuesto de "
            Case "Ped" : sGrupo = "Pedido de "
            Case "Alb" : sGrupo = "Albarán de "
            Case "Fac" : sGrupo = "Factura de "
            Case Else : sGrupo = "Recibo de Clientes"
        End Select
        ' The trailing space marks the four kinds that take a purchases or sales suffix.
        If sGrupo.EndsWith(" ") Then
            sGrupo &= If(bCompras, "Compras", "Ventas")
            If sFormato = "" Then
                ' InStr returns 1, 4, 7 or 10. Integer division by 3 plus 1 then gives 1 to 4, so
                ' "Alb" gives 7\3+1 = 3 and the column strFormatoAlba.
                Dim sColumna As String = "strFormato" & Choose(InStr("PrePedAlbFac", sTipo) \ 3 + 1, "Presu", "Pedi", "Alba", "Factu")
                ' Tables ending in Proveedores read the supplier's format, and all others read the
                ' customer's; the code goes in as a parameter.
                Dim dt As DataTable = Consulta(If(bCompras, "SELECT " & sColumna & " FROM Proveedores WHERE numCdProveedor=@nCodigo", "SELECT " & sColumna & " FROM Clientes WHERE numCdCliente=@nCodigo"), New SqlParameter("@nCodigo", nCodCliPro))
                ' No matching record leaves sFormato empty, so FilaInforme falls back to the
                ' group's first format.
                If dt.Rows.Count > 0 Then sFormato = objFunciones.QuitarNulo(dt.Rows(0)(0))
            End If
        End If
        ' The filter is qualified with the table name and takes the number as @sNumDoc;
        ' bImprimirDirecto skips the preview and prints.
        Mostrar(CrearRpt(sFormato, sGrupo, " WHERE " & sTabla & "." & sCampo & "=@sNumDoc", New SqlParameter("@sNumDoc", sNumDoc)), Not bImprimirDirecto)
    End Sub
#End Region

#Region "Mantenimiento de informes"
    ' Diseña un informe nuevo o existente y lo guarda en InformesNew
    Public Sub CargarGeneradorInfo()
        Dim sNombre As String = Trim(InputBox("Nombre del informe a diseñar (si no existe se creará):", "Generador de Informes"))
        ' Cancel also ends here, because InputBox returns an empty string.
        If sNombre = "" Then Exit Sub
        Dim dt As DataTable = Consulta("SELECT * FROM InformesNew WHERE sNombreReport=@sNombre", New SqlParameter("@sNombre", sNombre))
        Dim dr As DataRow
        ' A new name gets its group, format flag and SELECT from prompts; an existing row keeps
        ' its stored values, and only its layout changes.
        If dt.Rows.Count = 0 Then
            dr = dt.NewRow
            dr("sNombreReport") = sNombre
            dr("sDescripcion") = sNombre
            dr("sGrupo") = Trim(InputBox("Grupo del informe:", "Generador de Informes"))
            dr("bFormato") = objMsgBoxVoz.Show("¿Es un formato de documento?", False, True, False, "", "") = MsgBoxResult.Yes
            dr("sSql") = Trim(InputBox("Consulta de los datos (SELECT ... FROM ...):", "Generador de Informes"))
        Else
            dr = dt.Rows(0)
        End If
        ' An existing report is rebuilt through CrearRpt by name with no filter, so the designer
        ' opens its stored layout over all its data. A new one starts blank and bound to the typed
        ' SELECT.
        Dim rpt As XtraReport = If(dt.Rows.Count = 0, New XtraReport, CrearRpt(sNombre, "", ""))
        If dt.Rows.Count = 0 Then rpt.DataSource = Consulta(dr("sSql"))
        Dim tool As New ReportDesignTool(rpt)
        tool.ShowDesignerDialog()
        ' The layout is serialised to UTF-8 XML and saved after the designer closes, whether or
        ' not anything changed.
        Using ms As New MemoryStream
            rpt.SaveLayoutToXml(ms)
            dr("sTodoEnteroXml") = System.Text.Encoding.UTF8.GetString(ms.ToArray)
        End Using
        GuardarInforme(dr)
        ' Filter columns are rebuilt from the table actually bound, so they follow the query's
        ' result columns.
        GuardarCamposFiltro(sNombre, dr("sSql"), CType(rpt.DataSource, DataTable))
    End Sub

    ' Campos de filtraje del informe, que lee frmInformesList: uno por columna de su consulta, con la tabla y
    ' el campo real que la columna tiene en la consulta (Tabla.Campo [AS Alias]; sin tabla, la primera del FROM)
    Private Sub GuardarCamposFiltro(ByVal sNombre As String, ByVal sSql As String, ByVal dtDatos As DataTable)
        ' The report's existing filter rows are replaced, not merged.
        Ejecutar("DELETE FROM InformesClasi WHERE NombreInforme=@sNombre", New SqlParameter("@sNombre", sNombre))
        ' Group 1 captures the select list after an optional DISTINCT and TOP n, up to the first
        ' FROM; group 2 captures the first table name, brackets allowed.
        Dim mSql As Match = Regex.Match(sSql, "^\s*SELECT\s+(?:DISTINCT\s+)?(?:TOP\s+\d+\s+)?(.*?)\s+FROM\s+\[?(\w+)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        For Each dc As DataColumn In dtDatos.Columns
            ' A column not matched in the list, such as one coming from * or an expression,
            ' defaults to the first FROM table and its own column name.
            Dim sTabla As String = mSql.Groups(2).Value, sCampoReal As String = dc.ColumnName
            ' The list is split on every comma, so an item containing commas breaks into pieces
            ' that match nothing and fall to the defaults.
            For Each sCampo As String In mSql.Groups(1).Value.Split(","c)
                ' Matches [Table.]Field with an optional alias, with or without AS.
                ' "Clientes.strNombre AS Nombre" gives table Clientes, field strNombre and alias
                ' Nombre.
                Dim m As Match = Regex.Match(sCampo.Trim, "^(?:\[?(\w+)\]?\.)?\[?(\w+)\]?(?:\s+(?:AS\s+)?\[?(\w+)\]?)?$", RegexOptions.IgnoreCase)
                ' A column is identified by its alias when there is one and by its field name
                ' otherwise, compared without regard to case.
                If m.Success AndAlso String.Equals(If(m.Groups(3).Success, m.Groups(3).Value, m.Groups(2).Value), dc.ColumnName, StringComparison.OrdinalIgnoreCase) Then
                    sCampoReal = m.Groups(2).Value
                    If m.Groups(1).Success Then sTabla = m.Groups(1).Value
                    Exit For
                End If
            Next
            ' IdInforme joins report, table and column, e.g. "Ventas.Clientes.Nombre"; TipoCampo
            ' is the .NET type name, such as String or Int32.
            Ejecutar("INSERT INTO InformesClasi (IdInforme, NombreInforme, TablaCampo, CampoAlias, CampoReal, TipoCampo) VALUES (@sId, @sNombre, @sTabla, @sAlias, @sReal, @sTipo)",
                     New SqlParameter("@sId", sNombre & "." & sTabla & "." & dc.ColumnName), New SqlParameter("@sNombre", sNombre), New SqlParameter("@sTabla", sTabla),
                     New SqlParameter("@sAlias", dc.ColumnName), New SqlParameter("@sReal", sCampoReal), New SqlParameter("@sTipo", dc.DataType.Name))
        Next
    End Sub

    Public Sub ImportarReport()
        Dim frm As New frmImportaInfo
        frm.ShowDialog()
    End Sub

    Friend Sub ImportarFichero(ByVal sRuta As String)
        Dim dt As New DataTable
        ' Each row of the file, as written by ExportarReport with its schema, is saved through
        ' GuardarInforme and replaces any report with the same name.
        dt.ReadXml(sRuta)
        For Each dr As DataRow In dt.Rows
            GuardarInforme(dr)
        Next
    End Sub

    ' Cada informe a un fichero <nombre>.axs de la carpeta elegida, que ImportarReport vuelve a leer
    Public Sub ExportarReport()
        Dim dlg As New FolderBrowserDialog With {.Description = "Carpeta donde exportar los informes"}
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim dt As DataTable = Consulta("SELECT * FROM InformesNew ORDER BY sNombreReport")
        For Each dr As DataRow In dt.Rows
            ' Clone copies only the structure, so each file holds exactly one row plus the schema
            ' that ReadXml needs to rebuild the columns.
            Dim dtInforme As DataTable = dt.Clone
            dtInforme.ImportRow(dr)
            dtInforme.WriteXml(Path.Combine(dlg.SelectedPath, objFunciones.CaracterNoValido(dr("sNombreReport")) & ".axs"), XmlWriteMode.WriteSchema)
        Next
        objMsgBoxVoz.Show(dt.Rows.Count & " Informes exportados a " & dlg.SelectedPath, False, False, False, "", "")
    End Sub

    Public Sub EliminarInformes()
        Dim frm As New frmEliminarInformes
        frm.ShowDialog()
    End Sub

    ' Une varios PDF en uno
    Public Sub UnirPdf()
        Dim dlgAbrir As New OpenFileDialog With {.Filter = "Pdf (*.pdf)|*.pdf", .Multiselect = True, .Title = "Seleccione los PDF a unir"}
        If dlgAbrir.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim dlgGuardar As New SaveFileDialog With {.Filter = "Pdf (*.pdf)|*.pdf", .Title = "PDF unido"}
        If dlgGuardar.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim doc As New iTextSharp.text.Document
        Using fs As New FileStream(dlgGuardar.FileName, FileMode.Create)
            Dim copia As New iTextSharp.text.pdf.PdfCopy(doc, fs)
            doc.Open()
            For Each sFichero As String In dlgAbrir.FileNames
                Dim lector As New iTextSharp.text.pdf.PdfReader(sFichero)
                ' Pages are copied unchanged, file by file in FileNames order and from page 1 to
                ' NumberOfPages within each file.
                For i As Integer = 1 To lector.NumberOfPages
                    copia.AddPage(copia.GetImportedPage(lector, i))
                Next
                ' FreeReader flushes the pages imported from this reader before it is closed.
                copia.FreeReader(lector)
                lector.Close()
            Next
            ' Closing the document finalises the output before the Using block disposes the
            ' stream.
            doc.Close()
        End Using
        objMsgBoxVoz.Show("PDF unidos en " & dlgGuardar.FileName, False, False, False, "", "")
    End Sub
#End Region

End Class
