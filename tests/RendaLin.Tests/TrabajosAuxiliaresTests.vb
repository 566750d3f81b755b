Imports System.Reflection
Imports RendaLin.Suite.II

' Jobs of the lots, strategy, bank, VAT type, payment method, tariff, report and EAN windows, checked on the
' database (codes 17000-17999).
<Collection("Programa")>
Public Class TrabajosAuxiliaresTests
    Private ReadOnly p As Programa

    Public Sub New(programa As Programa)
        p = programa
        If p.Principal Is Nothing Then p.Entrar("1")
    End Sub

    ' A member of a window of another part (Friend there), as the user reaches it on screen.
    Private Shared Function M(f As Object, sNombre As String) As Object
        Return f.GetType().GetProperty(sNombre, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Runs the action on frmAuxiliar, opened modal by the ribbon item, and closes it.
    Private Sub EnAuxiliar(sBoton As String, accion As Action(Of Form))
        p.Cuando(Function(f)
                     If f.GetType().Name <> "frmAuxiliar" Then Return False
                     f.BeginInvoke(Sub()
                                       accion(f)
                                       f.Close()
                                   End Sub)
                     Return True
                 End Function)
        p.Pulsar(sBoton)
    End Sub

    ' Lotes: a line with no reference chosen is not added; a lot gets two lines and lists them.
    <Fact>
    Public Sub UnLoteConDosLineasSeCreaYSeLista()
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion, bolLote) VALUES ('L17010', 'Lote 17010', 1)")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R17011', 'Pieza 17011')")
        p.Sql("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES ('R17012', 'Pieza 17012')")
        Dim lotes As List(Of String) = Nothing, nLineas As Integer
        p.EnVentana(Of frmLotes)("btnLotes", Sub(f)
                                               lotes = Programa.Tabla(f, "GridLotes").AsEnumerable().Select(Function(r) CStr(r("strReferencia"))).ToList()
                                               f.GridLotesView.FocusedRowHandle = f.GridLotesView.LocateByValue("strReferencia", "L17010")
                                               f.aceModificar.PerformClick()
                                               For Each sRef In {"", "R17011", "R17012"}
                                                   f.slueRef.ShowPopup()
                                                   f.slueRef.EditValue = sRef
                                                   f.slueRef.ClosePopup()
                                                   f.txtCantidad.EditValue = 2
                                                   f.txtPrecio.EditValue = 10
                                                   f.txtImporte.EditValue = 20
                                                   f.cmdAceptar.PerformClick()
                                               Next
                                               nLineas = CType(f.grdDetalles.DataSource, DataTable).Rows.Count
                                           End Sub)
        Assert.Contains("L17010", lotes)
        Assert.Equal(2, nLineas)
        Assert.Equal(2L, CLng(p.Sql("SELECT COUNT(*) FROM Lotes WHERE strLote='L17010' AND numImporte=20")))
    End Sub

    ' Tipos de I.V.A.: two types with decimal rates keep their rates and each account in its own column.
    <Fact>
    Public Sub DosTiposDeIvaConDecimalesSeGuardan()
        EnAuxiliar("btnTiposIva", Sub(f)
                                      For Each n In {17001, 17002}
                                          CType(M(f, "aceNuevo"), Object).PerformClick()
                                          M(f, "txtCodigoTI").EditValue = n
                                          M(f, "strDescripcionTI").Text = "IVA " & n
                                          M(f, "txtTpcIva").EditValue = If(n = 17001, "5,2", "10,5")
                                          M(f, "txtTpcRe").EditValue = "0,6"
                                          For Each s In {"CtaCompras", "CtaIvaCompras", "CtaReCompras", "CtaVentas", "CtaIvaVentas", "CtaReVentas", "CtaIvaReVentas", "CtaIvaReCompras"}
                                              M(f, "txt" & s).Text = s
                                          Next
                                          CType(M(f, "aceValidar"), Object).PerformClick()
                                      Next
                                  End Sub)
        Assert.Equal(10.5, CDbl(p.Sql("SELECT numTpcIva FROM TiposIva WHERE numCodigo=17002")))
        Assert.Equal(5.2, CDbl(p.Sql("SELECT numTpcIva FROM TiposIva WHERE numCodigo=17001")), 3)
        Assert.Equal("CtaIvaCompras", p.Sql("SELECT strCtaIvaCompras FROM TiposIva WHERE numCodigo=17001"))
        Assert.Equal("CtaVentas", p.Sql("SELECT strCtaVentas FROM TiposIva WHERE numCodigo=17002"))
        Assert.Equal("CtaIvaReCompras", p.Sql("SELECT strCtaIvaReCompras FROM TiposIva WHERE numCodigo=17002"))
    End Sub

    ' Formas de pago: the first new one after the window opens is saved with no collection costs typed.
    <Fact>
    Public Sub UnaFormaDePagoSeGuarda()
        EnAuxiliar("btnFormasPago", Sub(f)
                                        CType(M(f, "aceNuevo"), Object).PerformClick()
                                        M(f, "txtCodigoFP").EditValue = 17003
                                        M(f, "txtNomFp").Text = "Pago 17003"
                                        M(f, "txtNVto").EditValue = 2
                                        M(f, "txt1Vto").EditValue = 30
                                        M(f, "txtInterVto").EditValue = 30
                                        CType(M(f, "aceValidar"), Object).PerformClick()
                                    End Sub)
        Assert.Equal("Pago 17003", p.Sql("SELECT strNombre FROM FormasPago WHERE numCdFormaPago=17003 AND numVtos=2 AND numPorGC=0 AND numMaxGC=0"))
    End Sub
End Class
