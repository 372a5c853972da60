<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MaintenanceInfomation
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaintenanceInfomation))
        Me.GroupBoxMIInfo = New System.Windows.Forms.GroupBox()
        Me.TextBoxMITotalProcess = New System.Windows.Forms.TextBox()
        Me.LabelMITotalProcess = New System.Windows.Forms.Label()
        Me.TextBoxMITotalTrigger = New System.Windows.Forms.TextBox()
        Me.LabelMITotalTrigger = New System.Windows.Forms.Label()
        Me.LabelMITotalInfo = New System.Windows.Forms.Label()
        Me.TextBoxMITotalClutchOK = New System.Windows.Forms.TextBox()
        Me.LabelMITotalClutch = New System.Windows.Forms.Label()
        Me.TextBoxMILastDate = New System.Windows.Forms.TextBox()
        Me.LabelMILastDate = New System.Windows.Forms.Label()
        Me.TextBoxMITripTrigger = New System.Windows.Forms.TextBox()
        Me.LabelMITripTrigger = New System.Windows.Forms.Label()
        Me.GroupBoxMIMaintenance = New System.Windows.Forms.GroupBox()
        Me.ComboBoxMIProcessMode = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMIClutchMode = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMITriggerMode = New System.Windows.Forms.ComboBox()
        Me.LabelMIProcessCount = New System.Windows.Forms.Label()
        Me.TextBoxMIProcessStopCounter = New System.Windows.Forms.TextBox()
        Me.LabelMIProcessStopCount = New System.Windows.Forms.Label()
        Me.TextBoxMIProcessAlarmCounter = New System.Windows.Forms.TextBox()
        Me.LabelMIProcessAlarmCount = New System.Windows.Forms.Label()
        Me.LabelMIProcessMode = New System.Windows.Forms.Label()
        Me.LabelMIClutchCount = New System.Windows.Forms.Label()
        Me.TextBoxMIClutchStopCounter = New System.Windows.Forms.TextBox()
        Me.LabelMIClutchStopCount = New System.Windows.Forms.Label()
        Me.TextBoxMIClutchAlarmCounter = New System.Windows.Forms.TextBox()
        Me.LabelMIClutchAlarmCount = New System.Windows.Forms.Label()
        Me.LabelMIClutchMode = New System.Windows.Forms.Label()
        Me.LabelMITriggerCount = New System.Windows.Forms.Label()
        Me.TextBoxMITriggerStopCounter = New System.Windows.Forms.TextBox()
        Me.LabelMITriggerStopCount = New System.Windows.Forms.Label()
        Me.ButtonMIWrite = New System.Windows.Forms.Button()
        Me.TextBoxMITriggerAlarmCounter = New System.Windows.Forms.TextBox()
        Me.LabelMITriggerAlarmCount = New System.Windows.Forms.Label()
        Me.LabelMITriggerMode = New System.Windows.Forms.Label()
        Me.LabelMIMaintenance = New System.Windows.Forms.Label()
        Me.LabelMITripInfo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxMITripProcess = New System.Windows.Forms.TextBox()
        Me.LabelMITripProcess = New System.Windows.Forms.Label()
        Me.ButtonMITripClear = New System.Windows.Forms.Button()
        Me.TextBoxMITripClutchOK = New System.Windows.Forms.TextBox()
        Me.LabelMITripClutch = New System.Windows.Forms.Label()
        Me.GroupBoxMIInfo.SuspendLayout()
        Me.GroupBoxMIMaintenance.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxMIInfo
        '
        Me.GroupBoxMIInfo.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMIInfo.Controls.Add(Me.TextBoxMITotalProcess)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelMITotalProcess)
        Me.GroupBoxMIInfo.Controls.Add(Me.TextBoxMITotalTrigger)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelMITotalTrigger)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelMITotalInfo)
        Me.GroupBoxMIInfo.Controls.Add(Me.TextBoxMITotalClutchOK)
        Me.GroupBoxMIInfo.Controls.Add(Me.LabelMITotalClutch)
        Me.GroupBoxMIInfo.Location = New System.Drawing.Point(13, 12)
        Me.GroupBoxMIInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIInfo.Name = "GroupBoxMIInfo"
        Me.GroupBoxMIInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIInfo.Size = New System.Drawing.Size(363, 181)
        Me.GroupBoxMIInfo.TabIndex = 0
        Me.GroupBoxMIInfo.TabStop = False
        '
        'TextBoxMITotalProcess
        '
        Me.TextBoxMITotalProcess.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITotalProcess.Location = New System.Drawing.Point(218, 134)
        Me.TextBoxMITotalProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITotalProcess.Name = "TextBoxMITotalProcess"
        Me.TextBoxMITotalProcess.ReadOnly = True
        Me.TextBoxMITotalProcess.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITotalProcess.TabIndex = 16
        '
        'LabelMITotalProcess
        '
        Me.LabelMITotalProcess.AutoSize = True
        Me.LabelMITotalProcess.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITotalProcess.Location = New System.Drawing.Point(14, 136)
        Me.LabelMITotalProcess.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITotalProcess.Name = "LabelMITotalProcess"
        Me.LabelMITotalProcess.Size = New System.Drawing.Size(146, 15)
        Me.LabelMITotalProcess.TabIndex = 15
        Me.LabelMITotalProcess.Text = "Total Process count :"
        '
        'TextBoxMITotalTrigger
        '
        Me.TextBoxMITotalTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITotalTrigger.Location = New System.Drawing.Point(218, 28)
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
        Me.LabelMITotalTrigger.Location = New System.Drawing.Point(14, 30)
        Me.LabelMITotalTrigger.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITotalTrigger.Name = "LabelMITotalTrigger"
        Me.LabelMITotalTrigger.Size = New System.Drawing.Size(138, 15)
        Me.LabelMITotalTrigger.TabIndex = 1
        Me.LabelMITotalTrigger.Text = "Total Trigger count :"
        '
        'LabelMITotalInfo
        '
        Me.LabelMITotalInfo.AutoSize = True
        Me.LabelMITotalInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITotalInfo.Location = New System.Drawing.Point(111, 0)
        Me.LabelMITotalInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITotalInfo.Name = "LabelMITotalInfo"
        Me.LabelMITotalInfo.Size = New System.Drawing.Size(133, 15)
        Me.LabelMITotalInfo.TabIndex = 0
        Me.LabelMITotalInfo.Text = "Total Information"
        '
        'TextBoxMITotalClutchOK
        '
        Me.TextBoxMITotalClutchOK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITotalClutchOK.Location = New System.Drawing.Point(218, 81)
        Me.TextBoxMITotalClutchOK.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITotalClutchOK.Name = "TextBoxMITotalClutchOK"
        Me.TextBoxMITotalClutchOK.ReadOnly = True
        Me.TextBoxMITotalClutchOK.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITotalClutchOK.TabIndex = 14
        '
        'LabelMITotalClutch
        '
        Me.LabelMITotalClutch.AutoSize = True
        Me.LabelMITotalClutch.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITotalClutch.Location = New System.Drawing.Point(14, 83)
        Me.LabelMITotalClutch.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITotalClutch.Name = "LabelMITotalClutch"
        Me.LabelMITotalClutch.Size = New System.Drawing.Size(136, 15)
        Me.LabelMITotalClutch.TabIndex = 12
        Me.LabelMITotalClutch.Text = "Total Clutch count :"
        '
        'TextBoxMILastDate
        '
        Me.TextBoxMILastDate.Location = New System.Drawing.Point(218, 187)
        Me.TextBoxMILastDate.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMILastDate.Name = "TextBoxMILastDate"
        Me.TextBoxMILastDate.ReadOnly = True
        Me.TextBoxMILastDate.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMILastDate.TabIndex = 6
        '
        'LabelMILastDate
        '
        Me.LabelMILastDate.AutoSize = True
        Me.LabelMILastDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMILastDate.Location = New System.Drawing.Point(14, 189)
        Me.LabelMILastDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMILastDate.Name = "LabelMILastDate"
        Me.LabelMILastDate.Size = New System.Drawing.Size(160, 15)
        Me.LabelMILastDate.TabIndex = 3
        Me.LabelMILastDate.Text = "Last maintenance date :"
        '
        'TextBoxMITripTrigger
        '
        Me.TextBoxMITripTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITripTrigger.Location = New System.Drawing.Point(218, 28)
        Me.TextBoxMITripTrigger.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITripTrigger.Name = "TextBoxMITripTrigger"
        Me.TextBoxMITripTrigger.ReadOnly = True
        Me.TextBoxMITripTrigger.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITripTrigger.TabIndex = 4
        '
        'LabelMITripTrigger
        '
        Me.LabelMITripTrigger.AutoSize = True
        Me.LabelMITripTrigger.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITripTrigger.Location = New System.Drawing.Point(14, 30)
        Me.LabelMITripTrigger.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITripTrigger.Name = "LabelMITripTrigger"
        Me.LabelMITripTrigger.Size = New System.Drawing.Size(130, 15)
        Me.LabelMITripTrigger.TabIndex = 2
        Me.LabelMITripTrigger.Text = "Trip Trigger count :"
        '
        'GroupBoxMIMaintenance
        '
        Me.GroupBoxMIMaintenance.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMIMaintenance.Controls.Add(Me.ComboBoxMIProcessMode)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.ComboBoxMIClutchMode)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.ComboBoxMITriggerMode)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIProcessCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMIProcessStopCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIProcessStopCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMIProcessAlarmCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIProcessAlarmCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIProcessMode)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIClutchCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMIClutchStopCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIClutchStopCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMIClutchAlarmCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIClutchAlarmCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIClutchMode)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMITriggerCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMITriggerStopCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMITriggerStopCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.ButtonMIWrite)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.TextBoxMITriggerAlarmCounter)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMITriggerAlarmCount)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMITriggerMode)
        Me.GroupBoxMIMaintenance.Controls.Add(Me.LabelMIMaintenance)
        Me.GroupBoxMIMaintenance.Enabled = False
        Me.GroupBoxMIMaintenance.Location = New System.Drawing.Point(384, 12)
        Me.GroupBoxMIMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIMaintenance.Name = "GroupBoxMIMaintenance"
        Me.GroupBoxMIMaintenance.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxMIMaintenance.Size = New System.Drawing.Size(372, 500)
        Me.GroupBoxMIMaintenance.TabIndex = 1
        Me.GroupBoxMIMaintenance.TabStop = False
        '
        'ComboBoxMIProcessMode
        '
        Me.ComboBoxMIProcessMode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.ComboBoxMIProcessMode.FormattingEnabled = True
        Me.ComboBoxMIProcessMode.Location = New System.Drawing.Point(157, 332)
        Me.ComboBoxMIProcessMode.Name = "ComboBoxMIProcessMode"
        Me.ComboBoxMIProcessMode.Size = New System.Drawing.Size(195, 23)
        Me.ComboBoxMIProcessMode.TabIndex = 162
        '
        'ComboBoxMIClutchMode
        '
        Me.ComboBoxMIClutchMode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.ComboBoxMIClutchMode.FormattingEnabled = True
        Me.ComboBoxMIClutchMode.Location = New System.Drawing.Point(157, 196)
        Me.ComboBoxMIClutchMode.Name = "ComboBoxMIClutchMode"
        Me.ComboBoxMIClutchMode.Size = New System.Drawing.Size(195, 23)
        Me.ComboBoxMIClutchMode.TabIndex = 161
        '
        'ComboBoxMITriggerMode
        '
        Me.ComboBoxMITriggerMode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.ComboBoxMITriggerMode.FormattingEnabled = True
        Me.ComboBoxMITriggerMode.Location = New System.Drawing.Point(157, 60)
        Me.ComboBoxMITriggerMode.Name = "ComboBoxMITriggerMode"
        Me.ComboBoxMITriggerMode.Size = New System.Drawing.Size(195, 23)
        Me.ComboBoxMITriggerMode.TabIndex = 160
        '
        'LabelMIProcessCount
        '
        Me.LabelMIProcessCount.AutoSize = True
        Me.LabelMIProcessCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIProcessCount.Location = New System.Drawing.Point(20, 302)
        Me.LabelMIProcessCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIProcessCount.Name = "LabelMIProcessCount"
        Me.LabelMIProcessCount.Size = New System.Drawing.Size(149, 15)
        Me.LabelMIProcessCount.TabIndex = 22
        Me.LabelMIProcessCount.Text = "Process count setting"
        '
        'TextBoxMIProcessStopCounter
        '
        Me.TextBoxMIProcessStopCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMIProcessStopCounter.Location = New System.Drawing.Point(157, 396)
        Me.TextBoxMIProcessStopCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMIProcessStopCounter.Name = "TextBoxMIProcessStopCounter"
        Me.TextBoxMIProcessStopCounter.ShortcutsEnabled = False
        Me.TextBoxMIProcessStopCounter.Size = New System.Drawing.Size(195, 22)
        Me.TextBoxMIProcessStopCounter.TabIndex = 19
        '
        'LabelMIProcessStopCount
        '
        Me.LabelMIProcessStopCount.AutoSize = True
        Me.LabelMIProcessStopCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIProcessStopCount.Location = New System.Drawing.Point(56, 397)
        Me.LabelMIProcessStopCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIProcessStopCount.Name = "LabelMIProcessStopCount"
        Me.LabelMIProcessStopCount.Size = New System.Drawing.Size(88, 15)
        Me.LabelMIProcessStopCount.TabIndex = 21
        Me.LabelMIProcessStopCount.Text = "Stop Count :"
        '
        'TextBoxMIProcessAlarmCounter
        '
        Me.TextBoxMIProcessAlarmCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMIProcessAlarmCounter.Location = New System.Drawing.Point(157, 364)
        Me.TextBoxMIProcessAlarmCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMIProcessAlarmCounter.Name = "TextBoxMIProcessAlarmCounter"
        Me.TextBoxMIProcessAlarmCounter.ShortcutsEnabled = False
        Me.TextBoxMIProcessAlarmCounter.Size = New System.Drawing.Size(195, 22)
        Me.TextBoxMIProcessAlarmCounter.TabIndex = 17
        '
        'LabelMIProcessAlarmCount
        '
        Me.LabelMIProcessAlarmCount.AutoSize = True
        Me.LabelMIProcessAlarmCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIProcessAlarmCount.Location = New System.Drawing.Point(50, 366)
        Me.LabelMIProcessAlarmCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIProcessAlarmCount.Name = "LabelMIProcessAlarmCount"
        Me.LabelMIProcessAlarmCount.Size = New System.Drawing.Size(94, 15)
        Me.LabelMIProcessAlarmCount.TabIndex = 20
        Me.LabelMIProcessAlarmCount.Text = "Alarm Count :"
        Me.LabelMIProcessAlarmCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMIProcessMode
        '
        Me.LabelMIProcessMode.AutoSize = True
        Me.LabelMIProcessMode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIProcessMode.Location = New System.Drawing.Point(95, 334)
        Me.LabelMIProcessMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIProcessMode.Name = "LabelMIProcessMode"
        Me.LabelMIProcessMode.Size = New System.Drawing.Size(49, 15)
        Me.LabelMIProcessMode.TabIndex = 18
        Me.LabelMIProcessMode.Text = "Mode :"
        '
        'LabelMIClutchCount
        '
        Me.LabelMIClutchCount.AutoSize = True
        Me.LabelMIClutchCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIClutchCount.Location = New System.Drawing.Point(20, 166)
        Me.LabelMIClutchCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIClutchCount.Name = "LabelMIClutchCount"
        Me.LabelMIClutchCount.Size = New System.Drawing.Size(139, 15)
        Me.LabelMIClutchCount.TabIndex = 15
        Me.LabelMIClutchCount.Text = "Clutch count setting"
        '
        'TextBoxMIClutchStopCounter
        '
        Me.TextBoxMIClutchStopCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMIClutchStopCounter.Location = New System.Drawing.Point(157, 260)
        Me.TextBoxMIClutchStopCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMIClutchStopCounter.Name = "TextBoxMIClutchStopCounter"
        Me.TextBoxMIClutchStopCounter.ShortcutsEnabled = False
        Me.TextBoxMIClutchStopCounter.Size = New System.Drawing.Size(195, 22)
        Me.TextBoxMIClutchStopCounter.TabIndex = 12
        '
        'LabelMIClutchStopCount
        '
        Me.LabelMIClutchStopCount.AutoSize = True
        Me.LabelMIClutchStopCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIClutchStopCount.Location = New System.Drawing.Point(56, 262)
        Me.LabelMIClutchStopCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIClutchStopCount.Name = "LabelMIClutchStopCount"
        Me.LabelMIClutchStopCount.Size = New System.Drawing.Size(88, 15)
        Me.LabelMIClutchStopCount.TabIndex = 14
        Me.LabelMIClutchStopCount.Text = "Stop Count :"
        '
        'TextBoxMIClutchAlarmCounter
        '
        Me.TextBoxMIClutchAlarmCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMIClutchAlarmCounter.Location = New System.Drawing.Point(157, 228)
        Me.TextBoxMIClutchAlarmCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMIClutchAlarmCounter.Name = "TextBoxMIClutchAlarmCounter"
        Me.TextBoxMIClutchAlarmCounter.ShortcutsEnabled = False
        Me.TextBoxMIClutchAlarmCounter.Size = New System.Drawing.Size(195, 22)
        Me.TextBoxMIClutchAlarmCounter.TabIndex = 10
        '
        'LabelMIClutchAlarmCount
        '
        Me.LabelMIClutchAlarmCount.AutoSize = True
        Me.LabelMIClutchAlarmCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIClutchAlarmCount.Location = New System.Drawing.Point(50, 230)
        Me.LabelMIClutchAlarmCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIClutchAlarmCount.Name = "LabelMIClutchAlarmCount"
        Me.LabelMIClutchAlarmCount.Size = New System.Drawing.Size(94, 15)
        Me.LabelMIClutchAlarmCount.TabIndex = 13
        Me.LabelMIClutchAlarmCount.Text = "Alarm Count :"
        Me.LabelMIClutchAlarmCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMIClutchMode
        '
        Me.LabelMIClutchMode.AutoSize = True
        Me.LabelMIClutchMode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIClutchMode.Location = New System.Drawing.Point(95, 198)
        Me.LabelMIClutchMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIClutchMode.Name = "LabelMIClutchMode"
        Me.LabelMIClutchMode.Size = New System.Drawing.Size(49, 15)
        Me.LabelMIClutchMode.TabIndex = 11
        Me.LabelMIClutchMode.Text = "Mode :"
        '
        'LabelMITriggerCount
        '
        Me.LabelMITriggerCount.AutoSize = True
        Me.LabelMITriggerCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITriggerCount.Location = New System.Drawing.Point(20, 30)
        Me.LabelMITriggerCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITriggerCount.Name = "LabelMITriggerCount"
        Me.LabelMITriggerCount.Size = New System.Drawing.Size(141, 15)
        Me.LabelMITriggerCount.TabIndex = 8
        Me.LabelMITriggerCount.Text = "Trigger count setting"
        '
        'TextBoxMITriggerStopCounter
        '
        Me.TextBoxMITriggerStopCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITriggerStopCounter.Location = New System.Drawing.Point(157, 124)
        Me.TextBoxMITriggerStopCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITriggerStopCounter.Name = "TextBoxMITriggerStopCounter"
        Me.TextBoxMITriggerStopCounter.ShortcutsEnabled = False
        Me.TextBoxMITriggerStopCounter.Size = New System.Drawing.Size(195, 22)
        Me.TextBoxMITriggerStopCounter.TabIndex = 2
        '
        'LabelMITriggerStopCount
        '
        Me.LabelMITriggerStopCount.AutoSize = True
        Me.LabelMITriggerStopCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITriggerStopCount.Location = New System.Drawing.Point(56, 126)
        Me.LabelMITriggerStopCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITriggerStopCount.Name = "LabelMITriggerStopCount"
        Me.LabelMITriggerStopCount.Size = New System.Drawing.Size(88, 15)
        Me.LabelMITriggerStopCount.TabIndex = 7
        Me.LabelMITriggerStopCount.Text = "Stop Count :"
        '
        'ButtonMIWrite
        '
        Me.ButtonMIWrite.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMIWrite.Location = New System.Drawing.Point(59, 438)
        Me.ButtonMIWrite.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMIWrite.Name = "ButtonMIWrite"
        Me.ButtonMIWrite.Size = New System.Drawing.Size(257, 41)
        Me.ButtonMIWrite.TabIndex = 5
        Me.ButtonMIWrite.Text = "Write alarm setting in Tool"
        Me.ButtonMIWrite.UseVisualStyleBackColor = True
        '
        'TextBoxMITriggerAlarmCounter
        '
        Me.TextBoxMITriggerAlarmCounter.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITriggerAlarmCounter.Location = New System.Drawing.Point(157, 92)
        Me.TextBoxMITriggerAlarmCounter.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITriggerAlarmCounter.Name = "TextBoxMITriggerAlarmCounter"
        Me.TextBoxMITriggerAlarmCounter.ShortcutsEnabled = False
        Me.TextBoxMITriggerAlarmCounter.Size = New System.Drawing.Size(195, 22)
        Me.TextBoxMITriggerAlarmCounter.TabIndex = 1
        '
        'LabelMITriggerAlarmCount
        '
        Me.LabelMITriggerAlarmCount.AutoSize = True
        Me.LabelMITriggerAlarmCount.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITriggerAlarmCount.Location = New System.Drawing.Point(50, 94)
        Me.LabelMITriggerAlarmCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITriggerAlarmCount.Name = "LabelMITriggerAlarmCount"
        Me.LabelMITriggerAlarmCount.Size = New System.Drawing.Size(94, 15)
        Me.LabelMITriggerAlarmCount.TabIndex = 3
        Me.LabelMITriggerAlarmCount.Text = "Alarm Count :"
        Me.LabelMITriggerAlarmCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelMITriggerMode
        '
        Me.LabelMITriggerMode.AutoSize = True
        Me.LabelMITriggerMode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITriggerMode.Location = New System.Drawing.Point(95, 62)
        Me.LabelMITriggerMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITriggerMode.Name = "LabelMITriggerMode"
        Me.LabelMITriggerMode.Size = New System.Drawing.Size(49, 15)
        Me.LabelMITriggerMode.TabIndex = 1
        Me.LabelMITriggerMode.Text = "Mode :"
        '
        'LabelMIMaintenance
        '
        Me.LabelMIMaintenance.AutoSize = True
        Me.LabelMIMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMIMaintenance.Location = New System.Drawing.Point(56, 0)
        Me.LabelMIMaintenance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMIMaintenance.Name = "LabelMIMaintenance"
        Me.LabelMIMaintenance.Size = New System.Drawing.Size(251, 15)
        Me.LabelMIMaintenance.TabIndex = 0
        Me.LabelMIMaintenance.Text = "Maintenance alarm / stop setting"
        Me.LabelMIMaintenance.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelMITripInfo
        '
        Me.LabelMITripInfo.AutoSize = True
        Me.LabelMITripInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITripInfo.Location = New System.Drawing.Point(121, 0)
        Me.LabelMITripInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITripInfo.Name = "LabelMITripInfo"
        Me.LabelMITripInfo.Size = New System.Drawing.Size(124, 15)
        Me.LabelMITripInfo.TabIndex = 0
        Me.LabelMITripInfo.Text = "Trip Information"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.TextBoxMITripProcess)
        Me.GroupBox1.Controls.Add(Me.LabelMITripProcess)
        Me.GroupBox1.Controls.Add(Me.TextBoxMILastDate)
        Me.GroupBox1.Controls.Add(Me.ButtonMITripClear)
        Me.GroupBox1.Controls.Add(Me.LabelMILastDate)
        Me.GroupBox1.Controls.Add(Me.TextBoxMITripClutchOK)
        Me.GroupBox1.Controls.Add(Me.TextBoxMITripTrigger)
        Me.GroupBox1.Controls.Add(Me.LabelMITripClutch)
        Me.GroupBox1.Controls.Add(Me.LabelMITripTrigger)
        Me.GroupBox1.Controls.Add(Me.LabelMITripInfo)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 209)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(363, 303)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'TextBoxMITripProcess
        '
        Me.TextBoxMITripProcess.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITripProcess.Location = New System.Drawing.Point(218, 136)
        Me.TextBoxMITripProcess.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITripProcess.Name = "TextBoxMITripProcess"
        Me.TextBoxMITripProcess.ReadOnly = True
        Me.TextBoxMITripProcess.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITripProcess.TabIndex = 17
        '
        'LabelMITripProcess
        '
        Me.LabelMITripProcess.AutoSize = True
        Me.LabelMITripProcess.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITripProcess.Location = New System.Drawing.Point(14, 136)
        Me.LabelMITripProcess.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITripProcess.Name = "LabelMITripProcess"
        Me.LabelMITripProcess.Size = New System.Drawing.Size(138, 15)
        Me.LabelMITripProcess.TabIndex = 16
        Me.LabelMITripProcess.Text = "Trip Process count :"
        '
        'ButtonMITripClear
        '
        Me.ButtonMITripClear.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonMITripClear.Location = New System.Drawing.Point(56, 241)
        Me.ButtonMITripClear.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonMITripClear.Name = "ButtonMITripClear"
        Me.ButtonMITripClear.Size = New System.Drawing.Size(257, 41)
        Me.ButtonMITripClear.TabIndex = 11
        Me.ButtonMITripClear.Text = "Trip Information clear"
        Me.ButtonMITripClear.UseVisualStyleBackColor = True
        '
        'TextBoxMITripClutchOK
        '
        Me.TextBoxMITripClutchOK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxMITripClutchOK.Location = New System.Drawing.Point(218, 81)
        Me.TextBoxMITripClutchOK.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxMITripClutchOK.Name = "TextBoxMITripClutchOK"
        Me.TextBoxMITripClutchOK.ReadOnly = True
        Me.TextBoxMITripClutchOK.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxMITripClutchOK.TabIndex = 15
        '
        'LabelMITripClutch
        '
        Me.LabelMITripClutch.AutoSize = True
        Me.LabelMITripClutch.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMITripClutch.Location = New System.Drawing.Point(14, 83)
        Me.LabelMITripClutch.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelMITripClutch.Name = "LabelMITripClutch"
        Me.LabelMITripClutch.Size = New System.Drawing.Size(128, 15)
        Me.LabelMITripClutch.TabIndex = 13
        Me.LabelMITripClutch.Text = "Trip Clutch count :"
        '
        'MaintenanceInfomation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(771, 526)
        Me.Controls.Add(Me.GroupBox1)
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
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxMIInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMILastDate As System.Windows.Forms.TextBox
    Friend WithEvents LabelMILastDate As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITripTrigger As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMITotalTrigger As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITripTrigger As System.Windows.Forms.Label
    Friend WithEvents LabelMITotalTrigger As System.Windows.Forms.Label
    Friend WithEvents LabelMITotalInfo As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMIMaintenance As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMITriggerMode As System.Windows.Forms.Label
    Friend WithEvents LabelMIMaintenance As System.Windows.Forms.Label
    Friend WithEvents ButtonMIWrite As System.Windows.Forms.Button
    Friend WithEvents TextBoxMITriggerAlarmCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITriggerAlarmCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITriggerStopCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITriggerStopCount As System.Windows.Forms.Label
    Friend WithEvents LabelMITripInfo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonMITripClear As System.Windows.Forms.Button
    Friend WithEvents TextBoxMITripClutchOK As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITripClutch As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITotalClutchOK As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITotalClutch As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITotalProcess As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITotalProcess As System.Windows.Forms.Label
    Friend WithEvents LabelMIProcessCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMIProcessStopCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMIProcessStopCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMIProcessAlarmCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMIProcessAlarmCount As System.Windows.Forms.Label
    Friend WithEvents LabelMIProcessMode As System.Windows.Forms.Label
    Friend WithEvents LabelMIClutchCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMIClutchStopCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMIClutchStopCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMIClutchAlarmCounter As System.Windows.Forms.TextBox
    Friend WithEvents LabelMIClutchAlarmCount As System.Windows.Forms.Label
    Friend WithEvents LabelMIClutchMode As System.Windows.Forms.Label
    Friend WithEvents LabelMITriggerCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxMITripProcess As System.Windows.Forms.TextBox
    Friend WithEvents LabelMITripProcess As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMIProcessMode As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxMIClutchMode As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxMITriggerMode As System.Windows.Forms.ComboBox
End Class
