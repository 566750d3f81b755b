Namespace Global.Funciones
End Namespace
