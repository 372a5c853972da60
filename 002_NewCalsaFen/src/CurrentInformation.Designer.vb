<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurrentInformation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CurrentInformation))
        Me.GroupBoxCITotalInfo = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelCITotalLv3_2 = New System.Windows.Forms.Label()
        Me.LabelCITotalLv3_1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LabelCITotalLv2_2 = New System.Windows.Forms.Label()
        Me.LabelCITotalLv2_1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelCITotalLv1_2 = New System.Windows.Forms.Label()
        Me.LabelCITotalLv1_1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelCITotalLv0 = New System.Windows.Forms.Label()
        Me.LabelTotalLv3Unit = New System.Windows.Forms.Label()
        Me.LabelTotalLv2Unit = New System.Windows.Forms.Label()
        Me.TextBoxCITotalDistLv4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCITotalDistLv3 = New System.Windows.Forms.TextBox()
        Me.LabelTotalLv1Unit = New System.Windows.Forms.Label()
        Me.LabelTotalLv0Unit = New System.Windows.Forms.Label()
        Me.LabelTotalUsageUnit = New System.Windows.Forms.Label()
        Me.TextBoxCITotalDistLv2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCITotalDistLv1 = New System.Windows.Forms.TextBox()
        Me.LabelCITotalCurrentDist = New System.Windows.Forms.Label()
        Me.TextBoxCITotalCurrentUsage = New System.Windows.Forms.TextBox()
        Me.LabelCITotalCurrentUsage = New System.Windows.Forms.Label()
        Me.LabelTotalIInfo = New System.Windows.Forms.Label()
        Me.GroupBoxCITripInfo = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelCITripLv3_2 = New System.Windows.Forms.Label()
        Me.LabelCITripLv3_1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelCITripLv2_2 = New System.Windows.Forms.Label()
        Me.LabelCITripLv2_1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelCITripLv1_2 = New System.Windows.Forms.Label()
        Me.LabelCITripLv1_1 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelCITripLv0 = New System.Windows.Forms.Label()
        Me.LabelTripLv3Unit = New System.Windows.Forms.Label()
        Me.LabelTripLv2Unit = New System.Windows.Forms.Label()
        Me.TextBoxCITripDistLv4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCITripDistLv3 = New System.Windows.Forms.TextBox()
        Me.LabelTripLv1Unit = New System.Windows.Forms.Label()
        Me.LabelTripLv0Unit = New System.Windows.Forms.Label()
        Me.LabelTripUsageUnit = New System.Windows.Forms.Label()
        Me.TextBoxCITripDistLv2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCITripDistLv1 = New System.Windows.Forms.TextBox()
        Me.LabelCITripCurrentDist = New System.Windows.Forms.Label()
        Me.TextBoxCITripCurrentUsage = New System.Windows.Forms.TextBox()
        Me.LabelCITripCurrentUsage = New System.Windows.Forms.Label()
        Me.LabelTripIInfo = New System.Windows.Forms.Label()
        Me.GroupBoxCITotalInfo.SuspendLayout()
        Me.GroupBoxCITripInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxCITotalInfo
        '
        Me.GroupBoxCITotalInfo.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxCITotalInfo.Controls.Add(Me.Label14)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalLv3_2)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalLv3_1)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.Label11)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalLv2_2)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalLv2_1)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.Label8)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalLv1_2)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalLv1_1)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.Label5)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalLv0)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelTotalLv3Unit)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelTotalLv2Unit)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.TextBoxCITotalDistLv4)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.TextBoxCITotalDistLv3)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelTotalLv1Unit)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelTotalLv0Unit)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelTotalUsageUnit)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.TextBoxCITotalDistLv2)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.TextBoxCITotalDistLv1)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalCurrentDist)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.TextBoxCITotalCurrentUsage)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelCITotalCurrentUsage)
        Me.GroupBoxCITotalInfo.Controls.Add(Me.LabelTotalIInfo)
        Me.GroupBoxCITotalInfo.Location = New System.Drawing.Point(23, 23)
        Me.GroupBoxCITotalInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxCITotalInfo.Name = "GroupBoxCITotalInfo"
        Me.GroupBoxCITotalInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxCITotalInfo.Size = New System.Drawing.Size(353, 303)
        Me.GroupBoxCITotalInfo.TabIndex = 2
        Me.GroupBoxCITotalInfo.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(65, 259)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 15)
        Me.Label14.TabIndex = 174
        Me.Label14.Text = "～"
        '
        'LabelCITotalLv3_2
        '
        Me.LabelCITotalLv3_2.AutoSize = True
        Me.LabelCITotalLv3_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITotalLv3_2.Location = New System.Drawing.Point(27, 259)
        Me.LabelCITotalLv3_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalLv3_2.Name = "LabelCITotalLv3_2"
        Me.LabelCITotalLv3_2.Size = New System.Drawing.Size(30, 15)
        Me.LabelCITotalLv3_2.TabIndex = 173
        Me.LabelCITotalLv3_2.Text = "Lv3"
        '
        'LabelCITotalLv3_1
        '
        Me.LabelCITotalLv3_1.AutoSize = True
        Me.LabelCITotalLv3_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITotalLv3_1.Location = New System.Drawing.Point(97, 211)
        Me.LabelCITotalLv3_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalLv3_1.Name = "LabelCITotalLv3_1"
        Me.LabelCITotalLv3_1.Size = New System.Drawing.Size(32, 15)
        Me.LabelCITotalLv3_1.TabIndex = 172
        Me.LabelCITotalLv3_1.Text = "LV3"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(65, 211)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 15)
        Me.Label11.TabIndex = 171
        Me.Label11.Text = "～"
        '
        'LabelCITotalLv2_2
        '
        Me.LabelCITotalLv2_2.AutoSize = True
        Me.LabelCITotalLv2_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITotalLv2_2.Location = New System.Drawing.Point(27, 211)
        Me.LabelCITotalLv2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalLv2_2.Name = "LabelCITotalLv2_2"
        Me.LabelCITotalLv2_2.Size = New System.Drawing.Size(30, 15)
        Me.LabelCITotalLv2_2.TabIndex = 170
        Me.LabelCITotalLv2_2.Text = "Lv2"
        '
        'LabelCITotalLv2_1
        '
        Me.LabelCITotalLv2_1.AutoSize = True
        Me.LabelCITotalLv2_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITotalLv2_1.Location = New System.Drawing.Point(97, 166)
        Me.LabelCITotalLv2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalLv2_1.Name = "LabelCITotalLv2_1"
        Me.LabelCITotalLv2_1.Size = New System.Drawing.Size(32, 15)
        Me.LabelCITotalLv2_1.TabIndex = 169
        Me.LabelCITotalLv2_1.Text = "LV2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(65, 166)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 15)
        Me.Label8.TabIndex = 168
        Me.Label8.Text = "～"
        '
        'LabelCITotalLv1_2
        '
        Me.LabelCITotalLv1_2.AutoSize = True
        Me.LabelCITotalLv1_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITotalLv1_2.Location = New System.Drawing.Point(27, 166)
        Me.LabelCITotalLv1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalLv1_2.Name = "LabelCITotalLv1_2"
        Me.LabelCITotalLv1_2.Size = New System.Drawing.Size(30, 15)
        Me.LabelCITotalLv1_2.TabIndex = 167
        Me.LabelCITotalLv1_2.Text = "Lv1"
        '
        'LabelCITotalLv1_1
        '
        Me.LabelCITotalLv1_1.AutoSize = True
        Me.LabelCITotalLv1_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITotalLv1_1.Location = New System.Drawing.Point(97, 120)
        Me.LabelCITotalLv1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalLv1_1.Name = "LabelCITotalLv1_1"
        Me.LabelCITotalLv1_1.Size = New System.Drawing.Size(32, 15)
        Me.LabelCITotalLv1_1.TabIndex = 166
        Me.LabelCITotalLv1_1.Text = "LV1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(65, 120)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 15)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "～"
        '
        'LabelCITotalLv0
        '
        Me.LabelCITotalLv0.AutoSize = True
        Me.LabelCITotalLv0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITotalLv0.Location = New System.Drawing.Point(27, 120)
        Me.LabelCITotalLv0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalLv0.Name = "LabelCITotalLv0"
        Me.LabelCITotalLv0.Size = New System.Drawing.Size(24, 15)
        Me.LabelCITotalLv0.TabIndex = 164
        Me.LabelCITotalLv0.Text = "0A"
        '
        'LabelTotalLv3Unit
        '
        Me.LabelTotalLv3Unit.AutoSize = True
        Me.LabelTotalLv3Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTotalLv3Unit.Location = New System.Drawing.Point(290, 263)
        Me.LabelTotalLv3Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTotalLv3Unit.Name = "LabelTotalLv3Unit"
        Me.LabelTotalLv3Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTotalLv3Unit.TabIndex = 163
        Me.LabelTotalLv3Unit.Text = "[sec]"
        '
        'LabelTotalLv2Unit
        '
        Me.LabelTotalLv2Unit.AutoSize = True
        Me.LabelTotalLv2Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTotalLv2Unit.Location = New System.Drawing.Point(290, 215)
        Me.LabelTotalLv2Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTotalLv2Unit.Name = "LabelTotalLv2Unit"
        Me.LabelTotalLv2Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTotalLv2Unit.TabIndex = 162
        Me.LabelTotalLv2Unit.Text = "[sec]"
        '
        'TextBoxCITotalDistLv4
        '
        Me.TextBoxCITotalDistLv4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITotalDistLv4.Location = New System.Drawing.Point(144, 256)
        Me.TextBoxCITotalDistLv4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITotalDistLv4.Name = "TextBoxCITotalDistLv4"
        Me.TextBoxCITotalDistLv4.ReadOnly = True
        Me.TextBoxCITotalDistLv4.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITotalDistLv4.TabIndex = 161
        '
        'TextBoxCITotalDistLv3
        '
        Me.TextBoxCITotalDistLv3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITotalDistLv3.Location = New System.Drawing.Point(144, 208)
        Me.TextBoxCITotalDistLv3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITotalDistLv3.Name = "TextBoxCITotalDistLv3"
        Me.TextBoxCITotalDistLv3.ReadOnly = True
        Me.TextBoxCITotalDistLv3.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITotalDistLv3.TabIndex = 160
        '
        'LabelTotalLv1Unit
        '
        Me.LabelTotalLv1Unit.AutoSize = True
        Me.LabelTotalLv1Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTotalLv1Unit.Location = New System.Drawing.Point(290, 170)
        Me.LabelTotalLv1Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTotalLv1Unit.Name = "LabelTotalLv1Unit"
        Me.LabelTotalLv1Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTotalLv1Unit.TabIndex = 159
        Me.LabelTotalLv1Unit.Text = "[sec]"
        '
        'LabelTotalLv0Unit
        '
        Me.LabelTotalLv0Unit.AutoSize = True
        Me.LabelTotalLv0Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTotalLv0Unit.Location = New System.Drawing.Point(290, 124)
        Me.LabelTotalLv0Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTotalLv0Unit.Name = "LabelTotalLv0Unit"
        Me.LabelTotalLv0Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTotalLv0Unit.TabIndex = 158
        Me.LabelTotalLv0Unit.Text = "[sec]"
        '
        'LabelTotalUsageUnit
        '
        Me.LabelTotalUsageUnit.AutoSize = True
        Me.LabelTotalUsageUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTotalUsageUnit.Location = New System.Drawing.Point(290, 44)
        Me.LabelTotalUsageUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTotalUsageUnit.Name = "LabelTotalUsageUnit"
        Me.LabelTotalUsageUnit.Size = New System.Drawing.Size(34, 15)
        Me.LabelTotalUsageUnit.TabIndex = 157
        Me.LabelTotalUsageUnit.Text = "[Ah]"
        '
        'TextBoxCITotalDistLv2
        '
        Me.TextBoxCITotalDistLv2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITotalDistLv2.Location = New System.Drawing.Point(144, 163)
        Me.TextBoxCITotalDistLv2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITotalDistLv2.Name = "TextBoxCITotalDistLv2"
        Me.TextBoxCITotalDistLv2.ReadOnly = True
        Me.TextBoxCITotalDistLv2.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITotalDistLv2.TabIndex = 10
        '
        'TextBoxCITotalDistLv1
        '
        Me.TextBoxCITotalDistLv1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITotalDistLv1.Location = New System.Drawing.Point(144, 117)
        Me.TextBoxCITotalDistLv1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITotalDistLv1.Name = "TextBoxCITotalDistLv1"
        Me.TextBoxCITotalDistLv1.ReadOnly = True
        Me.TextBoxCITotalDistLv1.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITotalDistLv1.TabIndex = 8
        '
        'LabelCITotalCurrentDist
        '
        Me.LabelCITotalCurrentDist.AutoSize = True
        Me.LabelCITotalCurrentDist.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCITotalCurrentDist.Location = New System.Drawing.Point(20, 83)
        Me.LabelCITotalCurrentDist.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalCurrentDist.Name = "LabelCITotalCurrentDist"
        Me.LabelCITotalCurrentDist.Size = New System.Drawing.Size(146, 15)
        Me.LabelCITotalCurrentDist.TabIndex = 4
        Me.LabelCITotalCurrentDist.Text = "Current distriobution :"
        '
        'TextBoxCITotalCurrentUsage
        '
        Me.TextBoxCITotalCurrentUsage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITotalCurrentUsage.Location = New System.Drawing.Point(144, 37)
        Me.TextBoxCITotalCurrentUsage.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITotalCurrentUsage.Name = "TextBoxCITotalCurrentUsage"
        Me.TextBoxCITotalCurrentUsage.ReadOnly = True
        Me.TextBoxCITotalCurrentUsage.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITotalCurrentUsage.TabIndex = 3
        '
        'LabelCITotalCurrentUsage
        '
        Me.LabelCITotalCurrentUsage.AutoSize = True
        Me.LabelCITotalCurrentUsage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCITotalCurrentUsage.Location = New System.Drawing.Point(20, 40)
        Me.LabelCITotalCurrentUsage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITotalCurrentUsage.Name = "LabelCITotalCurrentUsage"
        Me.LabelCITotalCurrentUsage.Size = New System.Drawing.Size(106, 15)
        Me.LabelCITotalCurrentUsage.TabIndex = 1
        Me.LabelCITotalCurrentUsage.Text = "Current usage :"
        '
        'LabelTotalIInfo
        '
        Me.LabelTotalIInfo.AutoSize = True
        Me.LabelTotalIInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTotalIInfo.Location = New System.Drawing.Point(105, 0)
        Me.LabelTotalIInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTotalIInfo.Name = "LabelTotalIInfo"
        Me.LabelTotalIInfo.Size = New System.Drawing.Size(133, 15)
        Me.LabelTotalIInfo.TabIndex = 0
        Me.LabelTotalIInfo.Text = "Total Information"
        '
        'GroupBoxCITripInfo
        '
        Me.GroupBoxCITripInfo.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxCITripInfo.Controls.Add(Me.Label13)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripLv3_2)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripLv3_1)
        Me.GroupBoxCITripInfo.Controls.Add(Me.Label18)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripLv2_2)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripLv2_1)
        Me.GroupBoxCITripInfo.Controls.Add(Me.Label21)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripLv1_2)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripLv1_1)
        Me.GroupBoxCITripInfo.Controls.Add(Me.Label24)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripLv0)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelTripLv3Unit)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelTripLv2Unit)
        Me.GroupBoxCITripInfo.Controls.Add(Me.TextBoxCITripDistLv4)
        Me.GroupBoxCITripInfo.Controls.Add(Me.TextBoxCITripDistLv3)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelTripLv1Unit)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelTripLv0Unit)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelTripUsageUnit)
        Me.GroupBoxCITripInfo.Controls.Add(Me.TextBoxCITripDistLv2)
        Me.GroupBoxCITripInfo.Controls.Add(Me.TextBoxCITripDistLv1)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripCurrentDist)
        Me.GroupBoxCITripInfo.Controls.Add(Me.TextBoxCITripCurrentUsage)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelCITripCurrentUsage)
        Me.GroupBoxCITripInfo.Controls.Add(Me.LabelTripIInfo)
        Me.GroupBoxCITripInfo.Location = New System.Drawing.Point(402, 23)
        Me.GroupBoxCITripInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBoxCITripInfo.Name = "GroupBoxCITripInfo"
        Me.GroupBoxCITripInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBoxCITripInfo.Size = New System.Drawing.Size(353, 303)
        Me.GroupBoxCITripInfo.TabIndex = 3
        Me.GroupBoxCITripInfo.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(65, 259)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 15)
        Me.Label13.TabIndex = 174
        Me.Label13.Text = "～"
        '
        'LabelCITripLv3_2
        '
        Me.LabelCITripLv3_2.AutoSize = True
        Me.LabelCITripLv3_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITripLv3_2.Location = New System.Drawing.Point(27, 259)
        Me.LabelCITripLv3_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripLv3_2.Name = "LabelCITripLv3_2"
        Me.LabelCITripLv3_2.Size = New System.Drawing.Size(30, 15)
        Me.LabelCITripLv3_2.TabIndex = 173
        Me.LabelCITripLv3_2.Text = "Lv3"
        '
        'LabelCITripLv3_1
        '
        Me.LabelCITripLv3_1.AutoSize = True
        Me.LabelCITripLv3_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITripLv3_1.Location = New System.Drawing.Point(97, 211)
        Me.LabelCITripLv3_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripLv3_1.Name = "LabelCITripLv3_1"
        Me.LabelCITripLv3_1.Size = New System.Drawing.Size(32, 15)
        Me.LabelCITripLv3_1.TabIndex = 172
        Me.LabelCITripLv3_1.Text = "LV3"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(65, 211)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 15)
        Me.Label18.TabIndex = 171
        Me.Label18.Text = "～"
        '
        'LabelCITripLv2_2
        '
        Me.LabelCITripLv2_2.AutoSize = True
        Me.LabelCITripLv2_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITripLv2_2.Location = New System.Drawing.Point(27, 211)
        Me.LabelCITripLv2_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripLv2_2.Name = "LabelCITripLv2_2"
        Me.LabelCITripLv2_2.Size = New System.Drawing.Size(30, 15)
        Me.LabelCITripLv2_2.TabIndex = 170
        Me.LabelCITripLv2_2.Text = "Lv2"
        '
        'LabelCITripLv2_1
        '
        Me.LabelCITripLv2_1.AutoSize = True
        Me.LabelCITripLv2_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITripLv2_1.Location = New System.Drawing.Point(97, 166)
        Me.LabelCITripLv2_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripLv2_1.Name = "LabelCITripLv2_1"
        Me.LabelCITripLv2_1.Size = New System.Drawing.Size(32, 15)
        Me.LabelCITripLv2_1.TabIndex = 169
        Me.LabelCITripLv2_1.Text = "LV2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(65, 166)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 15)
        Me.Label21.TabIndex = 168
        Me.Label21.Text = "～"
        '
        'LabelCITripLv1_2
        '
        Me.LabelCITripLv1_2.AutoSize = True
        Me.LabelCITripLv1_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITripLv1_2.Location = New System.Drawing.Point(27, 166)
        Me.LabelCITripLv1_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripLv1_2.Name = "LabelCITripLv1_2"
        Me.LabelCITripLv1_2.Size = New System.Drawing.Size(30, 15)
        Me.LabelCITripLv1_2.TabIndex = 167
        Me.LabelCITripLv1_2.Text = "Lv1"
        '
        'LabelCITripLv1_1
        '
        Me.LabelCITripLv1_1.AutoSize = True
        Me.LabelCITripLv1_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITripLv1_1.Location = New System.Drawing.Point(97, 120)
        Me.LabelCITripLv1_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripLv1_1.Name = "LabelCITripLv1_1"
        Me.LabelCITripLv1_1.Size = New System.Drawing.Size(32, 15)
        Me.LabelCITripLv1_1.TabIndex = 166
        Me.LabelCITripLv1_1.Text = "LV1"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(65, 120)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 15)
        Me.Label24.TabIndex = 165
        Me.Label24.Text = "～"
        '
        'LabelCITripLv0
        '
        Me.LabelCITripLv0.AutoSize = True
        Me.LabelCITripLv0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCITripLv0.Location = New System.Drawing.Point(27, 120)
        Me.LabelCITripLv0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripLv0.Name = "LabelCITripLv0"
        Me.LabelCITripLv0.Size = New System.Drawing.Size(24, 15)
        Me.LabelCITripLv0.TabIndex = 164
        Me.LabelCITripLv0.Text = "0A"
        '
        'LabelTripLv3Unit
        '
        Me.LabelTripLv3Unit.AutoSize = True
        Me.LabelTripLv3Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTripLv3Unit.Location = New System.Drawing.Point(290, 263)
        Me.LabelTripLv3Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTripLv3Unit.Name = "LabelTripLv3Unit"
        Me.LabelTripLv3Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTripLv3Unit.TabIndex = 163
        Me.LabelTripLv3Unit.Text = "[sec]"
        '
        'LabelTripLv2Unit
        '
        Me.LabelTripLv2Unit.AutoSize = True
        Me.LabelTripLv2Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTripLv2Unit.Location = New System.Drawing.Point(290, 215)
        Me.LabelTripLv2Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTripLv2Unit.Name = "LabelTripLv2Unit"
        Me.LabelTripLv2Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTripLv2Unit.TabIndex = 162
        Me.LabelTripLv2Unit.Text = "[sec]"
        '
        'TextBoxCITripDistLv4
        '
        Me.TextBoxCITripDistLv4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITripDistLv4.Location = New System.Drawing.Point(144, 256)
        Me.TextBoxCITripDistLv4.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITripDistLv4.Name = "TextBoxCITripDistLv4"
        Me.TextBoxCITripDistLv4.ReadOnly = True
        Me.TextBoxCITripDistLv4.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITripDistLv4.TabIndex = 161
        '
        'TextBoxCITripDistLv3
        '
        Me.TextBoxCITripDistLv3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITripDistLv3.Location = New System.Drawing.Point(144, 208)
        Me.TextBoxCITripDistLv3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITripDistLv3.Name = "TextBoxCITripDistLv3"
        Me.TextBoxCITripDistLv3.ReadOnly = True
        Me.TextBoxCITripDistLv3.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITripDistLv3.TabIndex = 160
        '
        'LabelTripLv1Unit
        '
        Me.LabelTripLv1Unit.AutoSize = True
        Me.LabelTripLv1Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTripLv1Unit.Location = New System.Drawing.Point(290, 170)
        Me.LabelTripLv1Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTripLv1Unit.Name = "LabelTripLv1Unit"
        Me.LabelTripLv1Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTripLv1Unit.TabIndex = 159
        Me.LabelTripLv1Unit.Text = "[sec]"
        '
        'LabelTripLv0Unit
        '
        Me.LabelTripLv0Unit.AutoSize = True
        Me.LabelTripLv0Unit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTripLv0Unit.Location = New System.Drawing.Point(290, 124)
        Me.LabelTripLv0Unit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTripLv0Unit.Name = "LabelTripLv0Unit"
        Me.LabelTripLv0Unit.Size = New System.Drawing.Size(40, 15)
        Me.LabelTripLv0Unit.TabIndex = 158
        Me.LabelTripLv0Unit.Text = "[sec]"
        '
        'LabelTripUsageUnit
        '
        Me.LabelTripUsageUnit.AutoSize = True
        Me.LabelTripUsageUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTripUsageUnit.Location = New System.Drawing.Point(290, 44)
        Me.LabelTripUsageUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelTripUsageUnit.Name = "LabelTripUsageUnit"
        Me.LabelTripUsageUnit.Size = New System.Drawing.Size(34, 15)
        Me.LabelTripUsageUnit.TabIndex = 157
        Me.LabelTripUsageUnit.Text = "[Ah]"
        '
        'TextBoxCITripDistLv2
        '
        Me.TextBoxCITripDistLv2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITripDistLv2.Location = New System.Drawing.Point(144, 163)
        Me.TextBoxCITripDistLv2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITripDistLv2.Name = "TextBoxCITripDistLv2"
        Me.TextBoxCITripDistLv2.ReadOnly = True
        Me.TextBoxCITripDistLv2.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITripDistLv2.TabIndex = 10
        '
        'TextBoxCITripDistLv1
        '
        Me.TextBoxCITripDistLv1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITripDistLv1.Location = New System.Drawing.Point(144, 117)
        Me.TextBoxCITripDistLv1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITripDistLv1.Name = "TextBoxCITripDistLv1"
        Me.TextBoxCITripDistLv1.ReadOnly = True
        Me.TextBoxCITripDistLv1.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITripDistLv1.TabIndex = 8
        '
        'LabelCITripCurrentDist
        '
        Me.LabelCITripCurrentDist.AutoSize = True
        Me.LabelCITripCurrentDist.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCITripCurrentDist.Location = New System.Drawing.Point(20, 83)
        Me.LabelCITripCurrentDist.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripCurrentDist.Name = "LabelCITripCurrentDist"
        Me.LabelCITripCurrentDist.Size = New System.Drawing.Size(146, 15)
        Me.LabelCITripCurrentDist.TabIndex = 4
        Me.LabelCITripCurrentDist.Text = "Current distriobution :"
        '
        'TextBoxCITripCurrentUsage
        '
        Me.TextBoxCITripCurrentUsage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCITripCurrentUsage.Location = New System.Drawing.Point(144, 37)
        Me.TextBoxCITripCurrentUsage.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCITripCurrentUsage.Name = "TextBoxCITripCurrentUsage"
        Me.TextBoxCITripCurrentUsage.ReadOnly = True
        Me.TextBoxCITripCurrentUsage.Size = New System.Drawing.Size(132, 22)
        Me.TextBoxCITripCurrentUsage.TabIndex = 3
        '
        'LabelCITripCurrentUsage
        '
        Me.LabelCITripCurrentUsage.AutoSize = True
        Me.LabelCITripCurrentUsage.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCITripCurrentUsage.Location = New System.Drawing.Point(20, 40)
        Me.LabelCITripCurrentUsage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCITripCurrentUsage.Name = "LabelCITripCurrentUsage"
        Me.LabelCITripCurrentUsage.Size = New System.Drawing.Size(106, 15)
        Me.LabelCITripCurrentUsage.TabIndex = 1
        Me.LabelCITripCurrentUsage.Text = "Current usage :"
        '
        'LabelTripIInfo
        '
        Me.LabelTripIInfo.AutoSize = True
        Me.LabelTripIInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTripIInfo.Location = New System.Drawing.Point(105, 0)
        Me.LabelTripIInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelTripIInfo.Name = "LabelTripIInfo"
        Me.LabelTripIInfo.Size = New System.Drawing.Size(124, 15)
        Me.LabelTripIInfo.TabIndex = 0
        Me.LabelTripIInfo.Text = "Trip Information"
        '
        'CurrentInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(778, 358)
        Me.Controls.Add(Me.GroupBoxCITripInfo)
        Me.Controls.Add(Me.GroupBoxCITotalInfo)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CurrentInformation"
        Me.Text = "Current Information"
        Me.GroupBoxCITotalInfo.ResumeLayout(False)
        Me.GroupBoxCITotalInfo.PerformLayout()
        Me.GroupBoxCITripInfo.ResumeLayout(False)
        Me.GroupBoxCITripInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxCITotalInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCITotalDistLv2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCITotalDistLv1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCITotalCurrentDist As System.Windows.Forms.Label
    Friend WithEvents TextBoxCITotalCurrentUsage As System.Windows.Forms.TextBox
    Friend WithEvents LabelCITotalCurrentUsage As System.Windows.Forms.Label
    Friend WithEvents LabelTotalIInfo As System.Windows.Forms.Label
    Friend WithEvents LabelTotalLv3Unit As System.Windows.Forms.Label
    Friend WithEvents LabelTotalLv2Unit As System.Windows.Forms.Label
    Friend WithEvents TextBoxCITotalDistLv4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCITotalDistLv3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelTotalLv1Unit As System.Windows.Forms.Label
    Friend WithEvents LabelTotalLv0Unit As System.Windows.Forms.Label
    Friend WithEvents LabelTotalUsageUnit As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabelCITotalLv3_2 As System.Windows.Forms.Label
    Friend WithEvents LabelCITotalLv3_1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LabelCITotalLv2_2 As System.Windows.Forms.Label
    Friend WithEvents LabelCITotalLv2_1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LabelCITotalLv1_2 As System.Windows.Forms.Label
    Friend WithEvents LabelCITotalLv1_1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelCITotalLv0 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxCITripInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LabelCITripLv3_2 As System.Windows.Forms.Label
    Friend WithEvents LabelCITripLv3_1 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LabelCITripLv2_2 As System.Windows.Forms.Label
    Friend WithEvents LabelCITripLv2_1 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LabelCITripLv1_2 As System.Windows.Forms.Label
    Friend WithEvents LabelCITripLv1_1 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelCITripLv0 As System.Windows.Forms.Label
    Friend WithEvents LabelTripLv3Unit As System.Windows.Forms.Label
    Friend WithEvents LabelTripLv2Unit As System.Windows.Forms.Label
    Friend WithEvents TextBoxCITripDistLv4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCITripDistLv3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelTripLv1Unit As System.Windows.Forms.Label
    Friend WithEvents LabelTripLv0Unit As System.Windows.Forms.Label
    Friend WithEvents LabelTripUsageUnit As System.Windows.Forms.Label
    Friend WithEvents TextBoxCITripDistLv2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCITripDistLv1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelCITripCurrentDist As System.Windows.Forms.Label
    Friend WithEvents TextBoxCITripCurrentUsage As System.Windows.Forms.TextBox
    Friend WithEvents LabelCITripCurrentUsage As System.Windows.Forms.Label
    Friend WithEvents LabelTripIInfo As System.Windows.Forms.Label
End Class
