' Fills DevExpress SearchLookUpEdit controls with master-data lists. Each public loader builds a
' SELECT and a column spec and hands them to Llenar. Llenar runs the query with positional
' parameters, rebuilds the given GridView's visible columns from the spec, and binds the table to
' the editor with its value and display members. Most simple code-and-name masters go through
' Codigos, which assembles both the query and the spec from table and field names. The class keeps
' no state between calls. Each sFiltro is pasted into the SQL text, so it must begin with " WHERE"
' or " AND", whichever that loader's query needs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

' Listas de búsqueda (SearchLookUpEdit) de los maestros: cada Cargar* llena la lista y su rejilla desplegable.
Public Class clsSlueGrid

    ' sColumnas: "campo:Título:ancho;..." de la rejilla desplegable. valores van como @p0, @p1...
    Private Function Llenar(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sSql As String, ByVal sValor As String, ByVal sTexto As String,
                            ByVal sColumnas As String, ByVal ParamArray valores() As Object) As DataTable
        ' The query runs before any column is touched. The values bind in order to @p0, @p1 and so
        ' on.
        Dim dt As DataTable = objFun.Tabla(sSql, valores)
        ' Clearing first makes a reload replace the previous columns instead of adding to them.
        view.Columns.Clear()
        ' Each spec entry needs exactly three parts: field, caption and a numeric width. Fewer
        ' parts fail on the index, and a non-numeric width fails in CInt. A field selected in the
        ' SQL but missing from the spec stays in the table without a visible column.
        For Each sCol As String In sColumnas.Split(";"c)
            Dim p() As String = sCol.Split(":"c)
            ' Example: "strNif:C.I.F.:90" adds a visible column bound to strNif, captioned
            ' "C.I.F.", 90 pixels wide.
            view.Columns.AddVisible(p(0), p(1)).Width = CInt(p(2))
        Next
        With slue.Properties
            ' The value member is the field the editor stores. The display member is what it shows
            ' once a row is picked. Several loaders use the same field for both.
            .ValueMember = sValor
            .DisplayMember = sTexto
            .DataSource = dt
        End With
        ' The table is returned so a caller can work with the loaded rows, as
        ' CargarVencimientosPendientes does.
        Return dt
    End Function

    ' Clientes o proveedores. El valor es el nombre (lo que guardan los documentos) o, con bValorCodigo, el código.
    Public Sub CargarCliPro(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sTabla As String, Optional ByVal sCampo As String = "",
                            Optional ByVal bValorCodigo As Boolean = False)
        ' An empty sCampo is filled from the table name. "Proveedores" gives numCdProveedor, and
        ' any other table gives numCdCliente.
        If sCampo = "" Then sCampo = If(sTabla = "Proveedores", "numCdProveedor", "numCdCliente")
        ' The display is always strNombre. The stored value is strNombre unless bValorCodigo is
        ' set, in which case it is the code field.
        Llenar(view, slue, "SELECT " & sCampo & ", strNombre, strNomComercial, strNif, strPoblaci, strTelefo FROM " & sTabla & " ORDER BY strNombre",
               If(bValorCodigo, sCampo, "strNombre"), "strNombre",
               sCampo & ":Código:70;strNombre:Nombre:250;strNomComercial:Nombre Comercial:200;strNif:C.I.F.:90;strPoblaci:Población:120;strTelefo:Teléfono:90")
    End Sub

    Public Sub CargarProveedores(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Same as CargarCliPro on Proveedores, but the code is stored as the value.
        CargarCliPro(view, slue, "Proveedores", "numCdProveedor", True)
    End Sub

    Public Sub CargarProveedoresVinculoRef(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sRef As Object)
        ' The aliases rename Arti_Prove's fields to numCdProveedor and strNombre, so the editor
        ' gets the same value and display fields as CargarProveedores. Only providers linked to
        ' the reference are listed, each with its costs.
        Llenar(view, slue, "SELECT numCdProve AS numCdProveedor, strNomProve AS strNombre, numPreCoste, numDto, numNetoCoste FROM Arti_Prove WHERE strReferencia=@p0 ORDER BY strNomProve",
               "numCdProveedor", "strNombre", "numCdProveedor:Código:70;strNombre:Proveedor:250;numPreCoste:Coste:80;numDto:Dto.:60;numNetoCoste:Neto:80", objFun.QuitarNulo(sRef))
    End Sub

    Public Sub CargarSeries(ByVal sTabla As String, ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal sFiltro As String = "")
        ' The series id is both value and display. sFiltro sits between the table and ORDER BY, so
        ' it must be a whole WHERE clause.
        Llenar(view, slue, "SELECT sIdSerie, strDescripcion FROM " & sTabla & " " & sFiltro & " ORDER BY sIdSerie", "sIdSerie", "sIdSerie", "sIdSerie:Serie:60;strDescripcion:Descripción:250")
    End Sub

    Public Sub CargarAlmacen(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal sFiltro As String = "")
        ' sFiltro goes straight after the table name, so it must begin with " WHERE".
        Llenar(view, slue, "SELECT numCdAlmacen, strNomAlmacen, strPoblaciAlma FROM Almacenes " & sFiltro & " ORDER BY numCdAlmacen", "numCdAlmacen", "strNomAlmacen",
               "numCdAlmacen:Código:70;strNomAlmacen:Almacén:250;strPoblaciAlma:Población:150")
    End Sub

    ' Cuentas bancarias del titular nCodigo (Cliente, Proveedor, Operario...) en sTabla; las de remesas son de la empresa.
    Public Sub CargarBancoCli(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal nCodigo As Object, ByVal sTipo As String, ByVal sTabla As String)
        ' The comparison ignores case, so "BancosRemesas" and "bancosremesas" both select the
        ' company accounts.
        Dim bEmpresa As Boolean = sTabla.ToLower = "bancosremesas"
        ' For the company table there is no WHERE clause, and the @p0 value is passed but not
        ' referenced. Otherwise the accounts are filtered by numCPRTA. numID is aliased to
        ' numCdCtaBancaria for the value, and the IBAN is what the editor shows.
        Llenar(view, slue, "SELECT numID AS numCdCtaBancaria, strNomBan, strIBAN FROM " & sTabla & If(bEmpresa, "", " WHERE numCPRTA=@p0") & " ORDER BY numID",
               "numCdCtaBancaria", "strIBAN", "numCdCtaBancaria:ID:50;strNomBan:Banco (" & sTipo & "):200;strIBAN:I.B.A.N.:250", objFun.QuitarNuloN(nCodigo))
    End Sub

    ' Bancos de cobro de la empresa; nId distinto de cero deja solo ese banco.
    Public Sub CargarBancoCobroCli(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal nId As Long = 0)
        ' The bank name, not numID, is both value and display. With nId = 0 the WHERE clause is
        ' left out and every company bank is listed.
        Llenar(view, slue, "SELECT numID, strNomBan, strIBAN FROM BancosRemesas" & If(nId <> 0, " WHERE numID=@p0", "") & " ORDER BY strNomBan",
               "strNomBan", "strNomBan", "numID:ID:50;strNomBan:Banco:200;strIBAN:I.B.A.N.:250", nId)
    End Sub

    ' Domicilios del titular: el orden de las columnas lo leen los formularios por posición.
    Public Sub CargarDomicilioCli(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal nCodigo As Object, ByVal sTabla As String, ByVal sTipo As String,
                                  ByVal sCampoId As String, ByVal sCampoTitular As String)
        ' The caller names the id field and the owner field. strNif, strPais and strTelefo are
        ' selected but given no visible column.
        Llenar(view, slue, "SELECT " & sCampoId & ", strNombre, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo FROM " & sTabla &
               " WHERE " & sCampoTitular & "=@p0 ORDER BY " & sCampoId, sCampoId, "strNombre",
               sCampoId & ":ID:50;strNombre:Nombre (" & sTipo & "):200;strDomici:Domicilio:200;strCodPos:C.P.:60;strPoblaci:Población:120;strProvinc:Provincia:100",
               objFun.QuitarNuloN(nCodigo))
    End Sub

    Public Sub CargarTransportistas(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Carriers are ordered by name, while the stored value is the carrier's code.
        Llenar(view, slue, "SELECT numCdTransportista, strNombre, strTelefo FROM Transportistas ORDER BY strNombre", "numCdTransportista", "strNombre",
               "numCdTransportista:Código:70;strNombre:Transportista:250;strTelefo:Teléfono:90")
    End Sub

    Public Sub CargarRepresentantes(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' From here on, most loaders differ only in the table, code field, name field and caption
        ' they pass to Codigos. The code is stored and the name is shown.
        Codigos(view, slue, "Representantes", "numCdRepresentante", "strNombre", "Representante")
    End Sub

    Public Sub CargarFormasPago(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "FormasPago", "numCdFormaPago", "strNombre", "Forma de Pago")
    End Sub

    Public Sub CargarZonas(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "Zonas", "numCdZona", "strNombre", "Zona")
    End Sub

    Public Sub CargarRutas(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "Rutas", "numCdRuta", "strNombre", "Ruta")
    End Sub

    Public Sub CargarTipos(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "TiposCliPro", "numCdTipoCliPro", "strNombre", "Tipo")
    End Sub

    Public Sub CargarClasificacion(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "ClasificaCli", "numCdClasifica", "strNombre", "Clasificación")
    End Sub

    Public Sub CargarGrupos(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "Grupos", "numCdGrupo", "strNombre", "Grupo")
    End Sub

    Public Sub CargarTecnicos(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Technicians take their name from strDescripcion, not strNombre.
        Codigos(view, slue, "Tecnicos", "numCdTecnico", "strDescripcion", "Técnico")
    End Sub

    Public Sub Cajas(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Cash boxes use numCodigo as their code field.
        Codigos(view, slue, "Cajas", "numCodigo", "strNombre", "Caja")
    End Sub

    Public Sub CargarFamilias(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Families and subfamilies have text codes, so the list is ordered by code text rather
        ' than numerically.
        Codigos(view, slue, "Familias", "strCdFamilia", "strDescripcion", "Familia")
    End Sub

    Public Sub CargarSubFamilias(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "SubFamilias", "strCdSubFamilia", "strDescripcion", "Subfamilia")
    End Sub

    Public Sub CargarPartidasEstad(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "PartEstad", "strCdPartEstad", "strDescripcion", "Partida")
    End Sub

    Public Sub CargarSubCuentas(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Its callers read the account's code as the editor's text
        Llenar(view, slue, "SELECT strCodigo, strTitulo FROM SubCuentas ORDER BY strCodigo", "strCodigo", "strCodigo", "strCodigo:Código:70;strTitulo:Título:250")
    End Sub

    Public Sub CargarRevisiones(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Revisions use numId as the code and strRevision as the name.
        Codigos(view, slue, "Revisiones", "numId", "strRevision", "Revisión")
    End Sub

    Public Sub CargarEventos(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Events use nCdEvento as the code and sNombreEvento as the name.
        Codigos(view, slue, "Eventos", "nCdEvento", "sNombreEvento", "Evento")
    End Sub

    Public Sub CargarPaquetes(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "Paquetes_Cab", "numCdPaquete", "strDescripcion", "Paquete")
    End Sub

    Public Sub CargarGruposCierreGastosMensuales(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "CierreGastosMensuales_Grupos", "numCdGrupo", "strDescripcion", "Grupo")
    End Sub

    Public Sub CargarGruposEstratComer(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "EstrategiaComercial_Grupos", "numCdGrupo", "strDescripcion", "Grupo")
    End Sub

    Public Sub CargarContratosPresupuesto(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "Contratos", "numID", "strContrato", "Contrato")
    End Sub

    Public Sub CargarEspaciosCustom(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "CRM_Espacios", "numIdEspacio", "strEspacio", "Espacio")
    End Sub

    Public Sub CargarAsistenciasCustom(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "Asistencias", "nCd", "sNombre", "Asistencia")
    End Sub

    Public Sub CargarWeddingPlannerCustom(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Codigos(view, slue, "WeddingPlanners", "numIdWPlanner", "strWeddingPlanner", "Wedding Planner")
    End Sub

    Public Sub CargarVehiculos(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' El valor es la matrícula (lo que guarda el transporte del evento y por lo que busca el vehículo).
        Llenar(view, slue, "SELECT numId, strMatricula, strMarca, strModelo FROM ControlVehiculos ORDER BY numId", "strMatricula", "strMatricula",
               "numId:Código:70;strMatricula:Matrícula:250;strMarca:Marca:120;strModelo:Modelo:120")
    End Sub

    Public Sub CargarTipoIva(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' The extras are appended as they stand, so the fields start with a comma and the columns
        ' with a semicolon. This yields "SELECT numCodigo, strDescripcion, numTpcIva, numTpcRe
        ' FROM TiposIva ...".
        Codigos(view, slue, "TiposIva", "numCodigo", "strDescripcion", "Tipo de I.V.A.", ", numTpcIva, numTpcRe", ";numTpcIva:% I.V.A.:70;numTpcRe:% R.E.:70")
    End Sub

    Public Sub CargarCoeficientes(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' The day count is both value and display. The coefficient only appears as a column.
        Llenar(view, slue, "SELECT numDia, numCoef FROM Coeficientes ORDER BY numDia", "numDia", "numDia", "numDia:Días:70;numCoef:Coeficiente:90")
    End Sub

    Public Sub CargarGrupoRef(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal sValor As String = "strCdGrupoRef")
        ' sValor lets the caller store a field other than the code. The description is always what
        ' is shown.
        Llenar(view, slue, "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef ORDER BY strCdGrupoRef", sValor, "strDescripcion", "strCdGrupoRef:Código:80;strDescripcion:Grupo:250")
    End Sub

    Public Sub CargarSubGrupoRef(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal sValor As String = "strCdSubGrupoRef")
        Llenar(view, slue, "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef ORDER BY strCdSubGrupoRef", sValor, "strDescripcion", "strCdSubGrupoRef:Código:80;strDescripcion:Subgrupo:250")
    End Sub

    ' Grupos del C.R.M. (etapas): IdEtapa, sNombreEtapa y sTipo.
    Public Sub CargarGruposCRM(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Every row gets the literal sTipo 'Etapa', which has no visible column. Rows follow
        ' nPosicion rather than the id.
        Llenar(view, slue, "SELECT IdEtapa, sNombreEtapa, 'Etapa' AS sTipo FROM CRM ORDER BY nPosicion", "IdEtapa", "sNombreEtapa", "IdEtapa:ID:50;sNombreEtapa:Etapa:250")
    End Sub

    Public Sub CargarPaquetesGrupos(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        Llenar(view, slue, "SELECT numCdGrupoPaquete, strDescripcion, sTipo FROM Paquetes_Grupos ORDER BY numCdGrupoPaquete", "numCdGrupoPaquete", "strDescripcion",
               "numCdGrupoPaquete:Código:70;strDescripcion:Grupo:250;sTipo:Tipo:100")
    End Sub

    ' Usuarios; con bValorNombre el valor es el nombre del usuario y no su número.
    Public Sub CargarUsuarios(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal sFiltro As String = "", Optional ByVal bValorNombre As Boolean = False)
        ' bValorNombre switches the stored value from numIdUsuario to strUsuario. sFiltro goes
        ' straight after the table, so it must begin with " WHERE".
        Llenar(view, slue, "SELECT numIdUsuario, strUsuario, strDepartamento FROM ConfiguracionUsuarios " & sFiltro & " ORDER BY strUsuario",
               If(bValorNombre, "strUsuario", "numIdUsuario"), "strUsuario", "numIdUsuario:ID:50;strUsuario:Usuario:200;strDepartamento:Departamento:150")
    End Sub

    ' Operarios; nCodigo distinto de cero deja solo ese operario, sFiltro añade condiciones (" AND ...").
    Public Sub CargarOperarios(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal nCodigo As Long = 0, Optional ByVal sFiltro As String = "")
        ' The (@p0=0 OR numCodigo=@p0) test lets one query serve both cases. With nCodigo = 0
        ' every operator passes, and with nCodigo = 7 only operator 7 does. The shown name joins
        ' strNombre and strApellidos with a space.
        Llenar(view, slue, "SELECT numCodigo, strNombre + ' ' + strApellidos AS strNombre FROM Operarios WHERE (@p0=0 OR numCodigo=@p0) " & sFiltro & " ORDER BY strNombre",
               "numCodigo", "strNombre", "numCodigo:Código:70;strNombre:Operario:250", nCodigo)
    End Sub

    Public Sub CargarProyectosEvento(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal nIdEvento As Object)
        ' Lists the projects of one event, keyed by numIdProyecto.
        Llenar(view, slue, "SELECT numIdProyecto, sDescriProyecto, fProyecto FROM CRM_Eventos_Info WHERE numIdEvento=@p0 ORDER BY numIdProyecto", "numIdProyecto", "sDescriProyecto",
               "numIdProyecto:Proyecto:70;sDescriProyecto:Descripción:250;fProyecto:Fecha:90", objFun.QuitarNuloN(nIdEvento))
    End Sub

    Public Sub CargarContratosCli(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal nCodigo As Object, ByVal sNombre As String)
        ' The client's name becomes part of the column caption. A name containing ':' or ';' would
        ' split the spec in Llenar differently.
        Llenar(view, slue, "SELECT numID, strContrato, fecFechaInicio, fecFechaFin, numTotal FROM Contratos WHERE numCdCliente=@p0 ORDER BY numID", "numID", "strContrato",
               "numID:ID:50;strContrato:Contratos de " & sNombre & ":250;fecFechaInicio:Inicio:90;fecFechaFin:Fin:90;numTotal:Total:90", objFun.QuitarNuloN(nCodigo))
    End Sub

    Public Sub CargarLotesContratosCli(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal nIdContrato As Object, ByVal sContrato As String)
        ' The contract's text goes into the caption, so the same ':' and ';' rule applies as for
        ' contract names.
        Llenar(view, slue, "SELECT numID, strPartida, fecFechaInicio, fecFechaFin, numTotal FROM Contratos_Partidas WHERE numIDContrato=@p0 ORDER BY numID", "numID", "strPartida",
               "numID:ID:50;strPartida:Partidas de " & sContrato & ":250;fecFechaInicio:Inicio:90;fecFechaFin:Fin:90;numTotal:Total:90", objFun.QuitarNuloN(nIdContrato))
    End Sub

    Public Sub CargarComposicionLote(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sRef As Object)
        ' sRef is matched against strLote. The editor stores the component's strReferencia and
        ' shows its description, in document-line order.
        Llenar(view, slue, "SELECT strLote, strReferencia, strDescripcion, numCantidad FROM Lotes WHERE strLote=@p0 ORDER BY nNumLineaDocumento", "strReferencia", "strDescripcion",
               "strReferencia:Referencia:100;strDescripcion:Descripción:250;numCantidad:Cantidad:70", objFun.QuitarNulo(sRef))
    End Sub

    ' Artículos con sus precios; sFiltro (" WHERE ...") acota la lista.
    Public Sub CargarReferencias(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal sFiltro As String = "")
        ' All price and tariff fields stay in the bound table, though only four get visible
        ' columns. The reference is both value and display.
        Llenar(view, slue, "SELECT strReferencia, strDescripcion, strRefProve, numCdAlmacen, numCoste, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, " &
               "numPVPIvaIclT0, numPVPIvaIclT1, numPVPIvaIclT2, numPVPIvaIclT3, numPVPIvaIclT4 FROM Articulos " & sFiltro & " ORDER BY strReferencia",
               "strReferencia", "strReferencia", "strReferencia:Referencia:100;strDescripcion:Descripción:300;strRefProve:Ref. Proveedor:100;numPVP:P.V.P.:80")
    End Sub

    Public Sub CargarReferenciasCustom(ByVal view As GridView, ByVal slue As SearchLookUpEdit)
        ' Only articles with bolInactivo = 0 are listed.
        CargarReferencias(view, slue, " WHERE bolInactivo=0")
    End Sub

    ' Solo los artículos con códigos EAN; sFiltro añade condiciones (" AND ...").
    Public Sub CargarReferenciasSoloEan(ByVal view As GridView, ByVal slue As SearchLookUpEdit, Optional ByVal sFiltro As String = "")
        ' The subquery limits the list to references that have rows in Articulos_Ean. sFiltro
        ' follows that condition, so it must begin with " AND".
        CargarReferencias(view, slue, " WHERE strReferencia IN (SELECT strReferencia FROM Articulos_Ean) " & sFiltro)
    End Sub

    ' Códigos EAN de la referencia en el almacén.
    Public Sub CargarEanReferencia(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sRef As Object, ByVal sFiltro As String, ByVal nAlmacen As Object)
        ' The two parameters are the reference and the warehouse number. sFiltro comes after the
        ' WHERE conditions, so it must begin with " AND".
        Llenar(view, slue, "SELECT strEan, strNumSerie, strReferencia, strDescripcion FROM Articulos_Ean WHERE strReferencia=@p0 AND numCdAlmacen=@p1 " & sFiltro & " ORDER BY strEan",
               "strEan", "strEan", "strEan:E.A.N.:120;strNumSerie:Nº Serie:150;strDescripcion:Descripción:250", objFun.QuitarNulo(sRef), CInt(objFun.QuitarNuloN(nAlmacen)))
    End Sub

    ' Vencimientos pendientes del titular; su total pendiente queda en txtImporte.
    Public Sub CargarVencimientosPendientes(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal nCodigo As Object, ByVal txtImporte As Control,
                                            ByVal sCampo As String, ByVal sTabla As String)
        ' Only receipts with a non-zero numPendienteVto are loaded, earliest due date first. The
        ' receipt number is both value and display.
        Dim dt As DataTable = Llenar(view, slue, "SELECT strNumRecibo, strNumFactura, fecFechaVto, numPendienteVto FROM " & sTabla & " WHERE " & sCampo & "=@p0 AND numPendienteVto<>0 ORDER BY fecFechaVto",
                                     "strNumRecibo", "strNumRecibo", "strNumRecibo:Recibo:100;strNumFactura:Factura:100;fecFechaVto:Vencimiento:90;numPendienteVto:Pendiente:90",
                                     objFun.QuitarNuloN(nCodigo))
        ' The total is summed over the loaded rows. An owner with nothing pending gives 0.
        Dim nTotal As Double = dt.AsEnumerable.Sum(Function(r) objFun.QuitarNuloN(r("numPendienteVto")))
        ' A DevExpress editor gets the number itself as EditValue. Any other control gets text
        ' with two decimals in the current culture, so 1234.5 shows as "1,234.50" under an English
        ' culture.
        If TypeOf txtImporte Is BaseEdit Then CType(txtImporte, BaseEdit).EditValue = nTotal Else txtImporte.Text = nTotal.ToString("N2")
    End Sub

    ' Documentos que da sSql: número, titular (código y nombre) e importe.
    Public Sub CargarDocSlue(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sSql As String, ByVal sCampoDoc As String, ByVal sCaptionDoc As String,
                             ByVal sCampoCodigo As String, ByVal sCampoNombre As String, ByVal sTitulo As String, ByVal sCampoImporte As String)
        ' sSql is used as given, with no parameters. It must return the four named fields, and the
        ' document number is both value and display.
        Llenar(view, slue, sSql, sCampoDoc, sCampoDoc, sCampoDoc & ":" & sCaptionDoc & ":100;" & sCampoCodigo & ":Código:70;" & sCampoNombre & ":" & sTitulo & ":250;" & sCampoImporte & ":Importe:90")
    End Sub

    ' Maestro de código y nombre (con campos y columnas extra opcionales).
    Private Sub Codigos(ByVal view As GridView, ByVal slue As SearchLookUpEdit, ByVal sTabla As String, ByVal sCodigo As String, ByVal sNombre As String, ByVal sTitulo As String,
                        Optional ByVal sCamposExtra As String = "", Optional ByVal sColumnasExtra As String = "")
        ' For CargarZonas this builds "SELECT numCdZona, strNombre FROM Zonas ORDER BY numCdZona"
        ' with the columns "numCdZona:Código:70;strNombre:Zona:250".
        Llenar(view, slue, "SELECT " & sCodigo & ", " & sNombre & sCamposExtra & " FROM " & sTabla & " ORDER BY " & sCodigo, sCodigo, sNombre,
               sCodigo & ":Código:70;" & sNombre & ":" & sTitulo & ":250" & sColumnasExtra)
    End Sub

End Class
