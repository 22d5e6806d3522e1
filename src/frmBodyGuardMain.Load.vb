' On load, a failed license check ends the program; otherwise a startup timer starts, and its tick
' stops the session timer, runs the startup procedures, shows the tray icon, then stops itself.
Partial Public Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region


#Region " Interface Code "

    Private Sub frmBodyGuardMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim licensed As Boolean
        Dim myvalidatecode As New ValidateActivationCode()
        licensed = myvalidatecode.ValidateLicense("XXXXX-XXXXX-XXXXX-XXXXX-XXXXXXXXX")
        ' End terminates the whole process at once, so nothing after it runs.
        If licensed = False Then
            End
        ElseIf licensed = True Then
            TimerStartup.Start()
        End If

        Try

            TimerStartup.Start()

        Catch ex As Exception

        End Try

    End Sub


#End Region

#Region " Control & Menu Event Handlers "

    Private Sub TimerStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStartup.Tick
        Try

            TimerSessionTime.Stop()

            StartupProcedures()

            NotifyIconBodyGuard.Visible = True

            ' Because the timer stops last, an exception in an earlier step leaves it running, and
            ' the tick repeats.
            TimerStartup.Stop()

        Catch ex As Exception

        End Try
    End Sub



#End Region

End Class
