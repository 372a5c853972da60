Partial Class ShowSetting
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PictureBoxCCW = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageForward = New System.Windows.Forms.TabPage()
        Me.GroupBoxFW7th = New System.Windows.Forms.GroupBox()
        Me.LabelCW7thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCWSpeed7th = New System.Windows.Forms.Label()
        Me.LabelCW7thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.TextBoxCW7thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCW7thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCWWaitCondition7th = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCW7thRadical = New System.Windows.Forms.Label()
        Me.LabelCWOKCondition7th = New System.Windows.Forms.Label()
        Me.LabelCW7thSpeed = New System.Windows.Forms.Label()
        Me.LabelCWNOKCondition7th = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCW7thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCW7thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW7thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW7thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW7thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW7thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW7thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFWConditionUnit7th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWCondition7th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWSpeed7th = New System.Windows.Forms.TextBox()
        Me.LabelCWPhase7th = New System.Windows.Forms.Label()
        Me.LabelCWConditionUnit7th = New System.Windows.Forms.Label()
        Me.GroupBoxFW6th = New System.Windows.Forms.GroupBox()
        Me.LabelCW6thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCWSpeed6th = New System.Windows.Forms.Label()
        Me.LabelCW6thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.TextBoxCW6thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCW6thRadical = New System.Windows.Forms.Label()
        Me.LabelCWWaitCondition6th = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCWNOKCondition6th = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCW6thSpeed = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCWOKCondition6th = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCW6thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCW6thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW6thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW6thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW6thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW6thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW6thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFWConditionUnit6th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWCondition6th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWSpeed6th = New System.Windows.Forms.TextBox()
        Me.LabelCWPhase6th = New System.Windows.Forms.Label()
        Me.LabelCWConditionUnit6th = New System.Windows.Forms.Label()
        Me.GroupBoxFW5th = New System.Windows.Forms.GroupBox()
        Me.LabelCW5thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCWSpeed5th = New System.Windows.Forms.Label()
        Me.LabelCW5thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.TextBoxCW5thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCW5thRadical = New System.Windows.Forms.Label()
        Me.LabelCWWaitCondition5th = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCWNOKCondition5th = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCW5thSpeed = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCWOKCondition5th = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCW5thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCW5thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW5thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW5thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW5thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW5thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW5thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFWConditionUnit5th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWCondition5th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWSpeed5th = New System.Windows.Forms.TextBox()
        Me.LabelCWPhase5th = New System.Windows.Forms.Label()
        Me.LabelCWConditionUnit5th = New System.Windows.Forms.Label()
        Me.GroupBoxFW4th = New System.Windows.Forms.GroupBox()
        Me.LabelCW4thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCWSpeed4th = New System.Windows.Forms.Label()
        Me.LabelCW4thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.TextBoxCW4thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCW4thRadical = New System.Windows.Forms.Label()
        Me.LabelCWWaitCondition4th = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCW4thSpeed = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCWNOKCondition4th = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCWOKCondition4th = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCW4thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCW4thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW4thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW4thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW4thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW4thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW4thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFWConditionUnit4th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWCondition4th = New System.Windows.Forms.TextBox()
        Me.TextBoxFWSpeed4th = New System.Windows.Forms.TextBox()
        Me.LabelCWPhase4th = New System.Windows.Forms.Label()
        Me.LabelCWConditionUnit4th = New System.Windows.Forms.Label()
        Me.GroupBoxFW3rd = New System.Windows.Forms.GroupBox()
        Me.LabelCW3rdWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCWSpeed3rd = New System.Windows.Forms.Label()
        Me.LabelCW3rdWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.TextBoxCW3rdWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCW3rdRadical = New System.Windows.Forms.Label()
        Me.LabelCWWaitCondition3rd = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCWNOKCondition3rd = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCW3rdSpeed = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCWOKCondition3rd = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCW3rdNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCW3rdNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW3rdNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW3rdNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW3rdNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW3rdNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW3rdNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFWConditionUnit3rd = New System.Windows.Forms.TextBox()
        Me.TextBoxFWCondition3rd = New System.Windows.Forms.TextBox()
        Me.TextBoxFWSpeed3rd = New System.Windows.Forms.TextBox()
        Me.LabelCWPhase3rd = New System.Windows.Forms.Label()
        Me.LabelCWConditionUnit3rd = New System.Windows.Forms.Label()
        Me.GroupBoxFW2nd = New System.Windows.Forms.GroupBox()
        Me.LabelCW2ndWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCWSpeed2nd = New System.Windows.Forms.Label()
        Me.LabelCW2ndWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.TextBoxCW2ndWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCW2ndRadical = New System.Windows.Forms.Label()
        Me.LabelCWWaitCondition2nd = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCWNOKCondition2nd = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCW2ndSpeed = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCWOKCondition2nd = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCW2ndNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCW2ndNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW2ndNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW2ndNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW2ndNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW2ndNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW2ndNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFWConditionUnit2nd = New System.Windows.Forms.TextBox()
        Me.TextBoxFWCondition2nd = New System.Windows.Forms.TextBox()
        Me.TextBoxFWSpeed2nd = New System.Windows.Forms.TextBox()
        Me.LabelCWPhase2nd = New System.Windows.Forms.Label()
        Me.LabelCWConditionUnit2nd = New System.Windows.Forms.Label()
        Me.GroupBoxFW1st = New System.Windows.Forms.GroupBox()
        Me.LabelCW1stWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCW1stWaitCondition = New System.Windows.Forms.Label()
        Me.TextBoxCW1stWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCWWaitCondition1st = New System.Windows.Forms.Label()
        Me.LabelCWSpeed1st = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCW1stRadical = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCWOKCondition1st = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCW1stSpeed = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCWNOKCondition1st = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCW1stNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCW1stNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW1stNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW1stNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW1stNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW1stNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCW1stNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFWConditionUnit1st = New System.Windows.Forms.TextBox()
        Me.TextBoxFWCondition1st = New System.Windows.Forms.TextBox()
        Me.TextBoxFWSpeed1st = New System.Windows.Forms.TextBox()
        Me.LabelCWPhase1st = New System.Windows.Forms.Label()
        Me.LabelCWConditionUnit1st = New System.Windows.Forms.Label()
        Me.PictureBoxCW = New System.Windows.Forms.PictureBox()
        Me.TabPageReverse = New System.Windows.Forms.TabPage()
        Me.GroupBoxRE7th = New System.Windows.Forms.GroupBox()
        Me.LabelCCW7thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCCW7thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCCW7thRadical = New System.Windows.Forms.Label()
        Me.TextBoxCCW7thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCCW7thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCCWWaitCondition7th = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCCWOKCondition7th = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCCW7thSpeed = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCCWNOKCondition7th = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCCW7thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCCW7thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW7thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW7thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW7thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW7thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW7thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxREConditionUnit7th = New System.Windows.Forms.TextBox()
        Me.TextBoxRECondition7th = New System.Windows.Forms.TextBox()
        Me.TextBoxRESpeed7th = New System.Windows.Forms.TextBox()
        Me.LabelCCWSpeed7th = New System.Windows.Forms.Label()
        Me.LabelCCWPhase7th = New System.Windows.Forms.Label()
        Me.LabelCCWConditionUnit7th = New System.Windows.Forms.Label()
        Me.GroupBoxRE6th = New System.Windows.Forms.GroupBox()
        Me.LabelCCW6thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCCW6thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCCW6thRadical = New System.Windows.Forms.Label()
        Me.TextBoxCCW6thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCCW6thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCCWWaitCondition6th = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCCWNOKCondition6th = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCCW6thSpeed = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCCWOKCondition6th = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCCW6thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCCW6thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW6thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW6thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW6thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW6thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW6thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxREConditionUnit6th = New System.Windows.Forms.TextBox()
        Me.TextBoxRECondition6th = New System.Windows.Forms.TextBox()
        Me.TextBoxRESpeed6th = New System.Windows.Forms.TextBox()
        Me.LabelCCWSpeed6th = New System.Windows.Forms.Label()
        Me.LabelCCWPhase6th = New System.Windows.Forms.Label()
        Me.LabelCCWConditionUnit6th = New System.Windows.Forms.Label()
        Me.GroupBoxRE5th = New System.Windows.Forms.GroupBox()
        Me.LabelCCW5thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCCW5thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCCW5thRadical = New System.Windows.Forms.Label()
        Me.TextBoxCCW5thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCCW5thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCCWWaitCondition5th = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCCWNOKCondition5th = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCCW5thSpeed = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCCWOKCondition5th = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCCW5thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCCW5thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW5thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW5thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW5thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW5thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW5thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxREConditionUnit5th = New System.Windows.Forms.TextBox()
        Me.TextBoxRECondition5th = New System.Windows.Forms.TextBox()
        Me.TextBoxRESpeed5th = New System.Windows.Forms.TextBox()
        Me.LabelCCWSpeed5th = New System.Windows.Forms.Label()
        Me.LabelCCWPhase5th = New System.Windows.Forms.Label()
        Me.LabelCCWConditionUnit5th = New System.Windows.Forms.Label()
        Me.GroupBoxRE4th = New System.Windows.Forms.GroupBox()
        Me.LabelCCW4thWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCCW4thWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCCW4thRadical = New System.Windows.Forms.Label()
        Me.TextBoxCCW4thWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCCW4thNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCCWWaitCondition4th = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCCWNOKCondition4th = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCCW4thSpeed = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCCWOKCondition4th = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCCW4thNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCCW4thNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW4thNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW4thNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW4thNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW4thNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW4thNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxREConditionUnit4th = New System.Windows.Forms.TextBox()
        Me.TextBoxRECondition4th = New System.Windows.Forms.TextBox()
        Me.TextBoxRESpeed4th = New System.Windows.Forms.TextBox()
        Me.LabelCCWSpeed4th = New System.Windows.Forms.Label()
        Me.LabelCCWPhase4th = New System.Windows.Forms.Label()
        Me.LabelCCWConditionUnit4th = New System.Windows.Forms.Label()
        Me.GroupBoxRE3rd = New System.Windows.Forms.GroupBox()
        Me.LabelCCW3rdWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCCW3rdRadical = New System.Windows.Forms.Label()
        Me.TextBoxCCW3rdWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCCW3rdNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCCWWaitCondition3rd = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCCWNOKCondition3rd = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdSpeed = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCCWOKCondition3rd = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCCW3rdNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCCW3rdNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW3rdNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW3rdNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW3rdNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW3rdNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW3rdNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxREConditionUnit3rd = New System.Windows.Forms.TextBox()
        Me.TextBoxRECondition3rd = New System.Windows.Forms.TextBox()
        Me.TextBoxRESpeed3rd = New System.Windows.Forms.TextBox()
        Me.LabelCCWSpeed3rd = New System.Windows.Forms.Label()
        Me.LabelCCWPhase3rd = New System.Windows.Forms.Label()
        Me.LabelCCWConditionUnit3rd = New System.Windows.Forms.Label()
        Me.GroupBoxRE2nd = New System.Windows.Forms.GroupBox()
        Me.LabelCCW2ndWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCCW2ndRadical = New System.Windows.Forms.Label()
        Me.TextBoxCCW2ndWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCCW2ndNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCCWWaitCondition2nd = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCCWNOKCondition2nd = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndSpeed = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCCWOKCondition2nd = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCCW2ndNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCCW2ndNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW2ndNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW2ndNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW2ndNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW2ndNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW2ndNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxREConditionUnit2nd = New System.Windows.Forms.TextBox()
        Me.TextBoxRECondition2nd = New System.Windows.Forms.TextBox()
        Me.TextBoxRESpeed2nd = New System.Windows.Forms.TextBox()
        Me.LabelCCWSpeed2nd = New System.Windows.Forms.Label()
        Me.LabelCCWPhase2nd = New System.Windows.Forms.Label()
        Me.LabelCCWConditionUnit2nd = New System.Windows.Forms.Label()
        Me.GroupBoxRE1st = New System.Windows.Forms.GroupBox()
        Me.LabelCCW1stWaitConditionUnit = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKConditionUnit6 = New System.Windows.Forms.Label()
        Me.LabelCCW1stWaitCondition = New System.Windows.Forms.Label()
        Me.LabelCCW1stRadical = New System.Windows.Forms.Label()
        Me.TextBoxCCW1stWaitCondition = New System.Windows.Forms.TextBox()
        Me.LabelCCW1stNOKConditionUnit1 = New System.Windows.Forms.Label()
        Me.LabelCCWWaitCondition1st = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKConditionUnit5 = New System.Windows.Forms.Label()
        Me.LabelCCWOKCondition1st = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKConditionUnit4 = New System.Windows.Forms.Label()
        Me.LabelCCW1stSpeed = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKConditionUnit3 = New System.Windows.Forms.Label()
        Me.LabelCCWNOKCondition1st = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKConditionUnit2 = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKCondition6 = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKCondition5 = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKCondition4 = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKCondition3 = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKCondition2 = New System.Windows.Forms.Label()
        Me.LabelCCW1stNOKCondition1 = New System.Windows.Forms.Label()
        Me.TextBoxCCW1stNOKCondition6 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW1stNOKCondition5 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW1stNOKCondition4 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW1stNOKCondition3 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW1stNOKCondition2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCCW1stNOKCondition1 = New System.Windows.Forms.TextBox()
        Me.TextBoxREConditionUnit1st = New System.Windows.Forms.TextBox()
        Me.TextBoxRECondition1st = New System.Windows.Forms.TextBox()
        Me.TextBoxRESpeed1st = New System.Windows.Forms.TextBox()
        Me.LabelCCWSpeed1st = New System.Windows.Forms.Label()
        Me.LabelCCWPhase1st = New System.Windows.Forms.Label()
        Me.LabelCCWConditionUnit1st = New System.Windows.Forms.Label()
        CType(Me.PictureBoxCCW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPageForward.SuspendLayout()
        Me.GroupBoxFW7th.SuspendLayout()
        Me.GroupBoxFW6th.SuspendLayout()
        Me.GroupBoxFW5th.SuspendLayout()
        Me.GroupBoxFW4th.SuspendLayout()
        Me.GroupBoxFW3rd.SuspendLayout()
        Me.GroupBoxFW2nd.SuspendLayout()
        Me.GroupBoxFW1st.SuspendLayout()
        CType(Me.PictureBoxCW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageReverse.SuspendLayout()
        Me.GroupBoxRE7th.SuspendLayout()
        Me.GroupBoxRE6th.SuspendLayout()
        Me.GroupBoxRE5th.SuspendLayout()
        Me.GroupBoxRE4th.SuspendLayout()
        Me.GroupBoxRE3rd.SuspendLayout()
        Me.GroupBoxRE2nd.SuspendLayout()
        Me.GroupBoxRE1st.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxCCW
        '
        Me.PictureBoxCCW.Location = New System.Drawing.Point(3, 256)
        Me.PictureBoxCCW.Name = "PictureBoxCCW"
        Me.PictureBoxCCW.Size = New System.Drawing.Size(1087, 344)
        Me.PictureBoxCCW.TabIndex = 1
        Me.PictureBoxCCW.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageForward)
        Me.TabControl1.Controls.Add(Me.TabPageReverse)
        Me.TabControl1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(547, 21)
        Me.TabControl1.Location = New System.Drawing.Point(6, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1098, 631)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 4
        '
        'TabPageForward
        '
        Me.TabPageForward.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageForward.Controls.Add(Me.GroupBoxFW7th)
        Me.TabPageForward.Controls.Add(Me.GroupBoxFW6th)
        Me.TabPageForward.Controls.Add(Me.GroupBoxFW5th)
        Me.TabPageForward.Controls.Add(Me.GroupBoxFW4th)
        Me.TabPageForward.Controls.Add(Me.GroupBoxFW3rd)
        Me.TabPageForward.Controls.Add(Me.GroupBoxFW2nd)
        Me.TabPageForward.Controls.Add(Me.GroupBoxFW1st)
        Me.TabPageForward.Controls.Add(Me.PictureBoxCW)
        Me.TabPageForward.Location = New System.Drawing.Point(4, 25)
        Me.TabPageForward.Name = "TabPageForward"
        Me.TabPageForward.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageForward.Size = New System.Drawing.Size(1090, 602)
        Me.TabPageForward.TabIndex = 0
        Me.TabPageForward.Text = "F/R lever：Forward position"
        '
        'GroupBoxFW7th
        '
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thWaitConditionUnit)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCWSpeed7th)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thWaitCondition)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKConditionUnit6)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxCW7thWaitCondition)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKConditionUnit1)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCWWaitCondition7th)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKConditionUnit5)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKConditionUnit4)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKConditionUnit3)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKConditionUnit2)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thRadical)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCWOKCondition7th)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thSpeed)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCWNOKCondition7th)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKCondition6)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKCondition5)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKCondition4)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKCondition3)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKCondition2)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCW7thNOKCondition1)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxCW7thNOKCondition6)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxCW7thNOKCondition5)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxCW7thNOKCondition4)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxCW7thNOKCondition3)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxCW7thNOKCondition2)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxCW7thNOKCondition1)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxFWConditionUnit7th)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxFWCondition7th)
        Me.GroupBoxFW7th.Controls.Add(Me.TextBoxFWSpeed7th)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCWPhase7th)
        Me.GroupBoxFW7th.Controls.Add(Me.LabelCWConditionUnit7th)
        Me.GroupBoxFW7th.Location = New System.Drawing.Point(901, 5)
        Me.GroupBoxFW7th.Name = "GroupBoxFW7th"
        Me.GroupBoxFW7th.Size = New System.Drawing.Size(150, 249)
        Me.GroupBoxFW7th.TabIndex = 159
        Me.GroupBoxFW7th.TabStop = False
        '
        'LabelCW7thWaitConditionUnit
        '
        Me.LabelCW7thWaitConditionUnit.AutoSize = True
        Me.LabelCW7thWaitConditionUnit.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thWaitConditionUnit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thWaitConditionUnit.Location = New System.Drawing.Point(107, 232)
        Me.LabelCW7thWaitConditionUnit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thWaitConditionUnit.Name = "LabelCW7thWaitConditionUnit"
        Me.LabelCW7thWaitConditionUnit.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW7thWaitConditionUnit.TabIndex = 180
        Me.LabelCW7thWaitConditionUnit.Text = "[]"
        '
        'LabelCWSpeed7th
        '
        Me.LabelCWSpeed7th.AutoSize = True
        Me.LabelCWSpeed7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWSpeed7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWSpeed7th.Location = New System.Drawing.Point(5, 20)
        Me.LabelCWSpeed7th.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCWSpeed7th.Name = "LabelCWSpeed7th"
        Me.LabelCWSpeed7th.Size = New System.Drawing.Size(38, 12)
        Me.LabelCWSpeed7th.TabIndex = 161
        Me.LabelCWSpeed7th.Text = "Speed:"
        '
        'LabelCW7thWaitCondition
        '
        Me.LabelCW7thWaitCondition.AutoSize = True
        Me.LabelCW7thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thWaitCondition.Location = New System.Drawing.Point(9, 231)
        Me.LabelCW7thWaitCondition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thWaitCondition.Name = "LabelCW7thWaitCondition"
        Me.LabelCW7thWaitCondition.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW7thWaitCondition.TabIndex = 183
        Me.LabelCW7thWaitCondition.Text = "Clutch:"
        '
        'LabelCW7thNOKConditionUnit6
        '
        Me.LabelCW7thNOKConditionUnit6.AutoSize = True
        Me.LabelCW7thNOKConditionUnit6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKConditionUnit6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKConditionUnit6.Location = New System.Drawing.Point(107, 198)
        Me.LabelCW7thNOKConditionUnit6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thNOKConditionUnit6.Name = "LabelCW7thNOKConditionUnit6"
        Me.LabelCW7thNOKConditionUnit6.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW7thNOKConditionUnit6.TabIndex = 222
        Me.LabelCW7thNOKConditionUnit6.Text = "[]"
        '
        'TextBoxCW7thWaitCondition
        '
        Me.TextBoxCW7thWaitCondition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxCW7thWaitCondition.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Me.TextBoxCW7thWaitCondition.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxCW7thWaitCondition.Location = New System.Drawing.Point(56, 231)
        Me.TextBoxCW7thWaitCondition.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxCW7thWaitCondition.MaxLength = 32
        Me.TextBoxCW7thWaitCondition.Name = "TextBoxCW7thWaitCondition"
        Me.TextBoxCW7thWaitCondition.ReadOnly = True
        Me.TextBoxCW7thWaitCondition.ShortcutsEnabled = False
        Me.TextBoxCW7thWaitCondition.Size = New System.Drawing.Size(50, 14)
        Me.TextBoxCW7thWaitCondition.TabIndex = 181
        Me.TextBoxCW7thWaitCondition.Text = "0"
        Me.TextBoxCW7thWaitCondition.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelCW7thNOKConditionUnit1
        '
        Me.LabelCW7thNOKConditionUnit1.AutoSize = True
        Me.LabelCW7thNOKConditionUnit1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKConditionUnit1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKConditionUnit1.Location = New System.Drawing.Point(107, 108)
        Me.LabelCW7thNOKConditionUnit1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thNOKConditionUnit1.Name = "LabelCW7thNOKConditionUnit1"
        Me.LabelCW7thNOKConditionUnit1.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW7thNOKConditionUnit1.TabIndex = 217
        Me.LabelCW7thNOKConditionUnit1.Text = "[]"
        '
        'LabelCWWaitCondition7th
        '
        Me.LabelCWWaitCondition7th.AutoSize = True
        Me.LabelCWWaitCondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWWaitCondition7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWWaitCondition7th.Location = New System.Drawing.Point(5, 215)
        Me.LabelCWWaitCondition7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWWaitCondition7th.Name = "LabelCWWaitCondition7th"
        Me.LabelCWWaitCondition7th.Size = New System.Drawing.Size(95, 12)
        Me.LabelCWWaitCondition7th.TabIndex = 182
        Me.LabelCWWaitCondition7th.Text = "[ Wait Condition ]"
        '
        'LabelCW7thNOKConditionUnit5
        '
        Me.LabelCW7thNOKConditionUnit5.AutoSize = True
        Me.LabelCW7thNOKConditionUnit5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKConditionUnit5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKConditionUnit5.Location = New System.Drawing.Point(107, 180)
        Me.LabelCW7thNOKConditionUnit5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thNOKConditionUnit5.Name = "LabelCW7thNOKConditionUnit5"
        Me.LabelCW7thNOKConditionUnit5.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW7thNOKConditionUnit5.TabIndex = 221
        Me.LabelCW7thNOKConditionUnit5.Text = "[]"
        '
        'LabelCW7thNOKConditionUnit4
        '
        Me.LabelCW7thNOKConditionUnit4.AutoSize = True
        Me.LabelCW7thNOKConditionUnit4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKConditionUnit4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKConditionUnit4.Location = New System.Drawing.Point(107, 162)
        Me.LabelCW7thNOKConditionUnit4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thNOKConditionUnit4.Name = "LabelCW7thNOKConditionUnit4"
        Me.LabelCW7thNOKConditionUnit4.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW7thNOKConditionUnit4.TabIndex = 220
        Me.LabelCW7thNOKConditionUnit4.Text = "[]"
        '
        'LabelCW7thNOKConditionUnit3
        '
        Me.LabelCW7thNOKConditionUnit3.AutoSize = True
        Me.LabelCW7thNOKConditionUnit3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKConditionUnit3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKConditionUnit3.Location = New System.Drawing.Point(107, 144)
        Me.LabelCW7thNOKConditionUnit3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thNOKConditionUnit3.Name = "LabelCW7thNOKConditionUnit3"
        Me.LabelCW7thNOKConditionUnit3.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW7thNOKConditionUnit3.TabIndex = 219
        Me.LabelCW7thNOKConditionUnit3.Text = "[]"
        '
        'LabelCW7thNOKConditionUnit2
        '
        Me.LabelCW7thNOKConditionUnit2.AutoSize = True
        Me.LabelCW7thNOKConditionUnit2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKConditionUnit2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKConditionUnit2.Location = New System.Drawing.Point(107, 126)
        Me.LabelCW7thNOKConditionUnit2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thNOKConditionUnit2.Name = "LabelCW7thNOKConditionUnit2"
        Me.LabelCW7thNOKConditionUnit2.Size = New System.Drawing.Size(13, 12)
        Me.LabelCW7thNOKConditionUnit2.TabIndex = 218
        Me.LabelCW7thNOKConditionUnit2.Text = "[]"
        '
        'LabelCW7thRadical
        '
        Me.LabelCW7thRadical.AutoSize = True
        Me.LabelCW7thRadical.Font = New System.Drawing.Font("MS UI Gothic", 6.0!)
        Me.LabelCW7thRadical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thRadical.Location = New System.Drawing.Point(128, 34)
        Me.LabelCW7thRadical.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCW7thRadical.Name = "LabelCW7thRadical"
        Me.LabelCW7thRadical.Size = New System.Drawing.Size(13, 8)
        Me.LabelCW7thRadical.TabIndex = 162
        Me.LabelCW7thRadical.Text = "-1"
        '
        'LabelCWOKCondition7th
        '
        Me.LabelCWOKCondition7th.AutoSize = True
        Me.LabelCWOKCondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWOKCondition7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWOKCondition7th.Location = New System.Drawing.Point(5, 53)
        Me.LabelCWOKCondition7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWOKCondition7th.Name = "LabelCWOKCondition7th"
        Me.LabelCWOKCondition7th.Size = New System.Drawing.Size(88, 12)
        Me.LabelCWOKCondition7th.TabIndex = 184
        Me.LabelCWOKCondition7th.Text = "[ OK Condition ]"
        '
        'LabelCW7thSpeed
        '
        Me.LabelCW7thSpeed.AutoSize = True
        Me.LabelCW7thSpeed.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thSpeed.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thSpeed.Location = New System.Drawing.Point(107, 36)
        Me.LabelCW7thSpeed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thSpeed.Name = "LabelCW7thSpeed"
        Me.LabelCW7thSpeed.Size = New System.Drawing.Size(35, 12)
        Me.LabelCW7thSpeed.TabIndex = 163
        Me.LabelCW7thSpeed.Text = "min   "
        '
        'LabelCWNOKCondition7th
        '
        Me.LabelCWNOKCondition7th.AutoSize = True
        Me.LabelCWNOKCondition7th.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCWNOKCondition7th.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCWNOKCondition7th.Location = New System.Drawing.Point(5, 89)
        Me.LabelCWNOKCondition7th.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelCWNOKCondition7th.Name = "LabelCWNOKCondition7th"
        Me.LabelCWNOKCondition7th.Size = New System.Drawing.Size(96, 12)
        Me.LabelCWNOKCondition7th.TabIndex = 216
        Me.LabelCWNOKCondition7th.Text = "[ NOK Condition ]"
        '
        'LabelCW7thNOKCondition6
        '
        Me.LabelCW7thNOKCondition6.AutoSize = True
        Me.LabelCW7thNOKCondition6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKCondition6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKCondition6.Location = New System.Drawing.Point(9, 197)
        Me.LabelCW7thNOKCondition6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thNOKCondition6.Name = "LabelCW7thNOKCondition6"
        Me.LabelCW7thNOKCondition6.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW7thNOKCondition6.TabIndex = 212
        Me.LabelCW7thNOKCondition6.Text = "Clutch:"
        '
        'LabelCW7thNOKCondition5
        '
        Me.LabelCW7thNOKCondition5.AutoSize = True
        Me.LabelCW7thNOKCondition5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKCondition5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKCondition5.Location = New System.Drawing.Point(9, 179)
        Me.LabelCW7thNOKCondition5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thNOKCondition5.Name = "LabelCW7thNOKCondition5"
        Me.LabelCW7thNOKCondition5.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW7thNOKCondition5.TabIndex = 211
        Me.LabelCW7thNOKCondition5.Text = "Clutch:"
        '
        'LabelCW7thNOKCondition4
        '
        Me.LabelCW7thNOKCondition4.AutoSize = True
        Me.LabelCW7thNOKCondition4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKCondition4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKCondition4.Location = New System.Drawing.Point(9, 161)
        Me.LabelCW7thNOKCondition4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thNOKCondition4.Name = "LabelCW7thNOKCondition4"
        Me.LabelCW7thNOKCondition4.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW7thNOKCondition4.TabIndex = 210
        Me.LabelCW7thNOKCondition4.Text = "Clutch:"
        '
        'LabelCW7thNOKCondition3
        '
        Me.LabelCW7thNOKCondition3.AutoSize = True
        Me.LabelCW7thNOKCondition3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKCondition3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKCondition3.Location = New System.Drawing.Point(9, 143)
        Me.LabelCW7thNOKCondition3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thNOKCondition3.Name = "LabelCW7thNOKCondition3"
        Me.LabelCW7thNOKCondition3.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW7thNOKCondition3.TabIndex = 209
        Me.LabelCW7thNOKCondition3.Text = "Clutch:"
        '
        'LabelCW7thNOKCondition2
        '
        Me.LabelCW7thNOKCondition2.AutoSize = True
        Me.LabelCW7thNOKCondition2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.LabelCW7thNOKCondition2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCW7thNOKCondition2.Location = New System.Drawing.Point(9, 125)
        Me.LabelCW7thNOKCondition2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCW7thNOKCondition2.Name = "LabelCW7thNOKCondition2"
        Me.LabelCW7thNOKCondition2.Size = New System.Drawing.Size(40, 12)
        Me.LabelCW7thNOKCondition2.TabIndex = 208
        Me.LabelCW7thNOKCondition2.Text = "Clutch:"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()

    End Sub

End Class
