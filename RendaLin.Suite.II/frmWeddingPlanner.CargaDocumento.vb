' Loads a wedding planner record into the form from a pending search key and keeps the maintenance
' bar's Adjuntos, Conversaciones and Incidencias counters in step with it. CargarDocumento reads
' the key in sItemBuscarKeyDown. In CONSULTAS mode it fetches and binds the record, then calls
' CargarDatosVinculados, which refreshes the counters through NotificacionesBarra, reloads the
' groups grid and clears the key. The key, obRegistros, iPos and lSql are form-level state that
' these methods share. Two event handlers fill the address from the postal code and convert the
' form's text to uppercase when Enter is pressed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports Funciones.clsFunciones
Imports DevExpress.Utils

Partial Public Class frmWeddingPlanner
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Counts linked rows in three tables for the current txtCodigo and shows each count on its bar
    ''' button. All three blocks follow the same pattern, so a change to one usually belongs in all
    ''' three.
    ''' </summary>
    Private Sub NotificacionesBarra()


        'Obtenemos el total de ficheros adjuntos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='WeddingPlanners' AND strNumDoc='" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' "
        ' The count is the number of rows returned. Whole rows are fetched only to be counted.
        Dim obTotales As DataTable = objFunciones.LlenarDataTable(lSql)
        ' With 3 matching rows, the button turns red with white text and reads "Adjuntos (3)".
        If obTotales.Rows.Count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & obTotales.Rows.Count & ")"
        Else
            ' The colors go back to the skin defaults, and the Calmness and Sharpness palettes
            ' then set their own colors.
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' These checks run after the reset to Color.Empty, so they override it. The two
            ' palette names are exclusive, so at most one of the two blocks applies.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If

        'Obtenemos el total de conversaciones (Sistema antiguo) 
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' AND strTipoDoc='WeddingPlanners' "
        ' Reuses lSql and obTotales. Here the code is matched on strNumDocumento instead of
        ' strNumDoc.
        obTotales = objFunciones.LlenarDataTable(lSql)
        If obTotales.Rows.Count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & obTotales.Rows.Count & ")"
        Else
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        'Obtenemos el total de incidencias

        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' AND strTipoDocumento='WeddingPlanners' "
        ' The document number is compared against a quoted literal, just like the text keys above.
        obTotales = objFunciones.LlenarDataTable(lSql)
        If obTotales.Rows.Count > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & obTotales.Rows.Count & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceIncidencias.Text = "Incidencias"

        End If

    End Sub
    ''' <summary>
    ''' Runs after a record is loaded or cleared. It clears sItemBuscarKeyDown, so the same key is
    ''' not processed twice.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        NotificacionesBarra()

        Me.LlenaGridGrupos(0)

        sItemBuscarKeyDown = ""

    End Sub

    ''' <summary>
    ''' A non-empty key loads that record. An empty key resets the form to an empty query screen.
    ''' </summary>
    Private Sub CargarDocumento()

        If sItemBuscarKeyDown <> "" Then


            ' The key is written to txtCodigo before the mode check, so it stays in the box even
            ' outside CONSULTAS mode.
            txtCodigo.EditValue = sItemBuscarKeyDown
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                ' If the key is not numeric, CLng throws before the query runs.
                obRegistros = objFunciones.ConsultarRegistroNew("WeddingPlanners", txtCodigo.Tag, CLng(txtCodigo.EditValue), 0)

                If obRegistros.dsDatos IsNot Nothing Then


                    ' iPos is the position of the found row in the WeddingPlanners table, and
                    ' CargarDatosNew binds the form at that position. IndexOf gives -1 if drFila
                    ' is not in that table.
                    Me.iPos = obRegistros.dsDatos.Tables("WeddingPlanners").Rows.IndexOf(obRegistros.drFila)

                    'Asociamos los datos (vinculamos) entre el formulario y ds
                    objFunciones.CargarDatosNew(Me, "WeddingPlanners", obRegistros.dsDatos, Me.iPos)

                    ' The bar mode and its green caption are set only after the data is bound.
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                Else
                    ' If the key is not found, the user is told, the screen is cleared and focus
                    ' returns to the code field so it can be retyped.
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()


                End If

                ' Called on both the found and not-found paths, so the counters and grid always
                ' match what the form now shows.
                CargarDatosVinculados()
            End If
        Else
            If sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            End If
            ' Reset path: the bar goes to CANCELAR, the caption still reads CONSULTAS, and the
            ' fields and groups grid are emptied.
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
            Me.LlenaGridGrupos(0)

        End If

        ' Clearing the key here means a later call without a new key takes the reset path.
        sItemBuscarKeyDown = ""
    End Sub

    ''' <summary>
    ''' Acts only in CONSULTAS mode. It shows the first navigation page, cancels the bar mode and
    ''' calls CargarFicheroWeddinPlanners with an empty argument.
    ''' </summary>
    Private Sub Buscar()

        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            CargarFicheroWeddinPlanners("")
        End If

    End Sub

    ''' <summary>
    ''' Fills the address fields from the postal code only while editing. In CONSULTAS mode the
    ''' bound values are left untouched.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodPos.LostFocus

        If txtCodPos.Text <> "" Then
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            Else
                txtPoblacion.Text = objFunciones.Vinculo("CodPos", "strPoblaci", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                txtProvincia.Text = objFunciones.Vinculo("Codpos", "strProvinc", "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                ' The country column name comes from txtPais.Tag, not from a literal.
                txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                ' A validation error is removed only when its lookup returned text. An empty
                ' result keeps any existing error.
                If txtPoblacion.Text <> "" Then
                    DxValidationProvider1.RemoveControlError(txtPoblacion)
                End If
                If txtProvincia.Text <> "" Then
                    DxValidationProvider1.RemoveControlError(txtProvincia)
                End If
                If txtPais.Text <> "" Then
                    DxValidationProvider1.RemoveControlError(txtPais)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' On Enter, when the general configuration requests uppercase, ConverMinusMayus converts the
    ''' form's entered text to uppercase.
    ''' </summary>
    Private Sub frmOperarios_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress


        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If objConfiguracion.struConfiGeneral.Mayusculas = True Then
                objFunciones.ConverMinusMayus(Me)
            End If
        End If

    End Sub

End Class
