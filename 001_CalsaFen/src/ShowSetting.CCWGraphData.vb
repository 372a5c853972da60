' Shows the counterclockwise side of the graph settings window and handles repainting and closing
' for the partial ShowSetting form. SetGraphDataCCW copies seven numbered steps of CCW settings
' from RalsanexForm into this form's text boxes and labels, with one SetGraphDataMain call per
' step. The Paint handler sets the order of work: refresh both picture boxes, recompute rectangle
' positions on RalsanexForm, draw the CW side and then the CCW side, fill CW and then CCW data,
' and apply the language text last. FormClosed empties four point lists owned by RalsanexForm and
' re-enables the main form's button. SetLanguage chooses one of eleven language routines from the
' shared Language.G_iLanguage value.
Option Compare Text
Option Strict On
Option Explicit On

Imports System.Math

Partial Public Class ShowSetting
    Inherits System.Windows.Forms.Form


    '-------------------------------------------------------------------------------
    '	‹@”\	:CCWƒOƒ‰ƒtƒf[ƒ^Ý’èˆ—
    '	
    '	ˆø”
    '   ‚È‚µ
    '	–ß’l
    ' 	‚È‚µ
    '	
    '	ŠT—v	:
    '
    '	ÚÚ
    '-------------------------------------------------------------------------------
    Private Sub SetGraphDataCCW()

        ' Step 1. Every call uses one fixed argument order. First come this form's speed,
        ' condition and condition unit boxes, then six NOK text boxes, six NOK labels, the
        ' condition unit label and six NOK unit labels. Next are the step's settings from
        ' RalsanexForm, and last the wait condition label, text box and unit label on this form.
        ' Many neighbouring arguments share a control type, so a swap still compiles. The order
        ' must match SetGraphDataMain's parameters exactly.
        SetGraphDataMain(TextBoxRESpeed1st, TextBoxRECondition1st, TextBoxREConditionUnit1st _
                      , TextBoxCCW1stNOKCondition1 _
                      , TextBoxCCW1stNOKCondition2 _
                      , TextBoxCCW1stNOKCondition3 _
                      , TextBoxCCW1stNOKCondition4 _
                      , TextBoxCCW1stNOKCondition5 _
                      , TextBoxCCW1stNOKCondition6 _
                      , LabelCCW1stNOKCondition1 _
                      , LabelCCW1stNOKCondition2 _
                      , LabelCCW1stNOKCondition3 _
                      , LabelCCW1stNOKCondition4 _
                      , LabelCCW1stNOKCondition5 _
                      , LabelCCW1stNOKCondition6 _
                      , LabelCCWConditionUnit1st _
                      , LabelCCW1stNOKConditionUnit1 _
                      , LabelCCW1stNOKConditionUnit2 _
                      , LabelCCW1stNOKConditionUnit3 _
                      , LabelCCW1stNOKConditionUnit4 _
                      , LabelCCW1stNOKConditionUnit5 _
                      , LabelCCW1stNOKConditionUnit6 _
                      , CInt(RalsanexForm.NumericUpDownCCW1stSpeed.Value) _
                      , RalsanexForm.ComboBoxCCW1stCondition.Text _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stCondition.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stCondition2.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stOverAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stUnderAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stOverTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stUnderTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stOverCurrent.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stUnderCurrent.Value) _
                      , RalsanexForm.CheckBoxCCW1stClutch _
                      , RalsanexForm.CheckBoxCCW1stOverAngle _
                      , RalsanexForm.CheckBoxCCW1stUnderAngle _
                      , RalsanexForm.CheckBoxCCW1stOverTime _
                      , RalsanexForm.CheckBoxCCW1stUnderTime _
                      , RalsanexForm.CheckBoxCCW1stOverCurrent _
                      , RalsanexForm.CheckBoxCCW1stUnderCurrent _
                      , RalsanexForm.ComboBoxCCW1stWaitCondition _
                      , CDbl(RalsanexForm.NumericUpDownCCW1stWaitCondition.Value) _
                      , LabelCCW1stWaitCondition _
                      , TextBoxCCW1stWaitCondition _
                      , LabelCCW1stWaitConditionUnit)

        ' Step 2. Speed goes through CInt, which rounds the Decimal Value to the nearest integer
        ' with ties to even, so 2.5 becomes 2 and 3.5 becomes 4. The condition, second condition,
        ' the three over and under limits and the wait value go through CDbl. Option Strict On
        ' makes these explicit conversions required, because NumericUpDown.Value is a Decimal.
        SetGraphDataMain(TextBoxRESpeed2nd, TextBoxRECondition2nd, TextBoxREConditionUnit2nd _
                      , TextBoxCCW2ndNOKCondition1 _
                      , TextBoxCCW2ndNOKCondition2 _
                      , TextBoxCCW2ndNOKCondition3 _
                      , TextBoxCCW2ndNOKCondition4 _
                      , TextBoxCCW2ndNOKCondition5 _
                      , TextBoxCCW2ndNOKCondition6 _
                      , LabelCCW2ndNOKCondition1 _
                      , LabelCCW2ndNOKCondition2 _
                      , LabelCCW2ndNOKCondition3 _
                      , LabelCCW2ndNOKCondition4 _
                      , LabelCCW2ndNOKCondition5 _
                      , LabelCCW2ndNOKCondition6 _
                      , LabelCCWConditionUnit2nd _
                      , LabelCCW2ndNOKConditionUnit1 _
                      , LabelCCW2ndNOKConditionUnit2 _
                      , LabelCCW2ndNOKConditionUnit3 _
                      , LabelCCW2ndNOKConditionUnit4 _
                      , LabelCCW2ndNOKConditionUnit5 _
                      , LabelCCW2ndNOKConditionUnit6 _
                      , CInt(RalsanexForm.NumericUpDownCCW2ndSpeed.Value) _
                      , RalsanexForm.ComboBoxCCW2ndCondition.Text _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndCondition.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndCondition2.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndOverAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndUnderAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndOverTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndUnderTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndOverCurrent.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndUnderCurrent.Value) _
                      , RalsanexForm.CheckBoxCCW2ndClutch _
                      , RalsanexForm.CheckBoxCCW2ndOverAngle _
                      , RalsanexForm.CheckBoxCCW2ndUnderAngle _
                      , RalsanexForm.CheckBoxCCW2ndOverTime _
                      , RalsanexForm.CheckBoxCCW2ndUnderTime _
                      , RalsanexForm.CheckBoxCCW2ndOverCurrent _
                      , RalsanexForm.CheckBoxCCW2ndUnderCurrent _
                      , RalsanexForm.ComboBoxCCW2ndWaitCondition _
                      , CDbl(RalsanexForm.NumericUpDownCCW2ndWaitCondition.Value) _
                      , LabelCCW2ndWaitCondition _
                      , TextBoxCCW2ndWaitCondition _
                      , LabelCCW2ndWaitConditionUnit)

        ' Step 3. The clutch check box, the six over and under check boxes and the wait condition
        ' combo box are passed as control objects, not as their Checked or Text values. The main
        ' condition combo box, by contrast, is passed only as its Text string.
        SetGraphDataMain(TextBoxRESpeed3rd, TextBoxRECondition3rd, TextBoxREConditionUnit3rd _
                      , TextBoxCCW3rdNOKCondition1 _
                      , TextBoxCCW3rdNOKCondition2 _
                      , TextBoxCCW3rdNOKCondition3 _
                      , TextBoxCCW3rdNOKCondition4 _
                      , TextBoxCCW3rdNOKCondition5 _
                      , TextBoxCCW3rdNOKCondition6 _
                      , LabelCCW3rdNOKCondition1 _
                      , LabelCCW3rdNOKCondition2 _
                      , LabelCCW3rdNOKCondition3 _
                      , LabelCCW3rdNOKCondition4 _
                      , LabelCCW3rdNOKCondition5 _
                      , LabelCCW3rdNOKCondition6 _
                      , LabelCCWConditionUnit3rd _
                      , LabelCCW3rdNOKConditionUnit1 _
                      , LabelCCW3rdNOKConditionUnit2 _
                      , LabelCCW3rdNOKConditionUnit3 _
                      , LabelCCW3rdNOKConditionUnit4 _
                      , LabelCCW3rdNOKConditionUnit5 _
                      , LabelCCW3rdNOKConditionUnit6 _
                      , CInt(RalsanexForm.NumericUpDownCCW3rdSpeed.Value) _
                      , RalsanexForm.ComboBoxCCW3rdCondition.Text _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdCondition.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdCondition2.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdOverAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdUnderAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdOverTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdUnderTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdOverCurrent.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdUnderCurrent.Value) _
                      , RalsanexForm.CheckBoxCCW3rdClutch _
                      , RalsanexForm.CheckBoxCCW3rdOverAngle _
                      , RalsanexForm.CheckBoxCCW3rdUnderAngle _
                      , RalsanexForm.CheckBoxCCW3rdOverTime _
                      , RalsanexForm.CheckBoxCCW3rdUnderTime _
                      , RalsanexForm.CheckBoxCCW3rdOverCurrent _
                      , RalsanexForm.CheckBoxCCW3rdUnderCurrent _
                      , RalsanexForm.ComboBoxCCW3rdWaitCondition _
                      , CDbl(RalsanexForm.NumericUpDownCCW3rdWaitCondition.Value) _
                      , LabelCCW3rdWaitCondition _
                      , TextBoxCCW3rdWaitCondition _
                      , LabelCCW3rdWaitConditionUnit)

        ' Step 4. Every value is read from RalsanexForm at the moment of the call. This routine
        ' runs on every Paint of this form, so the figures shown match the main form's settings as
        ' of the last repaint, not as of the moment this form opened.
        SetGraphDataMain(TextBoxRESpeed4th, TextBoxRECondition4th, TextBoxREConditionUnit4th _
                      , TextBoxCCW4thNOKCondition1 _
                      , TextBoxCCW4thNOKCondition2 _
                      , TextBoxCCW4thNOKCondition3 _
                      , TextBoxCCW4thNOKCondition4 _
                      , TextBoxCCW4thNOKCondition5 _
                      , TextBoxCCW4thNOKCondition6 _
                      , LabelCCW4thNOKCondition1 _
                      , LabelCCW4thNOKCondition2 _
                      , LabelCCW4thNOKCondition3 _
                      , LabelCCW4thNOKCondition4 _
                      , LabelCCW4thNOKCondition5 _
                      , LabelCCW4thNOKCondition6 _
                      , LabelCCWConditionUnit4th _
                      , LabelCCW4thNOKConditionUnit1 _
                      , LabelCCW4thNOKConditionUnit2 _
                      , LabelCCW4thNOKConditionUnit3 _
                      , LabelCCW4thNOKConditionUnit4 _
                      , LabelCCW4thNOKConditionUnit5 _
                      , LabelCCW4thNOKConditionUnit6 _
                      , CInt(RalsanexForm.NumericUpDownCCW4thSpeed.Value) _
                      , RalsanexForm.ComboBoxCCW4thCondition.Text _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thCondition.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thCondition2.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thOverAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thUnderAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thOverTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thUnderTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thOverCurrent.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thUnderCurrent.Value) _
                      , RalsanexForm.CheckBoxCCW4thClutch _
                      , RalsanexForm.CheckBoxCCW4thOverAngle _
                      , RalsanexForm.CheckBoxCCW4thUnderAngle _
                      , RalsanexForm.CheckBoxCCW4thOverTime _
                      , RalsanexForm.CheckBoxCCW4thUnderTime _
                      , RalsanexForm.CheckBoxCCW4thOverCurrent _
                      , RalsanexForm.CheckBoxCCW4thUnderCurrent _
                      , RalsanexForm.ComboBoxCCW4thWaitCondition _
                      , CDbl(RalsanexForm.NumericUpDownCCW4thWaitCondition.Value) _
                      , LabelCCW4thWaitCondition _
                      , TextBoxCCW4thWaitCondition _
                      , LabelCCW4thWaitConditionUnit)

        ' Step 5. Each NOK slot numbered 1 to 6 passes its text box, label and unit label at
        ' matching positions in the three groups. For example, slot 3 is the third entry of each
        ' group, so reordering one group alone misaligns the slots.
        SetGraphDataMain(TextBoxRESpeed5th, TextBoxRECondition5th, TextBoxREConditionUnit5th _
                      , TextBoxCCW5thNOKCondition1 _
                      , TextBoxCCW5thNOKCondition2 _
                      , TextBoxCCW5thNOKCondition3 _
                      , TextBoxCCW5thNOKCondition4 _
                      , TextBoxCCW5thNOKCondition5 _
                      , TextBoxCCW5thNOKCondition6 _
                      , LabelCCW5thNOKCondition1 _
                      , LabelCCW5thNOKCondition2 _
                      , LabelCCW5thNOKCondition3 _
                      , LabelCCW5thNOKCondition4 _
                      , LabelCCW5thNOKCondition5 _
                      , LabelCCW5thNOKCondition6 _
                      , LabelCCWConditionUnit5th _
                      , LabelCCW5thNOKConditionUnit1 _
                      , LabelCCW5thNOKConditionUnit2 _
                      , LabelCCW5thNOKConditionUnit3 _
                      , LabelCCW5thNOKConditionUnit4 _
                      , LabelCCW5thNOKConditionUnit5 _
                      , LabelCCW5thNOKConditionUnit6 _
                      , CInt(RalsanexForm.NumericUpDownCCW5thSpeed.Value) _
                      , RalsanexForm.ComboBoxCCW5thCondition.Text _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thCondition.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thCondition2.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thOverAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thUnderAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thOverTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thUnderTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thOverCurrent.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thUnderCurrent.Value) _
                      , RalsanexForm.CheckBoxCCW5thClutch _
                      , RalsanexForm.CheckBoxCCW5thOverAngle _
                      , RalsanexForm.CheckBoxCCW5thUnderAngle _
                      , RalsanexForm.CheckBoxCCW5thOverTime _
                      , RalsanexForm.CheckBoxCCW5thUnderTime _
                      , RalsanexForm.CheckBoxCCW5thOverCurrent _
                      , RalsanexForm.CheckBoxCCW5thUnderCurrent _
                      , RalsanexForm.ComboBoxCCW5thWaitCondition _
                      , CDbl(RalsanexForm.NumericUpDownCCW5thWaitCondition.Value) _
                      , LabelCCW5thWaitCondition _
                      , TextBoxCCW5thWaitCondition _
                      , LabelCCW5thWaitConditionUnit)

        ' Step 6 differs from step 5 only in the step suffix of each control name. Every control
        ' is bound by name, so a control renamed or removed in either form's designer stops this
        ' file from compiling rather than failing at run time.
        SetGraphDataMain(TextBoxRESpeed6th, TextBoxRECondition6th, TextBoxREConditionUnit6th _
                      , TextBoxCCW6thNOKCondition1 _
                      , TextBoxCCW6thNOKCondition2 _
                      , TextBoxCCW6thNOKCondition3 _
                      , TextBoxCCW6thNOKCondition4 _
                      , TextBoxCCW6thNOKCondition5 _
                      , TextBoxCCW6thNOKCondition6 _
                      , LabelCCW6thNOKCondition1 _
                      , LabelCCW6thNOKCondition2 _
                      , LabelCCW6thNOKCondition3 _
                      , LabelCCW6thNOKCondition4 _
                      , LabelCCW6thNOKCondition5 _
                      , LabelCCW6thNOKCondition6 _
                      , LabelCCWConditionUnit6th _
                      , LabelCCW6thNOKConditionUnit1 _
                      , LabelCCW6thNOKConditionUnit2 _
                      , LabelCCW6thNOKConditionUnit3 _
                      , LabelCCW6thNOKConditionUnit4 _
                      , LabelCCW6thNOKConditionUnit5 _
                      , LabelCCW6thNOKConditionUnit6 _
                      , CInt(RalsanexForm.NumericUpDownCCW6thSpeed.Value) _
                      , RalsanexForm.ComboBoxCCW6thCondition.Text _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thCondition.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thCondition2.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thOverAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thUnderAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thOverTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thUnderTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thOverCurrent.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thUnderCurrent.Value) _
                      , RalsanexForm.CheckBoxCCW6thClutch _
                      , RalsanexForm.CheckBoxCCW6thOverAngle _
                      , RalsanexForm.CheckBoxCCW6thUnderAngle _
                      , RalsanexForm.CheckBoxCCW6thOverTime _
                      , RalsanexForm.CheckBoxCCW6thUnderTime _
                      , RalsanexForm.CheckBoxCCW6thOverCurrent _
                      , RalsanexForm.CheckBoxCCW6thUnderCurrent _
                      , RalsanexForm.ComboBoxCCW6thWaitCondition _
                      , CDbl(RalsanexForm.NumericUpDownCCW6thWaitCondition.Value) _
                      , LabelCCW6thWaitCondition _
                      , TextBoxCCW6thWaitCondition _
                      , LabelCCW6thWaitConditionUnit)

        ' Step 7 is the last step filled here. Every control name carries the step suffix, so
        ' another step needs its own set of controls on both this form and RalsanexForm.
        SetGraphDataMain(TextBoxRESpeed7th, TextBoxRECondition7th, TextBoxREConditionUnit7th _
                      , TextBoxCCW7thNOKCondition1 _
                      , TextBoxCCW7thNOKCondition2 _
                      , TextBoxCCW7thNOKCondition3 _
                      , TextBoxCCW7thNOKCondition4 _
                      , TextBoxCCW7thNOKCondition5 _
                      , TextBoxCCW7thNOKCondition6 _
                      , LabelCCW7thNOKCondition1 _
                      , LabelCCW7thNOKCondition2 _
                      , LabelCCW7thNOKCondition3 _
                      , LabelCCW7thNOKCondition4 _
                      , LabelCCW7thNOKCondition5 _
                      , LabelCCW7thNOKCondition6 _
                      , LabelCCWConditionUnit7th _
                      , LabelCCW7thNOKConditionUnit1 _
                      , LabelCCW7thNOKConditionUnit2 _
                      , LabelCCW7thNOKConditionUnit3 _
                      , LabelCCW7thNOKConditionUnit4 _
                      , LabelCCW7thNOKConditionUnit5 _
                      , LabelCCW7thNOKConditionUnit6 _
                      , CInt(RalsanexForm.NumericUpDownCCW7thSpeed.Value) _
                      , RalsanexForm.ComboBoxCCW7thCondition.Text _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thCondition.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thCondition2.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thOverAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thUnderAngle.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thOverTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thUnderTime.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thOverCurrent.Value) _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thUnderCurrent.Value) _
                      , RalsanexForm.CheckBoxCCW7thClutch _
                      , RalsanexForm.CheckBoxCCW7thOverAngle _
                      , RalsanexForm.CheckBoxCCW7thUnderAngle _
                      , RalsanexForm.CheckBoxCCW7thOverTime _
                      , RalsanexForm.CheckBoxCCW7thUnderTime _
                      , RalsanexForm.CheckBoxCCW7thOverCurrent _
                      , RalsanexForm.CheckBoxCCW7thUnderCurrent _
                      , RalsanexForm.ComboBoxCCW7thWaitCondition _
                      , CDbl(RalsanexForm.NumericUpDownCCW7thWaitCondition.Value) _
                      , LabelCCW7thWaitCondition _
                      , TextBoxCCW7thWaitCondition _
                      , LabelCCW7thWaitConditionUnit)

    End Sub

    '=======================================================================================
    '	NAME :	ShowSetting_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    '	ŠT—v	:ShowSetteing‰æ–Ê‚ÌPaint¨—
    '	
    '	ˆø”: sender	:
    '		  e	:
    '
    '=======================================================================================
    Private Sub ShowSetting_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        ' Refresh invalidates the picture box and repaints it at once, so any pending repaint of
        ' the box itself finishes before the drawing routines below run.
        PictureBoxCW.Refresh()
        ' The CCW box is refreshed second. Both refreshes complete before either side is drawn or
        ' the rectangle positions are recomputed.
        PictureBoxCCW.Refresh()

        ' The rectangle positions on RalsanexForm are recomputed before any drawing. The axis and
        ' graph routines below then run against the positions computed on this paint, not ones
        ' left from an earlier layout.
        RalsanexForm.GetRectanglePositionCW()
        RalsanexForm.GetRectanglePositionCCW()

        ' CW side: axes first, then the current graph, then the Before graph. Where these draw on
        ' the same surface, each later call paints over the earlier ones where they overlap.
        DrawAxesCW()
        DrawGraphCW()
        DrawGraphCWBefore()

        ' The CCW side repeats the same three-call order, and it starts only after the whole CW
        ' side is done.
        DrawAxesCCW()
        DrawGraphCCW()
        DrawGraphCCWBefore()

        ' The text fields are filled only after all drawing, CW before CCW. Each run rewrites
        ' every field from RalsanexForm's current values, so nothing typed into these boxes
        ' survives a repaint.
        SetGraphDataCW()
        SetGraphDataCCW()

        ' SetLanguage runs after both data routines. For any control whose text both set, the
        ' language text is what stays shown. It is called on every paint, so a change to
        ' Language.G_iLanguage appears at the next repaint.
        SetLanguage()
        ' Update processes any pending paint for the box immediately. Show and Visible = True both
        ' leave the box visible.
        PictureBoxCW.Update()
        PictureBoxCW.Show()
        PictureBoxCW.Visible = True

        ' The CCW box gets the same update-and-show sequence as the CW box, after it.
        PictureBoxCCW.Update()
        PictureBoxCCW.Show()
        PictureBoxCCW.Visible = True
        ' The form itself gets the same sequence last, after both picture boxes.
        Me.Update()
        Me.Show()
        Me.Visible = True

    End Sub

    '=======================================================================================
    '	NAME :	ShowSetting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
    '	ŠT—v	:ShowSetteing‰æ–ÊClose¨—
    '	
    '	ˆø”: sender	:
    '		  e	:
    '
    '=======================================================================================
    Private Sub ShowSetting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The four point lists belong to RalsanexForm and outlive this form. Clearing them on
        ' close means the next opening starts from empty lists instead of holding points from this
        ' session. Clearing a list that is already empty does nothing.
        RalsanexForm.G_listPointCW.Clear()
        ' The Before lists are cleared along with the current ones. Each of the four is cleared on
        ' its own, so the order of these calls has no effect.
        RalsanexForm.G_listPointCWBefore.Clear()
        RalsanexForm.G_listPointCCW.Clear()
        RalsanexForm.G_listPointCCWBefore.Clear()
        ' The main form stops repainting this closed form and lets its button open a new one.
        RalsanexForm.gSettingGraph = True
        RalsanexForm.ButtonSettingGraph.Enabled = True
    End Sub

    '-------------------------------------------------------------------------------
    '	‹@”\ : Œ¾Œê•ÏX
    '  
    '	ˆø”
    '		‚È‚µ
    '
    '	–ß’l
    '		‚È‚µ
    '	
    '	ŠT—v : Œ¾Œê‚ð•ÏX‚·‚é
    '
    '	ÚÚ
    '-------------------------------------------------------------------------------
    Private Sub SetLanguage()
        ' œXMMˆČŠO‚Í‰p—p
        If Language.G_iLanguage = 0 Then
            ' Language.G_iLanguage selects the routine: 0 is Japanese and 1 is English. Values 2
            ' to 10 give French, German, Italian, Dutch, Spanish, Czech, Slovak, Hungarian and
            ' Polish. The tested values are all different, so at most one branch runs.
            SetLanguage_Japanese()
        ElseIf Language.G_iLanguage = 1 Then
            ' Each ElseIf reads the same shared field again in order. For a value of 5, the chain
            ' tests 0 through 5 and then calls SetLanguage_Dutch.
            SetLanguage_English()
        ElseIf Language.G_iLanguage = 2 Then
            SetLanguage_French()
        ElseIf Language.G_iLanguage = 3 Then
            SetLanguage_German()
        ElseIf Language.G_iLanguage = 4 Then
            SetLanguage_Italian()
        ElseIf Language.G_iLanguage = 5 Then
            SetLanguage_Dutch()
        ElseIf Language.G_iLanguage = 6 Then
            SetLanguage_Spanish()
        ElseIf Language.G_iLanguage = 7 Then
            SetLanguage_Czech()
        ElseIf Language.G_iLanguage = 8 Then
            SetLanguage_Slovak()
        ElseIf Language.G_iLanguage = 9 Then
            SetLanguage_Hungarian()
        ElseIf Language.G_iLanguage = 10 Then
            ' A value below 0 or above 10 matches no branch. No language routine runs, and every
            ' control keeps whatever text it already had from earlier in the paint.
            SetLanguage_Polish()
        End If

    End Sub

End Class
