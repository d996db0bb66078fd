Public Class MainForm

    ''' <summary>
    ''' Starts at 1 and only ever grows, so each alarm row gets a distinct name such as AlarmForma1
    ''' or AlarmForma2, even after earlier rows have gone.
    ''' </summary>
    Dim controlCount As Integer = 1 'Prevent ControlName duplicates

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub MainForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        'PositionPiker
        AlarmPiker.Location = New Point(Me.Size.Width - 200, 10)
        ' The picker sits over the top tool strip, so it has to be brought to the front or the
        ' strip would be drawn over it.
        AlarmPiker.BringToFront()
    End Sub

    ''' <summary>
    ''' The timer keeps its default interval of 100 ms, so the clock, the minimum date and the alarm
    ''' count refresh about ten times a second.
    ''' </summary>
    Private Sub TimerTimp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTimp.Tick

        'Time Now
        DateTimeNow.Value = Now()

        'Min Date Int Date Time Picker
        AlarmPiker.MinDate = DateTimeNow.Value.AddMinutes(2)

        lblDateTimeNow.Text = DateTimeNow.Value

        ' Only alarm rows are added to this panel, so its control count is the number of pending
        ' alarms.
        lblNrAlarms.Text = "Nr Alarms: " & panelAlarms.Controls.Count.ToString

    End Sub

    Private Sub AlarmPiker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlarmPiker.ValueChanged

        Dim sHour As String = AlarmPiker.Value.Hour
        Dim sMinute As String = AlarmPiker.Value.Minute

        Dim sDay As String = AlarmPiker.Value.Day
        Dim sMonth As String = AlarmPiker.Value.Month
        Dim sYear As String = AlarmPiker.Value.Year

        'Let's get pretty
        If sHour.Length = 1 Then
            ' The same padding is used for minute, day and month, so 7 becomes "07".
            sHour = sHour.Insert(0, "0")
        End If

        If sMinute.Length = 1 Then
            sMinute = sMinute.Insert(0, "0")
        End If

        If sDay.Length = 1 Then
            sDay = sDay.Insert(0, "0")
        End If

        If sMonth.Length = 1 Then
            sMonth = sMonth.Insert(0, "0")
        End If

        'Year does not need ...

    End Sub
    
    ''' <summary>
    ''' Any failure of the dialog is shown in a message box instead of ending the program.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try

            With OpenSong
                .Title = "Find Audio File - Alarm Clock...by TalleRix"
                .Filter = "Wave File ( *.wav)|*.wav"
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtFilePath.Text = .FileName
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' The file path strip is shown only for "Play Song". Resetting the action to "ShutDown
    ''' Computer" after an alarm is added hides it again.
    ''' </summary>
    Private Sub DomList_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomList.TextChanged

        If DomList.Text = "Play Song" Then
            tsFile.Visible = True
        Else
            tsFile.Visible = False
        End If
        
    End Sub

    ''' <summary>
    ''' These strings must match the DomList items in the designer exactly. Typed text that matches
    ''' none of them only shows the message.
    ''' </summary>
    Private Sub btnStartRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartRecord.Click

        If DomList.Text = "ShutDown Computer" Then
            TurnOffPC()
        ElseIf DomList.Text = "Hibernate Computer" Then
            HibernateComputer()
        ElseIf DomList.Text = "Restart Computer" Then
            RestartPC()
        ElseIf DomList.Text = "LogOff Computer" Then
            LogOffPC()
        ElseIf DomList.Text = "Turn Off Monitor" Then
            TurnOffMonitor()
        ElseIf DomList.Text = "Play Song" Then
            PlaySongMethod()
        Else
            MsgBox("No Action Selected!")
        End If

    End Sub

    ''' <summary>
    ''' Each action method builds one alarm row the same way, so any change here must be made in all
    ''' six. With Top docking, SendToBack docks the newest row first, which puts it at the top of
    ''' the list.
    ''' </summary>
    Public Sub HibernateComputer()

        Dim FormAlarm As New AlarmForm

        FormAlarm.Name = "AlarmForma" & controlCount.ToString ' Add name by createw# ... to prevent duplicates
        FormAlarm.lblStartTime.Text = DateTimeNow.Value
        FormAlarm.lblAlarmTime.Text = AlarmPiker.Value
        FormAlarm.date1 = Now()
        FormAlarm.date2 = AlarmPiker.Value
        FormAlarm.lblAction.Text = controlCount

        'Set Progress bar
        FormAlarm.pbProgress.Minimum = 0
        ' Both times are converted to UTC, so a daylight saving change between now and the alarm
        ' does not skew the span. An alarm 10 minutes ahead gives a Maximum of 600.
        Dim RemaningTime As TimeSpan = AlarmPiker.Value.ToUniversalTime - DateTimeNow.Value.ToUniversalTime
        FormAlarm.pbProgress.Maximum = RemaningTime.TotalSeconds
        FormAlarm.pbProgress.Value = 0

        'Alarm Action
        FormAlarm.lblAction.Text = "Hibernate Computer"

        'Add forms to panel control
        panelAlarms.Controls.Add(FormAlarm)

        'Dock control to the top of the panel
        FormAlarm.Dock = DockStyle.Top

        'Send Control to back
        FormAlarm.SendToBack()

        ' The counter only increases after the row has been added, so the next alarm gets a new
        ' name.
        controlCount = controlCount + 1

        'Set default action
        DomList.Text = "ShutDown Computer"

    End Sub

    Public Sub TurnOffMonitor()

        Dim FormAlarm As New AlarmForm

        FormAlarm.Name = "AlarmForma" & controlCount.ToString ' Add name by createw# ... to prevent duplicates
        FormAlarm.lblStartTime.Text = DateTimeNow.Value
        FormAlarm.lblAlarmTime.Text = AlarmPiker.Value
        FormAlarm.date1 = Now()
        FormAlarm.date2 = AlarmPiker.Value
        FormAlarm.lblAction.Text = controlCount

        'Set Progress bar
        FormAlarm.pbProgress.Minimum = 0
        Dim RemaningTime As TimeSpan = AlarmPiker.Value.ToUniversalTime - DateTimeNow.Value.ToUniversalTime
        FormAlarm.pbProgress.Maximum = RemaningTime.TotalSeconds
        FormAlarm.pbProgress.Value = 0

        'Alarm Action
        FormAlarm.lblAction.Text = "Turn Off Monitor"

        'Add forms to panel control
        panelAlarms.Controls.Add(FormAlarm)

        'Dock control to the top of the panel
        FormAlarm.Dock = DockStyle.Top

        'Send Control to back
        FormAlarm.SendToBack()

        controlCount = controlCount + 1

        'Set default action
        DomList.Text = "ShutDown Computer"

    End Sub

    Public Sub LogOffPC()

        Dim FormAlarm As New AlarmForm

        FormAlarm.Name = "AlarmForma" & controlCount.ToString ' Add name by createw# ... to prevent duplicates
        FormAlarm.lblStartTime.Text = DateTimeNow.Value
        FormAlarm.lblAlarmTime.Text = AlarmPiker.Value
        FormAlarm.date1 = Now()
        FormAlarm.date2 = AlarmPiker.Value
        FormAlarm.lblAction.Text = controlCount

        'Set Progress bar
        FormAlarm.pbProgress.Minimum = 0
        Dim RemaningTime As TimeSpan = AlarmPiker.Value.ToUniversalTime - DateTimeNow.Value.ToUniversalTime
        FormAlarm.pbProgress.Maximum = RemaningTime.TotalSeconds
        FormAlarm.pbProgress.Value = 0

        'Alarm Action
        FormAlarm.lblAction.Text = "LogOff Computer"

        'Add forms to panel control
        panelAlarms.Controls.Add(FormAlarm)

        'Dock control to the top of the panel
        FormAlarm.Dock = DockStyle.Top

        'Send Control to back
        FormAlarm.SendToBack()

        controlCount = controlCount + 1

        'Set default action
        DomList.Text = "ShutDown Computer"

    End Sub

    Public Sub RestartPC()

        Dim FormAlarm As New AlarmForm

        FormAlarm.Name = "AlarmForma" & controlCount.ToString ' Add name by createw# ... to prevent duplicates
        FormAlarm.lblStartTime.Text = DateTimeNow.Value
        FormAlarm.lblAlarmTime.Text = AlarmPiker.Value
        FormAlarm.date1 = Now()
        FormAlarm.date2 = AlarmPiker.Value
        FormAlarm.lblAction.Text = controlCount

        'Set Progress bar
        FormAlarm.pbProgress.Minimum = 0
        Dim RemaningTime As TimeSpan = AlarmPiker.Value.ToUniversalTime - DateTimeNow.Value.ToUniversalTime
        FormAlarm.pbProgress.Maximum = RemaningTime.TotalSeconds
        FormAlarm.pbProgress.Value = 0

        'Alarm Action
        FormAlarm.lblAction.Text = "Restart Computer"

        'Add forms to panel control
        panelAlarms.Controls.Add(FormAlarm)

        'Dock control to the top of the panel
        FormAlarm.Dock = DockStyle.Top

        'Send Control to back
        FormAlarm.SendToBack()

        controlCount = controlCount + 1

        'Set default action
        DomList.Text = "ShutDown Computer"

    End Sub

    Public Sub TurnOffPC()

        Dim FormAlarm As New AlarmForm

        FormAlarm.Name = "AlarmForma" & controlCount.ToString ' Add name by createw# ... to prevent duplicates
        FormAlarm.lblStartTime.Text = DateTimeNow.Value
        FormAlarm.lblAlarmTime.Text = AlarmPiker.Value
        FormAlarm.date1 = Now()
        FormAlarm.date2 = AlarmPiker.Value
        FormAlarm.lblAction.Text = controlCount

        'Set Progress bar
        FormAlarm.pbProgress.Minimum = 0
        Dim RemaningTime As TimeSpan = AlarmPiker.Value.ToUniversalTime - DateTimeNow.Value.ToUniversalTime
        FormAlarm.pbProgress.Maximum = RemaningTime.TotalSeconds
        FormAlarm.pbProgress.Value = 0

        'Alarm Action
        FormAlarm.lblAction.Text = "ShutDown Computer"

        'Add forms to panel control
        panelAlarms.Controls.Add(FormAlarm)

        'Dock control to the top of the panel
        FormAlarm.Dock = DockStyle.Top

        'Send Control to back
        FormAlarm.SendToBack()

        controlCount = controlCount + 1

        'Set default action
        DomList.Text = "ShutDown Computer"

    End Sub

    ''' <summary>
    ''' No row is created unless the file exists. An empty path fails this check, and then the
    ''' counter and the selected action stay as they were.
    ''' </summary>
    Public Sub PlaySongMethod()

        If My.Computer.FileSystem.FileExists(txtFilePath.Text) Then

            Dim FormAlarm As New AlarmForm

            FormAlarm.Name = "AlarmForma" & controlCount.ToString ' Add name by createw# ... to prevent duplicates
            FormAlarm.lblStartTime.Text = DateTimeNow.Value
            FormAlarm.lblAlarmTime.Text = AlarmPiker.Value
            FormAlarm.date1 = Now()
            FormAlarm.date2 = AlarmPiker.Value
            FormAlarm.lblAction.Text = controlCount

            'Set Progress bar
            FormAlarm.pbProgress.Minimum = 0
            Dim RemaningTime As TimeSpan = AlarmPiker.Value.ToUniversalTime - DateTimeNow.Value.ToUniversalTime
            FormAlarm.pbProgress.Maximum = RemaningTime.TotalSeconds
            FormAlarm.pbProgress.Value = 0

            'Alarm Action
            FormAlarm.lblAction.Text = "Play Song"

            'Add play song path
            FormAlarm.SongPath = txtFilePath.Text

            'Add forms to panel control
            panelAlarms.Controls.Add(FormAlarm)

            'Dock control to the top of the panel
            FormAlarm.Dock = DockStyle.Top

            'Send Control to back
            FormAlarm.SendToBack()

            controlCount = controlCount + 1

            'Set default action
            DomList.Text = "ShutDown Computer"

        Else
            MsgBox("No audio file selected!")
        End If

    End Sub

    Private Sub ToolStripStatusLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel3.Click

        System.Diagnostics.Process.Start("http://www.youtube.com/user/PelleTra/videos")

    End Sub

End Class
