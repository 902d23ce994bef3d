<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ax_alarm = New AxWMPLib.AxWindowsMediaPlayer
        Me.cmb_alarmMusic = New System.Windows.Forms.ComboBox
        Me.btn_folderBrowse = New System.Windows.Forms.Button
        Me.txt_alarmTime = New System.Windows.Forms.TextBox
        Me.lbl_currentTime = New System.Windows.Forms.Label
        Me.tmr_Alarm = New System.Windows.Forms.Timer(Me.components)
        Me.tmr_alarmStart = New System.Windows.Forms.Timer(Me.components)
        Me.btn_startAlarm = New System.Windows.Forms.Button
        Me.btn_stopAlarm = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_GGBrowse = New System.Windows.Forms.Button
        Me.tmr_volume = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ax_alarm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ax_alarm
        '
        Me.ax_alarm.Enabled = True
        Me.ax_alarm.Location = New System.Drawing.Point(1, 1)
        Me.ax_alarm.Name = "ax_alarm"
        Me.ax_alarm.OcxState = CType(resources.GetObject("ax_alarm.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ax_alarm.Size = New System.Drawing.Size(34, 32)
        Me.ax_alarm.TabIndex = 0
        Me.ax_alarm.Visible = False
        '
        'cmb_alarmMusic
        '
        Me.cmb_alarmMusic.FormattingEnabled = True
        Me.cmb_alarmMusic.Location = New System.Drawing.Point(12, 259)
        Me.cmb_alarmMusic.Name = "cmb_alarmMusic"
        Me.cmb_alarmMusic.Size = New System.Drawing.Size(297, 21)
        Me.cmb_alarmMusic.TabIndex = 1
        Me.cmb_alarmMusic.Text = "Select the song you wish to play for the alarm"
        '
        'btn_folderBrowse
        '
        Me.btn_folderBrowse.BackColor = System.Drawing.Color.Transparent
        Me.btn_folderBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btn_folderBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_folderBrowse.ForeColor = System.Drawing.Color.White
        Me.btn_folderBrowse.Location = New System.Drawing.Point(12, 230)
        Me.btn_folderBrowse.Name = "btn_folderBrowse"
        Me.btn_folderBrowse.Size = New System.Drawing.Size(297, 23)
        Me.btn_folderBrowse.TabIndex = 1
        Me.btn_folderBrowse.Text = "Select Music"
        Me.btn_folderBrowse.UseVisualStyleBackColor = False
        '
        'txt_alarmTime
        '
        Me.txt_alarmTime.BackColor = System.Drawing.Color.Black
        Me.txt_alarmTime.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_alarmTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_alarmTime.ForeColor = System.Drawing.Color.White
        Me.txt_alarmTime.Location = New System.Drawing.Point(219, 82)
        Me.txt_alarmTime.Multiline = True
        Me.txt_alarmTime.Name = "txt_alarmTime"
        Me.txt_alarmTime.Size = New System.Drawing.Size(73, 20)
        Me.txt_alarmTime.TabIndex = 0
        Me.txt_alarmTime.Text = "00:00:00"
        Me.txt_alarmTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_currentTime
        '
        Me.lbl_currentTime.AutoSize = True
        Me.lbl_currentTime.BackColor = System.Drawing.Color.Transparent
        Me.lbl_currentTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_currentTime.ForeColor = System.Drawing.Color.White
        Me.lbl_currentTime.Location = New System.Drawing.Point(33, 82)
        Me.lbl_currentTime.Name = "lbl_currentTime"
        Me.lbl_currentTime.Size = New System.Drawing.Size(71, 20)
        Me.lbl_currentTime.TabIndex = 5
        Me.lbl_currentTime.Text = "00:00:00"
        '
        'tmr_Alarm
        '
        Me.tmr_Alarm.Interval = 1
        '
        'tmr_alarmStart
        '
        Me.tmr_alarmStart.Enabled = True
        Me.tmr_alarmStart.Interval = 1
        '
        'btn_startAlarm
        '
        Me.btn_startAlarm.BackColor = System.Drawing.Color.Transparent
        Me.btn_startAlarm.FlatAppearance.BorderSize = 0
        Me.btn_startAlarm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btn_startAlarm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_startAlarm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_startAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_startAlarm.ForeColor = System.Drawing.Color.White
        Me.btn_startAlarm.Location = New System.Drawing.Point(27, 118)
        Me.btn_startAlarm.Name = "btn_startAlarm"
        Me.btn_startAlarm.Size = New System.Drawing.Size(265, 37)
        Me.btn_startAlarm.TabIndex = 2
        Me.btn_startAlarm.Text = "Start Alarm Clock"
        Me.btn_startAlarm.UseVisualStyleBackColor = False
        '
        'btn_stopAlarm
        '
        Me.btn_stopAlarm.BackColor = System.Drawing.Color.Transparent
        Me.btn_stopAlarm.FlatAppearance.BorderSize = 0
        Me.btn_stopAlarm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btn_stopAlarm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_stopAlarm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_stopAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_stopAlarm.ForeColor = System.Drawing.Color.White
        Me.btn_stopAlarm.Location = New System.Drawing.Point(27, 161)
        Me.btn_stopAlarm.Name = "btn_stopAlarm"
        Me.btn_stopAlarm.Size = New System.Drawing.Size(265, 37)
        Me.btn_stopAlarm.TabIndex = 3
        Me.btn_stopAlarm.Text = "Stop Alarm Clock"
        Me.btn_stopAlarm.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(33, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Current Time"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(202, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Wakeup Time"
        '
        'btn_GGBrowse
        '
        Me.btn_GGBrowse.BackColor = System.Drawing.Color.Transparent
        Me.btn_GGBrowse.FlatAppearance.BorderSize = 0
        Me.btn_GGBrowse.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btn_GGBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btn_GGBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_GGBrowse.Location = New System.Drawing.Point(190, 5)
        Me.btn_GGBrowse.Name = "btn_GGBrowse"
        Me.btn_GGBrowse.Size = New System.Drawing.Size(118, 38)
        Me.btn_GGBrowse.TabIndex = 6
        Me.btn_GGBrowse.UseVisualStyleBackColor = False
        '
        'tmr_volume
        '
        Me.tmr_volume.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.alarmclock
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(314, 292)
        Me.Controls.Add(Me.btn_GGBrowse)
        Me.Controls.Add(Me.btn_stopAlarm)
        Me.Controls.Add(Me.btn_startAlarm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_currentTime)
        Me.Controls.Add(Me.txt_alarmTime)
        Me.Controls.Add(Me.btn_folderBrowse)
        Me.Controls.Add(Me.cmb_alarmMusic)
        Me.Controls.Add(Me.ax_alarm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Sunrise Alarm Clock"
        CType(Me.ax_alarm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ax_alarm As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents cmb_alarmMusic As System.Windows.Forms.ComboBox
    Friend WithEvents btn_folderBrowse As System.Windows.Forms.Button
    Friend WithEvents txt_alarmTime As System.Windows.Forms.TextBox
    Friend WithEvents lbl_currentTime As System.Windows.Forms.Label
    Friend WithEvents tmr_Alarm As System.Windows.Forms.Timer
    Friend WithEvents tmr_alarmStart As System.Windows.Forms.Timer
    Friend WithEvents btn_startAlarm As System.Windows.Forms.Button
    Friend WithEvents btn_stopAlarm As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_GGBrowse As System.Windows.Forms.Button
    Friend WithEvents tmr_volume As System.Windows.Forms.Timer

End Class
