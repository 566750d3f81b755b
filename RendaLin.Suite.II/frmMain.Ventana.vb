' Adds a read-only check of whether the main window is minimized.
Partial Class frmMain

    Private ReadOnly Property IsWindowMinimized As Boolean
        Get
            Return WindowState = FormWindowState.Minimized
        End Get
    End Property

End Class
