' Applies schema steps to the application's SQL Server database in a fixed order: helpers that add
' numeric, text, date, image and file columns, Crear and Crea builders for whole tables,
' CreaIndex, and raw SQL statements sent through objFunciones.ExecuteSql. Many columns go to a
' whole set of tables at once, most often the eight document headers (Pre, Ped, Alb and Fac for
' Clientes and for Proveedores) or their Con line tables. Data enters Visual Basic only twice: the
' company CIF, which gates one flag update, and the CategoriasAyto_Hucha invoice numbers, whose
' dates are copied back row by row. objFunciones.bNoMensaje is set to True first, and nothing in
' this routine sets it back.
Partial Module modActuBD
    ''' <summary>
    ''' Brings the schema up to the current layout. Every step is issued on each call, with no
    ''' version check. Against a database that is already up to date, SQL Server rejects the
    ''' statements that add an existing column, drop a missing one or create a constraint name
    ''' already in use. Order matters: later steps write to columns and tables created higher up,
    ''' and several blocks retype or drop columns that earlier blocks added. A new step that relies
    ''' on an earlier one has to go below it.
    ''' </summary>
    Sub ActualizaTodoBD()
        'este está OK
        objFunciones.bNoMensaje = True

        ' Every AñadirCampoNumero call in this routine passes True as its third argument and the
        ' default as text, so a numeric default of zero goes in as the string "0", followed by the
        ' SQL type name.
        AñadirCampoNumero("Operarios", "bolAutonomo", True, "0", "bit")
        ' The length 100 is passed here as a number, while most AñadirCampoTexto calls pass it as
        ' text such as "50". Calls that give only the table, column and length leave the remaining
        ' optional arguments at the helper's own defaults.
        AñadirCampoTexto("CRM", "strCalendarioAsociado", 100, False, "", "nvarchar")


        ' Four CRM_Eventos columns: a bit flag, a 100-character id and two smalldatetime values.
        ' smalldatetime keeps whole minutes only, so 10:15:29 is stored as 10:15 and 10:15:31 as
        ' 10:16.
        AñadirCampoNumero("CRM_Eventos", "bPasadoCalendario", True, "0", "bit")
        AñadirCampoTexto("CRM_Eventos", "strIdEventoCalendario", 100, False, "", "nvarchar")
        AñadirCampoFecha("CRM_Eventos", "HoraCalendario", "smalldatetime")
        AñadirCampoFecha("CRM_Eventos", "HoraCalendarioFin", "smalldatetime")

        ' Each CreaIndex call names a table, one column of it and that column's SQL type.
        CreaIndex("Arti_Prove", "numCodigo", "int")
        CreaIndex("Almacenes", "numCdAlmacen", "int")


        ' Eleven bit flags on Operarios, one per trade or role, each passed "0" as its default.
        AñadirCampoNumero("Operarios", "bolGrua", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolCamara", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolElectrico", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolAudiovisual", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolIluminacion", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolSonido", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolRigging", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolConductor", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolMaquinista", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolTorista", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolRecPreventivo", True, "0", "bit")

        ' The document headers form a fixed set of eight: Pre, Ped, Alb and Fac for Clientes, then
        ' the same four for Proveedores. nCdTipoEvento goes to all eight, four client tables here
        ' and four supplier tables just below.
        AñadirCampoNumero("PreClientes", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("PedClientes", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("AlbClientes", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("FacClientes", "nCdTipoEvento", True, "0", "int")

        AñadirCampoNumero("PreProveedores", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("PedProveedores", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("AlbProveedores", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("FacProveedores", "nCdTipoEvento", True, "0", "int")


        ' money keeps four decimal places, so an amount such as 12.34567 is held as 12.3457.
        AñadirCampoNumero("CajaMovi", "numCompensacion", True, "0", "money")

        'AÑADIR LO DE LAS VACACIONES Y LOS HORARIOS
        AñadirCampoNumero("Docu_Fotos", "bolSoloLectura", True, "0", "bit")

        ' nColor and nColorF start here as 50-character text. Further down, the Asistencias pair
        ' is checked against INFORMATION_SCHEMA and, when not int, dropped and added back as int,
        ' so text stored here does not survive that step.
        AñadirCampoTexto("Asistencias", "nColor", "50")
        AñadirCampoTexto("Asistencias", "nColorF", "50")
        objFunciones.ExecuteSql("ALTER TABLE Asistencias ADD nColor nvarchar(50) ")
        ' Nothing further down checks or retypes CalenVacaciones.nColor, so that column keeps the
        ' type it is given here.
        AñadirCampoTexto("CalenVacaciones", "nColor", "50")
        AñadirCampoTexto("CalenVacaciones", "nColorF", "50")
        objFunciones.ExecuteSql("ALTER TABLE CalenVacaciones ADD nColor nvarchar(50) ")

        ' The Asistencias table these builders deal with is the one the fixed nCd 0 insert further
        ' down writes sNombre, nColor and nColorF into.
        CrearVacaciones()
        CrearAsistencias()
        'AÑADIR LO DE LAS VACACIONES Y LOS HORARIOS

        'añade bMostrar
        AñadirCampoNumero("ConfiguracionUsuarios", "bMostrar", True, "0", "bit")

        ' There are four IVA rates, each with a purchase account and a sales account. The last
        ' digits of each eight-digit account repeat its rate, so rate 10 pairs with 47200010 and
        ' 47700010. A further rate needs its own numPor column and both account columns.
        AñadirCampoNumero("ConfiguracionGeneral", "numPor0", True, "0", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "numPor4", True, "4", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "numPor10", True, "10", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "numPor21", True, "21", "int")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras0", "12", True, "47200000")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras4", "12", True, "47200004")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras10", "12", True, "47200010")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras21", "12", True, "47200021")

        ' Each account default is 8 characters inside a 12-character column, leaving room for
        ' account codes up to four characters longer.
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas0", "12", True, "47700000")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas4", "12", True, "47700004")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas10", "12", True, "47700010")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas21", "12", True, "47700021")

        ' numStock is real, a 4-byte float that holds whole numbers exactly only up to 16777216,
        ' so a stock of 16777217 is stored as 16777216.
        AñadirCampoNumero("Articulos_Ean", "bolConfirCantLaser", True, "0", "bit")
        AñadirCampoNumero("Articulos_Ean", "numStock", True, "0", "real")

        ' The default "ANTIGUO" is 7 characters in a 12-character column. CrearOrdenesCargaEAN
        ' runs right after, so the columns added to OrdenesCargaEAN further down find the table in
        ' place.
        AñadirCampoTexto("PedClientes", "strTieneOrden", "12", True, "ANTIGUO")
        CrearOrdenesCargaEAN()

        ' strIdOperarioPrep goes to all eight headers, passed only a length, so each column takes
        ' the helper's remaining defaults.
        AñadirCampoTexto("PreClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("PedClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("AlbClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("FacClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("PreProveedores", "strIdOperarioPrep", "80")
        AñadirCampoTexto("PedProveedores", "strIdOperarioPrep", "80")
        AñadirCampoTexto("AlbProveedores", "strIdOperarioPrep", "80")
        AñadirCampoTexto("FacProveedores", "strIdOperarioPrep", "80")

        ' The preparation time is stored per header as smalldatetime, one call for each of the
        ' eight tables, matching the strIdOperarioPrep columns just above.
        AñadirCampoFecha("PreClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("PedClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("AlbClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("FacClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("PreProveedores", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("PedProveedores", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("AlbProveedores", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("FacProveedores", "HoraPrep", "smalldatetime")

        ' The route-sheet table is created before its operator table, and numIdEvento is added to
        ' CRM_HojasRuta_Operarios only after both builders have run.
        crearCRM_HojasRuta()
        CrearCRM_HojasRuta_Operarios()

        CrearConPreClientes_Versiones()


        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numIdEvento", True, "0", "int")

        ' strNumHojaRuta is 12 characters, the same width used for strNumFactura and
        ' strNumPresupuesto on the document headers.
        AñadirCampoTexto("CRM_GastosEvento", "strNumHojaRuta", "12")
        AñadirCampoFecha("CRM_GastosEvento", "fDiaEvento", "smalldatetime")

        ' Both flags are passed "1" as their default, where most flags in this routine are passed
        ' "0".
        AñadirCampoNumero("ConfiguracionUsuarios", "bIncluirPre", True, "1", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bPrevisonPed", True, "1", "bit")

        ' These columns come after CrearOrdenesCargaEAN above; SQL Server can add a column only to
        ' a table that already exists.
        AñadirCampoFecha("OrdenesCargaEAN", "fecInicioPedido", "smalldatetime")
        AñadirCampoFecha("OrdenesCargaEAN", "fecFinPedido", "smalldatetime")

        ' bolTabCalendarios is passed "1", as bolTabInformes is further down.
        AñadirCampoNumero("ConfiguracionUsuarios", "bolTabCalendarios", True, "1", "bit")

        ' strOrdenCarga goes only to PreClientes and PedClientes, not to the Alb or Fac headers or
        ' to any supplier table.
        AñadirCampoTexto("PreClientes", "strOrdenCarga", "25")
        AñadirCampoTexto("PedClientes", "strOrdenCarga", "25")
        AñadirCampoNumero("ConfiguracionUsuarios", "bOCIgualarAlPedido", True, "1", "bit")

        'pone el número de factura en los presupuestos
        AñadirCampoTexto("PreClientes", "strNumFactura", "12")
        ' The link is kept on both sides: the client budget holds an invoice number and the client
        ' invoice holds a budget number, each 12 characters.
        AñadirCampoTexto("FacClientes", "strNumPresupuesto", "12")

        'añade los nuevos campos a la tabla eventos    
        AñadirCampoTexto("Eventos", "sNombre", "100")
        ' sNombre and sLugar take 100 characters each, while sUsuario takes 50.
        AñadirCampoTexto("Eventos", "sLugar", "100")
        AñadirCampoTexto("Eventos", "sUsuario", "50")

        'añade bGoogleCalendario bSat 
        AñadirCampoNumero("ConfiguracionUsuarios", "bGoogleCalendario", True, "1", "bit")
        ' bSat is passed "0", unlike bGoogleCalendario just above, which is passed "1".
        AñadirCampoNumero("ConfiguracionUsuarios", "bSat", True, "0", "bit")

        'CRM_Eventos
        AñadirCampoNumero("CRM_Eventos", "numPerSonido", True, "0", "int")
        ' Five int counts on CRM_Eventos, one per kind of staff, each passed "0" as its default.
        AñadirCampoNumero("CRM_Eventos", "numPerIlumina", True, "0", "int")
        AñadirCampoNumero("CRM_Eventos", "numPerAux", True, "0", "int")
        AñadirCampoNumero("CRM_Eventos", "numPerOtros", True, "0", "int")
        AñadirCampoNumero("CRM_Eventos", "numPerVideo", True, "0", "int")

        ' bMostrar here belongs to Articulos_Ean; ConfiguracionUsuarios has a column of the same
        ' name, added higher up.
        AñadirCampoNumero("Articulos_Ean", "bMostrar", True, "0", "bit")

        ' CrearNominasPagos is a table builder; whatever it makes is not altered again further
        ' down in this routine.
        CrearNominasPagos()

        AñadirCampoNumero("Operarios", "bolAutonomo", True, "0", "bit")
        AñadirCampoTexto("CRM", "strCalendarioAsociado", 100, False, "", "nvarchar")


        AñadirCampoNumero("CRM_Eventos", "bPasadoCalendario", True, "0", "bit")
        AñadirCampoTexto("CRM_Eventos", "strIdEventoCalendario", 100, False, "", "nvarchar")
        AñadirCampoFecha("CRM_Eventos", "HoraCalendario", "smalldatetime")
        AñadirCampoFecha("CRM_Eventos", "HoraCalendarioFin", "smalldatetime")

        CreaIndex("Arti_Prove", "numCodigo", "int")
        CreaIndex("Almacenes", "numCdAlmacen", "int")


        AñadirCampoNumero("Operarios", "bolGrua", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolCamara", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolElectrico", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolAudiovisual", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolIluminacion", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolSonido", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolRigging", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolConductor", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolMaquinista", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolTorista", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bolRecPreventivo", True, "0", "bit")

        AñadirCampoNumero("PreClientes", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("PedClientes", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("AlbClientes", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("FacClientes", "nCdTipoEvento", True, "0", "int")

        AñadirCampoNumero("PreProveedores", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("PedProveedores", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("AlbProveedores", "nCdTipoEvento", True, "0", "int")
        AñadirCampoNumero("FacProveedores", "nCdTipoEvento", True, "0", "int")


        AñadirCampoNumero("CajaMovi", "numCompensacion", True, "0", "money")

        'AÑADIR LO DE LAS VACACIONES Y LOS HORARIOS
        AñadirCampoNumero("Docu_Fotos", "bolSoloLectura", True, "0", "bit")

        AñadirCampoTexto("Asistencias", "nColor", "50")
        AñadirCampoTexto("Asistencias", "nColorF", "50")
        objFunciones.ExecuteSql("ALTER TABLE Asistencias ADD nColor nvarchar(50) ")
        AñadirCampoTexto("CalenVacaciones", "nColor", "50")
        AñadirCampoTexto("CalenVacaciones", "nColorF", "50")
        objFunciones.ExecuteSql("ALTER TABLE CalenVacaciones ADD nColor nvarchar(50) ")

        CrearVacaciones()
        CrearAsistencias()
        'AÑADIR LO DE LAS VACACIONES Y LOS HORARIOS

        'añade bMostrar
        AñadirCampoNumero("ConfiguracionUsuarios", "bMostrar", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionGeneral", "numPor0", True, "0", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "numPor4", True, "4", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "numPor10", True, "10", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "numPor21", True, "21", "int")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras0", "12", True, "47200000")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras4", "12", True, "47200004")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras10", "12", True, "47200010")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaCompras21", "12", True, "47200021")

        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas0", "12", True, "47700000")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas4", "12", True, "47700004")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas10", "12", True, "47700010")
        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaIvaVentas21", "12", True, "47700021")

        AñadirCampoNumero("Articulos_Ean", "bolConfirCantLaser", True, "0", "bit")
        AñadirCampoNumero("Articulos_Ean", "numStock", True, "0", "real")

        AñadirCampoTexto("PedClientes", "strTieneOrden", "12", True, "ANTIGUO")
        CrearOrdenesCargaEAN()

        AñadirCampoTexto("PreClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("PedClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("AlbClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("FacClientes", "strIdOperarioPrep", "80")
        AñadirCampoTexto("PreProveedores", "strIdOperarioPrep", "80")
        AñadirCampoTexto("PedProveedores", "strIdOperarioPrep", "80")
        AñadirCampoTexto("AlbProveedores", "strIdOperarioPrep", "80")
        AñadirCampoTexto("FacProveedores", "strIdOperarioPrep", "80")

        AñadirCampoFecha("PreClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("PedClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("AlbClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("FacClientes", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("PreProveedores", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("PedProveedores", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("AlbProveedores", "HoraPrep", "smalldatetime")
        AñadirCampoFecha("FacProveedores", "HoraPrep", "smalldatetime")

        crearCRM_HojasRuta()
        CrearCRM_HojasRuta_Operarios()

        CrearConPreClientes_Versiones()


        '----------------------------------------------ACTUALIZA EL CAMPO BOLITALICA
        objFunciones.ExecuteSql("UPDATE ConPreClientes SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")
        ' ISNULL(col,0) keeps a value that is already set, so a row with bolItalica 1 and
        ' bolTachado NULL ends as 1 and 0. The WHERE limits each rewrite to rows with at least one
        ' NULL, so a repeat run finds nothing to change.
        objFunciones.ExecuteSql("UPDATE ConPedClientes SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")
        objFunciones.ExecuteSql("UPDATE ConAlbClientes SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")
        objFunciones.ExecuteSql("UPDATE ConFacClientes SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")
        objFunciones.ExecuteSql("UPDATE ConPreProveedores SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")
        objFunciones.ExecuteSql("UPDATE ConPedProveedores SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")
        objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")
        objFunciones.ExecuteSql("UPDATE ConFacProveedores SET bolItalica=ISNULL(bolItalica,0), bolTachado=ISNULL(bolTachado,0) WHERE bolItalica IS NULL OR bolTachado IS NULL")

        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numIdEvento", True, "0", "int")

        AñadirCampoTexto("CRM_GastosEvento", "strNumHojaRuta", "12")
        AñadirCampoFecha("CRM_GastosEvento", "fDiaEvento", "smalldatetime")

        AñadirCampoNumero("ConfiguracionUsuarios", "bIncluirPre", True, "1", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bPrevisonPed", True, "1", "bit")

        AñadirCampoFecha("OrdenesCargaEAN", "fecInicioPedido", "smalldatetime")
        AñadirCampoFecha("OrdenesCargaEAN", "fecFinPedido", "smalldatetime")

        AñadirCampoNumero("ConfiguracionUsuarios", "bolTabCalendarios", True, "1", "bit")

        AñadirCampoTexto("PreClientes", "strOrdenCarga", "25")
        AñadirCampoTexto("PedClientes", "strOrdenCarga", "25")
        AñadirCampoNumero("ConfiguracionUsuarios", "bOCIgualarAlPedido", True, "1", "bit")

        'pone el número de factura en los presupuestos
        AñadirCampoTexto("PreClientes", "strNumFactura", "12")
        AñadirCampoTexto("FacClientes", "strNumPresupuesto", "12")

        'añade los nuevos campos a la tabla eventos    
        AñadirCampoTexto("Eventos", "sNombre", "100")
        AñadirCampoTexto("Eventos", "sLugar", "100")
        AñadirCampoTexto("Eventos", "sUsuario", "50")

        'añade bGoogleCalendario bSat
        AñadirCampoNumero("ConfiguracionUsuarios", "bGoogleCalendario", True, "1", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bSat", True, "0", "bit")

        'CRM_Eventos
        AñadirCampoNumero("CRM_Eventos", "numPerSonido", True, "0", "int")
        AñadirCampoNumero("CRM_Eventos", "numPerIlumina", True, "0", "int")
        AñadirCampoNumero("CRM_Eventos", "numPerAux", True, "0", "int")
        AñadirCampoNumero("CRM_Eventos", "numPerOtros", True, "0", "int")
        AñadirCampoNumero("CRM_Eventos", "numPerVideo", True, "0", "int")

        AñadirCampoNumero("Articulos_Ean", "bMostrar", True, "0", "bit")

        CrearNominasPagos()

        ' EliminarTablasSobrantes runs before the general-expenses columns are added below.
        EliminarTablasSobrantes()

        'GASTOS GENERALES '-------------------OK 
        AñadirCampoNumero("ConPreClientes", "numPorDtoGasto1", True, "0", "real")
        ' Each document type gets two real percentage columns on its line table and a bit switch
        ' on its header; the four client pairs and four supplier pairs below repeat the same three
        ' calls.
        AñadirCampoNumero("ConPreClientes", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("PreClientes", "bGastosGenerales", True, "0", "bit")

        AñadirCampoNumero("ConPedClientes", "numPorDtoGasto1", True, "0", "real")
        AñadirCampoNumero("ConPedClientes", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("PedClientes", "bGastosGenerales", True, "0", "bit")

        AñadirCampoNumero("ConAlbClientes", "numPorDtoGasto1", True, "0", "real")
        AñadirCampoNumero("ConAlbClientes", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("AlbClientes", "bGastosGenerales", True, "0", "bit")

        AñadirCampoNumero("ConFacClientes", "numPorDtoGasto1", True, "0", "real")
        AñadirCampoNumero("ConFacClientes", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("FacClientes", "bGastosGenerales", True, "0", "bit")

        AñadirCampoNumero("ConPreProveedores", "numPorDtoGasto1", True, "0", "real")
        AñadirCampoNumero("ConPreProveedores", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("PreProveedores", "bGastosGenerales", True, "0", "bit")

        AñadirCampoNumero("ConPedProveedores", "numPorDtoGasto1", True, "0", "real")
        AñadirCampoNumero("ConPedProveedores", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("PedProveedores", "bGastosGenerales", True, "0", "bit")

        AñadirCampoNumero("ConAlbProveedores", "numPorDtoGasto1", True, "0", "real")
        AñadirCampoNumero("ConAlbProveedores", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("AlbProveedores", "bGastosGenerales", True, "0", "bit")

        AñadirCampoNumero("ConFacProveedores", "numPorDtoGasto1", True, "0", "real")
        AñadirCampoNumero("ConFacProveedores", "numPorDtoGasto2", True, "0", "real")
        AñadirCampoNumero("FacProveedores", "bGastosGenerales", True, "0", "bit")

        ' bolRevision is a flag on Articulos and OrdenesCargaEAN, while numEnRevision is a real
        ' quantity on Almacen1 and OrdenesCargaEAN, so load orders carry both.
        AñadirCampoNumero("Articulos", "bolRevision", True, "0", "bit")
        AñadirCampoNumero("OrdenesCargaEAN", "bolRevision", True, "0", "bit")
        AñadirCampoNumero("Almacen1", "numEnRevision", True, "0", "real")
        AñadirCampoNumero("OrdenesCargaEAN", "numEnRevision", True, "0", "real")

        AñadirCampoNumero("ConfiguracionGeneral", "bAutoCodBarraslote", True, "0", "bit")

        ' fFechaInventario is smalldatetime, which covers only 1900-01-01 to 2079-06-06.
        AñadirCampoFecha("Articulos_Ean", "fFechaInventario", "smalldatetime")

        ' Four 100-character text fields on OrdenReparacion, each passed only a length.
        AñadirCampoTexto("OrdenReparacion", "strColor", "100")
        AñadirCampoTexto("OrdenReparacion", "strMarca", "100")
        AñadirCampoTexto("OrdenReparacion", "strModelo", "100")
        AñadirCampoTexto("OrdenReparacion", "strEmail", "100")
        ' Sets bPrevisonPed to 1 for every user on each run, overriding any user who cleared it.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bPrevisonPed=1")

        ' numAlquiladas is real on ControlDisponibles, so it can hold fractional quantities.
        AñadirCampoTexto("ControlDisponibles", "strNumAlbaran", "12")
        AñadirCampoNumero("ControlDisponibles", "numAlquiladas", True, "0", "real")

        ' imgFoto goes to Proveedores and Clientes through the image helper, which takes only the
        ' table and column.
        AñadirCampoImagen("Proveedores", "imgFoto")
        AñadirCampoImagen("Clientes", "imgFoto")

        ' numColorFondo is typed money, not int; money holds whole numbers far beyond the int
        ' range, so any value an int column could take fits here too.
        AñadirCampoNumero("ConPreClientes", "numColorFondo", True, "0", "money")
        AñadirCampoNumero("ConPedClientes", "numColorFondo", True, "0", "money")
        AñadirCampoNumero("ConAlbClientes", "numColorFondo", True, "0", "money")
        AñadirCampoNumero("ConFacClientes", "numColorFondo", True, "0", "money")
        AñadirCampoNumero("ConPreProveedores", "numColorFondo", True, "0", "money")
        AñadirCampoNumero("ConPedProveedores", "numColorFondo", True, "0", "money")
        AñadirCampoNumero("ConAlbProveedores", "numColorFondo", True, "0", "money")
        AñadirCampoNumero("ConFacProveedores", "numColorFondo", True, "0", "money")

        CrearAnalisis_Alquiler()

        ' sDispo goes only to the Pre, Ped and Alb client line tables here; the Ped and Alb
        ' supplier line tables get it further down, and neither Fac line table gets it in this
        ' routine.
        AñadirCampoNumero("ConfiguracionGeneral", "bControlDispo", True, "0", "bit")
        AñadirCampoTexto("ConPreClientes", "sDispo", "5")
        AñadirCampoTexto("ConPedClientes", "sDispo", "5")
        AñadirCampoTexto("ConAlbClientes", "sDispo", "5")
        CrearControlDisponibles()

        ' Clientes gets its own switch and two real values for general expenses, alongside the
        ' document-level bGastosGenerales columns added above.
        AñadirCampoNumero("Clientes", "bGastosGenerales", True, "0", "bit")
        AñadirCampoNumero("Clientes", "numGastosGen1", True, "0", "real")
        AñadirCampoNumero("Clientes", "numGastosGen2", True, "0", "real")

        ' ImagenesLineasDoc gains three more image columns, numbered 2 to 4.
        AñadirCampoImagen("ImagenesLineasDoc", "imgFoto2")
        AñadirCampoImagen("ImagenesLineasDoc", "imgFoto3")
        AñadirCampoImagen("ImagenesLineasDoc", "imgFoto4")

        AñadirCampoFecha("CRM_Eventos", "fFechaCreado", "smalldatetime")
        ' sOrdenDetailDoc is given the default "Introducción", 12 characters in a column of 20,
        ' and is dropped again, constraint first, in the last statements of the routine.
        AñadirCampoTexto("ConfiguracionUsuarios", "sOrdenDetailDoc", 20, True, "Introducción")


        AñadirCampoTexto("EtiTranspo", "strObservaciones", "255", True, "")

        ' bolSubAlquiler goes to both Articulos and OrdenesCargaEAN, as bolRevision does above.
        AñadirCampoNumero("Articulos", "bolSubAlquiler", True, "0", "bit")
        AñadirCampoNumero("OrdenesCargaEAN", "bolSubAlquiler", True, "0", "bit")

        ' One blocking flag per document type, Pre, Ped and Alb; no Fac flag is added.
        AñadirCampoNumero("ConfiguracionGeneral", "bBloqPreDispo", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionGeneral", "bBloqPedDispo", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionGeneral", "bBloqAlbDispo", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionGeneral", "bControlDispo", True, "0", "bit")

        ' Supplier orders get a 255-character number, an int quantity and an int line id on
        ' ControlDisponibles; supplier delivery notes get the same three just below.
        AñadirCampoTexto("ControlDisponibles", "strNumPedidoProve", "255", True, "")
        AñadirCampoNumero("ControlDisponibles", "numPedidasProve", True, "0", "int")
        AñadirCampoNumero("ControlDisponibles", "nIdLinPedidoProve", True, "0", "int")

        ' numAlquiladasProve is int, while the client-side numAlquiladas above is real, so
        ' fractional quantities are kept only on the client side.
        AñadirCampoTexto("ControlDisponibles", "strNumAlbaranProve", "255", True, "")
        AñadirCampoNumero("ControlDisponibles", "numAlquiladasProve", True, "0", "int")
        AñadirCampoNumero("ControlDisponibles", "nIdLinAlbaranProve", True, "0", "int")

        AñadirCampoTexto("ConPedProveedores", "sDispo", "5")
        AñadirCampoTexto("ConAlbProveedores", "sDispo", "5")

        AñadirCampoNumero("ConfiguracionUsuarios", "bInfoFecFinalPedProv", True, "0", "bit")

        ' numCdProveedor is added to Proveedores_Ref only after CrearRefProve has run.
        CrearRefProve()

        AñadirCampoNumero("Proveedores_Ref", "numCdProveedor", True, "0", "int")
        ' bNoCalcuPresuDispoActual is requested three times, twice with default "0" and here with
        ' "1"; which default the column carries depends on how AñadirCampoNumero treats a column
        ' that already exists.
        AñadirCampoNumero("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", True, "1", "bit")

        AñadirCampoNumero("InformesNew", "bNoVerPrecios", True, "0", "bit")

        AñadirCampoTexto("CRM_Eventos", "strTienePedido", "2")
        ' bolProvisional goes only to PedClientes.
        AñadirCampoNumero("PedClientes", "bolProvisional", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionGeneral", "bConfirmarVersion", True, "0", "bit")

        ' bolModificado is added to all eight document headers, each with default "0".
        AñadirCampoNumero("PreClientes", "bolModificado", True, "0", "bit")
        AñadirCampoNumero("PedClientes", "bolModificado", True, "0", "bit")
        AñadirCampoNumero("AlbClientes", "bolModificado", True, "0", "bit")
        AñadirCampoNumero("FacClientes", "bolModificado", True, "0", "bit")
        AñadirCampoNumero("PreProveedores", "bolModificado", True, "0", "bit")
        AñadirCampoNumero("PedProveedores", "bolModificado", True, "0", "bit")
        AñadirCampoNumero("AlbProveedores", "bolModificado", True, "0", "bit")
        AñadirCampoNumero("FacProveedores", "bolModificado", True, "0", "bit")

        AñadirCampoTexto("Familias", "strClausulaProve", "150")

        ' ntext columns take no length in SQL Server, so the length argument is passed empty, as
        ' for every later ntext or nText column.
        AñadirCampoTexto("ConfiguracionUsuarios", "memReclamaciones", "", True, "No ha sido devuelto el siguiente material según la fecha de devolución acordada en la firma del Presupuesto. Debe de realizar la devolución del material lo antes posible o se le Facturarán cargos", "ntext")

        ' nNumTecnicos starts on PedClientes only; PreClientes and AlbClientes get it further
        ' down, and FacClientes does not get it in this routine.
        AñadirCampoNumero("PedClientes", "nNumTecnicos", True, "0", "int")

        AñadirCampoTexto("ConfiguracionGeneral", "sCuentaPreEspV", "12")

        AñadirCampoTexto("EtiTranspo", "strAviso", "255")

        ' nImporte is money on Analisis_Alquiler, which CrearAnalisis_Alquiler handles higher up.
        AñadirCampoNumero("Analisis_Alquiler", "nImporte", True, "0", "money")

        AñadirCampoNumero("Operarios", "bControlAsistenciaWeb", True, "0", "bit")

        ' ActualizarCamposAlmacenes runs again much further down, immediately before
        ' EliminarCamposAlmacenes.
        ActualizarCamposAlmacenes()

        ' bolArchivado goes to all eight document headers.
        AñadirCampoNumero("PreClientes", "bolArchivado", True, "0", "bit")
        AñadirCampoNumero("PedClientes", "bolArchivado", True, "0", "bit")
        AñadirCampoNumero("AlbClientes", "bolArchivado", True, "0", "bit")
        AñadirCampoNumero("FacClientes", "bolArchivado", True, "0", "bit")
        AñadirCampoNumero("PreProveedores", "bolArchivado", True, "0", "bit")
        AñadirCampoNumero("PedProveedores", "bolArchivado", True, "0", "bit")
        AñadirCampoNumero("AlbProveedores", "bolArchivado", True, "0", "bit")
        AñadirCampoNumero("FacProveedores", "bolArchivado", True, "0", "bit")

        ' bDiaTrabajo on CRM_HojasRuta is requested here as bit and again further down as int; the
        ' type it ends with depends on which call creates it.
        AñadirCampoNumero("CRM_HojasRuta", "bDiaTrabajo", True, "0", "bit")

        AñadirCampoTexto("CRM_Eventos", "strFotografo", "100")
        AñadirCampoNumero("Articulos", "bolConsumibles", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionUsuarios", "bolTabInformes", True, "1", "bit")

        ' CrearCategorias runs before strCategoria is added to CRM_HojasRuta_Operarios.
        CrearCategorias()

        AñadirCampoTexto("CRM_HojasRuta_Operarios", "strCategoria", "50")

        AñadirCampoNumero("OrdenesCargaEAN", "bolAvisoEnvioSat", True, "0", "bit")

        AñadirCampoNumero("Eventos", "bolObligados", True, "0", "bit")
        ' sTodoEnteroXml is passed the type spelled "nText"; SQL Server type names are not
        ' case-sensitive, so it matches "ntext" above.
        AñadirCampoTexto("InformesNew", "sTodoEnteroXml", "", False, "", "nText")

        AñadirCampoNumero("PreClientes", "nNumTecnicos", True, "0", "int")
        AñadirCampoNumero("AlbClientes", "nNumTecnicos", True, "0", "int")

        CrearComisionesCRM()


        ' strEnvio and strRecogida, 100 characters each, go to all eight headers, with
        ' nCdTransporteReco as an int on the same eight just below.
        AñadirCampoTexto("PreClientes", "strEnvio", "100")
        AñadirCampoTexto("PedClientes", "strEnvio", "100")
        AñadirCampoTexto("AlbClientes", "strEnvio", "100")
        AñadirCampoTexto("FacClientes", "strEnvio", "100")
        AñadirCampoTexto("PreProveedores", "strEnvio", "100")
        AñadirCampoTexto("PedProveedores", "strEnvio", "100")
        AñadirCampoTexto("AlbProveedores", "strEnvio", "100")
        AñadirCampoTexto("FacProveedores", "strEnvio", "100")

        AñadirCampoTexto("PreClientes", "strRecogida", "100")
        AñadirCampoTexto("PedClientes", "strRecogida", "100")
        AñadirCampoTexto("AlbClientes", "strRecogida", "100")
        AñadirCampoTexto("FacClientes", "strRecogida", "100")
        AñadirCampoTexto("PreProveedores", "strRecogida", "100")
        AñadirCampoTexto("PedProveedores", "strRecogida", "100")
        AñadirCampoTexto("AlbProveedores", "strRecogida", "100")
        AñadirCampoTexto("FacProveedores", "strRecogida", "100")

        AñadirCampoNumero("PreClientes", "nCdTransporteReco", True, "0", "int")
        AñadirCampoNumero("PedClientes", "nCdTransporteReco", True, "0", "int")
        AñadirCampoNumero("AlbClientes", "nCdTransporteReco", True, "0", "int")
        AñadirCampoNumero("FacClientes", "nCdTransporteReco", True, "0", "int")
        AñadirCampoNumero("PreProveedores", "nCdTransporteReco", True, "0", "int")
        AñadirCampoNumero("PedProveedores", "nCdTransporteReco", True, "0", "int")
        AñadirCampoNumero("AlbProveedores", "nCdTransporteReco", True, "0", "int")
        AñadirCampoNumero("FacProveedores", "nCdTransporteReco", True, "0", "int")

        ' Despite the b prefix used for bit flags elsewhere, bNoControlDispo is requested as int,
        ' so it can hold values other than 0 and 1.
        AñadirCampoNumero("Articulos", "bNoControlDispo", True, "0", "int")
        AñadirCampoNumero("Articulos", "bNoControlDispo", True, "0", "int")

        AñadirCampoNumero("Clientes", "bPresupuestoWeb", True, "0", "bit")
        AñadirCampoTexto("Clientes", "sNombreWeb", "100")
        AñadirCampoTexto("Clientes", "sClaveWeb", "100")


        ' Two smalldatetime columns per header, sixteen calls in all; smalldatetime stops at
        ' 2079-06-06, so a later date cannot be stored.
        AñadirCampoFecha("PreClientes", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("PreClientes", "fecFechaDevolucion", "smalldatetime")
        AñadirCampoFecha("PedClientes", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("PedClientes", "fecFechaDevolucion", "smalldatetime")
        AñadirCampoFecha("AlbClientes", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("AlbClientes", "fecFechaDevolucion", "smalldatetime")
        AñadirCampoFecha("FacClientes", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("FacClientes", "fecFechaDevolucion", "smalldatetime")
        AñadirCampoFecha("PreProveedores", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("PreProveedores", "fecFechaDevolucion", "smalldatetime")
        AñadirCampoFecha("PedProveedores", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("PedProveedores", "fecFechaDevolucion", "smalldatetime")
        AñadirCampoFecha("AlbProveedores", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("AlbProveedores", "fecFechaDevolucion", "smalldatetime")
        AñadirCampoFecha("FacProveedores", "fecFechaRecogida", "smalldatetime")
        AñadirCampoFecha("FacProveedores", "fecFechaDevolucion", "smalldatetime")
        ' Fills sOrdenDetailDoc only where it is NULL, so values users have set are kept. Rows
        ' filled here get 'Renumeración', not the 'Introducción' default given above.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET sOrdenDetailDoc='Renumeración' WHERE sOrdenDetailDoc IS NULL ")
        ' Sets bolAutoCodUsuario to 1 for every user on each run. The column is not added anywhere
        ' in this routine, so it must already exist.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bolAutoCodUsuario=1 ")

        ' bAnulado is the only column this routine adds to AgendaPendienteDev apart from
        ' numCdAlmacen further down.
        AñadirCampoNumero("AgendaPendienteDev", "bAnulado", True, "0", "bit")

        ' strEmail takes 150 characters and strTel 50 on ConfiguracionUsuarios.
        AñadirCampoNumero("ConfiguracionUsuarios", "bUsarFechaRecyDev", True, "0", "bit")
        AñadirCampoTexto("ConfiguracionUsuarios", "strEmail", "150")
        AñadirCampoTexto("ConfiguracionUsuarios", "strTel", "50")
        ' FE_CentrosAdmin gets a client code, 255 characters of notes and an index request on
        ' numId.
        AñadirCampoNumero("FE_CentrosAdmin", "numCdCliente", True, "0", "int")
        AñadirCampoTexto("FE_CentrosAdmin", "strNotas", "255")
        CreaIndex("FE_CentrosAdmin", "numId", "int")

        ' numIdEvento goes to the four supplier headers only; the client headers do not get it in
        ' this routine.
        AñadirCampoNumero("PreProveedores", "numIdEvento", True, "0", "int")
        AñadirCampoNumero("PedProveedores", "numIdEvento", True, "0", "int")
        AñadirCampoNumero("AlbProveedores", "numIdEvento", True, "0", "int")
        AñadirCampoNumero("FacProveedores", "numIdEvento", True, "0", "int")

        ' Sets Id to 1 on every row, treating the table as a single-row store. If it holds several
        ' rows, all of them end up with Id 1.
        objFunciones.ExecuteSql(" UPDATE ValoresPorDefecto SET Id=1")

        ' numTarifa goes to Proveedores and to the four supplier headers, each with default "0".
        AñadirCampoNumero("Proveedores", "numTarifa", True, "0", "int")
        AñadirCampoNumero("PreProveedores", "numTarifa", True, "0", "int")
        AñadirCampoNumero("PedProveedores", "numTarifa", True, "0", "int")
        AñadirCampoNumero("AlbProveedores", "numTarifa", True, "0", "int")
        AñadirCampoNumero("FacProveedores", "numTarifa", True, "0", "int")

        AñadirCampoTexto("CRM_Eventos", "strDocumentoProveedor", "100")

        AñadirCampoNumero("ConfiguracionGeneral", "bIgualarFecCrmDoc", True, "0", "bit")

        AñadirCampoNumero("Articulos", "bAdjuntarDocsEmail", True, "0", "bit")

        ' ControlVehiculos here is a procedure call; the ControlVehiculos table receives columns
        ' further down.
        ControlVehiculos()

        AñadirCampoNumero("ConfiguracionGeneral", "bLotesPrecioDetail", True, "0", "bit")

        CrearCRM_HojasRuta_Vehiculos()

        ' strTurno is 20 characters on the operator lines of the route sheet.
        AñadirCampoTexto("CRM_HojasRuta_Operarios", "strTurno", "20")

        AñadirCampoNumero("ConfiguracionUsuarios", "bSoloDocusUsu", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bNoRecibirAvisos", True, "0", "bit")

        ' strUsuario is added to NotasAlquier right after CrearNotasAlquier runs.
        CrearNotasAlquier()
        AñadirCampoTexto("NotasAlquier", "strUsuario", "100")

        AñadirCampoNumero("Operarios", "bolFreelance", True, "0", "bit")

        ' These times are held as 10-character text, so a value such as 08:30 fits in 5
        ' characters; strMarca and strHorario share the same width.
        AñadirCampoTexto("CRM_HojasRuta_Vehiculos", "strHoraIni", "10")
        AñadirCampoTexto("CRM_HojasRuta_Vehiculos", "strHoraFin", "10")
        AñadirCampoTexto("CRM_HojasRuta_Vehiculos", "strMarca", "10")
        AñadirCampoTexto("CRM_HojasRuta_Vehiculos", "strHorario", "10")

        ' The same three allowance columns, a paid flag, a payment date and a real amount, go to
        ' both CRM_GastosEvento and CRM_HojasRuta_Operarios.
        AñadirCampoNumero("CRM_GastosEvento", "bolPagadoDietas", True, "0", "bit")
        AñadirCampoFecha("CRM_GastosEvento", "fecFechaPagoDietas", "smalldatetime")
        AñadirCampoNumero("CRM_GastosEvento", "numDietas", True, "0", "real")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "bolPagadoDietas", True, "0", "bit")
        AñadirCampoFecha("CRM_HojasRuta_Operarios", "fecFechaPagoDietas", "smalldatetime")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numDietas", True, "0", "real")

        ' numCoste is real, with about seven significant digits.
        AñadirCampoFecha("Articulos_Ean", "fecFechaCompra", "smalldatetime")
        AñadirCampoNumero("Articulos_Ean", "numCoste", True, "0", "real")


        ' numSTminimo is int, while numStock on the same table is real.
        AñadirCampoNumero("Articulos_Ean", "numSTminimo", True, "0", "int")

        ' The calendar event id is 100-character nvarchar here, on VtosClientes and on
        ' VtosProveedores alike.
        AñadirCampoTexto("CRM_HojasRuta_Vehiculos", "strIdEventoCalendario", 100, False, "", "nvarchar")

        ' bPedirNumDocCompra is passed "1" as its default.
        AñadirCampoNumero("ConfiguracionGeneral", "bPedirNumDocCompra", True, "1", "bit")

        AñadirCampoNumero("ConfiguracionUsuarios", "bCalenTransGOOGLE", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCalenVtosGOOGLE", True, "0", "bit")

        AñadirCampoTexto("VtosClientes", "strIdEventoCalendario", 100, False, "", "nvarchar")
        AñadirCampoTexto("VtosProveedores", "strIdEventoCalendario", 100, False, "", "nvarchar")


        ' bBloqOrdenCarga joins the other Articulos flags with default "0".
        AñadirCampoNumero("Articulos", "bBloqOrdenCarga", True, "0", "bit")

        ' strIdOperarioDev is 100 characters, while strIdOperarioPrep on the headers is 80.
        AñadirCampoFecha("OrdenesCargaEAN", "fecFechaDev", "smalldatetime")
        AñadirCampoFecha("OrdenesCargaEAN", "HoraDev", "smalldatetime")
        AñadirCampoTexto("OrdenesCargaEAN", "strIdOperarioDev", 100, False, "", "nvarchar")

        AñadirCampoNumero("CRM_HojasRuta_Vehiculos", "numImporteVehiculo", True, "0", "real")

        ' Three bit flags on Articulos, each with default "0".
        AñadirCampoNumero("Articulos", "bIncluirPreLote", True, "0", "bit")
        AñadirCampoNumero("Articulos", "bIncluirPreArtiLote", True, "0", "bit")
        AñadirCampoNumero("Articulos", "bIncluirTodosPreLote", True, "0", "bit")

        AñadirCampoNumero("VtosProveedores", "numIdEvento", True, "0", "int")

        ' These columns are dropped without dropping a default constraint first, so each drop
        ' succeeds only where the column has none bound. CRM_HojasRuta_Vehiculos receives columns
        ' with some of the same names higher up, but nothing here copies values across, so the
        ' values are lost with the column.
        objFunciones.ExecuteSql("ALTER TABLE PreClientes DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PreClientes DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE PreClientes DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE PreClientes DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE PreClientes DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PreClientes DROP COLUMN strIdEventoCalendario")

        ' The same six drops repeat for every other header in turn: AlbClientes, PedClientes and
        ' FacClientes, then PreProveedores, PedProveedores, AlbProveedores and FacProveedores.
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes DROP COLUMN strIdEventoCalendario")

        objFunciones.ExecuteSql("ALTER TABLE PedClientes DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PedClientes DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE PedClientes DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE PedClientes DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE PedClientes DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PedClientes DROP COLUMN strIdEventoCalendario")

        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes DROP COLUMN strIdEventoCalendario")

        objFunciones.ExecuteSql("ALTER TABLE PreProveedores DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PreProveedores DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE PreProveedores DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE PreProveedores DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE PreProveedores DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PreProveedores DROP COLUMN strIdEventoCalendario")

        objFunciones.ExecuteSql("ALTER TABLE PedProveedores DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PedProveedores DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE PedProveedores DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE PedProveedores DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE PedProveedores DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE PedProveedores DROP COLUMN strIdEventoCalendario")

        objFunciones.ExecuteSql("ALTER TABLE AlbProveedores DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE AlbProveedores DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE AlbProveedores DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE AlbProveedores DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE AlbProveedores DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE AlbProveedores DROP COLUMN strIdEventoCalendario")

        objFunciones.ExecuteSql("ALTER TABLE FacProveedores DROP COLUMN nIdVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE FacProveedores DROP COLUMN strHoraIni")
        objFunciones.ExecuteSql("ALTER TABLE FacProveedores DROP COLUMN strHoraFin")
        objFunciones.ExecuteSql("ALTER TABLE FacProveedores DROP COLUMN strMatricula")
        objFunciones.ExecuteSql("ALTER TABLE FacProveedores DROP COLUMN strInfoVehiculo")
        objFunciones.ExecuteSql("ALTER TABLE FacProveedores DROP COLUMN strIdEventoCalendario")

        ' The single bNoImprimirSubGrupo and bNoImprimirGrupo columns are dropped a few statements
        ' below, after these per-document columns exist; nothing copies the single flag into the
        ' four new ones, so all start from their default.
        AñadirCampoNumero("SubGrupoRef", "bNoImprimirSubGrupoPre", True, "0", "bit")
        AñadirCampoNumero("SubGrupoRef", "bNoImprimirSubGrupoPed", True, "0", "bit")
        AñadirCampoNumero("SubGrupoRef", "bNoImprimirSubGrupoAlb", True, "0", "bit")
        AñadirCampoNumero("SubGrupoRef", "bNoImprimirSubGrupoFac", True, "0", "bit")

        AñadirCampoNumero("GrupoRef", "bNoImprimirGrupoPre", True, "0", "bit")
        AñadirCampoNumero("GrupoRef", "bNoImprimirGrupoPed", True, "0", "bit")
        AñadirCampoNumero("GrupoRef", "bNoImprimirGrupoAlb", True, "0", "bit")
        AñadirCampoNumero("GrupoRef", "bNoImprimirGrupoFac", True, "0", "bit")

        ' Four time columns leave CRM_HojasRuta_Vehiculos, with no constraint dropped first,
        ' unlike most later drops.
        objFunciones.ExecuteSql("ALTER TABLE CRM_HojasRuta_Vehiculos DROP COLUMN strHoraIniEntrega")
        objFunciones.ExecuteSql("ALTER TABLE CRM_HojasRuta_Vehiculos DROP COLUMN strHoraFinEntrega")
        objFunciones.ExecuteSql("ALTER TABLE CRM_HojasRuta_Vehiculos DROP COLUMN strHoraIniRecogida")
        objFunciones.ExecuteSql("ALTER TABLE CRM_HojasRuta_Vehiculos DROP COLUMN strHoraFinRecogida")

        objFunciones.ExecuteSql("ALTER TABLE SubGrupoRef DROP COLUMN bNoImprimirSubGrupo")
        objFunciones.ExecuteSql("ALTER TABLE GrupoRef DROP COLUMN bNoImprimirGrupo")

        CrearVehiculosDocu()

        CrearCalenAgenda()

        ' picFirma goes to AlbClientes only.
        AñadirCampoImagen("AlbClientes", "picFirma")

        ' strCategoria is 30 characters here but 50 on CRM_HojasRuta_Operarios, so a category
        ' longer than 30 characters fits there and not here.
        AñadirCampoTexto("CRM_GastosEvento", "strCategoria", "30")
        AñadirCampoNumero("CRM_GastosEvento", "numIdHROperario", True, "0", "int")

        ' bNoImprimirLinea goes to all eight line tables.
        AñadirCampoNumero("ConPreClientes", "bNoImprimirLinea", True, "0", "bit")
        AñadirCampoNumero("ConPedClientes", "bNoImprimirLinea", True, "0", "bit")
        AñadirCampoNumero("ConAlbClientes", "bNoImprimirLinea", True, "0", "bit")
        AñadirCampoNumero("ConFacClientes", "bNoImprimirLinea", True, "0", "bit")
        AñadirCampoNumero("ConPreProveedores", "bNoImprimirLinea", True, "0", "bit")
        AñadirCampoNumero("ConPedProveedores", "bNoImprimirLinea", True, "0", "bit")
        AñadirCampoNumero("ConAlbProveedores", "bNoImprimirLinea", True, "0", "bit")
        AñadirCampoNumero("ConFacProveedores", "bNoImprimirLinea", True, "0", "bit")

        AñadirCampoTexto("CRM_HojasRuta", "strTomaCorriente", "50", False, "", "nvarchar")
        AñadirCampoNumero("ConfiguracionUsuarios", "bUsarFirmaDig", True, "0", "bit")
        ' Added by plain ALTER TABLE as nullable with no default, so existing rows hold NULL until
        ' written. Once the column exists, SQL Server rejects the repeat.
        objFunciones.ExecuteSql("ALTER TABLE ConfiguracionGeneral ADD memFicheroDrive varbinary(MAX) ")

        ' The four defaults rise in steps of 20, from 20 to 80.
        AñadirCampoNumero("ConfiguracionGeneral", "nPorBeneCrm1", True, "20", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "nPorBeneCrm2", True, "40", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "nPorBeneCrm3", True, "60", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "nPorBeneCrm4", True, "80", "int")
        AñadirCampoTexto("CRM_HojasRuta", "strUsuario", "50")

        AñadirCampoNumero("ConfiguracionUsuarios", "bGoogleDrive", True, "0", "bit")

        ' strIdCarpetaDrive is 50 characters on CRM_Eventos, and again on SubFamilias and
        ' ConfiguracionGeneral further down.
        AñadirCampoTexto("CRM_Eventos", "strIdCarpetaDrive", "50")
        AñadirCampoTexto("Articulos_Ean", "strCodBarrasAgrupacion", "50")

        AñadirCampoTexto("ArticulosAgrupacionEan", "strFamilia", "50")
        AñadirCampoTexto("ArticulosAgrupacionEan", "strUbicacion", "50")
        CrearArticulosAgrupacionEan()
        ' bSubidoDrive goes to the four client headers only.
        AñadirCampoNumero("PreClientes", "bSubidoDrive", True, "0", "bit")
        AñadirCampoNumero("PedClientes", "bSubidoDrive", True, "0", "bit")
        AñadirCampoNumero("AlbClientes", "bSubidoDrive", True, "0", "bit")
        AñadirCampoNumero("FacClientes", "bSubidoDrive", True, "0", "bit")

        ' Sets sSkinGPM to 'Basic' for every user on each run.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET sSkinGPM='Basic'")

        AñadirCampoTexto("CRM_Espacios", "strWeb", "100")

        ' Familias gets two int colour values, a text colour, a 12-character size and an image.
        AñadirCampoNumero("Familias", "nColor1", True, "0", "int")
        AñadirCampoNumero("Familias", "nColor2", True, "0", "int")
        AñadirCampoNumero("Familias", "nColorTexto", True, "0", "int")
        AñadirCampoTexto("Familias", "sTamaño", "12")
        AñadirCampoImagen("Familias", "imgFoto")


        ' SubFamilias gets the same five appearance columns as Familias plus a folder id, which
        ' Familias does not get in this routine.
        AñadirCampoNumero("SubFamilias", "nColor1", True, "0", "int")
        AñadirCampoNumero("SubFamilias", "nColor2", True, "0", "int")
        AñadirCampoNumero("SubFamilias", "nColorTexto", True, "0", "int")
        AñadirCampoTexto("SubFamilias", "sTamaño", "12")
        AñadirCampoImagen("SubFamilias", "imgFoto")
        AñadirCampoTexto("SubFamilias", "strIdCarpetaDrive", "50")

        AñadirCampoTexto("ConfiguracionGeneral", "strIdCarpetaDrive", "50")
        AñadirCampoNumero("Articulos_Ean", "nCantiAgrupacion", True, "0", "int")

        AñadirCampoNumero("CRM_Eventos", "numIdDomEnvio", True, "0", "int")
        AñadirCampoTexto("CRM_Eventos", "strDomicilio", "255", False, "", "nvarchar")

        ' CreaIndex on CRM.ID follows the new bNoMostrarTexto flag.
        AñadirCampoNumero("CRM", "bNoMostrarTexto", True, "0", "bit")
        CreaIndex("CRM", "ID", "int")

        ' Three int codes on DomEnvioClien, each with default "0".
        AñadirCampoNumero("DomEnvioClien", "numCdReceptor", True, "0", "int")
        AñadirCampoNumero("DomEnvioClien", "numCdFiscal", True, "0", "int")
        AñadirCampoNumero("DomEnvioClien", "numCdPagador", True, "0", "int")

        AñadirCampoNumero("CRM", "nProgreso", True, "0", "int")
        AñadirCampoNumero("ConfiguracionUsuarios", "nEtapaInicioCRM", True, "4", "int")
        AñadirCampoNumero("ConfiguracionUsuarios", "nEtapaConfirmadoCRM", True, "0", "int")
        AñadirCampoTexto("OrdenesCargaEAN", "strAgrupacion", "150", False, "", "nvarchar")
        ' All eight web columns added here are dropped further down, each after a constraint named
        ' DF_Articulos_ plus the column name, so values stored in them between the two steps are
        ' lost.
        AñadirCampoNumero("Articulos", "bolWeb", True, "0", "bit")
        AñadirCampoNumero("Articulos", "bolOutletWeb", True, "0", "bit")
        AñadirCampoNumero("Articulos", "bolVentaWeb", True, "0", "bit")
        AñadirCampoNumero("Articulos", "bolAlquilerWeb", True, "0", "bit")
        AñadirCampoNumero("Articulos", "numPrecioOutletWeb", True, "0", "real")
        AñadirCampoNumero("Articulos", "numCantiOutletWeb", True, "0", "real")
        AñadirCampoNumero("Articulos", "numPrecioVentaWeb", True, "0", "real")
        AñadirCampoNumero("Articulos", "numPrecioAlquilerWeb", True, "0", "real")

        AñadirCampoNumero("ConfiguracionGeneral", "bolUsarRendalinWEB", True, "0", "bit")
        AñadirCampoImagen("ArticulosImagen", "imgFotoMini")

        ' Lotes gets two 150-character nvarchar fields for group and subgroup.
        AñadirCampoTexto("Lotes", "strGrupoRef", "150", False, "", "nvarchar")
        AñadirCampoTexto("Lotes", "strSubGrupoRef", "150", False, "", "nvarchar")

        AñadirCampoTexto("ConfiguracionUsuarios", "strFuenteRejilla", "150", False, "Tahoma", "nvarchar")
        AñadirCampoNumero("ConfiguracionUsuarios", "numFuenteSizeRejilla", True, "8", "int")

        ' fecProximaRev comes before CrearControlVehiculosRevisiones.
        AñadirCampoFecha("ControlVehiculos", "fecProximaRev", "smalldatetime")
        CrearControlVehiculosRevisiones()

        ' The same 255-character id column goes to ControlVehiculos and ConfiguracionGeneral.
        AñadirCampoTexto("ControlVehiculos", "sIdGoogleDriveVehiculos", "255")
        AñadirCampoTexto("ConfiguracionGeneral", "sIdGoogleDriveVehiculos", "255")
        AñadirCampoNumero("ConfiguracionGeneral", "bMarcaModeloGD", True, "0", "bit")

        ' sIdCarpetaMarcaModelo feeds the link update further down, which skips rows where it is
        ' empty and also rows where it is NULL, because NULL never satisfies <>''.
        AñadirCampoTexto("Articulos", "sIdCarpetaMarcaModelo", "255")

        AñadirCampoNumero("ConfiguracionUsuarios", "bEmimRefPendSalir", True, "0", "bit")

        ' Three 255-character calendar ids on ControlVehiculos, one each for ITV, Seguro and
        ' Revision.
        AñadirCampoTexto("ControlVehiculos", "sIdGCalenVehiculosITV", "255")
        AñadirCampoTexto("ControlVehiculos", "sIdGCalenVehiculosSeguro", "255")
        AñadirCampoTexto("ControlVehiculos", "sIdGCalenVehiculosRevision", "255")
        
        ' The link written into qrGoogleDrive further down wraps sIdCarpetaMarcaModelo in 51 fixed
        ' characters, 39 before and 12 after, so within 255 characters a folder id of up to 204
        ' characters fits.
        AñadirCampoTexto("Articulos", "qrGoogleDrive", "255")

        CrearArticulosAgrupacionEanDetail()

        ' strFormaPagoCobro is 100-character nvarchar on XDiario.
        AñadirCampoTexto("XDiario", "strFormaPagoCobro", "100", False, "", "nvarchar")
        AñadirCampoNumero("CajaMovi", "numConfirming", True, "0", "money")

        AñadirCampoNumero("ConfiguracionGeneral", "bVC", True, "0", "bit")
        ' numCdAlmacen on Articulos_Ean is int with default "0".
        AñadirCampoNumero("Articulos_Ean", "numCdAlmacen", True, "0", "int")

        AñadirCampoNumero("Articulos_Ean", "bLibre", True, "0", "bit")
        AñadirCampoTexto("ConfiguracionGeneral", "strEtapaAvisoEmail", "255")

        ' FacClientes gets its two int codes before CrearContratos and CrearContratosPartidas run.
        AñadirCampoNumero("FacClientes", "numCdPartida", True, "0", "int")
        AñadirCampoNumero("FacClientes", "numCdContrato", True, "0", "int")
        CrearContratos()
        CrearContratosPartidas()

        ' strCalendarioGoogle is 50 characters on Eventos.
        AñadirCampoTexto("Eventos", "strCalendarioGoogle", "50")
        AñadirCampoNumero("ConfiguracionGeneral", "bolCalGoogleTipoEvento", True, "0", "bit")

        ' Operarios_Cursos gets an end date, an int attendee count and a bit flag.
        AñadirCampoFecha("Operarios_Cursos", "fecFechaFin", "smalldatetime")
        AñadirCampoNumero("Operarios_Cursos", "numAsistentes", True, "0", "int")
        AñadirCampoNumero("Operarios_Cursos", "bolAdjuntos", True, "0", "bit")

        ' Three table builders run in a row here, with no columns added between them.
        CrearIso9001EvaluacionProve()
        CrearIso9001MtoPreventivo()
        CrearIso9001EvaluacionCliente()


        AñadirCampoTexto("ConfiguracionGeneral", "strCodEmpA3", "10")
        AñadirCampoNumero("HistoRef_temp", "numImporte", True, "0", "int")
        ' numGiro is money on CajaMovi, like numCompensacion and numConfirming.
        AñadirCampoNumero("CajaMovi", "numGiro", True, "0", "money")
        ' numAño is int and bolAnual a bit on ClientesArticulos.
        AñadirCampoNumero("ClientesArticulos", "numAño", True, "0", "int")
        AñadirCampoNumero("ClientesArticulos", "bolAnual", True, "0", "bit")
        AñadirCampoNumero("Clientes", "bNoMod347", True, "0", "bit")

        AñadirCampoTexto("CRM_HojasRuta_Vehiculos", "strNotas", "255")

        AñadirCampoNumero("ConfiguracionUsuarios", "nEtapaRechazadoCRM", True, "0", "int")

        ' The header and footer columns go through AñadirCampoArchivo, which takes only the table
        ' and column.
        AñadirCampoNumero("InformesNew", "bUtilizaPDFs", True, "0", "bit")
        AñadirCampoArchivo("InformesNew", "memCabeceraPDF")
        AñadirCampoArchivo("InformesNew", "memPiePDF")

        ' Two 50-character colour values go with the bUtilizaODD switch.
        AñadirCampoNumero("InformesNew", "bUtilizaODD", True, "0", "bit")
        AñadirCampoTexto("InformesNew", "sColorODD1", "50")
        AñadirCampoTexto("InformesNew", "sColorODD2", "50")

        ' numIdWPlanner on CRM_Eventos has the same name as the key the wedding planner form uses
        ' for WeddingPlanners, with default "0".
        CrearWeddingPlaners()
        AñadirCampoNumero("CRM_Eventos", "numIdWPlanner", True, "0", "int")

        CrearcLIENTESArticulos()

        CrearWeddingPlaners()
        AñadirCampoNumero("CRM_Eventos", "numIdWPlanner", True, "0", "int")

        ' bDiaCerrado is passed "1" as its default.
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "bDiaCerrado", True, "1", "bit")

        AñadirCampoNumero("Articulos", "bolNoPasarOrdenCarga", True, "0", "bit")

        ' sCtaProntoPago takes 10 characters, where the IVA account columns above take 12.
        AñadirCampoTexto("ConfiguracionGeneral", "sCtaProntoPago", "10")

        AñadirCampoNumero("ConfiguracionUsuarios", "bNoAltasFacturas", True, "0", "bit")

        AñadirCampoNumero("Proveedores", "bolPersonalEmp", True, "0", "bit")

        ' Only the Pre, Ped and Alb line tables get bolSeleccionLinea; neither Fac line table
        ' does.
        AñadirCampoNumero("ConPreClientes", "bolSeleccionLinea", True, "0", "bit")
        AñadirCampoNumero("ConPedClientes", "bolSeleccionLinea", True, "0", "bit")
        AñadirCampoNumero("ConAlbClientes", "bolSeleccionLinea", True, "0", "bit")
        AñadirCampoNumero("ConPreProveedores", "bolSeleccionLinea", True, "0", "bit")
        AñadirCampoNumero("ConPedProveedores", "bolSeleccionLinea", True, "0", "bit")
        AñadirCampoNumero("ConAlbProveedores", "bolSeleccionLinea", True, "0", "bit")

        CrearControlResumenGastosEventoTemp()

        ' Four money columns on CRM_GastosEvento follow the second technician code on Operarios.
        AñadirCampoNumero("Operarios", "numCdTecnico2", True, "0", "int")
        AñadirCampoNumero("CRM_GastosEvento", "numImporteIRPF", True, "0", "money")
        AñadirCampoNumero("CRM_GastosEvento", "numImporteTC1", True, "0", "money")
        AñadirCampoNumero("CRM_GastosEvento", "numTotalNomina", True, "0", "money")
        AñadirCampoNumero("CRM_GastosEvento", "numTotIrpfTc1", True, "0", "money")


        ' strNumNomina takes 10 characters.
        AñadirCampoTexto("CRM_GastosEvento", "strNumNomina", "10")

        CrearSaldoProve()
        CrearSaldoCli()
        ' SaldoProve is created two statements above and dropped here, so it never outlasts this
        ' routine; SaldoCli, built in between, is kept.
        objFunciones.ExecuteSql(" DROP TABLE SaldoProve ")
        AñadirCampoNumero("FacProveedores", "numIdVehiculoVin", True, "0", "int")


        ' CRM_ResumenGastosEventos receives further columns at several later points of this
        ' routine.
        CrearCRM_ResumenGastosEventos()
        ' Both contact dates are smalldatetime.
        AñadirCampoFecha("CRM_Eventos", "fUltContacto", "smalldatetime")
        AñadirCampoFecha("CRM_Eventos", "fProxContacto", "smalldatetime")

        CrearDisponibilidad_Incid()

        ' strNotasAlma goes to PedClientes here and to AlbClientes much further down, both as
        ' nText.
        AñadirCampoTexto("PedClientes", "strNotasAlma", "", False, "", "nText")

        AñadirCampoNumero("VtosProveedores", "numIdVehiculoVin", True, "0", "int")

        AñadirCampoNumero("CRM_Eventos", "bolPEspecial", True, "0", "bit")

        ' strTipoEvento and sNombreEtapa are 100-character nvarchar on the events summary table.
        AñadirCampoTexto("CRM_ResumenGastosEventos", "strTipoEvento", "100", False, "", "nvarchar")

        ' nPendPago is money, defaulting to "0".
        AñadirCampoNumero("CRM_ResumenGastosEventos", "nPendPago", True, "0", "money")

        AñadirCampoTexto("CRM_ResumenGastosEventos", "sNombreEtapa", "100", False, "", "nvarchar")


        ' Added as int here and converted to bit further down. That is why their default
        ' constraints are dropped there first.
        AñadirCampoNumero("Operarios", "bRecepciónMaterial", True, "0", "int")
        AñadirCampoNumero("Operarios", "bControlOperarios", True, "0", "int")
        ' nIdUsuarioEvento stays int; nothing further down retypes it.
        AñadirCampoNumero("CRM_ResumenGastosEventos", "nIdUsuarioEvento", True, "0", "int")

        ' strCategoria on PreClientes is 150 characters, wider than the 30 or 50 used on the
        ' route-sheet tables.
        AñadirCampoTexto("PreClientes", "strCategoria", "150", False, "", "nvarchar")
        AñadirCampoTexto("PreClientes", "strNumPresuCat", "12", False, "", "nvarchar")
        AñadirCampoNumero("PreClientes", "numBiCat", True, "0", "money")

        ' The three CategoriasAyto builders come before any column is added to
        ' CategoriasAyto_Hucha.
        CrearCategoriasAyto()
        CrearCategoriasAyto_Detall()
        CrearCategoriasAyto_Hucha()
        AñadirCampoNumero("CategoriasAyto_Hucha", "numCdDomi", True, "0", "int")
        ' bCalEvento is dropped again near the end, constraint first, and bCalEventoCRM added in
        ' its place, with nothing copying values across.
        AñadirCampoNumero("Operarios", "bCalOper", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bCalEvento", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bPresupuestos", True, "0", "bit")
        ' strNumFactura here is 150 characters, wider than the 12 given to
        ' PreClientes.strNumFactura above; the date loop further down matches it against
        ' FacClientes.strNumFactura.
        AñadirCampoTexto("CategoriasAyto_Hucha", "strNumFactura", "150", False, "", "nvarchar")
        AñadirCampoTexto("CategoriasAyto_Hucha", "strNotas", "255", False, "", "nvarchar")


        ' ControlEventosMovil is dropped with all its rows, with no matching builder anywhere in
        ' this routine.
        objFunciones.ExecuteSql(" DROP TABLE ControlEventosMovil ")

        CrearWeddingPlaners()
        ' Like bRecepciónMaterial and bControlOperarios above, these three start as int and are
        ' turned into bit a few statements down.
        AñadirCampoNumero("Operarios", "bControlPersonal", True, "0", "int")
        AñadirCampoNumero("Operarios", "bDispoMat", True, "0", "int")
        AñadirCampoNumero("Operarios", "bCRM", True, "0", "int")

        ' SQL Server will not change the data type of a column that has a default bound to it, so
        ' each default constraint is dropped before its ALTER COLUMN. Converting int to bit turns
        ' every nonzero value into 1: 2 or -1 become 1, and 0 stays 0. The columns have no default
        ' after this.
        objFunciones.ExecuteSql("ALTER TABLE Operarios DROP CONSTRAINT DF_Operarios_bRecepciónMaterial")
        ' bRecepciónMaterial, bControlOperarios and bControlPersonal, converted here, are all
        ' dropped near the end of the routine; only bDispoMat and bCRM stay.
        objFunciones.ExecuteSql("ALTER TABLE Operarios ALTER COLUMN bRecepciónMaterial bit ")
        objFunciones.ExecuteSql("ALTER TABLE Operarios DROP CONSTRAINT DF_Operarios_bControlOperarios")
        objFunciones.ExecuteSql("ALTER TABLE Operarios ALTER COLUMN bControlOperarios bit ")
        objFunciones.ExecuteSql("ALTER TABLE Operarios DROP CONSTRAINT DF_Operarios_bControlPersonal")
        objFunciones.ExecuteSql("ALTER TABLE Operarios ALTER COLUMN bControlPersonal bit ")
        objFunciones.ExecuteSql("ALTER TABLE Operarios DROP CONSTRAINT DF_Operarios_bDispoMat")
        objFunciones.ExecuteSql("ALTER TABLE Operarios ALTER COLUMN bDispoMat bit ")
        objFunciones.ExecuteSql("ALTER TABLE Operarios DROP CONSTRAINT DF_Operarios_bCRM")
        objFunciones.ExecuteSql("ALTER TABLE Operarios ALTER COLUMN bCRM bit ")

        ' bHabilitarBroker must exist before the CIF-dependent update below writes to it.
        AñadirCampoNumero("ConfiguracionGeneral", "bHabilitarBroker", True, "0", "bit")

        ' SQL Server refuses to drop a column while a default constraint is bound to it, so each
        ' constraint goes first. The names follow DF_<table>_<column>. If a column's default
        ' carries another name, the constraint drop fails and the column drop after it fails too.
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numCantiOutletWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numCantiOutletWeb ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numPrecioOutletWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numPrecioOutletWeb ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numPrecioVentaWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numPrecioVentaWeb ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numPrecioAlquilerWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numPrecioAlquilerWeb ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_bolAlquilerWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN bolAlquilerWeb ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_bolVentaWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN bolVentaWeb ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_bolOutletWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN bolOutletWeb ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_bolWeb")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN bolWeb ")


        ' bEnviarMat is dropped again near the end, constraint first.
        AñadirCampoNumero("Operarios", "bEnviarMat", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionGeneral", "bHabilitarBroker", True, "0", "bit")

        ' The CIF is normalised before the comparison below by removing commas, dots, hyphens and
        ' spaces. For example, "B-12.345.678" and "B 12345678" both become "B12345678". Letter
        ' case is not changed, and no other character is removed.
        Dim cTodo2 As String
        ' The CIF is read from the in-memory objConfiguracion.struConfiGeneral, not queried here.
        cTodo2 = objConfiguracion.struConfiGeneral.CifEmp
        cTodo2 = Replace(cTodo2, ",", "")
        cTodo2 = Replace(cTodo2, ".", "")
        cTodo2 = Replace(cTodo2, "-", "")
        cTodo2 = Replace(cTodo2, " ", "")

        ' Any normalised CIF other than this one, including an empty or missing one, sets
        ' bHabilitarBroker to 1 on every ConfiguracionGeneral row. This runs on every call, so a
        ' flag cleared since the last run is set back to 1. The column must already have been
        ' added above for the update to find it.
        If cTodo2 <> "B12345678" Then

            objFunciones.ExecuteSql("UPDATE ConfiguracionGeneral SET bHabilitarBroker=1 ")

        End If

        ' Four 50-character nvarchar fields go to each client header, Pre, Ped, Alb and Fac,
        ' sixteen calls in all; the supplier headers get none.
        AñadirCampoTexto("PreClientes", "sTipoRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("PreClientes", "sDirectorRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("PreClientes", "sDopRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("PreClientes", "sGafferRO", "50", False, "", "nvarchar")

        AñadirCampoTexto("PedClientes", "sTipoRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("PedClientes", "sDirectorRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("PedClientes", "sDopRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("PedClientes", "sGafferRO", "50", False, "", "nvarchar")

        AñadirCampoTexto("AlbClientes", "sTipoRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("AlbClientes", "sDirectorRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("AlbClientes", "sDopRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("AlbClientes", "sGafferRO", "50", False, "", "nvarchar")

        AñadirCampoTexto("FacClientes", "sTipoRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("FacClientes", "sDirectorRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("FacClientes", "sDopRO", "50", False, "", "nvarchar")
        AñadirCampoTexto("FacClientes", "sGafferRO", "50", False, "", "nvarchar")

        ' nProgresoCL is added before the three checklist tables are built.
        AñadirCampoNumero("CRM_Eventos", "nProgresoCL", True, "0", "int")

        CrearCRM_CheckList()
        CrearCRM_CheckList_Incid()
        CrearCRM_Eventos_CheckList()

        AñadirCampoNumero("CRM_HojasRuta_Operarios", "bConfirmado", True, "0", "bit")

        ' bUsaCkeckListCrm is passed "1", so the checklist switch starts on wherever the default
        ' applies.
        AñadirCampoNumero("ConfiguracionGeneral", "bUsaCkeckListCrm", True, "1", "bit")

        ' numPorComision is real on CRM_Eventos and again on CRM_ResumenGastosEventos further
        ' down.
        AñadirCampoNumero("CRM_Eventos", "numPorComision", True, "0", "real")

        ' Only the length changes, which SQL Server allows even when a default is bound. An ALTER
        ' COLUMN without NOT NULL leaves strInfo nullable.
        objFunciones.ExecuteSql("ALTER TABLE PreClientes ALTER COLUMN strInfo nvarchar(1000) ")
        objFunciones.ExecuteSql("ALTER TABLE PedClientes ALTER COLUMN strInfo nvarchar(1000) ")
        objFunciones.ExecuteSql("ALTER TABLE AlbClientes ALTER COLUMN strInfo nvarchar(1000) ")
        objFunciones.ExecuteSql("ALTER TABLE FacClientes ALTER COLUMN strInfo nvarchar(1000) ")
        objFunciones.ExecuteSql("ALTER TABLE PreProveedores ALTER COLUMN strInfo nvarchar(1000) ")
        objFunciones.ExecuteSql("ALTER TABLE PedProveedores ALTER COLUMN strInfo nvarchar(1000) ")
        objFunciones.ExecuteSql("ALTER TABLE AlbProveedores ALTER COLUMN strInfo nvarchar(1000) ")
        objFunciones.ExecuteSql("ALTER TABLE FacProveedores ALTER COLUMN strInfo nvarchar(1000) ")

        ' bNoModificarHoras is dropped near the end and bModificarHoras added in its place;
        ' nothing inverts or copies the old values, so the new column starts from its own default
        ' of "0".
        AñadirCampoNumero("Operarios", "bNoModificarHoras", True, "0", "bit")

        ' strCtaIrpf takes 12 characters, the width of the IVA account columns.
        AñadirCampoTexto("Proveedores", "strCtaIrpf", "12")

        AñadirCampoNumero("CRM_ResumenGastosEventos", "nCdCliente", True, "0", "int")

        ' fecFechaFactura is smalldatetime, so the dates the loop further down writes into it must
        ' fall between 1900-01-01 and 2079-06-06.
        AñadirCampoFecha("CategoriasAyto_Hucha", "fecFechaFactura", "smalldatetime")

        ' The index request on Cajas.numCodigo stands alone between unrelated steps.
        CreaIndex("Cajas", "numCodigo", "int")

        'creamos los enlaces a la carpeta
        objFunciones.ExecuteSql("UPDATE Articulos SET qrGoogleDrive='https://drive.google.com/drive/folders/' + sIdCarpetaMarcaModelo + '?usp=sharing' WHERE sIdCarpetaMarcaModelo<>''")


        ' These two temporary tables get numCdAlma further down, after both builders have run.
        CrearMaterialPedido_tmp()
        CrearMaterialPedidoDocs_tmp()

        Dim rwDatosDoc As DataTable
        ' Copies a date onto every row of CategoriasAyto_Hucha, one row at a time. This relies on
        ' strNumFactura and fecFechaFactura, both added to the table higher up in this routine.
        rwDatosDoc = objFunciones.LlenarDataTable("SELECT strNumFactura FROM CategoriasAyto_Hucha")
        Dim Fila As DataRow
        ' When CategoriasAyto_Hucha is empty, the loop is skipped and no UPDATE is sent.
        If rwDatosDoc.Rows.Count > 0 Then
            Fila = rwDatosDoc.Rows(0)
            ' dtFecha is reassigned on every pass, so each UPDATE carries only the date looked up
            ' for its own row.
            Dim dtFecha As Date
            ' Each row of the SELECT gives one Vinculo lookup and one UPDATE, so 50 rows mean 50
            ' lookups and 50 UPDATE statements.
            For Each Fila In rwDatosDoc.Rows
                ' dtFecha takes whatever objFunciones.Vinculo returns for this invoice number.
                ' What it returns for a number with no matching invoice decides the date written
                ' below. Rows sharing an invoice number are rewritten once per occurrence, each
                ' time with the same date.
                dtFecha = objFunciones.Vinculo("FacClientes", "fecFecha", "strNumFactura", Fila("strNumFactura"), Funciones.NumTipoDato.str1, Funciones.NumTipoDato.dt2, "")

                ' The date goes in as a yyyyMMdd text literal, which SQL Server reads the same
                ' under any session date order. An
                ' apostrophe in the invoice number is doubled so the literal stays closed: A'1 is
                ' sent as 'A''1'. A NULL invoice number becomes an empty string and matches no
                ' row, because NULL never equals ''.
                objFunciones.ExecuteSql("UPDATE CategoriasAyto_Hucha SET fecFechaFactura='" & Format(dtFecha, "yyyyMMdd") & "' WHERE strNumFactura='" & Replace(Fila("strNumFactura").ToString(), "'", "''") & "'")

            Next

        End If

        ' CrearLlamamientos runs before the tmpFacturacionPorAños table is dropped and rebuilt.
        CrearLlamamientos()

        ' Dropped first so that CrearFacturacionPoraños always meets a database without this
        ' table. Any rows it held are discarded on each run.
        objFunciones.ExecuteSql(" DROP TABLE tmpFacturacionPorAños ")
        CrearFacturacionPoraños()

        ' Lotes gets bold, underline, italic and strike flags, a real font size, two money colour
        ' values and an 80-character font name.
        AñadirCampoNumero("Lotes", "bolNegrita", True, "0", "bit")
        AñadirCampoNumero("Lotes", "bolSubRayado", True, "0", "bit")
        AñadirCampoNumero("Lotes", "bolItalica", True, "0", "bit")
        AñadirCampoNumero("Lotes", "bolTachado", True, "0", "bit")
        AñadirCampoNumero("Lotes", "numFuenteSize", True, "0", "real")
        AñadirCampoNumero("Lotes", "numColorFuente", True, "0", "money")
        AñadirCampoNumero("Lotes", "numColorFondo", True, "0", "money")
        AñadirCampoTexto("Lotes", "strFuenteDescri", "80")

        ' bolPack defaults to "0".
        AñadirCampoNumero("Articulos", "bolPack", True, "0", "bit")

        CrearAvisosAlquiler_tmp()
        ' ntext holds up to 2^30 - 1 characters but cannot be compared with = or used in ORDER BY,
        ' unlike nvarchar; all three columns are converted right after the table is built.
        objFunciones.ExecuteSql("ALTER TABLE AvisosAlquiler_tmp ALTER COLUMN strNotas nText ")
        objFunciones.ExecuteSql("ALTER TABLE AvisosAlquiler_tmp ALTER COLUMN sTexto nText ")
        objFunciones.ExecuteSql("ALTER TABLE AvisosAlquiler_tmp ALTER COLUMN strEvento nText ")
        ' Two int colour values and a bit flag on AvisosAlquiler_tmp.
        AñadirCampoNumero("AvisosAlquiler_tmp", "bSinEvento", True, "0", "bit")
        AñadirCampoNumero("AvisosAlquiler_tmp", "nBackColor", True, "0", "int")
        AñadirCampoNumero("AvisosAlquiler_tmp", "nForeColor", True, "0", "int")

        CrearInventarioCodBar()

        ' A real percentage and a money amount for seven headers; FacClientes is the one header of
        ' the eight that does not get the pair.
        AñadirCampoNumero("PreClientes", "numPorRecFin", True, "0", "real")
        AñadirCampoNumero("PreClientes", "numImpRecFin", True, "0", "money")
        AñadirCampoNumero("PedClientes", "numPorRecFin", True, "0", "real")
        AñadirCampoNumero("PedClientes", "numImpRecFin", True, "0", "money")
        AñadirCampoNumero("AlbClientes", "numPorRecFin", True, "0", "real")
        AñadirCampoNumero("AlbClientes", "numImpRecFin", True, "0", "money")
        AñadirCampoNumero("PreProveedores", "numPorRecFin", True, "0", "real")
        AñadirCampoNumero("PreProveedores", "numImpRecFin", True, "0", "money")
        AñadirCampoNumero("PedProveedores", "numPorRecFin", True, "0", "real")
        AñadirCampoNumero("PedProveedores", "numImpRecFin", True, "0", "money")
        AñadirCampoNumero("AlbProveedores", "numPorRecFin", True, "0", "real")
        AñadirCampoNumero("AlbProveedores", "numImpRecFin", True, "0", "money")
        AñadirCampoNumero("FacProveedores", "numPorRecFin", True, "0", "real")
        AñadirCampoNumero("FacProveedores", "numImpRecFin", True, "0", "money")

        AñadirCampoNumero("ConfiguracionGeneral", "bNoBodas", True, "0", "bit")
        ' bIconosColor is set by the font update further down and then dropped, constraint first,
        ' further down again, so the value written there does not survive the routine.
        AñadirCampoNumero("ConfiguracionUsuarios", "bIconosColor", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bSkinGris", True, "0", "bit")

        ' Both messages are ntext defaults; the empty length argument follows from ntext taking no
        ' length.
        AñadirCampoTexto("ConfiguracionUsuarios", "memReclamImpago1", "", True, "RECLAMACIÓN IMPAGOS", "ntext")
        AñadirCampoTexto("ConfiguracionUsuarios", "memReclamImpago2", "", True, "Le rogamos compruebe sus datos contables y de ser conforme, proceda a la liquidación de dichos documentos a la mayor brevedad posible, en caso de existir alguna incidencia, le agradeceríamos contactara con nosotros. Puede hacer efectivo dicho importe enviando cheque nominativo, pagaré o a través de transferencia bancaria:", "ntext")

        ' No new role name equals any old one, so the three updates work in any order and a second
        ' run changes nothing.
        objFunciones.ExecuteSql("UPDATE FE_CentrosAdmin SET strTipoRol='Gestor' WHERE strTipoRol='Receptor'")
        objFunciones.ExecuteSql("UPDATE FE_CentrosAdmin SET strTipoRol='Contable' WHERE strTipoRol='Fiscal'")
        objFunciones.ExecuteSql("UPDATE FE_CentrosAdmin SET strTipoRol='Tramitadora' WHERE strTipoRol='Pagador'")

        ' Latitude and longitude are held as 50-character text, not numbers.
        AñadirCampoTexto("ConfiguracionGeneral", "sLatitudGPS", "50")
        AñadirCampoTexto("ConfiguracionGeneral", "sLongitudGPS", "50")

        ' numCdAlma is added to both temporary tables built earlier by CrearMaterialPedido_tmp and
        ' CrearMaterialPedidoDocs_tmp.
        AñadirCampoNumero("MaterialPedidoDocs_tmp", "numCdAlma", True, "0", "int")
        AñadirCampoNumero("MaterialPedido_tmp", "numCdAlma", True, "0", "int")

        CrearDispoMultiAlmacenes_tmp()

        ' sTagRfid takes 50 characters on Articulos_Ean.
        AñadirCampoNumero("ConfiguracionGeneral", "bolTagsRfid", True, "0", "bit")
        AñadirCampoTexto("Articulos_Ean", "sTagRfid", "50")

        ' dtHoraAlmacen and dtHoraMontaje are single columns; five numbered sets follow, each made
        ' of strPruebasN, dtHoraPruebasN, dtHoraActuacionN, bCambio15N, bCambio30N and strContacN.
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraAlmacen", "smalldatetime")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraMontaje", "smalldatetime")
        AñadirCampoTexto("CRM_HojasRuta", "strPruebas1", "100")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraPruebas1", "smalldatetime")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraActuacion1", "smalldatetime")
        ' The set number is appended to each flag name, so bCambio153 is bCambio15 for set 3, not
        ' a number 153.
        AñadirCampoNumero("CRM_HojasRuta", "bCambio151", True, "0", "bit")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio301", True, "0", "bit")

        AñadirCampoTexto("CRM_HojasRuta", "strContac1", "100")

        AñadirCampoTexto("CRM_HojasRuta", "strPruebas2", "100")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraPruebas2", "smalldatetime")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraActuacion2", "smalldatetime")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio152", True, "0", "bit")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio302", True, "0", "bit")
        AñadirCampoTexto("CRM_HojasRuta", "strContac2", "100")

        AñadirCampoTexto("CRM_HojasRuta", "strPruebas3", "100")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraPruebas3", "smalldatetime")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraActuacion3", "smalldatetime")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio153", True, "0", "bit")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio303", True, "0", "bit")
        AñadirCampoTexto("CRM_HojasRuta", "strContac3", "100")

        AñadirCampoTexto("CRM_HojasRuta", "strPruebas4", "100")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraPruebas4", "smalldatetime")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraActuacion4", "smalldatetime")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio154", True, "0", "bit")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio304", True, "0", "bit")
        AñadirCampoTexto("CRM_HojasRuta", "strContac4", "100")

        AñadirCampoTexto("CRM_HojasRuta", "strPruebas5", "100")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraPruebas5", "smalldatetime")
        AñadirCampoFecha("CRM_HojasRuta", "dtHoraActuacion5", "smalldatetime")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio155", True, "0", "bit")
        AñadirCampoNumero("CRM_HojasRuta", "bCambio305", True, "0", "bit")
        AñadirCampoTexto("CRM_HojasRuta", "strContac5", "100")

        ' The default culture tag "es-ES" is 5 characters in a 6-character column. A tag with a
        ' longer region or script part does not fit.
        AñadirCampoTexto("ConfiguracionGeneral", "strIdioma", "6", True, "es-ES")

        ' Nullable with no default, so existing rows hold NULL here. bArchivo, added next, is
        ' given default 0.
        objFunciones.ExecuteSql("ALTER TABLE Operarios_Revisiones ADD memArchivo varbinary(MAX) ")

        AñadirCampoNumero("Operarios_Revisiones", "bArchivo", True, "0", "bit")

        ' numIdRevision, bAvisar and strExt are added to Operarios_Revisiones after
        ' CrearRevisiones runs.
        CrearRevisiones()

        AñadirCampoNumero("Operarios_Revisiones", "numIdRevision", True, "0", "int")
        AñadirCampoNumero("Operarios_Revisiones", "bAvisar", True, "0", "bit")
        ' strExt holds at most 5 characters.
        AñadirCampoTexto("Operarios_Revisiones", "strExt", "5")

        ' This second run of ActualizarCamposAlmacenes comes directly before
        ' EliminarCamposAlmacenes.
        ActualizarCamposAlmacenes()

        EliminarCamposAlmacenes()

        CrearOrdenesCargaEAN_Histo()

        ' The default of 1 matches warehouse 1, which the updates further down put in place of
        ' NULL or 0 for users and load orders.
        AñadirCampoNumero("AgendaPendienteDev", "numCdAlmacen", True, "1", "int")

        AñadirCampoTexto("Analisis_Alquiler", "sTipoDoc", "50")

        AñadirCampoNumero("Proveedores", "bolCtaEditable", True, "0", "bit")

        ' bSkinGris, added higher up, is dropped here, its constraint first.
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bSkinGris")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bSkinGris ")

        ' Moves users with no grid font, or still on the Tahoma and 8 defaults given above, to
        ' Segoe UI 9 with the icon flag set. Users who chose other settings keep them.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET strFuenteRejilla='Segoe UI',numFuenteSizeRejilla=9, bIconosColor=1 WHERE strFuenteRejilla IS NULL OR (strFuenteRejilla='Tahoma' AND numFuenteSizeRejilla=8)")

        CrearContratosPresupuestos()

        ' Four 50-character text fields on ConPreClientes; ConPreProveedores gets the same four
        ' below.
        AñadirCampoTexto("ConPreClientes", "cHora", "50")
        AñadirCampoTexto("ConPreClientes", "cLocal", "50")
        AñadirCampoTexto("ConPreClientes", "cPobla", "50")
        AñadirCampoTexto("ConPreClientes", "cDura", "50")

        ' The empty slot between the length and the default skips the flag argument, so the
        ' helper's own default for it applies.
        AñadirCampoTexto("PreClientes", "memExtraordiarias", "", , "", "nText")
        AñadirCampoTexto("PreClientes", "memEspeciales", "", , "", "nText")
        AñadirCampoTexto("PreClientes", "memAdicionales", "", , "", "nText")
        AñadirCampoTexto("PreClientes", "memGenerales", "", , "", "nText")
        ' strEstadoContrato takes 20 characters on both PreClientes and PreProveedores.
        AñadirCampoTexto("PreClientes", "strEstadoContrato", "20")

        AñadirCampoNumero("ConPreClientes", "numPrecioTarifa", True, "0", "money")

        AñadirCampoImagen("ConfiguracionUsuarios", "imgFirmaPDF")

        ' The supplier budget tables receive the same contract columns as the client ones above,
        ' line and header alike.
        AñadirCampoTexto("ConPreProveedores", "cHora", "50")
        AñadirCampoTexto("ConPreProveedores", "cLocal", "50")
        AñadirCampoTexto("ConPreProveedores", "cPobla", "50")
        AñadirCampoTexto("ConPreProveedores", "cDura", "50")
        AñadirCampoTexto("PreProveedores", "memExtraordiarias", "", , "", "nText")
        AñadirCampoTexto("PreProveedores", "memEspeciales", "", , "", "nText")
        AñadirCampoTexto("PreProveedores", "memAdicionales", "", , "", "nText")
        AñadirCampoTexto("PreProveedores", "memGenerales", "", , "", "nText")
        AñadirCampoTexto("PreProveedores", "strEstadoContrato", "20")
        AñadirCampoNumero("ConPreProveedores", "numPrecioTarifa", True, "0", "money")

        CrearAnalisis_Alquiler_Docs()

        ' fUltAnalisis is smalldatetime on Analisis_Alquiler.
        AñadirCampoFecha("Analisis_Alquiler", "fUltAnalisis", "smalldatetime")

        ' Across these pairs, each number from 2 to 20 is used with exactly one prefix, for
        ' example 3 only as numOpcion3 and 5 only as strOpcion5; no Opcion1 column is dropped.
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion2")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion2 ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion2")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion2 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion4")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion4 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion9")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion9 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion10")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion10 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion11")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion11 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion12")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion12 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion13")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion13 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion15")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion15 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bolOpcion16")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bolOpcion16 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_numOpcion3")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN numOpcion3 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_numOpcion14")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN numOpcion14 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_numOpcion17")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN numOpcion17 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_numOpcion19")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN numOpcion19 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_strOpcion5")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN strOpcion5 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_strOpcion6")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN strOpcion6 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_strOpcion7")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN strOpcion7 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_strOpcion8")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN strOpcion8 ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_strOpcion18")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN strOpcion18 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_strOpcion20")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN strOpcion20 ")

        ' On each run, numAlmaPredetV is set to 1 for users with no warehouse and numCdAlmacen is
        ' set to 1 for load orders with no warehouse. Warehouses already chosen are kept.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET numAlmaPredetV=1 WHERE numAlmaPredetV IS NULL OR numAlmaPredetV=0 ")
        objFunciones.ExecuteSql("UPDATE OrdenesCargaEAN SET numCdAlmacen=1 WHERE numCdAlmacen IS NULL OR numCdAlmacen=0 ")

        ' bMultiAlmacen defaults to "0".
        AñadirCampoNumero("ConfiguracionGeneral", "bMultiAlmacen", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bIniciarChat", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionUsuarios", "bolMsgBoxAceptar", True, "0", "bit")
        ' fecFechaConfirmado and numBenefMB go to PreClientes only.
        AñadirCampoFecha("PreClientes", "fecFechaConfirmado", "smalldatetime")
        AñadirCampoNumero("PreClientes", "numBenefMB", True, "0", "money")

        ' bEstrategiaCom is passed "1" on Representantes.
        AñadirCampoNumero("Representantes", "bEstrategiaCom", True, "1", "bit")

        AñadirCampoNumero("Articulos", "bolCompraVenta", True, "0", "bit")

        ' CRM_Material, built here, is among the tables that get numIdProyecto with default 1 near
        ' the end.
        CrearEstrategiaComercial()
        CrearEstrategiaComercial_Anual()
        CrearEstrategiaComercial_Grupos()
        CrearEstrategiaComercial_Repres()
        CrearCRM_Material()

        AñadirCampoNumero("ConfiguracionUsuarios", "bUsarScrollsForm", True, "0", "bit")

        AñadirCampoNumero("Articulos_Ean", "bEanVenta", True, "0", "bit")
        AñadirCampoNumero("Articulos_Ean", "bRecienCreada", True, "0", "bit")

        AñadirCampoNumero("ConfiguracionGeneral", "bEanVenCom", True, "0", "bit")

        ' Unlike the other mem columns here, memRepreLegal is passed a length of 150 and no
        ' "nText" type.
        AñadirCampoTexto("PreClientes", "memRepreLegal", "150")

        CrearSAT_Clientes()
        CrearSAT_Clientes_MatUtil()

        AñadirCampoNumero("ConfiguracionUsuarios", "bSilenciar", True, "0", "bit")

        ' Each Ofer column is dropped, constraint first, and an Ultimo column is added in its
        ' place. Nothing copies the old values across, so the Ultimo columns start from their
        ' default.
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numPVPOfer")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numPVPOfer ")
        ' Each Ultimo column is added right after its Ofer column goes, so the table never holds
        ' both names at once.
        AñadirCampoNumero("Articulos", "numPVPUltimo", True, "0", "money")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numTarifa1Ofer")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numTarifa1Ofer ")
        AñadirCampoNumero("Articulos", "numTarifa1Ultimo", True, "0", "money")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numTarifa2Ofer")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numTarifa2Ofer ")
        AñadirCampoNumero("Articulos", "numTarifa2Ultimo", True, "0", "money")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numTarifa3Ofer")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numTarifa3Ofer ")
        AñadirCampoNumero("Articulos", "numTarifa3Ultimo", True, "0", "money")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP CONSTRAINT DF_Articulos_numTarifa4Ofer")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Articulos DROP COLUMN numTarifa4Ofer ")
        AñadirCampoNumero("Articulos", "numTarifa4Ultimo", True, "0", "money")

        ' bNoCambiaCliDesdeCRM goes to FacClientes here and to PreClientes further down.
        AñadirCampoNumero("FacClientes", "bNoCambiaCliDesdeCRM", True, "0", "bit")

        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bIconosColor")
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN bIconosColor ")

        ' FContratoFirmado is smalldatetime on both budget headers.
        AñadirCampoFecha("PreClientes", "FContratoFirmado", "smalldatetime")
        AñadirCampoFecha("PreProveedores", "FContratoFirmado", "smalldatetime")

        AñadirCampoNumero("Docu_Fotos", "bPlantillaCorreo", True, "0", "bit")

        ' The two package codes go to CRM_GastosEvento and CRM_HojasRuta_Operarios before the
        ' three package tables are built.
        AñadirCampoNumero("CRM_GastosEvento", "numCdPaquete", True, "0", "int")
        AñadirCampoNumero("CRM_GastosEvento", "numCdGrupoPaquete", True, "0", "int")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numCdPaquete", True, "0", "int")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numCdGrupoPaquete", True, "0", "int")

        CrearPaquetes()
        CrearPaquetesGrupos()
        CrearPaquetes_Contenido()

        AñadirCampoTexto("CRM_PagosEvento", "strObservaciones", "255")

        ' Three nText fields on CRM_HojasRuta, each with an empty length.
        AñadirCampoTexto("CRM_HojasRuta", "memDireccion", "", False, "", "nText")
        AñadirCampoTexto("CRM_HojasRuta", "memProducContactos", "", False, "", "nText")
        AñadirCampoTexto("CRM_HojasRuta", "memLogistica", "", False, "", "nText")
        ' sSeriePreTipoEvento holds a single character.
        AñadirCampoTexto("Eventos", "sSeriePreTipoEvento", "1", False, "", "nvarchar")

        AñadirCampoNumero("ConfiguracionGeneral", "nCambioEtapaCobrado", True, "0", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "nEtapaCalenNotas", True, "0", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "nEventoCalenNotas", True, "0", "int")
        AñadirCampoNumero("ConfiguracionGeneral", "bCalendarioNotas", True, "0", "bit")

        ' bMostrarCalendario is passed "1" on CRM.
        AñadirCampoNumero("CRM", "bMostrarCalendario", True, "1", "bit")

        AñadirCampoNumero("Representantes", "numCdUsuario", True, "0", "int")

        ' numPorComision is real and numComision money on the events summary table.
        AñadirCampoNumero("CRM_ResumenGastosEventos", "numPorComision", True, "0", "real")
        AñadirCampoNumero("CRM_ResumenGastosEventos", "numComision", True, "0", "money")

        AñadirCampoTexto("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "10")
        AñadirCampoNumero("ConfiguracionUsuarios", "bBlocSalidasAlma", True, "0", "bit")

        ' CrearArtiBloqueoAlmacen follows the two user settings for blocking warehouse exits.
        CrearArtiBloqueoAlmacen()

        AñadirCampoTexto("ConfiguracionGeneral", "strNombreAppDrive", "50", True, "GPS driver")

        AñadirCampoTexto("Eventos", "strFormatoFactu", "100")
        AñadirCampoTexto("Eventos", "strFormatoPresu", "100")
        AñadirCampoTexto("CRM_Eventos", "strRetiradoPor", "100")
        AñadirCampoTexto("CRM_Eventos", "strDniRetira", "12")
        AñadirCampoTexto("CRM_Eventos", "strTelRetira", "12")
        ' Eventos gets two int codes with default "0".
        AñadirCampoNumero("Eventos", "nCdCliente", True, "0", "int")
        AñadirCampoNumero("Eventos", "IdEtapa", True, "0", "int")
        AñadirCampoNumero("PreClientes", "bNoCambiaCliDesdeCRM", True, "0", "bit")
        ' bDtoPorImp goes to all eight headers.
        AñadirCampoNumero("PreClientes", "bDtoPorImp", True, "0", "bit")
        AñadirCampoNumero("PedClientes", "bDtoPorImp", True, "0", "bit")
        AñadirCampoNumero("AlbClientes", "bDtoPorImp", True, "0", "bit")
        AñadirCampoNumero("FacClientes", "bDtoPorImp", True, "0", "bit")
        AñadirCampoNumero("PreProveedores", "bDtoPorImp", True, "0", "bit")
        AñadirCampoNumero("PedProveedores", "bDtoPorImp", True, "0", "bit")
        AñadirCampoNumero("AlbProveedores", "bDtoPorImp", True, "0", "bit")
        AñadirCampoNumero("FacProveedores", "bDtoPorImp", True, "0", "bit")

        ' The type change needs no default bound to nCdCliente. The DEFAULT 0 added next applies
        ' only to rows inserted afterwards, so existing NULLs stay NULL.
        objFunciones.ExecuteSql("ALTER TABLE CRM_Eventos ALTER COLUMN nCdCliente int ")
        ' The constraint name follows DF_<table>_<column>, the pattern the drops in this routine
        ' rely on.
        objFunciones.ExecuteSql("ALTER TABLE [dbo].[CRM_Eventos] ADD  CONSTRAINT [DF_CRM_Eventos_nCdCliente]  DEFAULT ((0)) FOR [nCdCliente]")

        ' The match on 'Firmado' is exact, so rows already at 'Firmado / Recibido' are left alone
        ' and a repeat run changes nothing. The new value is 18 characters, which fits the 20
        ' given to strEstadoContrato.
        objFunciones.ExecuteSql("UPDATE PreClientes SET strEstadoContrato='Firmado / Recibido' WHERE strEstadoContrato='Firmado'")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strEstadoContrato='Firmado / Recibido' WHERE strEstadoContrato='Firmado'")

        ' CrearHojaRutaActuacion runs before the image and nText columns are added to
        ' HojaRutaActuacion.
        CrearHojaRutaActuacion()
        ' bNoMensaje is set to True again, the same value given at the start; nothing in this
        ' routine sets it back to False.
        objFunciones.bNoMensaje = True
        CrearConfiguracion_ColsGrid()
        AñadirCampoImagen("HojaRutaActuacion", "imgFoto")
        AñadirCampoTexto("HojaRutaActuacion", "strUbicacion", "", False, "", "nText")
        ' Drops AvisosAlquiler_tmp, which the steps above created and altered, so that table does
        ' not survive the routine.
        objFunciones.ExecuteSql("DROP TABLE AvisosAlquiler_tmp")
        ' AvisosAlquiler is built right after AvisosAlquiler_tmp is dropped.
        CrearAvisosAlquiler()
        AñadirCampoNumero("Lotes", "nNumLineaDocumento", True, "0", "int")
        AñadirCampoNumero("CRM", "nPosicion", True, "0", "int")

        AñadirCampoTexto("CRM_Eventos", "memAnotaciones", "", False, "", "nText")

        ' Two bit settings on ConfiguracionGeneral, each with default "0".
        AñadirCampoNumero("ConfiguracionGeneral", "bNoControlFechasDispo", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionGeneral", "bAgrupacionesPararArtCant", True, "0", "bit")

        CrearCierreGastosMensuales()
        CrearCierreGastosMensuales_Grupos()
        CrearCierreGastosMensuales_Notas()

        ' One flag per month, January to December in calendar order, twelve calls in all.
        AñadirCampoNumero("CierreGastosMensuales", "bEneroNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bFebreroNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bMarzoNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bAbrilNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bMayoNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bJunioNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bJulioNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bAgostoNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bSeptiembreNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bOctubreNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bNoviembreNotas", True, "0", "bit")
        AñadirCampoNumero("CierreGastosMensuales", "bDiciembreNotas", True, "0", "bit")

        ' bolInactivo and a 100-character name go to ControlVehiculos.
        AñadirCampoNumero("ControlVehiculos", "bolInactivo", True, "0", "bit")
        AñadirCampoTexto("ControlVehiculos", "strNombre", "100")

        AñadirCampoNumero("Articulos", "nCdTipoEvento", True, "0", "int")


        ' numOtrosPagos is added between the two payment-group builders.
        CrearGruposPagosHR()
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numOtrosPagos", True, "0", "money")
        CrearCRM_GrupoPagos_Operarios()

        ' bDiaTrabajo on CRM_HojasRuta_Operarios is bit, while the CRM_HojasRuta column of that
        ' name is also requested as int further down.
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "bDiaTrabajo", True, "0", "bit")
        AñadirCampoNumero("ConfiguracionGeneral", "nEtapaDiaTrabajo", True, "0", "int")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "nIdEventoDiaTrabajo", True, "0", "int")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "nIdConcepto", True, "0", "int")
        ' Event colours are int on Eventos.
        AñadirCampoNumero("Eventos", "nColorEvento", True, "0", "int")
        AñadirCampoNumero("Eventos", "nColorTextoEvento", True, "0", "int")
        ' Added as nullable with no default. The constraint added just below covers only future
        ' inserts, so rows already present hold NULL in nColorF.
        objFunciones.ExecuteSql("ALTER TABLE Asistencias ADD nColorF int ")
        objFunciones.ExecuteSql("ALTER TABLE CalenVacaciones ADD nColorF int ")
        ' A default constraint with a fixed name can be added only once; later runs find the name
        ' already taken.
        objFunciones.ExecuteSql("ALTER TABLE [dbo].[Asistencias] ADD  CONSTRAINT [DF_Asistencias_nColorF]  DEFAULT ((0)) FOR [nColorF]")
        objFunciones.ExecuteSql("ALTER TABLE [dbo].[CalenVacaciones] ADD  CONSTRAINT [DF_CalenVacaciones_nColorF]  DEFAULT ((0)) FOR [nColorF]")

        AñadirCampoNumero("Operarios", "bAdminAppMovil", True, "0", "bit")


        ' Inserts the fixed row with nCd 0. Every exception from the insert is swallowed whatever
        ' its cause, and the routine carries on. The insert depends on nColor and nColorF, which
        ' are added above.
        Try 'AÑADIR REGISTRO EN asistencias
            ' cSql is placed between the parentheses of VALUES, so the statement reads VALUES
            ' (0,'VIENE DE LA HOJA DE RUTA',-10496,-16777216), filling nCd, sNombre, nColor and
            ' nColorF in that order.
            Dim cSql As String = "0,'VIENE DE LA HOJA DE RUTA',-10496,-16777216"
            objFunciones.ExecuteSql("INSERT INTO Asistencias (nCd, sNombre,nColor,nColorF) VALUES (" & cSql & ")")
        Catch ex As Exception 'ya existe y por eso da error

        End Try

        ' Clamps negative numSalidas to 0, so -3 becomes 0. Zero and positive counts are left as
        ' they are.
        objFunciones.ExecuteSql("UPDATE OrdenesCargaEAN SET numSalidas =0 WHERE numSalidas <0")


        ' strCodServicio is 50 characters on Clientes but 100 on CRM_Eventos.
        AñadirCampoTexto("Clientes", "strCodServicio", "50")
        AñadirCampoTexto("CRM_Eventos", "strCodServicio", "100")


        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP CONSTRAINT DF_Operarios_bRecepciónMaterial")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP COLUMN bRecepciónMaterial ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP CONSTRAINT DF_Operarios_bEnviarMat")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP COLUMN bEnviarMat ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP CONSTRAINT DF_Operarios_bNoModificarHoras")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP COLUMN bNoModificarHoras ")

        AñadirCampoNumero("Operarios", "bModificarHoras", True, "0", "bit")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP CONSTRAINT DF_Operarios_bControlPersonal")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP COLUMN bControlPersonal ")

        ' bControlHorario arrives right after bControlPersonal is dropped, with nothing copied
        ' across.
        AñadirCampoNumero("Operarios", "bControlHorario", True, "0", "bit")

        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP CONSTRAINT DF_Operarios_bCalEvento")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP COLUMN bCalEvento ")

        AñadirCampoNumero("Operarios", "bCalEventoCRM", True, "0", "bit")

        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP CONSTRAINT DF_Operarios_bControlOperarios")
        objFunciones.ExecuteSql("ALTER TABLE dbo.Operarios DROP COLUMN bControlOperarios ")

        AñadirCampoNumero("Operarios", "bControlHorarioEventos", True, "0", "bit")

        ' The default "ANDROID" is 7 characters in a 10-character column.
        AñadirCampoTexto("Operarios", "strPlataformaApp", "10", True, "ANDROID")

        AñadirCampoNumero("OrdenesCargaEAN", "bSelEnvioMat_Temp", True, "0", "bit")

        ' Permission flags come in threes, Modificar, Crear and Eliminar, beside a plain flag for
        ' the area, such as bPresupuestos added higher up; bFacturas follows the same pattern
        ' further down.
        AñadirCampoNumero("Operarios", "bCRMModificar", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bCRMCrear", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bCRMEliminar", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bPresupuestosModificar", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bPresupuestosCrear", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bPresupuestosEliminar", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bUtilAlmacen", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bSalidasPendientes", True, "0", "bit")


        'AQUI INICIO SYNC


        AñadirCampoNumero("Operarios", "bDevolPendientes", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bMatAlquiEventos", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bEnviarAvisosSAT", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bSat", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bEnviarMaterialAEvento", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bControlMaterialAlquilado", True, "0", "bit")
        ' nCdEtapaInicioCRM is int on Operarios, with default "0".
        AñadirCampoNumero("Operarios", "nCdEtapaInicioCRM", True, "0", "int")

        AñadirCampoTexto("OrdenesCargaEAN", "memDescriAveriaSat", "", False, "", "nText")
        ' bUsarEspacio is requested as int despite its b prefix.
        AñadirCampoNumero("ConfiguracionGeneral", "bUsarEspacio", True, "0", "int")


        ' Four strategy tables are built in a row.
        CrearEstrategia_Garantias()
        CrearEstrategia_Tasas()
        CrearEstrategia_Principal()
        CrearEstrategia_Activos()

        AñadirCampoNumero("Operarios", "bUtilComercial", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bConfigApp", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bUtilFacturacion", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bUtiltesoreria", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bFacturasModificar", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bFacturasCrear", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bFacturasEliminar", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bFacturas", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bVtosCli", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bVtosPro", True, "0", "bit")

        ' Drops these three tables and their rows on each run. Once they are gone, SQL Server
        ' rejects the repeat.
        objFunciones.ExecuteSql("DROP TABLE ControlAsistencias ")
        objFunciones.ExecuteSql("DROP TABLE ControlHorarioMovil ")
        objFunciones.ExecuteSql("DROP TABLE ControlHorarioPersonal ")


        ' ControlHorario gets entry and exit event codes for three shifts here, Ma, Ta and No; the
        ' Al and De pairs come further down with their sHora, sHuella, sLatitud and sLongitud
        ' columns.
        AñadirCampoNumero("ControlHorario", "nCdEventoEntradaMa", True, "0", "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoSalidaMa", True, "0", "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoEntradaTa", True, "0", "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoSalidaTa", True, "0", "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoEntradaNo", True, "0", "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoSalidaNo", True, "0", "int")

        AñadirCampoNumero("CRM_HojasRuta", "bDiaTrabajo", True, "0", "int")

        ' CrearControlHorario runs after the event-code columns above are requested for
        ' ControlHorario.
        CrearControlHorario()

        ' Drops the dtHora, bCambio, strPruebas and strContac columns added to CRM_HojasRuta
        ' higher up, each constraint before its column. The text columns among them were added
        ' without a default value, so no DF_ constraint of that name may exist for them. Their
        ' column drops are issued either way.
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraAlmacen")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraAlmacen ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraMontaje")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraMontaje ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraPruebas1")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraPruebas1 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraActuacion1")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraActuacion1 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio151")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio151 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio301")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio301 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strContac1")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strContac1 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strPruebas1")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strPruebas1 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraPruebas2")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraPruebas2 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraActuacion2")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraActuacion2 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio152")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio152 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio302")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio302 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strContac2")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strContac2 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strPruebas2")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strPruebas2 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraActuacion3")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraActuacion3 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraPruebas3")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraPruebas3 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio153")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio153 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio303")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio303 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strContac3")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strContac3 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strPruebas3")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strPruebas3 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraPruebas4")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraPruebas4 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraActuacion4")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraActuacion4 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio154")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio154 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio304")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio304 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strContac4")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strContac4 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strPruebas4")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strPruebas4 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraPruebas5")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraPruebas5 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_dtHoraActuacion5")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN dtHoraActuacion5 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio155")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio155 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_bCambio305")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN bCambio305 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strContac5")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strContac5 ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP CONSTRAINT DF_CRM_HojasRuta_strPruebas5")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_HojasRuta DROP COLUMN strPruebas5 ")

        ' Where nColor or nColorF is not yet int, it is dropped, constraint first, and added back
        ' as int with default 0. Colour values held in such a column are discarded with it.
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='Asistencias' AND COLUMN_NAME='nColor' AND DATA_TYPE<>'int') ALTER TABLE dbo.Asistencias DROP CONSTRAINT DF_Asistencias_nColor")
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='Asistencias' AND COLUMN_NAME='nColor' AND DATA_TYPE<>'int') ALTER TABLE dbo.Asistencias DROP COLUMN nColor ")
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='Asistencias' AND COLUMN_NAME='nColorF' AND DATA_TYPE<>'int') ALTER TABLE dbo.Asistencias DROP CONSTRAINT DF_Asistencias_nColorF")
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='Asistencias' AND COLUMN_NAME='nColorF' AND DATA_TYPE<>'int') ALTER TABLE dbo.Asistencias DROP COLUMN nColorF ")

        ' These requests put nColor and nColorF back as int after the conditional drops; where the
        ' columns were already int, the drops were skipped and the existing columns stand.
        AñadirCampoNumero("Asistencias", "nColor", True, "0", "int")
        AñadirCampoNumero("Asistencias", "nColorF", True, "0", "int")

        ' bAccesoEstraFinan is int on ConfiguracionUsuarios.
        AñadirCampoNumero("ConfiguracionUsuarios", "bAccesoEstraFinan", True, "0", "int")
        CrearEstrategiaComercial_Resumen()

        AñadirCampoFecha("Articulos_Ean", "fFechaUltLeida", "smalldatetime")

        ' The s prefix does not mean text here: sHoraEntradaAl is smalldatetime, while its
        ' sHuella, sLatitud and sLongitud partners are 50-character text.
        AñadirCampoFecha("ControlHorario", "sHoraEntradaAl", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaEntradaAl", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraEntradaAl", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraEntradaAl", 50, True, "")


        AñadirCampoFecha("ControlHorario", "sHoraSalidaAl", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaSalidaAl", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraSalidaAl", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraSalidaAl", 50, True, "")
        AñadirCampoFecha("ControlHorario", "fHorasAlmuerzo", "smalldatetime")

        ' Two bit flags on Operarios, each with default "0".
        AñadirCampoNumero("Operarios", "bUtilizarAlmuerzo", True, "0", "bit")
        AñadirCampoNumero("Operarios", "bUtilizarNoche", True, "0", "bit")

        ' The Al entry and exit event codes mirror the Ma, Ta and No pairs added higher up.
        AñadirCampoNumero("ControlHorario", "nCdEventoEntradaAl", True, "0", "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoSalidaAl", True, "0", "int")

        AñadirCampoNumero("Tecnicos", "numPrecio", True, "0", "money")

        AñadirCampoNumero("ConfiguracionUsuarios", "bSkinGrisOscuro", True, "0", "bit")
        CrearEstrategiaComercial_Resumen()
        CreaAnalisis_Alquiler()
        ' bBloquearDia is added to CalendarioGeneral further down.
        CreaCalendarioGeneral()
        AñadirCampoNumero("Operarios", "numCdUsuario", True, "0", "int")

        ' The De set repeats the Al set's layout: a smalldatetime entry time and three
        ' 50-character text columns, then the same for exit.
        AñadirCampoFecha("ControlHorario", "sHoraEntradaDe", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaEntradaDe", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraEntradaDe", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraEntradaDe", 50, True, "")


        AñadirCampoFecha("ControlHorario", "sHoraSalidaDe", "smalldatetime")
        AñadirCampoTexto("ControlHorario", "sHuellaSalidaDe", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLatitudHoraSalidaDe", 50, True, "")
        AñadirCampoTexto("ControlHorario", "sLongitudHoraSalidaDe", 50, True, "")
        AñadirCampoFecha("ControlHorario", "fHorasDescanso", "smalldatetime")

        AñadirCampoNumero("ControlHorario", "nCdEventoEntradaDe", True, "0", "int")
        AñadirCampoNumero("ControlHorario", "nCdEventoSalidaDe", True, "0", "int")
        ' Only NULLs become 0; rows already holding 0 or 1 are left as they are.
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta SET bDiaCompletado=0 WHERE bDiaCompletado IS NULL")

        ' Nine per-event tables are built here; CRM_Eventos_Escenarios is among them and is
        ' dropped whole near the end of the routine.
        CreaCRM_Eventos_Alojamiento()
        CreaCRM_Eventos_Aparcamientos()
        CreaCRM_Eventos_Contactos()
        CreaCRM_Eventos_Escenarios()
        CreaCRM_Eventos_Horarios()
        CreaCRM_Eventos_Hospitalidad()
        CreaCRM_Eventos_Info()
        CreaCRM_Eventos_Vehiculos()
        CreaCRM_Eventos_EmpresasExt()


        ' bBloquearDia goes to both Asistencias and CalendarioGeneral.
        AñadirCampoNumero("Asistencias", "bBloquearDia", True, "0", "bit")
        AñadirCampoNumero("CalendarioGeneral", "bBloquearDia", True, "0", "bit")

        ' The description default names project 1, matching the default of 1 given to
        ' numIdProyecto in each per-event table below. Rows that never set a project therefore
        ' fall under project 1.
        AñadirCampoTexto("CRM_Eventos_Info", "sDescriProyecto", "150", True, "Proyecto Nº 1")

        AñadirCampoNumero("CRM_Eventos_Info", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_Alojamiento", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_Aparcamientos", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_Contactos", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_EmpresasExt", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_Escenarios", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_Horarios", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_Hospitalidad", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Eventos_Vehiculos", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_HojasRuta_Operarios", "numIdProyecto", True, "1", "int")
        AñadirCampoNumero("CRM_Material", "numIdProyecto", True, "1", "int")

        AñadirCampoNumero("Eventos", "bNoGenerarHR", True, "0", "bit")

        CreaHorarioLaboral()

        ' CRM_Eventos_Adjuntos and CRM_Eventos_Pedidos are built after the numIdProyecto additions
        ' above and do not receive that column in this routine.
        CreaCRM_Eventos_Adjuntos()
        CreaCRM_Eventos_Pedidos()

        ' Info rows still at project 0 are deleted, not moved. The operator rows handled below are
        ' moved to project 1 instead.
        objFunciones.ExecuteSql("DELETE FROM CRM_Eventos_Info WHERE numIdProyecto=0")

        ' AlbClientes gets strNotasAlma as nText, as PedClientes did higher up.
        AñadirCampoTexto("AlbClientes", "strNotasAlma", "", False, "", "nText")

        AñadirCampoNumero("CRM_HojasRuta", "bDiaCompletado", True, "1", "bit")

        ' Moves operator rows from project 0 to project 1, the default given to numIdProyecto
        ' above. A repeat run finds no rows at 0.
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta_Operarios SET numIdProyecto=1 WHERE numIdProyecto=0")

        ' bMostrarPreciosHR is passed "1".
        AñadirCampoNumero("ConfiguracionUsuarios", "bMostrarPreciosHR", True, "1", "bit")

        ' Where bCopiarEan is not yet bit, it is dropped and added back, discarding its values. The
        ' column returns with default 0.
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='ConfiguracionUsuarios' AND COLUMN_NAME='bCopiarEan' AND DATA_TYPE<>'bit') ALTER TABLE ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_bCopiarEan")
        objFunciones.ExecuteSql("IF EXISTS (SELECT 1 FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='ConfiguracionUsuarios' AND COLUMN_NAME='bCopiarEan' AND DATA_TYPE<>'bit') ALTER TABLE ConfiguracionUsuarios DROP COLUMN bCopiarEan ")
        AñadirCampoNumero("ConfiguracionUsuarios", "bCopiarEan", True, "0", "bit")
        ' nHorasReales is real, so hours such as 7.5 can be held.
        AñadirCampoNumero("HorarioLaboral", "nHorasReales", True, "0", "real")
        AñadirCampoTexto("CRM_Espacios", "strUbicacion", "", False, "", "nText")

        ' strCargo is requested here and dropped, constraint first, a few dozen statements below;
        ' strEmail and memNotas stay.
        AñadirCampoTexto("CRM_Eventos_Contactos", "strCargo", "150")
        AñadirCampoTexto("CRM_Eventos_Contactos", "strEmail", "150")
        AñadirCampoTexto("CRM_Eventos_Contactos", "memNotas", "", False, "", "nText")

        AñadirCampoNumero("ConfiguracionGeneral", "bNoUsarArtistasHR", True, "0", "bit")
        ' strInfoDia takes 150 characters on CRM_HojasRuta.
        AñadirCampoTexto("CRM_HojasRuta", "strInfoDia", "150")

        'CRM_Eventos_Escenarios

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_strRefProxima")
        ' Three columns leave CRM_Eventos_Info before four nText columns are added to it.
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN strRefProxima ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_strDuchas")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN strDuchas ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_memObservacionesEscen")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN memObservacionesEscen ")

        ' bNoGenerarHR is removed from CRM here. Eventos carries a column with the same name,
        ' added above.
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM DROP CONSTRAINT DF_CRM_bNoGenerarHR")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM DROP COLUMN bNoGenerarHR ")

        ' Four nText columns on CRM_Eventos_Info, each with an empty length.
        AñadirCampoTexto("CRM_Eventos_Info", "memEscenario", "", False, "", "nText")
        AñadirCampoTexto("CRM_Eventos_Info", "memCorriente", "", False, "", "nText")
        AñadirCampoTexto("CRM_Eventos_Info", "memPersonCarga", "", False, "", "nText")
        AñadirCampoTexto("CRM_Eventos_Info", "memCamerinos", "", False, "", "nText")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinos")
        ' The four Camerino columns leave CRM_Eventos_Info after memCamerinos is added above, and
        ' nothing copies their values into it.
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinos ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinoVigi")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinoVigi ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_bolCamerinoCerrado")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN bolCamerinoCerrado ")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP CONSTRAINT DF_CRM_Eventos_Info_strDistanciaCamerino")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Info DROP COLUMN strDistanciaCamerino ")


        ' Drops CRM_Eventos_Escenarios together with every row in it.
        objFunciones.ExecuteSql("DROP TABLE CRM_Eventos_Escenarios")

        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Contactos DROP CONSTRAINT DF_CRM_Eventos_Contactos_strCargo")
        objFunciones.ExecuteSql("ALTER TABLE dbo.CRM_Eventos_Contactos DROP COLUMN strCargo ")

        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP CONSTRAINT DF_ConfiguracionUsuarios_sOrdenDetailDoc")
        ' Dropping sOrdenDetailDoc discards every user's stored value for it.
        objFunciones.ExecuteSql("ALTER TABLE dbo.ConfiguracionUsuarios DROP COLUMN sOrdenDetailDoc ")

    End Sub

End Module
