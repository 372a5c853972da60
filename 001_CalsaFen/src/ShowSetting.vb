' Declares the fields of a Windows Forms settings dialog. The fields are picture boxes and a tab
' control with forward and reverse pages, plus one group of text boxes and labels per phase,
' numbered from the 1st to the 7th phase. The forward set has 1st through 7th. The reverse set has
' 2nd through 7th, plus wait-condition controls for each phase. Public string fields hold the
' language-dependent captions and item names. Option Compare Text makes every string =, <>, Like
' and InStr in this file ignore case, so "ABC" = "abc" is True.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ShowSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until a container is assigned, so any code that disposes through it has to
    ''' test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new control to a field
    ''' moves those handlers to it automatically. Declaring a field creates no control, so each one
    ''' is Nothing until an instance is assigned.
    ''' </summary>
    Friend WithEvents PictureBoxCCW As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A TabControl shows only the TabPages in its TabPages collection, so declaring the two page
    ''' fields below does not attach them.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageForward As System.Windows.Forms.TabPage
    Friend WithEvents TabPageReverse As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each phase group follows the same pattern: a GroupBox, three TextBoxes (ConditionUnit,
    ''' Condition and Speed) and three Labels, all named with the same ordinal suffix.
    ''' </summary>
    Friend WithEvents GroupBoxFW1st As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCWPhase1st As System.Windows.Forms.Label
    Friend WithEvents LabelCWConditionUnit1st As System.Windows.Forms.Label
    Friend WithEvents LabelCWSpeed1st As System.Windows.Forms.Label
    ''' <summary>
    ''' A value in one phase is found only through the matching ordinal in the field name, so
    ''' renaming a field breaks that pairing for any code that looks it up by name.
    ''' </summary>
    Friend WithEvents TextBoxFWConditionUnit1st As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWCondition1st As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWSpeed1st As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The groups are declared from 7th down to 2nd after the 1st, and field order here has no
    ''' effect at run time.
    ''' </summary>
    Friend WithEvents GroupBoxFW7th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFWConditionUnit7th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWCondition7th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWSpeed7th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCWSpeed7th As System.Windows.Forms.Label
    Friend WithEvents LabelCWPhase7th As System.Windows.Forms.Label
    Friend WithEvents LabelCWConditionUnit7th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFW6th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFWConditionUnit6th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWCondition6th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWSpeed6th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCWSpeed6th As System.Windows.Forms.Label
    Friend WithEvents LabelCWPhase6th As System.Windows.Forms.Label
    Friend WithEvents LabelCWConditionUnit6th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFW5th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFWConditionUnit5th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWCondition5th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWSpeed5th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCWSpeed5th As System.Windows.Forms.Label
    Friend WithEvents LabelCWPhase5th As System.Windows.Forms.Label
    Friend WithEvents LabelCWConditionUnit5th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFW4th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFWConditionUnit4th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWCondition4th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWSpeed4th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCWSpeed4th As System.Windows.Forms.Label
    Friend WithEvents LabelCWPhase4th As System.Windows.Forms.Label
    Friend WithEvents LabelCWConditionUnit4th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFW3rd As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFWConditionUnit3rd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWCondition3rd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWSpeed3rd As System.Windows.Forms.TextBox
    Friend WithEvents LabelCWSpeed3rd As System.Windows.Forms.Label
    Friend WithEvents LabelCWPhase3rd As System.Windows.Forms.Label
    Friend WithEvents LabelCWConditionUnit3rd As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFW2nd As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxFWConditionUnit2nd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWCondition2nd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFWSpeed2nd As System.Windows.Forms.TextBox
    Friend WithEvents LabelCWSpeed2nd As System.Windows.Forms.Label
    Friend WithEvents LabelCWPhase2nd As System.Windows.Forms.Label
    Friend WithEvents LabelCWConditionUnit2nd As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the counterpart of PictureBoxCCW declared at the top, one image per direction.
    ''' </summary>
    Friend WithEvents PictureBoxCW As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The reverse set uses an RE prefix on group boxes and text boxes but a CCW prefix on its
    ''' labels, so searches by prefix must try both.
    ''' </summary>
    Friend WithEvents GroupBoxRE7th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxREConditionUnit7th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRECondition7th As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Speed, Condition and ConditionUnit keep the same order inside every reverse group, matching
    ''' the forward groups.
    ''' </summary>
    Friend WithEvents TextBoxRESpeed7th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWSpeed7th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWPhase7th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWConditionUnit7th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRE6th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxREConditionUnit6th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRECondition6th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRESpeed6th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWSpeed6th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWPhase6th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWConditionUnit6th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRE5th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxREConditionUnit5th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRECondition5th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRESpeed5th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWSpeed5th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWPhase5th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWConditionUnit5th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRE4th As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxREConditionUnit4th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRECondition4th As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRESpeed4th As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWSpeed4th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWPhase4th As System.Windows.Forms.Label
    Friend WithEvents LabelCCWConditionUnit4th As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRE3rd As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxREConditionUnit3rd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRECondition3rd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRESpeed3rd As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWSpeed3rd As System.Windows.Forms.Label
    Friend WithEvents LabelCCWPhase3rd As System.Windows.Forms.Label
    Friend WithEvents LabelCCWConditionUnit3rd As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRE2nd As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxREConditionUnit2nd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRECondition2nd As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRESpeed2nd As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Wait-condition controls exist only on the CCW side. For each phase they pair a TextBox with
    ''' labels for the caption, the condition and its unit.
    ''' </summary>
    Friend WithEvents TextBoxCCW7thWaitCondition As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWWaitCondition7th As System.Windows.Forms.Label
    ''' <summary>
    ''' The ordinal sits in the middle of these names (CCW6th...) but at the end of
    ''' LabelCCWWaitCondition6th, so both patterns occur for the same phase.
    ''' </summary>
    Friend WithEvents LabelCCW6thWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW6thWaitCondition As System.Windows.Forms.Label
    Friend WithEvents TextBoxCCW6thWaitCondition As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWWaitCondition6th As System.Windows.Forms.Label
    Friend WithEvents LabelCCW5thWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW5thWaitCondition As System.Windows.Forms.Label
    Friend WithEvents TextBoxCCW5thWaitCondition As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWWaitCondition5th As System.Windows.Forms.Label
    Friend WithEvents LabelCCW4thWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW4thWaitCondition As System.Windows.Forms.Label
    Friend WithEvents TextBoxCCW4thWaitCondition As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWWaitCondition4th As System.Windows.Forms.Label
    Friend WithEvents LabelCCW3rdWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW3rdWaitCondition As System.Windows.Forms.Label
    Friend WithEvents TextBoxCCW3rdWaitCondition As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWWaitCondition3rd As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW2ndWaitCondition As System.Windows.Forms.Label
    Friend WithEvents TextBoxCCW2ndWaitCondition As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWWaitCondition2nd As System.Windows.Forms.Label
    Friend WithEvents LabelCCW1stWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCCW1stWaitCondition As System.Windows.Forms.Label
    ''' <summary>
    ''' The 1st wait condition has a text box, while the reverse speed and condition boxes start at
    ''' 2nd.
    ''' </summary>
    Friend WithEvents TextBoxCCW1stWaitCondition As System.Windows.Forms.TextBox
    Friend WithEvents LabelCCWWaitCondition1st As System.Windows.Forms.Label

    '-----------------------------------
    '言語ラベルの定数
    '-----------------------------------
#Region "Definition of language label"
    '前進・後進ラベルの定義
    Public LABEL_CW As String

    ''' <summary>
    ''' These caption strings have no initializer, so each is Nothing until assigned. Being Public
    ''' and mutable, any holder of the form can overwrite them.
    ''' </summary>
    Public LABEL_CCW As String

    '相別の表示ラベルの定義
    Public LABEL_1ST_PHASE_GRAPH As String

    ''' <summary>
    ''' There is one graph caption for each of the seven phase ordinals used by the control groups
    ''' above.
    ''' </summary>
    Public LABEL_2ND_PHASE_GRAPH As String

    Public LABEL_3RD_PHASE_GRAPH As String

    Public LABEL_4TH_PHASE_GRAPH As String

    Public LABEL_5TH_PHASE_GRAPH As String

    Public LABEL_6TH_PHASE_GRAPH As String

    Public LABEL_7TH_PHASE_GRAPH As String

    '項目名の定義
    Public LIST_ITEM_CLUTCH As String

    ''' <summary>
    ''' The list items come in over and under pairs for angle, time and current, so adding a
    ''' measured quantity means adding both fields of its pair.
    ''' </summary>
    Public LIST_ITEM_OVER_ANGLE As String

    Public LIST_ITEM_UNDER_ANGLE As String

    Public LIST_ITEM_OVER_TIME As String

    Public LIST_ITEM_UNDER_TIME As String

    Public LIST_ITEM_OVER_CURRENT As String

    Public LIST_ITEM_UNDER_CURRENT As String

    ''' <summary>
    ''' Like the other captions, this string carries no default and stays Nothing until set.
    ''' </summary>
    Public LABEL_LAST_PHASE_PLUS As String

    Public LABEL_WORK_OK_JUDGEMENT_PLUS As String

#End Region

    ''' <summary>
    ''' Typed as Object, so every member call on it is bound late. A misspelled member or a Nothing
    ''' value fails only when that call runs, not at compile time.
    ''' </summary>
    Private _LabelCWCondition1st As Object

End Class
