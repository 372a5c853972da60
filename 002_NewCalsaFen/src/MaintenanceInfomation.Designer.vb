<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaintenanceInfomation
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaintenanceInfomation))
        Me.GroupBoxMIInfo = New System.Windows.Forms.GroupBox()
        Me.TextBoxMITotalImpactTime = New System.Windows.Forms.TextBox()
        Me.LabelMITotalImpactTime = New System.Windows.Forms.Label()
        Me.TextBoxMITotalAutoStopCount = New System.Windows.Forms.TextBox()
        Me.LabelMITotalAutoStop = New System.Windows.Forms.Label()
        Me.TextBoxMITotalTrigger = New System.Windows.Forms.TextBox()
        Me.LabelMITotalTrigger = New System.Windows.Forms.Label()
        Me.LabelTotalIInfo = New System.Windows.Forms.Label()
        Me.ButtonMITripClear = New System.Windows.Forms.Button()
        Me.GroupBoxMIMaintenance = New System.Windows.Forms.GroupBox()
        Me.LabelMIType = New System.Windows.Forms.Label()
        Me.LabelMaintenanceImpactTimeSetting = New System.Windows.Forms.Label()
        Me.LabelMCType = New System.Windows.Forms.Label()
        Me.LabelMaintenanceCountSetting = New System.Windows.Forms.Label()
        Me.TextBoxMCStopCounter = New System.Windows.Forms.TextBox()
        Me.LabelMCStopCount = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButtonMCTrigger = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMCAutoStopCount = New System.Windows.Forms.RadioButton()
        Me.TextBoxMCAlarmCounter = New System.Windows.Forms.TextBox()
        Me.LabelMCAlarmCount = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButtonMCAS = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMCAlarm = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMCOff = New System.Windows.Forms.RadioButton()
        Me.LabelMCSelect = New System.Windows.Forms.Label()
        Me.TextBoxMIStopTime = New System.Windows.Forms.TextBox()
        Me.LabelMIStopTime = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButtonMIImpactTime = New System.Windows.Forms.RadioButton()
        Me.ButtonMIWrite = New System.Windows.Forms.Button()
        Me.TextBoxMIAlarmTime = New System.Windows.Forms.TextBox()
        Me.LabelMIAlarmTime = New System.Windows.Forms.Label()
        Me.PanelMIMaintenance = New System.Windows.Forms.Panel()
        Me.RadioButtonMIAS = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMIAlarm = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMIOff = New System.Windows.Forms.RadioButton()
        Me.LabelMISelect = New System.Windows.Forms.Label()
        Me.LabelMIMaintenance = New System.Windows.Forms.Label()
        Me.LabelTripInfo = New System.Windows.Forms.Label()
        Me.GroupBoxMITripInfo = New System.Windows.Forms.GroupBox()
        Me.LabelMILastDate = New System.Windows.Forms.Label()
        Me.TextBoxMILastDate = New System.Windows.Forms.TextBox()
        Me.TextBoxMITripAutoStopCount = New System.Windows.Forms.TextBox()
        Me.LabelMITripTrigger = New System.Windows.Forms.Label()
        Me.TextBoxMITripTrigger = New System.Windows.Forms.TextBox()
        Me.LabelMITripAutoStop = New System.Windows.Forms.Label()
        Me.LabelMITripImpactTime = New System.Windows.Forms.Label()
        Me.TextBoxMITripImpactTime = New System.Windows.Forms.TextBox()
        Me.GroupBoxMIInfo.SuspendLayout()
        Me.GroupBoxMIMaintenance.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelMIMaintenance.SuspendLayout()
        Me.GroupBoxMITripInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxMIInfo
        '
        Me.GroupBoxMIInfo.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMIInfo.Controls.Add(Me.TextBoxMITotalImpactTime)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelMITotalImpactTime)
        Me.GroupBoxMIInfo.Controls.Add(Me.TextBoxMITotalAutoStopCount)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelMITotalAutoStop)
        Me.GroupBoxMIInfo.Controls.Add(Me.TextBoxMITotalTrigger)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelMITotalTrigger)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelTotalIInfo)
        Me.GroupBoxMIInfo.Location = New System.Drawing.Point(13, 12)
        Me.GroupBoxMIInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIInfo.Name = "GroupBoxMIInfo"
        Me.GroupBoxMIInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIInfo.Size = New System.Drawing.Size(380, 158)
        Me.GroupBoxMIInfo.TabIndex = 0
        Me.GroupBoxMIInfo.TabStop = False
        '
        'TextBoxMITotalImpactTime
        '
        Me.TextBoxMITotalImpactTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITotalImpactTime.Location = New System.Drawing.Point(227, 115)
        Me.TextBoxMITotalImpactTime.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITotalImpactTime.Name = "TextBoxMITotalImpactTime"
        Me.TextBoxMITotalImpactTime.ReadOnly = True
        Me.TextBoxMITotalImpactTime.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITotalImpactTime.TabIndex = 10
        '
        'LabelMITotalImpactTime
        '
        Me.LabelMITotalImpactTime.AutoSize = True
        Me.LabelMITotalImpactTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITotalImpactTime.Location = New System.Drawing.Point(20, 113)
        Me.LabelMITotalImpactTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITotalImpactTime.Name = "LabelMITotalImpactTime"
        Me.LabelMITotalImpactTime.Size = New System.Drawing.Size(126, 15)
        Me.LabelMITotalImpactTime.TabIndex = 9
        Me.LabelMITotalImpactTime.Text = "Total Impact time :"
        '
        'TextBoxMITotalAutoStopCount
        '
        Me.TextBoxMITotalAutoStopCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITotalAutoStopCount.Location = New System.Drawing.Point(227, 72)
        Me.TextBoxMITotalAutoStopCount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITotalAutoStopCount.Name = "TextBoxMITotalAutoStopCount"
        Me.TextBoxMITotalAutoStopCount.ReadOnly = True
        Me.TextBoxMITotalAutoStopCount.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITotalAutoStopCount.TabIndex = 8
        '
        'LabelMITotalAutoStop
        '
        Me.LabelMITotalAutoStop.AutoSize = True
        Me.LabelMITotalAutoStop.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITotalAutoStop.Location = New System.Drawing.Point(20, 72)
        Me.LabelMITotalAutoStop.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITotalAutoStop.Name = "LabelMITotalAutoStop"
        Me.LabelMITotalAutoStop.Size = New System.Drawing.Size(161, 15)
        Me.LabelMITotalAutoStop.TabIndex = 4
        Me.LabelMITotalAutoStop.Text = "Total Auto-Stop count :"
        '
        'TextBoxMITotalTrigger
        '
        Me.TextBoxMITotalTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITotalTrigger.Location = New System.Drawing.Point(227, 30)
        Me.TextBoxMITotalTrigger.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITotalTrigger.Name = "TextBoxMITotalTrigger"
        Me.TextBoxMITotalTrigger.ReadOnly = True
        Me.TextBoxMITotalTrigger.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITotalTrigger.TabIndex = 3
        '
        'LabelMITotalTrigger
        '
        Me.LabelMITotalTrigger.AutoSize = True
        Me.LabelMITotalTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITotalTrigger.Location = New System.Drawing.Point(20, 30)
        Me.LabelMITotalTrigger.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITotalTrigger.Name = "LabelMITotalTrigger"
        Me.LabelMITotalTrigger.Size = New System.Drawing.Size(138, 15)
        Me.LabelMITotalTrigger.TabIndex = 1
        Me.LabelMITotalTrigger.Text = "Total Trigger count :"
        '
        'LabelTotalIInfo
        '
        Me.LabelTotalIInfo.AutoSize = True
        Me.LabelTotalIInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTotalIInfo.Location = New System.Drawing.Point(120, 0)
        Me.LabelTotalIInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTotalIInfo.Name = "LabelTotalIInfo"
        Me.LabelTotalIInfo.Size = New System.Drawing.Size(133, 15)
        Me.LabelTotalIInfo.TabIndex = 0
        Me.LabelTotalIInfo.Text = "Total Information"
        '
        'ButtonMITripClear
        '
        Me.ButtonMITripClear.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMITripClear.Location = New System.Drawing.Point(77, 204)
        Me.ButtonMITripClear.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMITripClear.Name = "ButtonMITripClear"
        Me.ButtonMITripClear.Size = New System.Drawing.Size(210, 40)
        Me.ButtonMITripClear.TabIndex = 0
        Me.ButtonMITripClear.Text = "Trip Information clear"
        Me.ButtonMITripClear.UseVisualStyleBackColor = True
        '
        'GroupBoxMIMaintenance
        '
        Me.GroupBoxMIMaintenance.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIType)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMaintenanceImpactTimeSetting)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMCType)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMaintenanceCountSetting)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMCStopCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMCStopCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.Panel2)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMCAlarmCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMCAlarmCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.Panel3)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMCSelect)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMIStopTime)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIStopTime)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.Panel1)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.ButtonMIWrite)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMIAlarmTime)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIAlarmTime)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.PanelMIMaintenance)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMISelect)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIMaintenance)
        Me.GroupBoxMIMaintenance.Enabled = False
        Me.GroupBoxMIMaintenance.Location = New System.Drawing.Point(401, 13)
        Me.GroupBoxMIMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIMaintenance.Name = "GroupBoxMIMaintenance"
        Me.GroupBoxMIMaintenance.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIMaintenance.Size = New System.Drawing.Size(522, 425)
        Me.GroupBoxMIMaintenance.TabIndex = 1
        Me.GroupBoxMIMaintenance.TabStop = False
        '
        'LabelMIType
        '
        Me.LabelMIType.AutoSize = True
        Me.LabelMIType.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIType.Location = New System.Drawing.Point(70, 293)
        Me.LabelMIType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIType.Name = "LabelMIType"
        Me.LabelMIType.Size = New System.Drawing.Size(46, 15)
        Me.LabelMIType.TabIndex = 18
        Me.LabelMIType.Text = "Type :"
        '
        'LabelMaintenanceImpactTimeSetting
        '
        Me.LabelMaintenanceImpactTimeSetting.AutoSize = True
        Me.LabelMaintenanceImpactTimeSetting.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMaintenanceImpactTimeSetting.Location = New System.Drawing.Point(12, 206)
        Me.LabelMaintenanceImpactTimeSetting.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMaintenanceImpactTimeSetting.Name = "LabelMaintenanceImpactTimeSetting"
        Me.LabelMaintenanceImpactTimeSetting.Size = New System.Drawing.Size(222, 15)
        Me.LabelMaintenanceImpactTimeSetting.TabIndex = 17
        Me.LabelMaintenanceImpactTimeSetting.Text = "Maintenance impact time setting :"
        '
        'LabelMCType
        '
        Me.LabelMCType.AutoSize = True
        Me.LabelMCType.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMCType.Location = New System.Drawing.Point(70, 113)
        Me.LabelMCType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMCType.Name = "LabelMCType"
        Me.LabelMCType.Size = New System.Drawing.Size(46, 15)
        Me.LabelMCType.TabIndex = 16
        Me.LabelMCType.Text = "Type :"
        '
        'LabelMaintenanceCountSetting
        '
        Me.LabelMaintenanceCountSetting.AutoSize = True
        Me.LabelMaintenanceCountSetting.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMaintenanceCountSetting.Location = New System.Drawing.Point(12, 29)
        Me.LabelMaintenanceCountSetting.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMaintenanceCountSetting.Name = "LabelMaintenanceCountSetting"
        Me.LabelMaintenanceCountSetting.Size = New System.Drawing.Size(186, 15)
        Me.LabelMaintenanceCountSetting.TabIndex = 15
        Me.LabelMaintenanceCountSetting.Text = "Maintenance count setting :"
        '
        'TextBoxMCStopCounter
        '
        Me.TextBoxMCStopCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMCStopCounter.Location = New System.Drawing.Point(379, 155)
        Me.TextBoxMCStopCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMCStopCounter.Name = "TextBoxMCStopCounter"
        Me.TextBoxMCStopCounter.ShortcutsEnabled = False
        Me.TextBoxMCStopCounter.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxMCStopCounter.TabIndex = 11
        '
        'LabelMCStopCount
        '
        Me.LabelMCStopCount.AutoSize = True
        Me.LabelMCStopCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMCStopCount.Location = New System.Drawing.Point(265, 158)
        Me.LabelMCStopCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMCStopCount.Name = "LabelMCStopCount"
        Me.LabelMCStopCount.Size = New System.Drawing.Size(86, 15)
        Me.LabelMCStopCount.TabIndex = 14
        Me.LabelMCStopCount.Text = "Stop count :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButtonMCTrigger)
        Me.Panel2.Controls.Add(Me.RadioButtonMCAutoStopCount)
        Me.Panel2.Location = New System.Drawing.Point(150, 106)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(364, 41)
        Me.Panel2.TabIndex = 13
        '
        'RadioButtonMCTrigger
        '
        Me.RadioButtonMCTrigger.AutoSize = True
        Me.RadioButtonMCTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMCTrigger.Location = New System.Drawing.Point(8, 6)
        Me.RadioButtonMCTrigger.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMCTrigger.Name = "RadioButtonMCTrigger"
        Me.RadioButtonMCTrigger.Size = New System.Drawing.Size(111, 19)
        Me.RadioButtonMCTrigger.TabIndex = 0
        Me.RadioButtonMCTrigger.TabStop = True
        Me.RadioButtonMCTrigger.Text = "Trigger count"
        Me.RadioButtonMCTrigger.UseVisualStyleBackColor = True
        '
        'RadioButtonMCAutoStopCount
        '
        Me.RadioButtonMCAutoStopCount.AutoSize = True
        Me.RadioButtonMCAutoStopCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMCAutoStopCount.Location = New System.Drawing.Point(161, 6)
        Me.RadioButtonMCAutoStopCount.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMCAutoStopCount.Name = "RadioButtonMCAutoStopCount"
        Me.RadioButtonMCAutoStopCount.Size = New System.Drawing.Size(134, 19)
        Me.RadioButtonMCAutoStopCount.TabIndex = 1
        Me.RadioButtonMCAutoStopCount.TabStop = True
        Me.RadioButtonMCAutoStopCount.Text = "Auto-Stop count"
        Me.RadioButtonMCAutoStopCount.UseVisualStyleBackColor = True
        '
        'TextBoxMCAlarmCounter
        '
        Me.TextBoxMCAlarmCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMCAlarmCounter.Location = New System.Drawing.Point(129, 155)
        Me.TextBoxMCAlarmCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMCAlarmCounter.Name = "TextBoxMCAlarmCounter"
        Me.TextBoxMCAlarmCounter.ShortcutsEnabled = False
        Me.TextBoxMCAlarmCounter.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxMCAlarmCounter.TabIndex = 9
        '
        'LabelMCAlarmCount
        '
        Me.LabelMCAlarmCount.AutoSize = True
        Me.LabelMCAlarmCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMCAlarmCount.Location = New System.Drawing.Point(21, 158)
        Me.LabelMCAlarmCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMCAlarmCount.Name = "LabelMCAlarmCount"
        Me.LabelMCAlarmCount.Size = New System.Drawing.Size(92, 15)
        Me.LabelMCAlarmCount.TabIndex = 12
        Me.LabelMCAlarmCount.Text = "Alarm count :"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButtonMCAS)
        Me.Panel3.Controls.Add(Me.RadioButtonMCAlarm)
        Me.Panel3.Controls.Add(Me.RadioButtonMCOff)
        Me.Panel3.Location = New System.Drawing.Point(150, 63)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(364, 35)
        Me.Panel3.TabIndex = 8
        '
        'RadioButtonMCAS
        '
        Me.RadioButtonMCAS.AutoSize = True
        Me.RadioButtonMCAS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMCAS.Location = New System.Drawing.Point(213, 6)
        Me.RadioButtonMCAS.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMCAS.Name = "RadioButtonMCAS"
        Me.RadioButtonMCAS.Size = New System.Drawing.Size(108, 19)
        Me.RadioButtonMCAS.TabIndex = 2
        Me.RadioButtonMCAS.TabStop = True
        Me.RadioButtonMCAS.Text = "Alarm && Stop"
        Me.RadioButtonMCAS.UseVisualStyleBackColor = True
        '
        'RadioButtonMCAlarm
        '
        Me.RadioButtonMCAlarm.AutoSize = True
        Me.RadioButtonMCAlarm.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMCAlarm.Location = New System.Drawing.Point(113, 6)
        Me.RadioButtonMCAlarm.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMCAlarm.Name = "RadioButtonMCAlarm"
        Me.RadioButtonMCAlarm.Size = New System.Drawing.Size(60, 19)
        Me.RadioButtonMCAlarm.TabIndex = 1
        Me.RadioButtonMCAlarm.TabStop = True
        Me.RadioButtonMCAlarm.Text = "Alarm"
        Me.RadioButtonMCAlarm.UseVisualStyleBackColor = True
        '
        'RadioButtonMCOff
        '
        Me.RadioButtonMCOff.AutoSize = True
        Me.RadioButtonMCOff.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMCOff.Location = New System.Drawing.Point(8, 6)
        Me.RadioButtonMCOff.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMCOff.Name = "RadioButtonMCOff"
        Me.RadioButtonMCOff.Size = New System.Drawing.Size(52, 19)
        Me.RadioButtonMCOff.TabIndex = 0
        Me.RadioButtonMCOff.TabStop = True
        Me.RadioButtonMCOff.Text = "OFF"
        Me.RadioButtonMCOff.UseVisualStyleBackColor = True
        '
        'LabelMCSelect
        '
        Me.LabelMCSelect.AutoSize = True
        Me.LabelMCSelect.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMCSelect.Location = New System.Drawing.Point(21, 71)
        Me.LabelMCSelect.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMCSelect.Name = "LabelMCSelect"
        Me.LabelMCSelect.Size = New System.Drawing.Size(95, 15)
        Me.LabelMCSelect.TabIndex = 10
        Me.LabelMCSelect.Text = "Select Mode :"
        '
        'TextBoxMIStopTime
        '
        Me.TextBoxMIStopTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMIStopTime.Location = New System.Drawing.Point(379, 333)
        Me.TextBoxMIStopTime.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMIStopTime.Name = "TextBoxMIStopTime"
        Me.TextBoxMIStopTime.ShortcutsEnabled = False
        Me.TextBoxMIStopTime.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxMIStopTime.TabIndex = 2
        '
        'LabelMIStopTime
        '
        Me.LabelMIStopTime.AutoSize = True
        Me.LabelMIStopTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIStopTime.Location = New System.Drawing.Point(265, 335)
        Me.LabelMIStopTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIStopTime.Name = "LabelMIStopTime"
        Me.LabelMIStopTime.Size = New System.Drawing.Size(76, 15)
        Me.LabelMIStopTime.TabIndex = 7
        Me.LabelMIStopTime.Text = "Stop time :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButtonMIImpactTime)
        Me.Panel1.Location = New System.Drawing.Point(150, 284)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(364, 41)
        Me.Panel1.TabIndex = 6
        '
        'RadioButtonMIImpactTime
        '
        Me.RadioButtonMIImpactTime.AutoSize = True
        Me.RadioButtonMIImpactTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMIImpactTime.Location = New System.Drawing.Point(8, 9)
        Me.RadioButtonMIImpactTime.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMIImpactTime.Name = "RadioButtonMIImpactTime"
        Me.RadioButtonMIImpactTime.Size = New System.Drawing.Size(99, 19)
        Me.RadioButtonMIImpactTime.TabIndex = 0
        Me.RadioButtonMIImpactTime.TabStop = True
        Me.RadioButtonMIImpactTime.Text = "Impact time"
        Me.RadioButtonMIImpactTime.UseVisualStyleBackColor = True
        '
        'ButtonMIWrite
        '
        Me.ButtonMIWrite.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMIWrite.Location = New System.Drawing.Point(139, 369)
        Me.ButtonMIWrite.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMIWrite.Name = "ButtonMIWrite"
        Me.ButtonMIWrite.Size = New System.Drawing.Size(257, 40)
        Me.ButtonMIWrite.TabIndex = 5
        Me.ButtonMIWrite.Text = "Write Setting in Tool"
        Me.ButtonMIWrite.UseVisualStyleBackColor = True
        '
        'TextBoxMIAlarmTime
        '
        Me.TextBoxMIAlarmTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMIAlarmTime.Location = New System.Drawing.Point(129, 333)
        Me.TextBoxMIAlarmTime.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMIAlarmTime.Name = "TextBoxMIAlarmTime"
        Me.TextBoxMIAlarmTime.ShortcutsEnabled = False
        Me.TextBoxMIAlarmTime.Size = New System.Drawing.Size(110, 22)
        Me.TextBoxMIAlarmTime.TabIndex = 1
        '
        'LabelMIAlarmTime
        '
        Me.LabelMIAlarmTime.AutoSize = True
        Me.LabelMIAlarmTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIAlarmTime.Location = New System.Drawing.Point(21, 335)
        Me.LabelMIAlarmTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIAlarmTime.Name = "LabelMIAlarmTime"
        Me.LabelMIAlarmTime.Size = New System.Drawing.Size(82, 15)
        Me.LabelMIAlarmTime.TabIndex = 3
        Me.LabelMIAlarmTime.Text = "Alarm time :"
        '
        'PanelMIMaintenance
        '
        Me.PanelMIMaintenance.Controls.Add(Me.RadioButtonMIAS)
        Me.PanelMIMaintenance.Controls.Add(Me.RadioButtonMIAlarm)
        Me.PanelMIMaintenance.Controls.Add(Me.RadioButtonMIOff)
        Me.PanelMIMaintenance.Location = New System.Drawing.Point(150, 241)
        Me.PanelMIMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelMIMaintenance.Name = "PanelMIMaintenance"
        Me.PanelMIMaintenance.Size = New System.Drawing.Size(364, 35)
        Me.PanelMIMaintenance.TabIndex = 0
        '
        'RadioButtonMIAS
        '
        Me.RadioButtonMIAS.AutoSize = True
        Me.RadioButtonMIAS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMIAS.Location = New System.Drawing.Point(213, 6)
        Me.RadioButtonMIAS.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMIAS.Name = "RadioButtonMIAS"
        Me.RadioButtonMIAS.Size = New System.Drawing.Size(108, 19)
        Me.RadioButtonMIAS.TabIndex = 2
        Me.RadioButtonMIAS.TabStop = True
        Me.RadioButtonMIAS.Text = "Alarm && Stop"
        Me.RadioButtonMIAS.UseVisualStyleBackColor = True
        '
        'RadioButtonMIAlarm
        '
        Me.RadioButtonMIAlarm.AutoSize = True
        Me.RadioButtonMIAlarm.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMIAlarm.Location = New System.Drawing.Point(113, 6)
        Me.RadioButtonMIAlarm.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMIAlarm.Name = "RadioButtonMIAlarm"
        Me.RadioButtonMIAlarm.Size = New System.Drawing.Size(60, 19)
        Me.RadioButtonMIAlarm.TabIndex = 1
        Me.RadioButtonMIAlarm.TabStop = True
        Me.RadioButtonMIAlarm.Text = "Alarm"
        Me.RadioButtonMIAlarm.UseVisualStyleBackColor = True
        '
        'RadioButtonMIOff
        '
        Me.RadioButtonMIOff.AutoSize = True
        Me.RadioButtonMIOff.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonMIOff.Location = New System.Drawing.Point(8, 6)
        Me.RadioButtonMIOff.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonMIOff.Name = "RadioButtonMIOff"
        Me.RadioButtonMIOff.Size = New System.Drawing.Size(52, 19)
        Me.RadioButtonMIOff.TabIndex = 0
        Me.RadioButtonMIOff.TabStop = True
        Me.RadioButtonMIOff.Text = "OFF"
        Me.RadioButtonMIOff.UseVisualStyleBackColor = True
        '
        'LabelMISelect
        '
        Me.LabelMISelect.AutoSize = True
        Me.LabelMISelect.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMISelect.Location = New System.Drawing.Point(21, 249)
        Me.LabelMISelect.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMISelect.Name = "LabelMISelect"
        Me.LabelMISelect.Size = New System.Drawing.Size(95, 15)
        Me.LabelMISelect.TabIndex = 1
        Me.LabelMISelect.Text = "Select Mode :"
        '
        'LabelMIMaintenance
        '
        Me.LabelMIMaintenance.AutoSize = True
        Me.LabelMIMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIMaintenance.Location = New System.Drawing.Point(136, 0)
        Me.LabelMIMaintenance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIMaintenance.Name = "LabelMIMaintenance"
        Me.LabelMIMaintenance.Size = New System.Drawing.Size(251, 15)
        Me.LabelMIMaintenance.TabIndex = 0
        Me.LabelMIMaintenance.Text = "Maintenance alarm / stop setting"
        '
        'LabelTripInfo
        '
        Me.LabelTripInfo.AutoSize = True
        Me.LabelTripInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTripInfo.Location = New System.Drawing.Point(123, 0)
        Me.LabelTripInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTripInfo.Name = "LabelTripInfo"
        Me.LabelTripInfo.Size = New System.Drawing.Size(124, 15)
        Me.LabelTripInfo.TabIndex = 0
        Me.LabelTripInfo.Text = "Trip Information"
        '
        'GroupBoxMITripInfo
        '
        Me.GroupBoxMITripInfo.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMITripInfo.Controls.Add(Me.LabelMILastDate)
        Me.GroupBoxMITripInfo.Controls.Add(Me.TextBoxMILastDate)
        Me.GroupBoxMITripInfo.Controls.Add(Me.LabelTripInfo)
        Me.GroupBoxMITripInfo.Controls.Add(Me.ButtonMITripClear)
        Me.GroupBoxMITripInfo.Controls.Add(Me.TextBoxMITripAutoStopCount)
        Me.GroupBoxMITripInfo.Controls.Add(Me.LabelMITripTrigger)
        Me.GroupBoxMITripInfo.Controls.Add(Me.TextBoxMITripTrigger)
        Me.GroupBoxMITripInfo.Controls.Add(Me.LabelMITripAutoStop)
        Me.GroupBoxMITripInfo.Controls.Add(Me.LabelMITripImpactTime)
        Me.GroupBoxMITripInfo.Controls.Add(Me.TextBoxMITripImpactTime)
        Me.GroupBoxMITripInfo.Location = New System.Drawing.Point(13, 178)
        Me.GroupBoxMITripInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMITripInfo.Name = "GroupBoxMITripInfo"
        Me.GroupBoxMITripInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMITripInfo.Size = New System.Drawing.Size(380, 260)
        Me.GroupBoxMITripInfo.TabIndex = 11
        Me.GroupBoxMITripInfo.TabStop = False
        '
        'LabelMILastDate
        '
        Me.LabelMILastDate.AutoSize = True
        Me.LabelMILastDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMILastDate.Location = New System.Drawing.Point(20, 168)
        Me.LabelMILastDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMILastDate.Name = "LabelMILastDate"
        Me.LabelMILastDate.Size = New System.Drawing.Size(160, 15)
        Me.LabelMILastDate.TabIndex = 12
        Me.LabelMILastDate.Text = "Last maintenance date :"
        '
        'TextBoxMILastDate
        '
        Me.TextBoxMILastDate.Location = New System.Drawing.Point(227, 168)
        Me.TextBoxMILastDate.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMILastDate.Name = "TextBoxMILastDate"
        Me.TextBoxMILastDate.ReadOnly = True
        Me.TextBoxMILastDate.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMILastDate.TabIndex = 13
        '
        'TextBoxMITripAutoStopCount
        '
        Me.TextBoxMITripAutoStopCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITripAutoStopCount.Location = New System.Drawing.Point(227, 76)
        Me.TextBoxMITripAutoStopCount.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITripAutoStopCount.Name = "TextBoxMITripAutoStopCount"
        Me.TextBoxMITripAutoStopCount.ReadOnly = True
        Me.TextBoxMITripAutoStopCount.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITripAutoStopCount.TabIndex = 10
        '
        'LabelMITripTrigger
        '
        Me.LabelMITripTrigger.AutoSize = True
        Me.LabelMITripTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITripTrigger.Location = New System.Drawing.Point(20, 33)
        Me.LabelMITripTrigger.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITripTrigger.Name = "LabelMITripTrigger"
        Me.LabelMITripTrigger.Size = New System.Drawing.Size(130, 15)
        Me.LabelMITripTrigger.TabIndex = 2
        Me.LabelMITripTrigger.Text = "Trip Trigger count :"
        '
        'TextBoxMITripTrigger
        '
        Me.TextBoxMITripTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITripTrigger.Location = New System.Drawing.Point(227, 33)
        Me.TextBoxMITripTrigger.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITripTrigger.Name = "TextBoxMITripTrigger"
        Me.TextBoxMITripTrigger.ReadOnly = True
        Me.TextBoxMITripTrigger.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITripTrigger.TabIndex = 4
        '
        'LabelMITripAutoStop
        '
        Me.LabelMITripAutoStop.AutoSize = True
        Me.LabelMITripAutoStop.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITripAutoStop.Location = New System.Drawing.Point(20, 78)
        Me.LabelMITripAutoStop.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITripAutoStop.Name = "LabelMITripAutoStop"
        Me.LabelMITripAutoStop.Size = New System.Drawing.Size(153, 15)
        Me.LabelMITripAutoStop.TabIndex = 5
        Me.LabelMITripAutoStop.Text = "Trip Auto-Stop count :"
        '
        'LabelMITripImpactTime
        '
        Me.LabelMITripImpactTime.AutoSize = True
        Me.LabelMITripImpactTime.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITripImpactTime.Location = New System.Drawing.Point(20, 121)
        Me.LabelMITripImpactTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITripImpactTime.Name = "LabelMITripImpactTime"
        Me.LabelMITripImpactTime.Size = New System.Drawing.Size(118, 15)
        Me.LabelMITripImpactTime.TabIndex = 3
        Me.LabelMITripImpactTime.Text = "Trip Impact time :"
        '
        'TextBoxMITripImpactTime
        '
        Me.TextBoxMITripImpactTime.Location = New System.Drawing.Point(227, 121)
        Me.TextBoxMITripImpactTime.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITripImpactTime.Name = "TextBoxMITripImpactTime"
        Me.TextBoxMITripImpactTime.ReadOnly = True
        Me.TextBoxMITripImpactTime.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITripImpactTime.TabIndex = 6
        '
        'MaintenanceInfomation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(936, 451)
        Me.Controls.Add(Me.GroupBoxMITripInfo)
        Me.Controls.Add(Me.GroupBoxMIMaintenance)
        Me.Controls.Add(Me.GroupBoxMIInfo)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MaintenanceInfomation"
        Me.Text = "Maintenance information"
        Me.GroupBoxMIInfo.ResumeLayout(False)
        Me.GroupBoxMIInfo.PerformLayout()
        Me.GroupBoxMIMaintenance.ResumeLayout(False)
        Me.GroupBoxMIMaintenance.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelMIMaintenance.ResumeLayout(False)
        Me.PanelMIMaintenance.PerformLayout()
        Me.GroupBoxMITripInfo.ResumeLayout(False)
        Me.GroupBoxMITripInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxMIInfo As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonMITripClear As System.Windows.Forms.Button
    Friend WithEvents TextBoxMITotalAutoStopCount As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITotalAutoStop As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITotalTrigger As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITotalTrigger As System.Windows.Forms.Label
    Friend WithEvents LabelTotalIInfo As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMIMaintenance As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMISelect As System.Windows.Forms.Label
    Friend WithEvents LabelMIMaintenance As System.Windows.Forms.Label
    Friend WithEvents PanelMIMaintenance As System.Windows.Forms.Panel
    Friend WithEvents ButtonMIWrite As System.Windows.Forms.Button
    Friend WithEvents TextBoxMIAlarmTime As System.Windows.Forms.TextBox
    Friend WithEvents LabelMIAlarmTime As System.Windows.Forms.Label
    Friend WithEvents RadioButtonMIOff As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMIImpactTime As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxMIStopTime As System.Windows.Forms.TextBox
    Friend WithEvents LabelMIStopTime As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonMIAS As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMIAlarm As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxMITotalImpactTime As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITotalImpactTime As System.Windows.Forms.Label
    Friend WithEvents LabelMIType As System.Windows.Forms.Label
    Friend WithEvents LabelMaintenanceImpactTimeSetting As System.Windows.Forms.Label
    Friend WithEvents LabelMCType As System.Windows.Forms.Label
    Friend WithEvents LabelMaintenanceCountSetting As System.Windows.Forms.Label
    Friend WithEvents TextBoxMCStopCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMCStopCount As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonMCTrigger As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMCAutoStopCount As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxMCAlarmCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMCAlarmCount As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonMCAS As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMCAlarm As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMCOff As System.Windows.Forms.RadioButton
    Friend WithEvents LabelMCSelect As System.Windows.Forms.Label
    Friend WithEvents LabelTripInfo As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMITripInfo As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMILastDate As System.Windows.Forms.Label
    Friend WithEvents TextBoxMILastDate As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMITripAutoStopCount As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITripTrigger As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITripTrigger As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITripAutoStop As System.Windows.Forms.Label
    Friend WithEvents LabelMITripImpactTime As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITripImpactTime As System.Windows.Forms.TextBox
End Class
