Module ComprobarExisteHojaRuta
    ''' <summary>
    ''' Makes one route sheet for each day from FechaIni to FechaFin that has none for this event.
    ''' Nothing happens when the event type sets bNoGenerarHR.
    ''' </summary>
    Public Sub ComprobarHojasRuta(nIdEvento As Long, FechaIni As Date, FechaFin As Date, nCdTipoEvento As Integer, nIdEtapa As Integer)
        'Comprobar si se crean hojas de ruta de este tipo de evento
        Dim bNoGenerarHR As Boolean = objFunciones.Vinculo("Eventos", "bNoGenerarHR", "nCdEvento", nCdTipoEvento, Funciones.NumTipoDato.Entero, Funciones.NumTipoDato.Cadena, "")
        If bNoGenerarHR = True Then
            'Si no genera hojas de ruta salimos
            Exit Sub
        End If
        Dim stNumHojaRuta As String
        Dim stCampos As String
        Dim stValores As String
        Dim TblFechas As DataTable
        Dim StrSql As String
        Dim FechaHojaRuta As Date

        Dim nTicksInicio As Long = FechaIni.Ticks
        Dim nTicksSiguiente As Long = FechaIni.AddDays(1).Ticks
        ' The step is one day in ticks (864,000,000,000). The loop runs over whole days, so the
        ' last day is included whatever its time. With 5th 09:00 to 7th 08:00, the 5th, 6th and 7th
        ' are covered. No sheet is made when FechaFin's day is before FechaIni's.
        Dim nTicksDia As Long = nTicksSiguiente - nTicksInicio

        For nTicks As Long = FechaIni.Date.Ticks To FechaFin.Date.Ticks Step nTicksDia
            'Ver todas las fechas incluidas en la reunión y comprobar si existe hoja de ruta de este tipo de evento ese día
            'Si no existe la creamos
            FechaHojaRuta = New Date(nTicks)
            ' This checks only the event and the day, so other stages of the same event share the
            ' sheet.
            StrSql = "SELECT DISTINCT fecDiaEvento FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " AND fecDiaEvento='" & Format(FechaHojaRuta, "dd/MM/yyyy") & "'"
            TblFechas = objFunciones.LlenarDataTable(StrSql)
            If TblFechas.Rows.Count = 0 Then
                'Si no existe Hoja de Ruta para este tipo de evento
                'La creamos
                'En el caso de que haya varias etapas puede ocurrir que esta ya se ha creado y no la cargamos.
                stNumHojaRuta = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
                ' The number uses the current year, not the year of the sheet's day.
                Dim NumHojaRutaCompleto As String = objFunciones.ComponerNumeroDoc("A", Year(Now), stNumHojaRuta)
                stCampos = "strNumHojaRuta"
                stValores = "'" & NumHojaRutaCompleto & "'"
                stCampos &= ",fecDiaEvento"
                stValores &= ",'" & Format(FechaHojaRuta, "dd/MM/yyyy") & "'"
                stCampos &= ",nIdEvento"
                stValores &= "," & nIdEvento
                StrSql = "INSERT INTO CRM_HojasRuta (" & stCampos & ") VALUES (" & stValores & ")"
                objFunciones.ExecuteSql(StrSql)
            End If
        Next
        Exit Sub
    End Sub
End Module
