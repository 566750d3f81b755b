' Part of the spaces CRM form that loads a space record from a code left in the shared search
' field, then refreshes its linked data. CargarDocumento reads
' `Funciones.clsFunciones.sItemBuscarKeyDown` and, in consultation mode, fills the form from
' `CRM_Espacios`. It then calls CargarDatosVinculados, which recolours the maintenance-bar buttons
' through NotificacionesBarra and reloads the groups grid. The shared code is cleared afterwards
' so a later load cannot pick it up again. The remaining handlers reset the bar for a new search,
' fill the address fields from a postal code, and convert text to upper case on Enter when the
' configuration asks for it.
Imports DevExpress.XtraEditors

Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraBars
Imports DevExpress.SpreadsheetSource.Binary
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraRichEdit

Partial Public Class frmEspaciosCRM
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs three queries, each filtered by the code in txtCodigo and the document type 'Espacio',
    ''' and uses the number of returned rows as a badge. If a query returns rows, its button turns
    ''' red with white text and the count goes in the caption, so 3 rows give "Adjuntos (3)". With
    ''' no rows, the button gets its plain caption and palette colours back.
    ''' </summary>
    Private Sub NotificacionesBarra()
        'Adjuntos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Espacio' AND strNumDoc='" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' "
        Dim dt As System.Data.DataTable = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            Me.CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & dt.Rows.Count & ")"
        Else
            Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If
            Me.CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If

        'Conversaciones
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtCodigo.EditValue & "", "'", "''") & "' AND strTipoDoc='Espacio' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            Me.CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            Me.CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            Me.CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & dt.Rows.Count & ")"
        Else
            Me.CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            Me.CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                Me.CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                Me.CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            Me.CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        'Incidencias
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtCodigo.EditValue & "", "'", "''") & "' AND strTipoDocumento='Espacio' "
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            Me.CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            Me.CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            Me.CtlBarraMto.aceIncidencias.Text = "Incidencias (" & dt.Rows.Count & ")"
        Else
            Me.CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            Me.CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                Me.CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                Me.CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            Me.CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If

    End Sub

    ''' <summary>
    ''' The bar is refreshed before the grid is reloaded. The shared search code is cleared last, so
    ''' the next CargarDocumento falls into its empty-code branch unless a new search sets the code
    ''' again.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        NotificacionesBarra()
        LlenaGridGrupos(0)
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

    End Sub

    ''' <summary>
    ''' Expects a search to have put the code in `sItemBuscarKeyDown`. The record is loaded only
    ''' while the bar is in CONSULTAS mode; in any other mode, txtCodigo gets the code but nothing
    ''' else changes.
    ''' </summary>
    Private Sub CargarDocumento()
        If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = Funciones.clsFunciones.sItemBuscarKeyDown
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                ' The code must convert to Long, otherwise CLng throws before the query runs.
                obRegistros = objFunciones.ConsultarRegistroNew("CRM_Espacios", txtCodigo.Tag, CLng(txtCodigo.EditValue), 0)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' Finds the index of the matched row in its table so CargarDatosNew fills the
                    ' controls from that position.
                    iPos = obRegistros.dsDatos.Tables("CRM_Espacios").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "CRM_Espacios", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                Else
                    ' When the code is not found, the user is told, the screen is cleared, and
                    ' focus goes back to the code box for another entry.
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If
                ' Runs whether or not the record was found, so the bar badges always match the
                ' code now in txtCodigo.
                CargarDatosVinculados()
            End If
        Else
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")

            ' With no search code, the bar returns to its cancel state, the form is emptied, and
            ' the groups grid is reloaded with 0.
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)

            LlenaGridGrupos(0)
        End If
        ' Clears the shared code on every path, including when the mode was not CONSULTAS and
        ' CargarDatosVinculados did not run.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

    End Sub

    ''' <summary>
    ''' Works only in CONSULTAS mode. It goes back to the first page, resets the bar, and reloads
    ''' the spaces list with an empty filter.
    ''' </summary>
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"

            CargarFicheroEspacios("")
        End If
    End Sub

    ''' <summary>
    ''' The lookup runs only while editing, so consultation mode never overwrites loaded values.
    ''' Town, province and country each come from the CodPos row whose strCodigo matches the entered
    ''' code. The country column name is taken from txtPais.Tag.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus
        If txtCodPos.Text <> "" Then
            If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Enter, upper-case conversion is applied to the form's controls only when the general
    ''' configuration enables it.
    ''' </summary>
    Private Sub frmOperarios_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If objConfiguracion.struConfiGeneral.Mayusculas Then objFunciones.ConverMinusMayus(Me)
        End If
    End Sub

End Class
