' Referencias sin movimientos: los artículos que ninguna línea de documento ni traspaso nombra, para
' eliminarlos con sus EAN, alias y precios de proveedor (ver frmEliminarClientes).
Public Class frmRefSinMovimientos
    Inherits frmEliminarClientes

    Public Sub New()
        sTabla = "Articulos" : sClave = "strReferencia" : sNombre = "strDescripcion" : sQue = "Referencias"
        aUsos = {"ConPreClientes.strReferencia", "ConPedClientes.strReferencia", "ConAlbClientes.strReferencia", "ConFacClientes.strReferencia",
                 "ConPreProveedores.strReferencia", "ConPedProveedores.strReferencia", "ConAlbProveedores.strReferencia", "ConFacProveedores.strReferencia", "Traspasos_Lineas.strReferencia"}
        aPropios = {"Articulos_Ean.strReferencia", "AliasRef.sReferencia", "Arti_Prove.strReferencia"}
        Text = "REFERENCIAS SIN MOVIMIENTOS"
    End Sub
End Class
