Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "CODIGO DIMONI"

    Private Sub nbDimoni_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDimoni.ElementClick
        ' An empty accounting path would place the export under a root-relative path, so the
        ' transfer stops here.
        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            Call objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If
        Dim strMensaje As MsgBoxResult = objMsgBoxVoz.Show("Ha seleccionado la opción DIMONI, ¿Desea continuar?", False, True, False, "", "")
        If strMensaje <> MsgBoxResult.Yes Then Exit Sub

        'BORRAR FICHERO ENLACE ASIENTOS SI EXISTE
        If Dir$(objConfiguracion.struConfiGeneral.RutaContabilidad & "\CAPTE.FXD") <> "" Then
            Dim strMensajeError As MsgBoxResult
            strMensajeError = objMsgBoxVoz.Show("Se Eliminarán los Archivos de Asientos del Último Traspaso de contabilidad: (CAPTE.FXD). ¿Desea Continuar?", False, True, False, "", "")
            If strMensajeError = MsgBoxResult.Yes Then
                If Dir$(objConfiguracion.struConfiGeneral.RutaContabilidad & "\CAPTE.FXD") <> "" Then Kill(objConfiguracion.struConfiGeneral.RutaContabilidad & "\CAPTE.FXD")
            Else
                Exit Sub
            End If
        End If

        ' DISTINCT on ASIEN and TABLA yields one row per entry and source table. Ascending ASIEN
        ' keeps the file in entry-number order.
        Dim Str_Cmd As String = "SELECT DISTINCT ASIEN, TABLA FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC"
        Dim strvNomFichP As String

        Dim src As Stream = Nothing
        Dim sw As StreamWriter = Nothing

        strvNomFichP = objConfiguracion.struConfiGeneral.RutaContabilidad & "\CAPTE.FXD"
        ' File.Create truncates an existing file. The confirmation above is the only point where
        ' the previous export can be kept.
        src = File.Create(strvNomFichP)
        ' Encoding.Default writes in the system ANSI code page, not UTF-8.
        sw = New StreamWriter(src, System.Text.Encoding.Default)

        Dim dtbDatos As DataTable
        dtbDatos = objFunciones.LlenarDataTable(Str_Cmd)
        For Each drwDato As DataRow In dtbDatos.Rows
            Select Case drwDato("TABLA")
                Case "FacClientes", "FacProveedores", "CajaMovi"
                    DIMONICAPTE(drwDato("ASIEN"), sw, drwDato("TABLA"))
            End Select
            ' Every entry returned by the query is marked as transferred, including entries from
            ' tables outside the Case list that wrote no lines. The update runs after DIMONICAPTE,
            ' so an entry listed twice under two TABLA values is written only once, because its
            ' second pass finds no rows with BOLTRAS=0.
            Call objFunciones.ExecuteSql("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=" & drwDato("ASIEN"))
        Next

        ' Chr(26) (Ctrl+Z, SUB) is written as the last line, as an end-of-file marker after all
        ' entry lines.
        sw.WriteLine(Chr(26))
        sw.Close()

        Call Seleccionar()
    End Sub

    ''' <summary>
    ''' Writes one CAPTE line per row of an entry that is still selected and not yet transferred.
    ''' The tabla argument picks the C/P type and the amount rules.
    ''' </summary>
    Private Sub DIMONICAPTE(ByVal sAsiento As Long, ByVal sw As StreamWriter, ByVal sTabla As String)
        Dim strSql As String, sLin As String, sDHCL As String
        Dim strSoloFactura As String = "#"


        ' ORDER BY SUBCTA fixes which row counts as the first line of the entry.
        strSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " ORDER BY SUBCTA ASC"
        Dim dwdDatos As DataTable
        dwdDatos = objFunciones.LlenarDataTable(strSql)
        Dim iLin As Integer = 0

        For Each drwAsientos As DataRow In dwdDatos.Rows

            ' strSoloFactura is set from the 43 or 40/41 prefix and kept for the rest of the
            ' entry; with neither it stays an empty field. Rows are ordered by SUBCTA, so an account
            ' starting 40, 41 or 43 sorts ahead of a 5xx account and sets the flag before that row is built.
            If Strings.Left(drwAsientos("SUBCTA"), 2) = "43" Then strSoloFactura = "C#"
            If Strings.Left(drwAsientos("SUBCTA"), 2) = "40" Or Strings.Left(drwAsientos("SUBCTA"), 2) = "41" Then strSoloFactura = "P#"

            sLin = "CAPTE" & "#"                                    'TIPO REGISTRO"
            sLin = sLin & Format$(drwAsientos("FECHA"), "ddMMyy") & "#"      'Fecha Factura
            sLin = sLin & drwAsientos("SUBCTA") & "#"     'Cuenta Contable
            ' The fourth field is 1 on the entry's first written row and 0 on the rest.
            If iLin = 0 Then
                'ES PRIMERO (DEBE HABER)
                sLin = sLin & "1#"
            Else
                sLin = sLin & "0#"
            End If
            ' Cash movements take C# or P# from the account prefix seen, not from the table name, and
            ' an empty field when the entry has no customer or supplier account.
            If sTabla = "FacClientes" Then sLin = sLin & "C#"
            If sTabla = "FacProveedores" Then sLin = sLin & "P#"
            If sTabla = "CajaMovi" Then sLin = sLin & strSoloFactura
            sLin = sLin & drwAsientos("sCLAVE") & drwAsientos("sCLAVE") & drwAsientos("sCLAVE") & "#"    'Codigo Comentario
            sLin = sLin & "#"                                  'Codigo Cliente/Proveedor Rubrica
            sLin = sLin & "#"                                  'Nombre Client/Proveedor Rubrica
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("CONCEPTO"), 30, False, False) & "#"      'Concepto Rubrica


            ' For customer invoices the amount column follows the account prefix: 43 takes the
            ' debit amount, while 477 and 70 take the credit amount. Each match also sets the D/H
            ' flag written later.
            If sTabla = "FacClientes" Then
                'IMPORTE GASTOS (PTAS Y EUR) DEBE/HABER
                If Strings.Left(drwAsientos("SUBCTA"), 2) = "43" Then
                    sLin = sLin & drwAsientos("EURODEBE") & "#"
                    sDHCL = "D"
                ElseIf Strings.Left(drwAsientos("SUBCTA"), 3) = "477" Then
                    sLin = sLin & drwAsientos("EUROHABER") & "#"
                    sDHCL = "H"
                ElseIf Strings.Left(drwAsientos("SUBCTA"), 2) = "70" Then
                    sLin = sLin & drwAsientos("EUROHABER") & "#"
                    sDHCL = "H"
                ElseIf drwAsientos("EURODEBE") <> 0 Then
                    sLin = sLin & drwAsientos("EURODEBE") & "#"
                    sDHCL = "D"
                Else
                    sLin = sLin & drwAsientos("EUROHABER") & "#"
                    sDHCL = "H"
                End If
            End If

            ' For supplier invoices, 40/41 and 475 take the credit amount, while 472 and any
            ' account starting with 6 take the debit amount.
            If sTabla = "FacProveedores" Then
                If Strings.Left(drwAsientos("SUBCTA"), 2) = "40" Or Strings.Left(drwAsientos("SUBCTA"), 2) = "41" Then
                    sLin = sLin & drwAsientos("EUROHABER") & "#"
                    sDHCL = "H"
                ElseIf Strings.Left(drwAsientos("SUBCTA"), 3) = "472" Then
                    sLin = sLin & drwAsientos("EURODEBE") & "#"
                    sDHCL = "D"
                ElseIf Strings.Left(drwAsientos("SUBCTA"), 1) = "6" Then
                    sLin = sLin & drwAsientos("EURODEBE") & "#"
                    sDHCL = "D"
                ElseIf Strings.Left(drwAsientos("SUBCTA"), 3) = "475" Then
                    sLin = sLin & drwAsientos("EUROHABER") & "#"
                    sDHCL = "H"
                ElseIf drwAsientos("EURODEBE") <> 0 Then
                    sLin = sLin & drwAsientos("EURODEBE") & "#"
                    sDHCL = "D"
                Else
                    sLin = sLin & drwAsientos("EUROHABER") & "#"
                    sDHCL = "H"
                End If
            End If

            ' For cash movements, a customer entry (C#) writes 43 on the credit side and every
            ' other account on the debit side. A supplier entry reverses this: 40/41 on the debit
            ' side, every other account on the credit side. An entry with neither, such as a cash
            ' expense, writes each row on its own side.
            If sTabla = "CajaMovi" Then
                'FECHA Y REFERENCIA CV / QTOS NO
                If strSoloFactura = "C#" Then
                    If Strings.Left(drwAsientos("SUBCTA"), 2) = "43" Then
                        sLin = sLin & drwAsientos("EUROHABER") & "#"
                        sDHCL = "H"
                    Else
                        sLin = sLin & drwAsientos("EURODEBE") & "#"
                        sDHCL = "D"
                    End If
                ElseIf strSoloFactura = "P#" Then
                    If Strings.Left(drwAsientos("SUBCTA"), 2) = "40" Or Strings.Left(drwAsientos("SUBCTA"), 2) = "41" Then
                        sLin = sLin & drwAsientos("EURODEBE") & "#"
                        sDHCL = "D"
                    Else
                        sLin = sLin & drwAsientos("EUROHABER") & "#"
                        sDHCL = "H"
                    End If
                ElseIf drwAsientos("EURODEBE") <> 0 Then
                    sLin = sLin & drwAsientos("EURODEBE") & "#"
                    sDHCL = "D"
                Else
                    sLin = sLin & drwAsientos("EUROHABER") & "#"
                    sDHCL = "H"
                End If
            End If

            ' sDHCL is declared outside the loop; each branch above sets it for the current row.
            sLin = sLin & sDHCL & "#"                    'DEBE HABER
            sLin = sLin & "0#"                                  'Indicador de extorno
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("sDOCUMENTO"), 11, False, False) & "#"   'Numero de Documento
            sLin = sLin & "#"                                  'Libre
            sLin = sLin & "#"                                  'Libre
            ' 978 is the ISO 4217 numeric code for the euro.
            sLin = sLin & "978#"                             'Moneda Rubrica
            sLin = sLin & "#"                             'Importe Rubrica en Divisa
            sLin = sLin & "#"                                  'Libre
            sLin = sLin & "#"                                  'Cuenta Corresponsal
            sLin = sLin & "#"                                  'Libre

            'No Grabar Asientos a 0
            If drwAsientos("EURODEBE") = 0 And drwAsientos("EUROHABER") = 0 Then
            Else
                sw.WriteLine(sLin)
                ' iLin counts only written rows, so the first row written gets the "1" marker.
                iLin = iLin + 1
            End If

        Next
    End Sub

    ''' <summary>
    ''' Builds a CSUBC account record per row: code, name, a run of zero-valued fields, and EUR in
    ''' the currency fields.
    ''' </summary>
    Private Sub DIMONICSUBC(ByVal sAsiento As Long, ByVal sw As StreamWriter)
        Dim strSql As String, sLin As String
        strSql = "SELECT * FROM XDiario WHERE ASIEN=" & sAsiento
        Dim dwdDatos As DataTable
        dwdDatos = objFunciones.LlenarDataTable(strSql)

        For Each drwAsientos As DataRow In dwdDatos.Rows

            sLin = "CSUBC#"            'TIPO REGISTRO
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("COD"), 20, False, False) & "#"         'CODIGO CUENTA CONTABLE
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("TITULO"), 30, False, False) & "#"         'NOMBRE CUENTA CONTABLE
            sLin = sLin & "0#"         'NIVEL DE LA CUENTA
            sLin = sLin & "0#"         'PODER SALDO DE LA CUENTA
            sLin = sLin & "0#"         'TIPO DE SALDO
            sLin = sLin & "0#"         'CUENTA DE BALAN
            sLin = sLin & "0#"         'I/G
            sLin = sLin & "0#"         'B/D
            sLin = sLin & "0#"         'PYG1
            sLin = sLin & "0#"         'PYG2
            sLin = sLin & "0#"         'PYG3
            sLin = sLin & "0#"         'PYG4
            sLin = sLin & "0#"         'PYG5
            sLin = sLin & "0#"         'PYG6
            sLin = sLin & "0#"         'PYG7
            sLin = sLin & "0#"         'PYG8
            sLin = sLin & "0#"         'PYG9
            sLin = sLin & "0#"         'PYG10
            sLin = sLin & "0#"         'PYG11
            sLin = sLin & "0#"         'AS1
            sLin = sLin & "0#"         'AS2
            sLin = sLin & "0#"         'AS3
            sLin = sLin & "0#"         'AS4
            sLin = sLin & "0#"         'AS5
            sLin = sLin & "0#"         'AS6
            sLin = sLin & "0#"         'AS7
            sLin = sLin & "0#"         'AS8
            sLin = sLin & "0#"         'AS9
            sLin = sLin & "0#"         'AS10
            sLin = sLin & "0#"         'AS11
            sLin = sLin & "EUR#"         'Moneda

            sLin = sLin & "#"         'Codigo de Sociedad y Explotacion de IVA
            sLin = sLin & "0#"         'Codigo de Sociedad y Explotacion Codigo Moneda Inicial
            sLin = sLin & "0#"         'Codigo de Sociedad y Explotacion Importe IVA en 15 decimales en Moneda
            sLin = sLin & "0#"         'Codigo de Sociedad y Explotacion Importe IVA en 15 decimales en Divisa
            sLin = sLin & "0#"         'Mes13 Cuenta de Calculo
            sLin = sLin & "0#"         'TV
            sLin = sLin & "0#"         'TC
            sLin = sLin & "0#"         'Codigo de Analítica: Modelo de control
            sLin = sLin & "0#"         'Codigo de Analítica: Eje 2 de analítica
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "0#"         'Libre
            sLin = sLin & "EUR#"         'Moneda. Cuenta de Control Moneda Principal
            sLin = sLin & "EUR#"         'Moneda. Cuenta Bloqueada Moneda Principal

        Next
    End Sub
    ''' <summary>
    ''' Builds an FTERC third-party record from XSUBCTA: code, name, NIF, address, town, postal code
    ''' and province, followed by fixed values.
    ''' </summary>
    Private Sub DIMONIFTERC(ByVal sAsiento As Long, ByVal sw As StreamWriter, ByVal bFacVenta As Boolean)
        Dim sLin As String
        Dim drwAsientos As DataRow = Nothing
        Dim strSql As String = "SELECT * FROM XSUBCTA WHERE COD IN (SELECT SUBCTA FROM XDiario WHERE ASIEN=" & sAsiento & ")"
        Dim dwdDatos As DataTable = objFunciones.LlenarDataTable(strSql)

        For Each drwAsientos In dwdDatos.Rows

            sLin = "FTERC#"            'TIPO REGISTRO
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("SUBCTA"), 15, False, False) & "#"
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("TITULO"), 30, False, False) & "#"
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("NIF"), 15, False, False) & "#"
            ' ES is the ISO 3166 country code for Spain.
            sLin = sLin & "ES#"
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("DOMICILIO"), 40, False, False) & "#"
            sLin = sLin & "#"
            sLin = sLin & "#"
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("POBLACION"), 20, False, False) & "#"
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("CODPOSTAL"), 20, False, False) & "#"
            sLin = sLin & objFunciones.AsignarLongitudCadena(drwAsientos("PROVINCIA"), 40, False, False) & "#"
            sLin = sLin & "#"
            sLin = sLin & "#"
            sLin = sLin & "3#"          'Cod Sociedad y Explotacion. Cod Tipo Explotacion
            sLin = sLin & "#"          'Cod Sociedad y Explotacion. Cod Tipo Fiscal
            sLin = sLin & "#"          'Cod Sociedad y Explotacion. Base Imponible Anual
            sLin = sLin & "#"          'Cod Sociedad y Explotacion. Cod Actividad
            sLin = sLin & "#"          'Cod Sociedad y Explotacion. Libre
            sLin = sLin & "#"          'Cod Sociedad y Explotacion. Libre
            sLin = sLin & "#"          'Cod Sociedad y Explotacion. Libre
            sLin = sLin & "2#"          'Establecimiento. Tipo Establecimiento
            sLin = sLin & "2#"          'Establecimiento. Estado
            sLin = sLin & "2#"          'Establecimiento. CCC
            sLin = sLin & "2#"          'Establecimiento. IBAN
            sLin = sLin & "2#"          'Establecimiento. Codigo Swift
            sLin = sLin & "2#"          'Establecimiento. Nota
            sLin = sLin & "2#"          'Establecimeinto. Codigo Contable Remesas
            sLin = sLin & "2#"          'Establecimiento. Libre
            sLin = sLin & "2#"          'Establecimiento. Libre
            sLin = sLin & "2#"          'Establecimiento. Libre
            sLin = sLin & "#"          'Establecimiento. Razón Social
            sLin = sLin & "#"
            sLin = sLin & "#"

        Next
    End Sub
#End Region


#Region "CODIGO VNVM"
    ''' <summary>
    ''' Same flow as the DIMONI export, but the file is EnlaceEntrada.txt and each entry is passed
    ''' to VNVM.
    ''' </summary>
    Private Sub nbVNVM_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVNVM.ElementClick
        If objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            Call objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", False, False, False, "", "")
            Exit Sub
        End If

        Dim strMensaje As MsgBoxResult = objMsgBoxVoz.Show("Ha seleccionado la opción VNVM, ¿Desea continuar?", False, True, False, "", "")
        If strMensaje <> MsgBoxResult.Yes Then Exit Sub

        'BORRAR FICHERO ENLACE ASIENTOS SI EXISTE
        If Dir$(objConfiguracion.struConfiGeneral.RutaContabilidad & "\EnlaceEntrada.txt") <> "" Then
            Dim strMensajeError As MsgBoxResult
            strMensajeError = objMsgBoxVoz.Show("Se Eliminarán los Archivos de Asientos del Último Traspaso de contabilidad: (EnlaceEntrada.txt). ¿Desea Continuar?", False, True, False, "", "")
            If strMensajeError = MsgBoxResult.Yes Then
                If Dir$(objConfiguracion.struConfiGeneral.RutaContabilidad & "\EnlaceEntrada.txt") <> "" Then Kill(objConfiguracion.struConfiGeneral.RutaContabilidad & "\EnlaceEntrada.txt")
            Else
                Exit Sub
            End If
        End If

        ' Selects the same entries as the DIMONI export, with the same ordering.
        Dim Str_Cmd As String = "SELECT DISTINCT ASIEN, TABLA FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC"
        Dim strvNomFichP As String

        Dim src As Stream = Nothing
        Dim sw As StreamWriter = Nothing

        strvNomFichP = objConfiguracion.struConfiGeneral.RutaContabilidad & "\EnlaceEntrada.txt"
        src = File.Create(strvNomFichP)
        sw = New StreamWriter(src, System.Text.Encoding.Default)

        Dim dtbDatos As DataTable
        dtbDatos = objFunciones.LlenarDataTable(Str_Cmd)
        For Each drwDato As DataRow In dtbDatos.Rows
            Select Case drwDato("TABLA")
                Case "FacClientes", "FacProveedores", "CajaMovi"
                    VNVM(drwDato("ASIEN"), sw, drwDato("TABLA"))
            End Select
            ' As in the DIMONI export, every listed entry is marked as transferred even when its
            ' table writes nothing.
            Call objFunciones.ExecuteSql("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=" & drwDato("ASIEN"))
        Next

        ' The file ends with the same Ctrl+Z marker line.
        sw.WriteLine(Chr(26))
        sw.Close()

    End Sub

#End Region


End Class
