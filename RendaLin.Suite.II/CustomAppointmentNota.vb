Imports DevExpress.XtraScheduler

' Nota del calendario (ConfiguracionGeneral.bCalendarioNotas): la misma ficha de CRM_Eventos
' reducida a nombre, cliente, etapa, usuario, fechas y observaciones.
Public Class CustomAppointmentNota

    Public Sub New(ByVal scheduler As SchedulerControl, ByVal apt As Appointment, ByVal bOpenRecurrenceForm As Boolean)
        MyBase.New(scheduler, apt, bOpenRecurrenceForm)
        InitializeComponent()
        For Each c As Control In New Control() {slueEvento, slueEspacio, txtLugar, txtContacto, txtTelefono1, txtEmail}
            c.Visible = False
            Controls("lbl_" & c.Name).Visible = False
        Next
        ' Una nota nueva lleva la etapa y el tipo de evento de las notas de la empresa.
        If nIdEvento = 0 Then slueGrupos.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEtapaCalenNotas", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        If nIdEvento = 0 Then slueEvento.EditValue = objFunciones.Vinculo("ConfiguracionGeneral", "nEventoCalenNotas", "Id", 1, NumTipoDato.Numero, NumTipoDato.Numero, "")
        Text = If(nIdEvento = 0, "*** Nueva Nota ***", "Nota  " & txtNombre.Text)
    End Sub

End Class
