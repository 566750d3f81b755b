' Hojas de ruta de un evento del CRM, con su control de hojas y resumen.
Public Class frmHojaRutaCRM
End Class
