<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlarmForm
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lblStartTime = New System.Windows.Forms.Label
        Me.lblAlarmTime = New System.Windows.Forms.Label
        Me.lblAction = New System.Windows.Forms.Label
        Me.pbProgress = New System.Windows.Forms.ProgressBar
        Me.TimerAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblStartTime
        '
        Me.lblStartTime.Location = New System.Drawing.Point(3, 8)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(130, 17)
        Me.lblStartTime.TabIndex = 0
        '
        'lblAlarmTime
        '
        Me.lblAlarmTime.Location = New System.Drawing.Point(139, 8)
        Me.lblAlarmTime.Name = "lblAlarmTime"
        Me.lblAlarmTime.Size = New System.Drawing.Size(130, 17)
        Me.lblAlarmTime.TabIndex = 1
        '
        'lblAction
        '
        Me.lblAction.Location = New System.Drawing.Point(275, 8)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(130, 17)
        Me.lblAction.TabIndex = 2
        '
        'pbProgress
        '
        Me.pbProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbProgress.Location = New System.Drawing.Point(411, 5)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(210, 22)
        Me.pbProgress.TabIndex = 3
        '
        'TimerAlarm
        '
        Me.TimerAlarm.Enabled = True
        '
        'AlarmForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.lblStartTime)
        Me.Controls.Add(Me.lblAlarmTime)
        Me.Controls.Add(Me.lblAction)
        Me.Controls.Add(Me.pbProgress)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Name = "AlarmForm"
        Me.Size = New System.Drawing.Size(624, 32)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents lblAlarmTime As System.Windows.Forms.Label
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents TimerAlarm As System.Windows.Forms.Timer

End Class
