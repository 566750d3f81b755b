' Eliminar proveedores sin movimientos (ver frmEliminarClientes).
Public Class frmEliminarProveedores
    Inherits frmEliminarClientes

    ''' <summary>
    ''' The base form's search and delete handlers build their SQL from these fields, so they must
    ''' be set here before any button is pressed.
    ''' </summary>
    Public Sub New()
        sTabla = "Proveedores" : sClave = "numCdProveedor" : sQue = "Proveedores"
        aUsos = {"PreProveedores.numCdProvedor", "PedProveedores.numCdProvedor", "AlbProveedores.numCdProvedor", "FacProveedores.numCdProvedor", "VtosProveedores.numCdProveedor"}
        aPropios = {"DomRecoProv.numIdProve", "Arti_Prove.numCdProve"}
        Text = "ELIMINAR PROVEEDORES SIN MOVIMIENTOS"
    End Sub
End Class
