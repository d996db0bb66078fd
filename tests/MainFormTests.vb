''' <summary>
''' Tests MainForm by driving its controls the way a user would, with the shared helpers pumping the
''' message loop so the form's timers tick on the test thread. Each test opens a form with
''' StartMainForm and adds alarm rows to panelAlarms through SetAlarm. To fire an alarm at once, a
''' test moves a row's date2 to Now and waits for the row to leave the panel. The effects of the
''' power and song actions are read from files that the shutdown command and the sound output write.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' Pumps the window's messages, so that its timers tick, until the condition holds or five
    ''' seconds have passed.
    ''' </summary>
    Friend Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        ' The limit is five seconds. On timeout the loop just ends, and the caller asserts on the
        ' returned value.
        Dim giveUp As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > giveUp
            ' Form timers tick only through this thread's message queue, so without DoEvents no
            ' Tick would run while the test waits.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        ' The condition is checked again, so a condition that became true on the last pass still
        ' counts.
        Return condition()
    End Function

    ''' <summary>
    ''' Opens the main window as the program does and waits for the clock's first tick.
    ''' </summary>
    Friend Shared Function StartMainForm() As MainForm
        Dim form As New MainForm
        form.Show()
        ' The result is not checked, so a form whose clock never ticks is still returned and later
        ' asserts fail instead.
        WaitFor(Function() form.lblDateTimeNow.Text <> "00:00:00")
        Return form
    End Function

    ''' <summary>
    ''' Sets an alarm as a user does: picks the action and clicks "Set New Alarm". Returns the new row.
    ''' </summary>
    Friend Shared Function SetAlarm(ByVal form As MainForm, ByVal action As String) As AlarmForm
        form.DomList.Text = action
        form.btnStartRecord.PerformClick()
        ' The row with the highest index in Controls is the one the click just added.
        Return form.panelAlarms.Controls(form.panelAlarms.Controls.Count - 1)
    End Function

    <Fact>
    Public Sub Start_ShowsTheClockNoAlarmsAndPickerAtLeastTwoMinutesAhead()
        Using form = StartMainForm()
            Dim shown As String = form.lblDateTimeNow.Text
            Assert.InRange(CDate(shown), Now.AddSeconds(-2), Now)
            Assert.True(WaitFor(Function() form.lblDateTimeNow.Text <> shown), "the clock stopped")
            Assert.Equal("Nr Alarms: 0", form.lblNrAlarms.Text)
            ' MinDate must lie within the one second before two minutes from now.
            Assert.InRange(form.AlarmPiker.MinDate, Now.AddMinutes(2).AddSeconds(-1), Now.AddMinutes(2))
            Assert.True(form.AlarmPiker.Value >= form.AlarmPiker.MinDate)
        End Using
    End Sub

    <Fact>
    Public Sub ChooseAction_ShowsFilePathOnlyForPlaySong()
        Using form = StartMainForm()
            Assert.False(form.tsFile.Visible)
            form.DomList.Text = "Play Song"
            Assert.True(form.tsFile.Visible)
            form.DomList.Text = "Restart Computer"
            Assert.False(form.tsFile.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SetNewAlarm_AddsARowOnTopForEachAction()
        Dim song As String = IO.Path.GetTempFileName()
        Using form = StartMainForm()
            form.txtFilePath.Text = song
            For Each action As String In New String() {"ShutDown Computer", "Hibernate Computer", "Restart Computer",
                                                      "LogOff Computer", "Turn Off Monitor", "Play Song"}
                Dim row As AlarmForm = SetAlarm(form, action)
                Assert.Equal(0, row.Top)
                Assert.Equal(form.DateTimeNow.Value.ToString, row.lblStartTime.Text)
                Assert.Equal(form.AlarmPiker.Value.ToString, row.lblAlarmTime.Text)
                Assert.Equal(action, row.lblAction.Text)
                Assert.Equal(0, row.pbProgress.Value)
                ' Maximum is the whole number of seconds from start to alarm. For example, an
                ' alarm three minutes after the start gives 180.
                Assert.Equal(CInt((form.AlarmPiker.Value - form.DateTimeNow.Value).TotalSeconds), row.pbProgress.Maximum)
                ' The action list is reset to its first choice after every click.
                Assert.Equal("ShutDown Computer", form.DomList.Text)
            Next
            ' Index 5 is the sixth row added, which is Play Song.
            Assert.Equal(song, CType(form.panelAlarms.Controls(5), AlarmForm).SongPath)
            ' The counter label is refreshed by a timer, so the test waits for it.
            Assert.True(WaitFor(Function() form.lblNrAlarms.Text = "Nr Alarms: 6"))
        End Using
        IO.File.Delete(song)
    End Sub

    <Fact>
    Public Sub Resize_KeepsThePickerTopRight()
        Using form = StartMainForm()
            form.Width = 900
            Assert.Equal(New Drawing.Point(700, 10), form.AlarmPiker.Location)
        End Using
    End Sub

    <Fact>
    Public Sub Progress_FollowsTheTimeUpToTheMaximum()
        Using form = StartMainForm()
            Dim row As AlarmForm = SetAlarm(form, "Turn Off Monitor")
            ' Moving the start back 60 seconds makes the next Tick report about 60 elapsed
            ' seconds. 61 allows for a second passing between ticks.
            row.date1 = row.date1.AddSeconds(-60)
            Assert.True(WaitFor(Function() row.pbProgress.Value >= 60))
            Assert.InRange(row.pbProgress.Value, 60, 61)
            ' An hour back exceeds Maximum, so Math.Min clamps the bar. The row stays because
            ' date2 has not been reached.
            row.date1 = row.date1.AddHours(-1)
            Assert.True(WaitFor(Function() row.pbProgress.Value = row.pbProgress.Maximum))
            Assert.Same(form.panelAlarms, row.Parent)
        End Using
    End Sub

    <Fact>
    Public Sub PowerActions_RunShutdownWithTheirSwitchAndLeaveThePanel()
        'The stand-in in stubs/ must come first on PATH, so the machine's own command is never run
        Dim found = Environment.GetEnvironmentVariable("PATH").Split(":"c).FirstOrDefault(Function(dir) IO.File.Exists(IO.Path.Combine(dir, "shutdown")))
        ' PATH is split on ':' and a trailing '/' is trimmed before the folder name is compared.
        Assert.True(found IsNot Nothing AndAlso IO.Path.GetFileName(found.TrimEnd("/"c)) = "stubs", "stubs/ is not first on PATH")

        Dim log As String = "/tmp/alarm-clock-shutdown.log"
        ' The log is removed so that its line count starts at zero.
        IO.File.Delete(log)
        Using form = StartMainForm()
            Dim switches As New List(Of String)
            For Each action As String In New String() {"ShutDown Computer", "Hibernate Computer", "Restart Computer", "LogOff Computer"}
                Dim row As AlarmForm = SetAlarm(form, action)
                row.date2 = Now
                Assert.True(WaitFor(Function() row.Parent Is Nothing))
                ' Each action adds one line, so the test waits until there are as many lines as
                ' actions run so far.
                Assert.True(WaitFor(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length = switches.Count + 1))
                ' The first word is the switch, for example "/s" from "/s /t 0".
                switches.Add(IO.File.ReadAllLines(log).Last.Split(" "c)(0))
            Next
            Assert.Equal(New String() {"/s", "/h", "/r", "/l"}, switches)
            Assert.True(WaitFor(Function() form.lblNrAlarms.Text = "Nr Alarms: 0"))
        End Using
    End Sub

    <Fact>
    Public Sub PlaySong_SendsTheSongsSamplesToTheSoundCard()
        'A one-second 8 kHz, 16-bit mono wave of a known pattern
        Dim samples(15999) As Byte
        ' 16000 bytes are 8000 samples of 2 bytes each. For example, i = 40 gives 280 Mod 256 =
        ' 24.
        For i As Integer = 0 To samples.Length - 1
            samples(i) = CByte((i * 7) Mod 256)
        Next
        Dim song As String = IO.Path.GetTempFileName() & ".wav"
        Using writer As New IO.BinaryWriter(IO.File.Create(song))
            writer.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
            ' The RIFF size counts the 36 header bytes after this field plus the data.
            writer.Write(36 + samples.Length)
            writer.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            writer.Write(16)
            writer.Write(CShort(1))
            writer.Write(CShort(1))
            writer.Write(8000)
            ' The byte rate is 8000 samples times 2 bytes, which is 16000.
            writer.Write(16000)
            writer.Write(CShort(2))
            writer.Write(CShort(16))
            writer.Write(Text.Encoding.ASCII.GetBytes("data"))
            writer.Write(samples.Length)
            writer.Write(samples)
        End Using

        Dim card As String = "/tmp/alarm-clock-sound.raw"
        IO.File.Delete(card)
        Using form = StartMainForm()
            form.txtFilePath.Text = song
            Dim row As AlarmForm = SetAlarm(form, "Play Song")
            row.date2 = Now
            'Mono keeps the device open after playing, so only whole buffers reach the file before the program ends
            Assert.True(WaitFor(Function() IO.File.Exists(card) AndAlso New IO.FileInfo(card).Length > 0))
            Dim played As Byte() = IO.File.ReadAllBytes(card)
            ' Only the prefix that actually reached the file is compared.
            Assert.Equal(samples.Take(played.Length), played)
            Assert.Null(row.Parent)
        End Using
        IO.File.Delete(song)
    End Sub

End Class
