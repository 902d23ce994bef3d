''' <summary>
''' An alarm clock form in which one timer copies the system time into a label and a second timer
''' compares that label with the entered wake time. On a match, the second timer loads the chosen
''' file into the player at zero volume and starts a third timer that raises the volume in steps.
''' Buttons add song files, arm the alarm and cancel it.
''' </summary>
Public Class Form1

    Private Sub tmr_Alarm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_Alarm.Tick
        ' This is an exact string comparison with TimeString's 24-hour HH:mm:ss form, so an entry
        ' of "07:30:00" fires but "7:30" never does.
        If lbl_currentTime.Text = txt_alarmTime.Text Then
            ' The timer is disabled first so that later ticks, while the label still shows the
            ' matching second, don't reload the song.
            tmr_Alarm.Enabled = False
            ax_alarm.settings.volume = 0
            ax_alarm.URL = cmb_alarmMusic.SelectedItem.ToString
            tmr_volume.Enabled = True
            txt_alarmTime.Clear()
            txt_alarmTime.Text = "00:00:00"
        End If
    End Sub

    Private Sub btn_folderBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_folderBrowse.Click
        Dim fileSelect As New OpenFileDialog
        If fileSelect.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            cmb_alarmMusic.Items.Add(fileSelect.FileName)
        End If
    End Sub

    Private Sub btn_startAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_startAlarm.Click
        If cmb_alarmMusic.SelectedIndex = -1 Then
            MessageBox.Show("Please select a song to wake up to")
            Exit Sub
        End If
        ' The alarm is armed before validation, and both checks below disarm it. As a result,
        ' "00:00:00" acts as the unset value and midnight cannot be used as a wake time.
        tmr_Alarm.Enabled = True

        If txt_alarmTime.Text = "" Then
            tmr_Alarm.Enabled = False
            MessageBox.Show("Please enter a wakeup time. This follows military time. 00:00:00", "Error")
            txt_alarmTime.Text = "00:00:00"
            txt_alarmTime.Focus()
            Exit Sub

        ElseIf txt_alarmTime.Text = "00:00:00" Then
            tmr_Alarm.Enabled = False
            MessageBox.Show("Please put in a wake up time", "Error")
            txt_alarmTime.Focus()
        End If


    End Sub

    Private Sub tmr_alarmStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_alarmStart.Tick
        lbl_currentTime.Text = TimeString

    End Sub

    Private Sub btn_stopAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_stopAlarm.Click
        tmr_Alarm.Enabled = False
        txt_alarmTime.Text = "00:00:00"
        ax_alarm.Ctlcontrols.stop()
    End Sub

    Private Sub btn_GGBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GGBrowse.Click
        MessageBox.Show("Programmed by NightOwl, Graphics by PixelFox")
        Process.Start("http://www.alarmsite.example/index.php")
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmb_alarmMusic.Items.Add("techno alarm.mp3")
        ' The player starts silent.
        ax_alarm.settings.volume = 0
    End Sub

    Private Sub tmr_volume_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr_volume.Tick
        ' The volume rises from 0 to 100 in steps of 10, reaching full volume after ten ticks, and
        ' then this timer stops.
        ax_alarm.settings.volume = ax_alarm.settings.volume + 10
        If ax_alarm.settings.volume = 100 Then
            tmr_volume.Enabled = False
        End If
    End Sub
End Class
