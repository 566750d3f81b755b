' Prepares and prints transport labels for one shipment. On load it clears the current user's rows
' in EtiTranspo, fills the carrier and label-format lookups, and seeds the bundle, label, code and
' weight boxes from the public fields nCodigo and nPeso. CargarRegistros and the address lookup's
' close-up both copy a delivery address into the address boxes. Printing sets the label printer as
' the Windows default and recreates the user's EtiTranspo row from the form. It then, for each
' label, writes the bundle number into that row and runs the chosen report filtered by user code.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSpreadsheet.Import.Xls
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Model
Imports Funciones

Public Class frmEtiquetaTrans
    Private CX, CY As Long
    ''' <summary>
    ''' Win32 call in winspool.drv, ANSI variant; it changes the default printer for the whole
    ''' Windows session, and the change stays after this form closes.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias _
    "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    ''' <summary>
    ''' Read before each label in the print loop; when True the user is asked whether to stop, and
    ''' it goes back to False whichever answer is given.
    ''' </summary>
    Private bCancelaImpresion As Boolean
    ''' <summary>
    ''' nCodigo and nPeso are copied into txtCodigo and txtKilos during Load, so callers must assign
    ''' them before the form is shown.
    ''' </summary>
    Public nCodigo As Long
    Public nPeso As Single

    Private Sub frmEtiquetaTrans_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        ' Borramos antes de entrar, por si hubo fallo de luz
        objFunciones.ExecuteSql("DELETE FROM EtiTranspo WHERE strCodUsuario='" & Replace(CStr(objFunciones.UsuarioNum), "'", "''") & "'")

        Call objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        Call Formatos()

        ' The items are added in this order, so index 1 below makes PAGADOS the default.
        cboPortes.Properties.Items.Add("DEBIDOS")
        cboPortes.Properties.Items.Add("PAGADOS")

        Me.cboPortes.SelectedIndex = 1

        ' Setting bundles also copies the value into labels through txtBultos_EditValueChanged;
        ' labels is then set explicitly to the same value.
        Me.txtBultos.EditValue = 1
        Me.txtEtiquetas.EditValue = 1
        Me.txtCodigo.EditValue = Me.nCodigo
        Me.txtKilos.EditValue = Me.nPeso

        ' The printing SQL keys on this text box, not on UsuarioNum, so both must match for the
        ' delete, update and report filter to find the row.
        Me.txtCodUsuario.Text = objFunciones.UsuarioNum

    End Sub

    ''' <summary>
    ''' Each row of the 3 by 4 array describes one lookup column as caption, field, width and type;
    ''' ReDim (2, 3) gives indices 0 to 2 and 0 to 3.
    ''' </summary>
    Private Sub Formatos()
        Dim sqlFormatos As String, struDiseñoGrid As DiseñoGrid

        '''''''''''''''COMBO FORMATOS''''''''''''''
        '                                               Descripcion,          Campo,          Width       Tipo
        ReDim struDiseñoGrid.sDatosGridView(2, 3)
        struDiseñoGrid.sDatosGridView(0, 0) = "Nombre Informe" : struDiseñoGrid.sDatosGridView(0, 1) = "sNombreReport" : struDiseñoGrid.sDatosGridView(0, 2) = "300" : struDiseñoGrid.sDatosGridView(0, 3) = "Texto"
        struDiseñoGrid.sDatosGridView(1, 0) = "Descripción" : struDiseñoGrid.sDatosGridView(1, 1) = "sDescripcion" : struDiseñoGrid.sDatosGridView(1, 2) = "300" : struDiseñoGrid.sDatosGridView(1, 3) = "Texto"
        struDiseñoGrid.sDatosGridView(2, 0) = "Grupo" : struDiseñoGrid.sDatosGridView(2, 1) = "sGrupo" : struDiseñoGrid.sDatosGridView(2, 2) = "50" : struDiseñoGrid.sDatosGridView(2, 3) = "Texto"
        '                   SQL,           sTabla,      strLong, sNomForm  , ancho
        sqlFormatos = "SELECT * FROM InformesNew WHERE bFormato=1 AND sGrupo='Etiquetas de Transporte'"
        Call objDesignerGridBand.EnviarDiseñorComboSearch(struDiseñoGrid, Me.slueFormatosView, Me.slueFormatos, sqlFormatos, "InformesNew", "Formatos de Etiquetas", 600, 300)
        ' Display and value are both the report name, so slueFormatos.Text is the name passed to
        ' MuestraFormatos when printing.
        Me.slueFormatos.Properties.DisplayMember = "sNombreReport"
        Me.slueFormatos.Properties.ValueMember = "sNombreReport"

        ' The query filters on a single group, so every row has the same sGrupo and the column
        ' adds nothing visible.
        Me.slueFormatosView.Columns("sGrupo").Visible = False
    End Sub

    Public Sub CargarRegistros(ByVal nCodigo As Long, ByVal sDomEnvioClien As String, sCliPro As String, sIdDomEnvio As String, sIdCliente As String)
        Call objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, nCodigo, sDomEnvioClien, sCliPro, sIdDomEnvio, sIdCliente)
        Call DatosDomicilio()

    End Sub

    ''' <summary>
    ''' Columns are read by position: 1 name, 2 NIF, 3 street, 4 postcode, 5 town, 6 province, 7
    ''' country, 8 phone.
    ''' </summary>
    Private Sub DatosDomicilio()
        Dim iRow As Object
        iRow = Me.slueDomiEnvio.Properties.GetRowByKeyValue(Me.slueDomiEnvio.EditValue)
        ' With no matching row only the summary is cleared; the detail boxes keep their previous
        ' values.
        If iRow Is Nothing Then
            Me.txtInfoDomicilio.Text = ""
            Exit Sub
        Else
            ' The summary is built only when empty, so a summary already set, for example by
            ' QueryCloseUp, is kept.
            If Me.txtInfoDomicilio.Text = "" Then
                Me.txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(1))
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(iRow, DataRowView).Row.ItemArray(3)
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(iRow, DataRowView).Row.ItemArray(4)
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(iRow, DataRowView).Row.ItemArray(5)
                Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(iRow, DataRowView).Row.ItemArray(6)
            End If
        End If

        ' The detail boxes are always overwritten from the current row, unlike the summary above.
        Me.txtNombre.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(1))
        Me.txtDomicilio.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(3))
        Me.txtCodPos.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(4))
        Me.txtPoblacion.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(5))
        Me.txtProvincia.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(6))
        Me.txtPais.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(7))
        Me.txtTel.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(8))
        Me.txtNif.Text = objFunciones.QuitarNulo(CType(iRow, DataRowView).Row.ItemArray(2))
    End Sub

    ''' <summary>
    ''' Labels follow bundles, so a label count must be entered after the bundle count or it is
    ''' overwritten.
    ''' </summary>
    Private Sub txtBultos_EditValueChanged(sender As Object, e As EventArgs) Handles txtBultos.EditValueChanged
        Me.txtEtiquetas.EditValue = Me.txtBultos.EditValue
    End Sub

    Private Sub cmdImprimir_Click(sender As Object, e As EventArgs) Handles cmdImprimir.Click
        Dim sSql As String
        Dim bOK As Boolean = False
        Dim i As Integer

        ' Establecemos la impresora por defecto
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)

        ' A zero in either box becomes 1, so at least one label is printed.
        If Me.txtBultos.EditValue = 0 Then
            Me.txtBultos.EditValue = 1
        End If
        If Me.txtEtiquetas.EditValue = 0 Then
            Me.txtEtiquetas.EditValue = 1
        End If
        ' Borramos antes de entrar, por si hubo fallo de luz
        sSql = "DELETE FROM EtiTranspo WHERE strCodUsuario='" & Replace(txtCodUsuario.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

        bOK = objFunciones.Crear_Registro(Me, "EtiTranspo")

        ' This check runs after the row is written, so leaving here leaves the row in EtiTranspo
        ' until the next Load or print deletes it.
        If Me.slueFormatos.Text = "" Or Me.slueFormatos.Text = "(Ninguno)" Then
            objMsgBoxVoz.Show("Seleccione un Informe antes de imprimir", False, False, False, "", "")
            Exit Sub
        End If

        ' Se imprimen tantas etiquetas como se haya indicado
        For i = 1 To CType(Me.txtEtiquetas.EditValue, Integer)

            If bCancelaImpresion = True Then
                ' The dialog result is stored in the loop variable i; 6 is the Yes value of
                ' MsgBoxResult, which stops printing and re-enables the button.
                i = objMsgBoxVoz.Show("¿Desea Cancelar la Impresión?", False, True, False, "", "")
                If i = 6 Then
                    Me.bCancelaImpresion = False
                    Me.cmdImprimir.Enabled = True
                    Return
                End If
                bCancelaImpresion = False
            End If

            ' Se actualiza el número de bulto
            sSql = "UPDATE EtiTranspo SET nBulto=" & i & " WHERE strCodUsuario='" & Replace(txtCodUsuario.Text, "'", "''") & "'"
            ' Each pass rewrites nBulto before the report runs, so three labels print with nBulto
            ' 1, 2 and 3 in turn.
            objFunciones.ExecuteSql(sSql)

            ' The WHERE clause limits the report to this user's EtiTranspo row.
            objInformes.MuestraFormatos(Me.slueFormatos.Text, "Etiquetas", " WHERE EtiTranspo.strCodUsuario='" & Replace(txtCodUsuario.Text, "'", "''") & "'", False, "")
        Next

        ' The form closes only after every label has been sent; a cancel returns before this.
        Me.Close()

    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        Call objFunciones.sluePopupIntro(sender, e)

    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' Columns are read by name from the focused row, and the summary is always rebuilt here;
        ' it leaves out country, phone and NIF, which only fill their own boxes.
        Me.txtInfoDomicilio.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " &
                    objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " &
                    objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " &
                    objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " &
                     objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Me.txtNombre.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strNombre"))
        Me.txtDomicilio.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strDomici"))
        Me.txtCodPos.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strCodPos"))
        Me.txtPoblacion.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strPoblaci"))
        Me.txtProvincia.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Me.txtPais.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strPais"))
        Me.txtTel.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strTelefo"))
        Me.txtNif.Text = objFunciones.QuitarNulo(Me.slueViewDomicilio.GetFocusedRowCellValue("strNif"))
    End Sub

End Class
