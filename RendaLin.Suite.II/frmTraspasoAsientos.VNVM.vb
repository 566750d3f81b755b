Imports System.Data.Odbc
Imports System.IO
Imports DevExpress.XtraEditors
Imports Funciones
Imports System.Data.SqlClient

Partial Public Class frmTraspasoAsientos
    Inherits XtraForm

    Public Delegate Sub EventoClickEventHandler()

#Region "Traspaso a CONTMATIC"


    Private Sub VNVM(ByVal nAsiento As Long, ByVal sw As StreamWriter, ByVal sTabla As String)
        'Cabecera─┐
        'Nº.ASIENTO: 6 de longitud
        'CÓD.DIARIO: 2
        'FECHA ASIENTO: formato DD-MM-YYYY
        'FECHA IVA: formato DD-MM-YYYY
        'FACTURA EMITIDA: 1 emitida, 0 recibida

        'Apuntes─┐
        'CUENTA: 12
        'CONCEPTO: 35
        'DOCUMENTO: 16
        'DEBE: el debe del apunte
        'HABER: el haber del apunte
        'TIPO IVA: 1-21% 2-10% 3-4%

        'Leemos el comprendido entre, y generamos las líneas
        Dim sqlSelect, sCadena As String
        Dim drdr As DataRow
        ' Only selected rows not yet transferred are read, in ascending subaccount order, which is
        ' also the output order.
        sqlSelect = "SELECT * " & _
                    "FROM XDiario " & _
                    "WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " " & _
                    "ORDER BY SUBCTA ASC"
        Dim dtdt As DataTable = objFunciones.LlenarDataTable(sqlSelect)
        Dim Contador As Integer

        ' With no matching rows nothing is written, not even the header record.
        If dtdt.Rows.Count > 0 Then
            ' The header dates come from the first row in SUBCTA order, so every line of the entry
            ' is assumed to share the same FECHA.
            drdr = dtdt.Rows(0)

            sCadena = "A"
            'Num Asiento
            sCadena += objFunciones.AsignarLongitudCadena(CStr(nAsiento), 6, False, False)
            'Coddia
            sCadena += "2"
            'Fecha del asiento
            sCadena += objFunciones.AsignarLongitudCadena(Format(drdr("FECHA"), "dd-MM-yyyy"), 10, False, False)
            'Fecha IVA
            sCadena += objFunciones.AsignarLongitudCadena(Format(drdr("FECHA"), "dd-MM-yyyy"), 10, False, False)
            'Venta/compra
            If sTabla = "FacClientes" Then
                ' This flag is "0" for FacClientes while the next flag is "1", so the two header
                ' fields always hold opposite values.
                sCadena += "0"
            Else
                sCadena += "1"
            End If

            If sTabla = "FacClientes" Then
                'Factura emitida
                sCadena += "1" '342-ventas
            Else
                'Recibida
                sCadena += "0"
            End If
            sw.WriteLine(sCadena)

            ' Contador starts at 0, so line numbers run 1, 2, 3 within this entry only.
            For Each drdr In dtdt.Rows

                'Línea de asiento
                sCadena = "P"
                'Nºasiento línea
                sCadena += objFunciones.AsignarLongitudCadena(CStr(Contador + 1), 6, False, False)
                'Subcuenta
                sCadena += objFunciones.AsignarLongitudCadena(CStr(drdr("SUBCTA")), 12, False, False)
                'Concepto-comentario
                sCadena += objFunciones.AsignarLongitudCadena(CStr(drdr("CONCEPTO")), 35, False, False)
                'Documento "                "
                sCadena += objFunciones.AsignarLongitudCadena(CStr(drdr("sDOCUMENTO")), 16, False, False)
                'Debe                 "0,00          "
                sCadena += objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(CDec(drdr("EURODEBE")), False), 16, True, False)
                'Haber                "0,00          "
                sCadena += objFunciones.AsignarLongitudCadena(objFunciones.PuntosXComas(CDec(drdr("EUROHABER")), False), 16, True, False)

                Dim nPorcIva As Single
                If sTabla = "FacClientes" Then
                    'Si la cuenta es 47..., buscaremos el tipo de iva de strCtaIvaVentas, en nuestro gestor son cuentas independientes.
                    If Strings.Left(CStr(drdr("SUBCTA")), 2) = "47" Then
                        ' Group 47 accounts are matched against the VAT account column of
                        ' TiposIva, all others against the sales or purchase account column.
                        nPorcIva = CSng(objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaIvaVentas", drdr("SUBCTA")))
                    Else
                        'Si la cuenta es diferente a la 47..., buscaremos el tipo de iva de strCtaVentas.
                        nPorcIva = CSng(objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaVentas", drdr("SUBCTA")))
                    End If
                Else
                    If Strings.Left(CStr(drdr("SUBCTA")), 2) = "47" Then
                        nPorcIva = CSng(objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaIvaCompras", drdr("SUBCTA")))
                    Else
                        nPorcIva = CSng(objFunciones.Vinculo("TiposIva", "numTpcIva", "strCtaCompras", drdr("SUBCTA")))
                    End If
                End If

                'Chequeamos si la cuenta es la 47, para canjear el tipo de iva junto con las del gasto o ingreso.
                If Strings.Left(CStr(drdr("SUBCTA")), 2) = "47" Then
                    Select Case nPorcIva
                        Case 21 : sCadena += "1"
                        Case 10 : sCadena += "2"
                        Case 4 : sCadena += "3"
                        Case 0 : sCadena += "."
                    End Select
                Else
                    ' For accounts outside group 47 a 0% rate is written as code 1, while group 47
                    ' writes "."; any rate other than 21, 10, 4 or 0 appends nothing in either
                    ' branch, so the record ends one character shorter.
                    Select Case nPorcIva
                        Case 21 : sCadena += "1"
                        Case 10 : sCadena += "2"
                        Case 4 : sCadena += "3"
                        Case 0 : sCadena += "1"
                    End Select
                End If

                ' Three constant "0" fields close every line record.
                sCadena += "0"
                sCadena += "0"
                sCadena += "0"

                sw.WriteLine(sCadena)

                Contador += 1
            Next
        End If
    End Sub

#End Region


End Class
