Imports System.Reflection
Imports Xunit

' Drives the real Form1 through its own controls and timers. Message boxes and the file dialog are
' modal: Answer closes them from a timer on the test's thread, as a person would.
Public Class Form1Tests

    ''' <summary>
    ''' Creates and shows a fresh Form1 so that its Load handler and timers run; each test disposes
    ''' of it through Using.
    ''' </summary>
    Private Shared Function Started() As alarmclock.Form1
        Dim form As New alarmclock.Form1
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Raises the timer's Tick handlers immediately by invoking the protected OnTick method through
    ''' reflection, so a test does not wait for the interval, whether or not the timer is enabled.
    ''' </summary>
    Private Shared Sub Tick(ByVal timer As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    ' Clicks, then answers the modal window that the click opens: returns a message box's text after OK;
    ' in the file dialog, opens fileName, or cancels when it is Nothing.
    Private Shared Function Answer(ByVal button As Button, Optional ByVal fileName As String = Nothing) As String
        ' Stays Nothing when the modal window is the file dialog, so Answer returns Nothing in
        ' that case.
        Dim said As String = Nothing
        ' This timer ticks on the test's thread, because PerformClick blocks inside the modal
        ' window's message loop, which keeps pumping messages.
        Dim watch As New Timer With {.Interval = 50}
        AddHandler watch.Tick,
            Sub()
                ' Until a modal form appears, the tick returns and polling continues every 50 ms.
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                ' Stopped before acting, so that later ticks cannot act on a window that is
                ' closing.
                watch.Stop()
                ' A window with a private msgbox_text field is treated as a message box, and its
                ' text is read straight from that field.
                Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If message IsNot Nothing Then
                    said = CStr(message.GetValue(dialog))
                    dialog.Close()
                    Return
                End If
                If fileName IsNot Nothing Then
                    ' Of the controls whose type is exactly ComboBox, with subclasses excluded,
                    ' the topmost one gets the full path.
                    dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First().Text = fileName
                End If
                ' Clicking Cancel or Open closes the dialog, which ends its modal loop and lets
                ' the blocked PerformClick return.
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = If(fileName Is Nothing, "Cancel", "Open")).PerformClick()
            End Sub
        ' Started before the click because PerformClick does not return until the modal window
        ' closes; Dispose afterwards also stops a timer that never found a window.
        watch.Start()
        button.PerformClick()
        watch.Dispose()
        Return said
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithTheDefaultSongAndTheVolumeAtZero()
        Using form = Started()
            Assert.Equal("Sunrise Alarm Clock", form.Text)
            Assert.NotNull(form.Icon)
            Assert.NotNull(form.BackgroundImage)
            Assert.Equal({"techno alarm.mp3"}, form.cmb_alarmMusic.Items.Cast(Of String)())
            Assert.Equal(0, form.ax_alarm.settings.volume)
        End Using
    End Sub

    <Fact>
    Public Sub CurrentTimeShowsTheTimeAndKeepsTicking()
        Using form = Started()
            ' Each pass pumps messages for up to 3 seconds until the label changes, and two
            ' changes show that the clock keeps updating rather than being set once.
            Dim shown = "00:00:00"
            For change As Integer = 1 To 2
                Dim before = shown
                Dim deadline = Now.AddSeconds(3)
                While form.lbl_currentTime.Text = before AndAlso Now < deadline
                    Application.DoEvents()
                End While
                shown = form.lbl_currentTime.Text
                Assert.NotEqual(before, shown)
            Next
            Assert.Matches("^\d\d:\d\d:\d\d$", shown)
            ' For example, a label of 10:15:03 read at 10:15:04.4 gives 1.4 seconds, which is
            ' within range.
            Assert.InRange((Now - Date.ParseExact(shown, "HH:mm:ss", Nothing)).TotalSeconds, 0, 2)
        End Using
    End Sub

    <Fact>
    Public Sub SelectMusicAddsTheChosenFileAndNothingWhenCancelled()
        ' GetTempFileName creates the file, so the dialog has an existing file to open.
        Dim song = IO.Path.GetTempFileName()
        Using form = Started()
            Answer(form.btn_folderBrowse)
            Assert.Equal(1, form.cmb_alarmMusic.Items.Count)
            ' Opening the file appends its full path after the default song.
            Answer(form.btn_folderBrowse, song)
            Assert.Equal(song, form.cmb_alarmMusic.Items(1))
        End Using
    End Sub

    <Fact>
    Public Sub StartAlarmArmsOnlyWithASongAndAWakeUpTime()
        Using form = Started()
            form.txt_alarmTime.Text = "07:05:00"
            Assert.Equal("Please select a song to wake up to", Answer(form.btn_startAlarm))
            Assert.False(form.tmr_Alarm.Enabled)

            form.cmb_alarmMusic.SelectedIndex = 0
            Assert.Null(Answer(form.btn_startAlarm))
            Assert.True(form.tmr_Alarm.Enabled)
            Assert.Equal("07:05:00", form.txt_alarmTime.Text)

            ' An empty time produces a hint and is filled with 00:00:00; pressing start again with
            ' 00:00:00 is refused with a different message.
            form.txt_alarmTime.Text = ""
            Assert.Equal("Please enter a wakeup time. This follows military time. 00:00:00", Answer(form.btn_startAlarm))
            Assert.Equal("00:00:00", form.txt_alarmTime.Text)
            Assert.False(form.tmr_Alarm.Enabled)
            Assert.Equal("Please put in a wake up time", Answer(form.btn_startAlarm))
            Assert.False(form.tmr_Alarm.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AlarmGoesOffOnlyAtTheWakeUpTimeWithTheSongSilentAndDisarms()
        Using form = Started()
            form.cmb_alarmMusic.SelectedIndex = 0
            ' Ticked first so that the label holds the current time before it is compared.
            Tick(form.tmr_alarmStart)
            ' Picks a time different from the one shown: 23:59:59, or 00:00:01 when the clock
            ' reads exactly 23:59:59.
            form.txt_alarmTime.Text = If(form.lbl_currentTime.Text = "23:59:59", "00:00:01", "23:59:59")
            Answer(form.btn_startAlarm)
            Tick(form.tmr_Alarm)
            Assert.Null(form.ax_alarm.URL)
            Assert.True(form.tmr_Alarm.Enabled)

            ' Matching the wake time to the label makes the next alarm check fire.
            form.txt_alarmTime.Text = form.lbl_currentTime.Text
            ' Set to 50 so that reading 0 afterwards shows the alarm reset the volume.
            form.ax_alarm.settings.volume = 50
            Tick(form.tmr_Alarm)
            Assert.Equal("techno alarm.mp3", form.ax_alarm.URL)
            Assert.Equal(0, form.ax_alarm.settings.volume)
            Assert.False(form.tmr_Alarm.Enabled)
            Assert.True(form.tmr_volume.Enabled)
            Assert.Equal("00:00:00", form.txt_alarmTime.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SunriseRaisesTheVolumeByTenEachSecondAndStopsAtOneHundred()
        Using form = Started()
            ' With steps of 10, ten ticks go from 0 to 100; the timer is still enabled before the
            ' tenth tick and off after it, so the volume stops at 100.
            Assert.Equal(1000, form.tmr_volume.Interval)
            form.tmr_volume.Enabled = True
            For volume = 10 To 100 Step 10
                Assert.True(form.tmr_volume.Enabled)
                Tick(form.tmr_volume)
                Assert.Equal(volume, form.ax_alarm.settings.volume)
            Next
            Assert.False(form.tmr_volume.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StopAlarmDisarmsResetsTheWakeUpTimeAndStopsTheSong()
        ' Restored in Finally so that a failing click cannot leave later tests writing into the
        ' StringWriter.
        Dim standardOutput = Console.Out
        Using form = Started(), heard As New IO.StringWriter
            form.cmb_alarmMusic.SelectedIndex = 0
            form.txt_alarmTime.Text = "07:05:00"
            Answer(form.btn_startAlarm)
            Console.SetOut(heard)
            Try
                form.btn_stopAlarm.PerformClick()
            Finally
                Console.SetOut(standardOutput)
            End Try
            Assert.False(form.tmr_Alarm.Enabled)
            Assert.Equal("00:00:00", form.txt_alarmTime.Text)
            ' The player writes this line whenever its stop is called.
            Assert.Contains("player: stopped", heard.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub CreditsShowsTheAuthorsThenHandsTheSiteToTheBrowser()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim opened = IO.Path.Combine(folder, "opened")
        ' The script writes its first argument to the file; xdg-open runs $BROWSER when it is set,
        ' and the variable is inherited by child processes.
        IO.File.WriteAllText(IO.Path.Combine(folder, "browser.sh"), "echo ""$1"" > """ & opened & """")
        Environment.SetEnvironmentVariable("BROWSER", "sh " & IO.Path.Combine(folder, "browser.sh"))
        Using form = Started()
            Assert.Equal("Programmed by NightOwl, Graphics by PixelFox", Answer(form.btn_GGBrowse))
        End Using
        ' The browser runs as a separate process, so the test polls for up to 10 seconds; the
        ' length check avoids reading a file that has been created but not yet written.
        Dim deadline = Now.AddSeconds(10)
        While Not (IO.File.Exists(opened) AndAlso New IO.FileInfo(opened).Length > 0) AndAlso Now < deadline
            Threading.Thread.Sleep(100)
        End While
        ' Trim drops the newline that echo adds.
        Assert.Equal("http://www.alarmsite.example/index.php", IO.File.ReadAllText(opened).Trim())
    End Sub
End Class
