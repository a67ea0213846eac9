' Hides this form while a timer periodically asks the embedded license control for validity, and
' shows the form only when that check fails.
Imports IntraSell_DLL
Imports IntraSell_Net_Base

Public Class FormLizenzCheck
    Private Sub FormLizenzCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Interval is in milliseconds, so 300000 gives a check every five minutes.
            TimerCheck.Interval = VarValue_Default("LIZENZCHECK_TIMER", "300000")

            ' Stopping before starting restarts the countdown from zero.
            TimerCheck.Stop()
            TimerCheck.Start()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormLizenzCheck_Verlassen() Handles MyBase.Verlassen
        Try
            Me.Hide()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TimerCheck_Tick(sender As Object, e As EventArgs) Handles TimerCheck.Tick
        Dim blnLIZENZOK As Boolean = True
        blnLIZENZOK = UserControlLizenzCheck1.IsLizenzValid()
        ' A valid license leaves the form's visibility unchanged.
        If Not blnLIZENZOK Then Me.Show()
    End Sub
End Class
