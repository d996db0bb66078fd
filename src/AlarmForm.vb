Public Class AlarmForm

    'Turn off monitor
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Const WM_SYSCOMMAND As Integer = &H112
    Const SC_MONITORPOWER As Integer = &HF170

    'Alarm start and alarm time
    Public date1 As Date
    Public date2 As Date

    'Song for the Play Song action
    Public SongPath As String

    ''' <summary>
    ''' The timer runs from the moment the row is created. At the alarm time it stops, carries out
    ''' the action once and takes the row off the panel, so MainForm counts only pending alarms.
    ''' </summary>
    Private Sub TimerAlarm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAlarm.Tick

        'Seconds passed, never beyond the end of the bar
        pbProgress.Value = Math.Min(Now.Subtract(date1).TotalSeconds, pbProgress.Maximum)

        If Now >= date2 Then

            TimerAlarm.Stop()

            If lblAction.Text = "ShutDown Computer" Then
                System.Diagnostics.Process.Start("shutdown", "/s /t 0")
            ElseIf lblAction.Text = "Hibernate Computer" Then
                System.Diagnostics.Process.Start("shutdown", "/h")
            ElseIf lblAction.Text = "Restart Computer" Then
                System.Diagnostics.Process.Start("shutdown", "/r /t 0")
            ElseIf lblAction.Text = "LogOff Computer" Then
                System.Diagnostics.Process.Start("shutdown", "/l")
            ElseIf lblAction.Text = "Turn Off Monitor" Then
                SendMessage(Me.Handle, WM_SYSCOMMAND, SC_MONITORPOWER, 2)
            ElseIf lblAction.Text = "Play Song" Then
                My.Computer.Audio.Play(SongPath)
            End If

            Parent.Controls.Remove(Me)

        End If

    End Sub

End Class
