' Keeps the article form's side-bar badges, record loading and price fields in step with the
' database. NotificacionesBarra counts the attachments, conversations and incidents of the current
' reference and paints each bar button to match. CargarDocumento loads a reference handed over
' through the shared clsFunciones.sItemBuscarKeyDown, moves any file-path image into
' ArticulosImagen and then empties that shared value. CalcularTarifa is the pricing hub: each
' price or margin field calls it on LostFocus to derive the partner value from txtCoste and write
' it straight into the Articulos row. CalcularCoste and RecalcularTarifas redo the cost and every
' margin when the cost inputs change.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Funciones
Imports Google.Apis.Drive.v3
Imports clsFunciones = Funciones.clsFunciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.OleDb
Imports DevExpress.XtraExport
Imports DevExpress.Export
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Partial Public Class frmArticulos

  ''' <summary>
  ''' The same three steps run for each badge: query by reference, then, when rows exist, a red back
  ''' colour, white text and the row count in the caption; otherwise the colours and plain caption
  ''' are restored.
  ''' </summary>
  Private Sub NotificacionesBarra()
    Dim dsNotifica As DataTable

    '912697 DOCUMENTOS ADJUNTOS
    lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Articulo' AND strNumDoc='" & Replace(txtReferencia.Text, "'", "''") & "' "
    ' Only the number of rows matters, not their contents; for example, 3 matching rows give the
    ' caption "Adjuntos (3)".
    dsNotifica = objFunciones.LlenarDataTable(lSql)

    If dsNotifica.Rows.Count > 0 Then
      CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
      CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
      CtlBarraMtoArticulos1.aceAdjuntos.Text = "Adjuntos (" & dsNotifica.Rows.Count & ")"
    Else
        ' Colours are first reset to Color.Empty so the control uses its defaults. The Calmness
        ' and Sharpness palettes then override them with a transparent back and black or white
        ' text, and under any other palette the Empty values stay.
        CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
        CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
      If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
        CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
      End If
      If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
        CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoArticulos1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
      End If
      CtlBarraMtoArticulos1.aceAdjuntos.Text = "Adjuntos"
    End If

    '912698 CONVERSACIONES

    lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtReferencia.Text, "'", "''") & "' AND strTipoDoc='" & "Articulos" & "' "
    dsNotifica = objFunciones.LlenarDataTable(lSql)

    If dsNotifica.Rows.Count > 0 Then
      CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
      CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
      CtlBarraMtoArticulos1.aceConversaciones.Text = "Conversaciones (" & dsNotifica.Rows.Count & ")"
    Else
        CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
        CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
      If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
        CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
      End If
      If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
        CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoArticulos1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
      End If
      CtlBarraMtoArticulos1.aceConversaciones.Text = "Conversaciones"
    End If

    '912704 INCIDENCIAS
    lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtReferencia.Text, "'", "''") & "'" &
         " AND strTipoDocumento='" & "Articulos" & "' "
    ' Incidents compare nNumDocumento as text against the reference, with the type literal
    ' "Articulos".
    dsNotifica = objFunciones.LlenarDataTable(lSql)

    If dsNotifica.Rows.Count > 0 Then
      CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
      CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
      CtlBarraMtoArticulos1.aceIncidencias.Text = "Incidencias (" & dsNotifica.Rows.Count & ")"
    Else
        CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
        CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
      If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
        CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
      End If
      If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
        CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoArticulos1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
      End If
      CtlBarraMtoArticulos1.aceIncidencias.Text = "Incidencias"
    End If

  End Sub

  ''' <summary>
  ''' Acts only in CONSULTAS mode. With a pending reference in clsFunciones.sItemBuscarKeyDown it
  ''' loads the record, image, Drive tab and linked data; without one it clears the form.
  ''' </summary>
  Public Sub CargarDocumento()
    Dim sImagen As String

    'Si no viene de otra pantalla enviando la referencia cargamos la referencia con la que carga y arrancamos 
    If Me.CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then
      If clsFunciones.sItemBuscarKeyDown <> "" Then
        Me.txtReferencia.Text = clsFunciones.sItemBuscarKeyDown

        If CtlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then
          picImage.Image = Nothing
          ' The key field name is read from txtReferencia.Tag. When nothing matches, dsDatos comes
          ' back as Nothing and the Else branch clears the screen.
          obRegistros = objFunciones.ConsultarRegistroNew("Articulos", txtReferencia.Tag, txtReferencia.Text, 1)

          If Not obRegistros.dsDatos Is Nothing Then
            ' iPos is the found row's position in the returned table, so CargarDatosNew fills the
            ' controls from that row and not from the first one.
            iPos = obRegistros.dsDatos.Tables("Articulos").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "Articulos", obRegistros.dsDatos, iPos)

            ' A non-empty strRutaImagen means the picture is still a file on disk. An existing
            ' file is moved into ArticulosImagen and its path is cleared on screen and in
            ' Articulos, so later loads take the stored imgFoto instead.
            If txtRutaImagen.Text <> "" Then
              Dim existe As Boolean = File.Exists(txtRutaImagen.Text)
              If existe Then
                ' ReadAllBytes reads the file and closes it before the image is built from a
                ' MemoryStream, so the file on disk is not kept locked by the picture.
                picImage.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(txtRutaImagen.Text)))
                ' An empty result is treated as no ArticulosImagen row for this reference, so one
                ' is inserted first and GuardarImagen has a row to write into.
                sImagen = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, "")
                If sImagen = "" Then
                  lSql = "INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')"
                  objFunciones.ExecuteSql(lSql)
                End If
                objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFoto", NumTipoDato.Cadena, picImage.Image, txtReferencia.Text, "")
                txtRutaImagen.Text = ""
                objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
              Else
                ' When the stored path points to a missing file, the user may clear the path.
                ' Either way the picture falls back to the stored imgFoto.
                If objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos" & vbNewLine & "¿Desea Eliminar la Ruta de la ficha de Articulos?", False, True, False, "", "") = MsgBoxResult.Yes Then
                  objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                End If
                picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", txtReferencia.Text, NumTipoDato.Cadena, NumTipoDato.Imagen, "")
              End If
            Else
              picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", txtReferencia.Text, NumTipoDato.Cadena, NumTipoDato.Imagen, "")
            End If

            ' ComprobarGoogleDrive looks up sIdCarpetaMarcaModelo by txtReferencia, so it must run
            ' after the record has been loaded.
            ComprobarGoogleDrive()

            EnciendeBotonesBarra(True)

            'Encender botones de la barra

            CtlBarraMtoArticulos1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

          Else
            ' A reference that is not found gives a message and a cleared screen, and
            ' CargarDatosVinculados still runs after this branch.
            objMsgBoxVoz.Show("La Referencia no existe o fue Eliminada", False, False, False, "", "")
            objFunciones.BorrarPantalla(Me)
          End If

          '20/3/2015
          CargarDatosVinculados()

          txtReferencia.Focus()
        End If

      Else
        objFunciones.BorrarPantalla(Me)
        txtReferencia.Focus()
      End If

      ' This reset runs whether or not the load succeeded, so a later opening in CONSULTAS with no
      ' pending reference clears the form instead of reloading.
      clsFunciones.sItemBuscarKeyDown = ""
    End If

  End Sub


  ''' <summary>
  ''' Opens the supplier history for this reference as a modal frmAuxiliar over Arti_Prove, filtered
  ''' by the reference with its quotes doubled. It does nothing when the reference is empty and is
  ''' refused in ALTAS mode.
  ''' </summary>
  Private Sub nbHistoProves_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbHistoProves.ElementClick
    If txtReferencia.Text = "" Then Exit Sub

    If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
      objMsgBoxVoz.Show("El Histórico de la Referencia sólo se puede Consultar en MODO CONSULTAS", False, False, False, "", "")
      Exit Sub
    End If

    Dim oficHisto As New Auxiliares.frmAuxiliar

    oficHisto.sTabla = "Arti_Prove"
    oficHisto.sCodigo = txtReferencia.Text
    oficHisto.sDescriNombre = txtDescripcion.Text
    oficHisto.sFiltro = " WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
    oficHisto.ShowDialog()

  End Sub

  Private Sub memCodigoQR_EditValueChanged(sender As Object, e As EventArgs) Handles memCodigoQR.EditValueChanged
    memCodigoQR.Text = memCodigoQR.Text
  End Sub

  ''' <summary>
  ''' Every search lookup's Popup event goes to the same objFunciones.sluePopupIntro, which receives
  ''' the original sender and arguments.
  ''' </summary>
  Private Sub slueAlias_Popup(sender As Object, e As EventArgs) Handles slueAlias.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueFamilias_Popup(sender As Object, e As EventArgs) Handles slueFamilias.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueGrupoRef.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueLotes_Popup(sender As Object, e As EventArgs) Handles slueLotes.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub sluePartEstad_Popup(sender As Object, e As EventArgs) Handles sluePartEstad.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueProveedor_Popup(sender As Object, e As EventArgs) Handles slueProveedor.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueSubFamilias_Popup(sender As Object, e As EventArgs) Handles slueSubFamilias.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueSubGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueSubGrupoRef.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueTipoCliente_Popup(sender As Object, e As EventArgs) Handles slueTipoCliente.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  ''' <summary>
  ''' Returns the partner value of a price and margin pair and stores it in the sNombreCampo column
  ''' of this reference's row. "MargenTarifa" derives the margin from the price, and "PrecioTarifa"
  ''' derives the price from the margin. With bCalcularSobreCoste off, nothing is computed or
  ''' stored: "MargenTarifa" gets back the margin it passed and any other case gets back its price.
  ''' </summary>
  Private Function CalcularTarifa(sCual As String, sNombreCampo As String, nImpoTarifa As Single, nMargen As Single) As Single
    Dim sSql, strReferencia As String
    Dim sResultado As Single
    Dim nCoste As Single

    ' The cost is read once. A cost of 0 or less skips the formulas, so the value passed in is
    ' returned and saved unchanged.
    nCoste = CType(Me.txtCoste.EditValue, Single)
    strReferencia = txtReferencia.Text

    If objConfiguracion.struConfiGeneral.bCalcularSobreCoste = False Then
      If sCual = "MargenTarifa" Then Return nMargen
      Return nImpoTarifa
    End If

    ' Exit Function leaves the Single result at 0 and skips the database update, so a pair that is
    ' entirely zero is never written.
    If nMargen = 0 And nImpoTarifa = 0 Then Exit Function

    Select Case sCual
      Case "MargenTarifa" 'Si le doy el valor del Importe Tarifa, calculo su Margen
        '-------------------------------------------------------

        If nCoste > 0 Then
          If objConfiguracion.struConfiGeneral.bCalcularSobreCoste = True Then
            ' Margin on cost: a price of 100 and a cost of 55 give (100 - 55) / 55 * 100 = 81.8.
            nMargen = ((nImpoTarifa - nCoste) / (nCoste)) * 100
          Else
            If nImpoTarifa > 0 Then
              nMargen = ((nImpoTarifa - nCoste) / (nImpoTarifa)) * 100
            End If
          End If
        End If

        sResultado = nMargen

      Case "PrecioTarifa" 'Si le doy el valor del Margen, calculo su Importe Tarifa
        '-------------------------------------------------------
        'PVP = (Coste * %Margen / 100) + Coste
        '100 = (55 * 81 / 100) + 55

        If nCoste > 0 Then
          If objConfiguracion.struConfiGeneral.bCalcularSobreCoste = True Then
            ' Price from margin on cost: a cost of 55 and a margin of 81 give 55 * 81 / 100 + 55 =
            ' 99.55.
            nImpoTarifa = nCoste * nMargen / 100 + (nCoste)
          Else
            'Margen negativo no realista
            If nMargen <> 100 Then
              nImpoTarifa = nCoste / ((100 - nMargen) / 100)
            Else
              nImpoTarifa = nCoste / (0.1)
            End If
          End If
        End If

        sResultado = nImpoTarifa
    End Select

    'Update
    sSql = "UPDATE Articulos SET " & sNombreCampo & "=" & objFunciones.PuntosXComas(sResultado, False) & " WHERE strReferencia='" & Replace(strReferencia, "'", "''") & "'"
    ' PuntosXComas formats the Single for the SQL literal. The column name is concatenated without
    ' quoting, so callers pass fixed column names.
    objFunciones.ExecuteSql(sSql)

    Return sResultado

  End Function


  Private Sub txtPVP_LostFocus(sender As Object, e As EventArgs) Handles txtPVP.LostFocus
    ' Price handlers have no zero guard. With a cost of 50, clearing the price to 0 gives (0 - 50)
    ' / 50 * 100 = -100 as the stored margin.
    txtMargenPVP.EditValue = CalcularTarifa("MargenTarifa", "numMargenPVP", txtPVP.EditValue, txtMargenPVP.EditValue)
  End Sub

  Private Sub txtTarifa1_LostFocus(sender As Object, e As EventArgs) Handles txtTarifa1.LostFocus
    txtMargenTarifa1.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa1", txtTarifa1.EditValue, txtMargenTarifa1.EditValue)
  End Sub

  Private Sub txtTarifa2_LostFocus(sender As Object, e As EventArgs) Handles txtTarifa2.LostFocus
    txtMargenTarifa2.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa2", txtTarifa2.EditValue, txtMargenTarifa2.EditValue)
  End Sub

  Private Sub txtTarifa3_LostFocus(sender As Object, e As EventArgs) Handles txtTarifa3.LostFocus
    txtMargenTarifa3.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa3", txtTarifa3.EditValue, txtMargenTarifa3.EditValue)
  End Sub

  Private Sub txtTarifa4_LostFocus(sender As Object, e As EventArgs) Handles txtTarifa4.LostFocus
    txtMargenTarifa4.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa4", txtTarifa4.EditValue, txtMargenTarifa4.EditValue)
  End Sub

  Private Sub txtMargenPVP_LostFocus(sender As Object, e As EventArgs) Handles txtMargenPVP.LostFocus
    ' Margin handlers stop on a margin of 0, so clearing a margin leaves both the price and the
    ' stored row unchanged; any other margin recomputes and saves the price.
    If txtMargenPVP.EditValue = 0 Then Exit Sub
    txtPVP.EditValue = CalcularTarifa("PrecioTarifa", "numPVP", txtPVP.EditValue, txtMargenPVP.EditValue)
  End Sub

  Private Sub txtMargenTarifa1_LostFocus(sender As Object, e As EventArgs) Handles txtMargenTarifa1.LostFocus
    If txtMargenTarifa1.EditValue = 0 Then Exit Sub
    txtTarifa1.EditValue = CalcularTarifa("PrecioTarifa", "numTarifa1", txtTarifa1.EditValue, txtMargenTarifa1.EditValue)
  End Sub

  Private Sub txtMargenTarifa2_LostFocus(sender As Object, e As EventArgs) Handles txtMargenTarifa2.LostFocus
    If txtMargenTarifa2.EditValue = 0 Then Exit Sub
    txtTarifa2.EditValue = CalcularTarifa("PrecioTarifa", "numTarifa2", txtTarifa2.EditValue, txtMargenTarifa2.EditValue)
  End Sub

  Private Sub txtMargenTarifa3_LostFocus(sender As Object, e As EventArgs) Handles txtMargenTarifa3.LostFocus
    If txtMargenTarifa3.EditValue = 0 Then Exit Sub
    txtTarifa3.EditValue = CalcularTarifa("PrecioTarifa", "numTarifa3", txtTarifa3.EditValue, txtMargenTarifa3.EditValue)
  End Sub

  Private Sub txtMargenTarifa4_LostFocus(sender As Object, e As EventArgs) Handles txtMargenTarifa4.LostFocus
    If txtMargenTarifa4.EditValue = 0 Then Exit Sub
    txtTarifa4.EditValue = CalcularTarifa("PrecioTarifa", "numTarifa4", txtTarifa4.EditValue, txtMargenTarifa4.EditValue)
  End Sub

  Private Sub txtTarifaCoste_LostFocus(sender As Object, e As EventArgs) Handles txtTarifaCoste.LostFocus
    ' Both cost inputs, the list cost and its discount, lead to the same recalculation.
    CalcularCoste()
  End Sub

  Private Sub txtDtoTarifaCoste_LostFocus(sender As Object, e As EventArgs) Handles txtDtoTarifaCoste.LostFocus
    CalcularCoste()
  End Sub

  ''' <summary>
  ''' With a non-zero discount the net cost comes from RestaTantoporCiento and is cast to Single;
  ''' with no discount the cost simply equals the list cost.
  ''' </summary>
  Private Sub CalcularCoste()

    If CSng(txtDtoTarifaCoste.EditValue) <> 0 Then
      Me.txtCoste.EditValue = objFunciones.RestaTantoporCiento(Me.txtTarifaCoste.EditValue, Me.txtDtoTarifaCoste.EditValue)
      Me.txtCoste.EditValue = CType(Me.txtCoste.EditValue, Single)

    Else
      Me.txtCoste.EditValue = Me.txtTarifaCoste.EditValue
    End If
    ' Only in on-cost mode: a list cost of 0 zeroes the discount, cost and every price and margin
    ' on screen, though not in the table. Otherwise the margins are recomputed against the new
    ' cost.
    If objConfiguracion.struConfiGeneral.bCalcularSobreCoste = True Then
      'Si el Coste es 0 , coloco 0 en el resto de precios
      If CSng(Me.txtTarifaCoste.EditValue) = 0 Then
        Me.txtDtoTarifaCoste.EditValue = 0.0
        Me.txtCoste.EditValue = 0.0
        Me.txtPVP.EditValue = 0.0
        Me.txtMargenPVP.EditValue = 0.0
        Me.txtTarifa1.EditValue = 0.0
        Me.txtMargenTarifa1.EditValue = 0.0
        Me.txtTarifa2.EditValue = 0.0
        Me.txtMargenTarifa2.EditValue = 0.0
        Me.txtTarifa3.EditValue = 0.0
        Me.txtMargenTarifa3.EditValue = 0.0
        Me.txtTarifa4.EditValue = 0.0
        Me.txtMargenTarifa4.EditValue = 0.0
      Else
        ' Margins are derived from the current prices, not the reverse, so prices stay fixed when
        ' the cost changes and each margin column is rewritten in Articulos.
        RecalcularTarifas()
      End If
    End If

  End Sub

  Private Sub RecalcularTarifas()

    If objConfiguracion.struConfiGeneral.bCalcularSobreCoste = False Then Exit Sub

    txtMargenPVP.EditValue = CalcularTarifa("MargenTarifa", "numMargenPVP", txtPVP.EditValue, txtMargenPVP.EditValue)
    txtMargenTarifa1.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa1", txtTarifa1.EditValue, txtMargenTarifa1.EditValue)
    txtMargenTarifa2.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa2", txtTarifa2.EditValue, txtMargenTarifa2.EditValue)
    txtMargenTarifa3.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa3", txtTarifa3.EditValue, txtMargenTarifa3.EditValue)
    txtMargenTarifa4.EditValue = CalcularTarifa("MargenTarifa", "numMargenTarifa4", txtTarifa4.EditValue, txtMargenTarifa4.EditValue)

  End Sub


  ''' <summary>
  ''' Enter on the form converts its text fields to upper case when the Mayusculas option is set.
  ''' </summary>
  Private Sub frmArticulos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
    If e.KeyChar = Convert.ToChar(Keys.Enter) Then
      If objConfiguracion.struConfiGeneral.Mayusculas = True Then
        objFunciones.ConverMinusMayus(Me)
      End If
    End If
  End Sub

  ''' <summary>
  ''' In ALTAS mode, Enter checks that the reference is unused: a non-empty lookup result means the
  ''' article exists and focus stays, otherwise focus moves to the description. In other modes,
  ''' focus stays on the reference.
  ''' </summary>
  Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
    Dim sReferencia As String

    If e.KeyCode = Keys.Enter Then
      If CtlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
        sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", Me.txtReferencia.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, "")
        If sReferencia <> "" Then
          objMsgBoxVoz.Show("El Código de Referencia ya existe, Introduzca otro", False, False, False, "", "")
          txtReferencia.Focus()
          Exit Sub
        Else
          txtDescripcion.Focus()
        End If
      Else
        txtReferencia.Focus()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Closing the warehouse list loads HistoricoAlma for the focused row's numCdAlmacen; both the
  ''' reference and the warehouse text must be filled.
  ''' </summary>
  Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
    If txtReferencia.Text = "" Then Exit Sub
    If slueAlmacen.Text = "" Then Exit Sub
    HistoricoAlma(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
  End Sub

  ''' <summary>
  ''' Space opens the discount formula dialog. Its txtDtoReal replaces the discount once the dialog
  ''' closes, whatever button closed it, and the cost itself is recomputed only when the field later
  ''' loses focus.
  ''' </summary>
  Private Sub txtDtoTarifaCoste_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDtoTarifaCoste.KeyDown
    If e.KeyCode = Keys.Space Then
      Dim ventana As New Auxiliares.frmFormulaDto

      ventana.ShowDialog()

      Me.txtDtoTarifaCoste.EditValue = ventana.txtDtoReal.EditValue
    End If
  End Sub

End Class
