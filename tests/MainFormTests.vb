Public Class MainFormTests

    ''' <summary>
    ''' Pumps the window's messages, so that its timers tick, until the condition holds or five
    ''' seconds have passed.
    ''' </summary>
    Friend Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim giveUp As Date = Now.AddSeconds(5)
        Do Until condition() OrElse Now > giveUp
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' Opens the main window as the program does and waits for the clock's first tick.
    ''' </summary>
    Friend Shared Function StartMainForm() As MainForm
        Dim form As New MainForm
        form.Show()
        WaitFor(Function() form.lblDateTimeNow.Text <> "00:00:00")
        Return form
    End Function

    <Fact>
    Public Sub Start_ShowsTheClockNoAlarmsAndPickerAtLeastTwoMinutesAhead()
        Using form = StartMainForm()
            Dim shown As String = form.lblDateTimeNow.Text
            Assert.InRange(CDate(shown), Now.AddSeconds(-2), Now)
            Assert.True(WaitFor(Function() form.lblDateTimeNow.Text <> shown), "the clock stopped")
            Assert.Equal("Nr Alarms: 0", form.lblNrAlarms.Text)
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
                form.DomList.Text = action
                form.btnStartRecord.PerformClick()

                Dim row As AlarmForm = form.panelAlarms.Controls(form.panelAlarms.Controls.Count - 1)
                Assert.Equal(0, row.Top)
                Assert.Equal(form.DateTimeNow.Value.ToString, row.lblStartTime.Text)
                Assert.Equal(form.AlarmPiker.Value.ToString, row.lblAlarmTime.Text)
                Assert.Equal(action, row.lblAction.Text)
                Assert.Equal(0, row.pbProgress.Value)
                Assert.Equal(CInt((form.AlarmPiker.Value - form.DateTimeNow.Value).TotalSeconds), row.pbProgress.Maximum)
                Assert.Equal("ShutDown Computer", form.DomList.Text)
            Next
            Assert.Equal(song, CType(form.panelAlarms.Controls(5), AlarmForm).SongPath)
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

End Class
