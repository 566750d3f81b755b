Partial Module modActuBD

    ' Tablas de versiones anteriores que ya no crea ni lee ninguna parte del programa (la de gastos de nómina la
    ' sustituye CRM_Nomina_Operarios).
    Private Sub EliminarTablasSobrantes()
        For Each sTabla As String In {"CRM_Gastos_Nomina", "Chat", "ConPedClientes_Devol_Temp", "ConPedClientes_ResPedAlba",
                                      "Disponibilidad_Alq", "Disponibilidad_Dev", "Disponibilidad_Ped", "Disponibilidad_Pre"}
            If objFunciones.existeTabla(sTabla) Then objFunciones.ExecuteSql("DROP TABLE [dbo].[" & sTabla & "]")
        Next
    End Sub

End Module
