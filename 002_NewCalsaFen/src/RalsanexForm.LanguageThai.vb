' Switches the configuration form's visible text to Thai. It assigns Thai strings to menu items,
' labels, buttons and tab pages, and changes fonts and positions wherever the layout depends on
' the new wording. The forward (Fw) and reverse (Re) setting panels are updated in mirrored pairs
' with identical texts and offsets, so a change to one side normally needs the same change on the
' other. The method also fills the LIST_ITEM_* string fields that hold combo-box entry texts. It
' touches only shared form fields and takes no arguments, so calling it again gives the same
' result apart from the log placeholder.
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Statement order matters: each group sets texts before the location math that reads control
    ''' widths, so those positions are computed from the Thai captions rather than from whatever
    ''' texts were there before.
    ''' </summary>
    Private Sub SetLanguage_THAI()
        Me.Text = "การตั้งค่าเครื่องมืออุตสาหกรรมralnovelสำหรับ TD/TW ซีรียส์"
        'MenuItem
        LanguageLToolStripMenuItem.Text = "ภาษา(&L)"
        PasswordToolStripMenuItem.Text = "รหัสผ่าน(&P)"
        HelpHToolStripMenuItem.Text = "เวอร์ชั่น(&A)"
        '----------------
        JToolStripMenuItem.Text = "ภาษาญี่ปุ่น"
        EToolStripMenuItem.Text = "ภาษอังกฤษ"
        FToolStripMenuItem.Text = "ภาษาฝรั่งเศส"
        GToolStripMenuItem.Text = "ภาษาเยอรมนี"
        IToolStripMenuItem.Text = "ภาษาอิตาลี"
        DToolStripMenuItem.Text = "ภาษาเนเธอร์แลนด์"
        SToolStripMenuItem.Text = "ภาษาสเปน"
        PorToolStripMenuItem.Text = "ภาษาโปรตุเกส"
        ChiToolStripMenuItem.Text = "ภาษาจีน"
        ThaiToolStripMenuItem.Text = "ภาษาไทย"
        IndonesiaToolStripMenuItem.Text = "อินโดนีเซีย"
        '----------------
        ONOFFToolStripMenuItem.Text = "เปิด/ปิด"
        PassChangeToolStripMenuItem.Text = "เปลี่ยนรหัสผ่าน"
        ONToolStripMenuItem.Text = "เปิด"
        OFFToolStripMenuItem.Text = "ปิด"
        'MenuItem->
        'Product information
        LabelProduct.Location = New Point(174, 1)
        LabelProduct.Text = "ข้อมูลผลิตภัณฑ์"
        LabelModel.Text = "ชื่อรุ่น:"
        ' The ID, NOTE1 and NOTE2 captions keep Latin text in Thai as well, which keeps them
        ' matching the button labels "เขียน ID" and "เขียน NOTE".
        LabelID.Text = "ID:"
        LabelTool.Text = "NOTE1:"
        LabelControl.Text = "NOTE2:"
        ButtonWritesereal.Text = "เขียน ID"
        ButtonWriteToolNo.Text = "เขียน NOTE"
        'Product information->
        'Common setting

        LabelCommon.Location = New Point(188, 0)
        LabelCommon.Text = "ตั้งค่าทั่วไป"
        ButtonCommonInitialize.Text = "ค่าเริ่มต้น"
        LabelLighting.Text = "แสงไฟ:"
        LabelBuzzer.Text = "เสียงสัญญาณ:"
        LabelTVS.Text = "ความเร็วแปรผันทริกเกอร์:"
        LabelEnableRotation.Text = "ตั้งค่าคันบังคับเดินหน้าถอยหลัง:"
        LabelIndication.Text = "แสดงผล OK/NOK:"
        LabelTimming.Text = "ไทม์มิ่งแสดงผล OK:"
        LabelImpactspeeddrop.Text = "ตรวจพบความเร็วกระแทกลดลง:"
        LabelOnlineSetting.Text = "โหมดตั้งค่าหน้างาน:"
        ' The placeholder is written only while the log is empty, so switching language after
        ' communication has started never wipes the logged history.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "แสดงผล(ข้อมูลประวัติการสื่อสาร)"
        'Common setting->
        'Setting_FwRev->
        'Setting_Fw
        TabPageForward.Text = "คันบังคับเดินหน้าถอยหลัง:เดินหน้า"
        ButtonCWInitialize.Text = "ค่าเริ่มต้น"
        'Setting_Fw->
        'Setting_Re
        TabPageReverse.Text = "คันบังคับเดินหน้าถอยหลัง:ถอยหลัง"
        ButtonCCWInitialize.Text = "ค่าเริ่มต้น"
        'Setting_Re->
        '--------------
        'Setting_PreFwRe
        LabelPreFw.Text = "เฟสเตรียมการ"
        LabelPreRe.Text = "เฟสเตรียมการ"
        LabelPrePhaseFw.Text = "ทิศทางการหมุน:"
        LabelPrePhaseRe.Text = "ทิศทางการหมุน:"
        LabelPrePhaseSpeedFw.Text = "จำนวนรอบ:"
        LabelPrePhaseSpeedRe.Text = "จำนวนรอบ:"
        LabelPrePhaseConditionFw.Text = "เงื่อนไข:"
        LabelPrePhaseConditionRe.Text = "เงื่อนไข:"
        ' The checkbox is pinned first because the heading label beside it is placed from the
        ' checkbox's right edge on the next line.
        CheckBoxPrePhaseFw.Location = New Point(278, 2) '^2017.1.12
        ' For example, a checkbox at X=278 with Width=20 puts the heading at X=298, Y=0, right
        ' after the box and two pixels above it.
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)
        CheckBoxPrePhaseRe.Location = New Point(278, 2) '^2017.1.12
        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)
        ' These captions get an explicit 11.25-point font so that the Thai glyphs use the same
        ' size as the other text in the panel.
        LabelPrePhaseFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPrePhaseRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' This starts a three-label unit chain. Each label starts at the previous one's right edge
        ' minus a small overlap, and the middle label is raised by 2 pixels. Example: speed label
        ' at X=10, Width=80, Y=50 gives unit X=86, Y=50; a unit Width of 20 gives radical X=102,
        ' Y=48; a radical Width of 15 gives the last label X=111, Y=50.
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)
        ' This is the same chain with the same -4, -4 and -6 overlaps, computed from the reverse
        ' panel's own speed label.
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)
        LabelPrePhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPrePhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        'Setting_PreFwRe
        '--------------

        '--------------
        'Setting_MainFwRe
        LabelMainFw.Text = "เฟสหลัก"
        LabelMainRe.Text = "เฟสหลัก"
        LabelModeFw.Text = "โหมดทำงาน:"
        LabelModeRe.Text = "โหมดทำงาน:"
        ' The main-phase heading has no checkbox, so it uses a fixed X instead of following
        ' another control.
        LabelMainFw.Location = New Point(288, 0)
        LabelMainRe.Location = New Point(288, 0)
        LabelFLCW.Text = "โหมดหยุดอัตโนมัติอิสระ/ขันสกรู"
        LabelFLCCW.Text = "โหมดหยุดอัตโนมัติอิสระ/ขันสกรู"
        LabelTorqueFw.Text = "ตั้งค่าแรงบิดขันสกรู:"
        LabelTorqueRe.Text = "ตั้งค่าแรงบิดขันสกรู:"
        LabelDetectCancelFw.Text = "เวลาปิดใช้งานการตรวจจับ:"
        LabelDetectCancelRe.Text = "เวลาปิดใช้งานการตรวจจับ:"
        ' Rundown level and bit length are separate captions in each direction's main phase.
        LabelRundownLevelFw.Text = "ตั้งค่าระดับการรันดาวน์:"          '^2017.1.13
        LabelRundownLevelRe.Text = "ตั้งค่าระดับการรันดาวน์:"          '^2017.1.13
        LabelBitLengthFw.Text = "ตั้งค่าแรงกระแทก:"
        LabelBitLengthRe.Text = "ตั้งค่าแรงกระแทก:"
        ' The free/tightening mode caption and the loosening caption below it each get a fixed X
        ' within their own sub-area.
        LabelFLCW.Location = New Point(82, 0)
        LabelFLCCW.Location = New Point(82, 0)
        LabelLooseFw.Text = "โหมดหยุดอัตโนมัติตรวจจับการคลายสกรู"
        LabelLooseRe.Text = "โหมดหยุดอัตโนมัติตรวจจับการคลายสกรู"
        LabelLooseSpeedFw.Text = "จำนวนรอบ:"
        LabelLooseSpeedRe.Text = "จำนวนรอบ:"
        LabelLooseConditionFw.Text = "เงื่อนไข:"
        LabelLooseConditionRe.Text = "เงื่อนไข:"
        LabelBitLengthLooseFw.Text = "ตั้งค่าแรงกระแทก:"
        LabelBitLengthLooseRe.Text = "ตั้งค่าแรงกระแทก:"
        LabelLooseFw.Location = New Point(36, 0)
        LabelLooseRe.Location = New Point(36, 0)
        ' Only the condition captions get the explicit font here, matching the treatment in the
        ' preparation and post phases.
        LabelLooseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelLooseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' This is the same three-label unit chain as in the preparation phase, anchored on the
        ' loosening speed caption.
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)
        ' This mirrors the previous three lines for the reverse panel. If one side's offsets
        ' change, the other side needs the same change to stay aligned.
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)
        'Setting_MainFwRe
        '--------------

        '--------------
        'Setting_PostFwRe
        LabelPostFw.Text = "เฟสหลังดำเนินการ"
        LabelPostRe.Text = "เฟสหลังดำเนินการ"
        LabelPostPhaseFw.Text = "ทิศทางการหมุน:"
        LabelPostPhaseRe.Text = "ทิศทางการหมุน:"
        LabelPostPhaseSpeedFw.Text = "จำนวนรอบ:"
        LabelPostPhaseSpeedRe.Text = "จำนวนรอบ:"
        LabelPostPhaseConditionFw.Text = "เงื่อนไข:"
        LabelPostPhaseConditionRe.Text = "เงื่อนไข:"
        ' The post-phase checkbox sits at X=270 rather than 278, so its heading, placed from the
        ' box's right edge, starts 8 pixels further left than the preparation heading.
        CheckBoxPostPhaseFw.Location = New Point(270, 2) '^2017.1.12
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New Point(270, 2) '^2017.1.12
        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)
        LabelPostPhaseFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPostPhaseRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' This is the same unit chain as in the other phases, anchored on the post-phase speed
        ' caption.
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)
        ' The post-phase condition combo boxes get the same 11.25-point font as their captions, so
        ' that the Thai entries fit.
        ComboBoxPostConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        ComboBoxPostConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        'Setting_PostFwRe
        '--------------

        '--------------
        'Setting_AllFw
        LabelAllFw.Location = New Point(268, 0)
        LabelAllRe.Location = New Point(268, 0)
        LabelAllFw.Text = "ตั้งค่าเฟสทั้งหมดร่วมกัน"
        LabelAllRe.Text = "ตั้งค่าเฟสทั้งหมดร่วมกัน"
        LabelWorkableFw.Text = "ระยะเวลาที่ทำงานได้"
        LabelWorkableRe.Text = "ระยะเวลาที่ทำงานได้"
        LabelWorkableLoFw.Text = "ต่ำสุด:"
        LabelWorkableLoRe.Text = "ต่ำสุด:"
        LabelWorkableHiFw.Text = "สูงสุด:"
        LabelWorkableHiRe.Text = "สูงสุด:"
        ' The workable-range caption is pinned at (7,30) first, because the unit label on the next
        ' line is placed from its right edge minus 4 pixels.
        LabelWorkableFw.Location = New Point(7, 30)
        LabelWorkableRe.Location = New Point(7, 30)
        LabelWorkableLoUnitFw.Location = New Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)
        'Setting_All
        '--------------


        'Setting_Access
        LabelAccessPC.Location = New Point(40, 0)
        LabelAccessPC.Text = "เชื่อมต่อกับ PC"
        ButtonViewdata.Text = "โหลด"
        ButtonSavesettings.Text = "บันทึก"
        ' The load and save buttons get the 11.25-point font along with their Thai text.
        ButtonViewdata.Font = New System.Drawing.Font("MS UI Gothic", 11.25)       '#2016.11.22
        ButtonSavesettings.Font = New System.Drawing.Font("MS UI Gothic", 11.25)       '#2016.11.22
        'LabelAccessTool
        LabelAccessTool.Visible = False
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelAccessTool.Text = "เชื่อมต่อกับเครื่องมือ"
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 28, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Visible = True
        LabelAccessTool.Font = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)

        ButtonRestrieve.Text = "อ่าน"
        ButtonWritesettings.Text = "เขียน"
        ButtonRestrieve.Font = New System.Drawing.Font("MS UI Gothic", 11.25)       '#2016.11.22
        ButtonWritesettings.Font = New System.Drawing.Font("MS UI Gothic", 11.25)       '#2016.11.22
        'LabelFactory
        LabelFactory.Visible = False
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        LabelFactory.Font = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelFactory.Text = "ย่อมาโดยโรงงาน"
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 34, GroupBoxFactoryInit.Location.Y - 1)
        LabelFactory.Visible = True
        LabelFactory.Font = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)


        ButtonFactoryInit.Text = "ค่าเริ่มต้น"
        'LabelMaintenance
        LabelMaintenance.Visible = False
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelMaintenance.Text = "ข้อมูลการซ่อมบำรุง"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 32, GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)
        LabelMaintenance.Visible = True

        ButtonMaintenance.Text = "อ่าน"
        'Setting_Access
        'Setting etc


        'Initial values of combo-box parts and others-->
        'Parameter at set-up in parts of combo-box
        '*********The following 56 particles: Displayed when the condition press the 'Read/All setting parameters'
        LIST_ITEM_BRIGHT = "ส่องสว่าง(สว่าง)"          '0x00
        LIST_ITEM_DIM = "ส่องสว่าง(สลัว)"             '0x0F
        LIST_ITEM_LIGHT_OFF = "ดับ"                '0x1E

        LIST_ITEM_ON = "เปิด"                  '0x00
        LIST_ITEM_OFF = "ปิด"                  '0xFF


        LIST_ITEM_FWDREV = "ใช้งานเดินหน้าถอยหลัง"          '0x00
        LIST_ITEM_FWD = "ใช้งานเดินหน้า"              '0x0F
        LIST_ITEM_REV = "ใช้งานถอยหลัง"             '0x1E

        ' These two texts label the two timing choices for the OK display: after the main phase
        ' and after all phases.
        LIST_ITEM_TORQUEUP = "เมื่อเฟสหลักเสร็จสิ้น"         '0x00
        LIST_ITEM_WORKFIX = "เมื่อเฟสทั้งหมดเสร็จสิ้น"                '0xFF

        ' The alarm variant is the second "on" option of this list, next to the automatic-stop
        ' one.
        LIST_ITEM_AUTOSTOP = "เปิด(หยุดอัตโนมัติ)"                  '0x00
        LIST_ITEM_ALARM = "เปิด(สัญญาณเตือน)"
        '***************************************************************************************
        '2016.11.07 select -> switch
        LIST_ITEM_CW_MODE_FREE = "โหมดปรับหมุนเดินหน้าอิสระ"              '0x00
        LIST_ITEM_CW_MODE_IMPACT = "โหมดหยุดอัตโนมัติขันสกรูเดินหน้า"                '0x01
        LIST_ITEM_CW_MODE_LOOSE = "โหมดหยุดอัตโนมัติคลายสกรูเดินหน้า"  '0x05

        LIST_ITEM_CCW_MODE_FREE = "โหมดปรับหมุนถอยหลังอิสระ"              '0x00
        LIST_ITEM_CCW_MODE_IMPACT = "โหมดหยุดอัตโนมัติขันสกรูถอยหลัง"                '0x01
        LIST_ITEM_CCW_MODE_LOOSE = "โหมดหยุดอัตโนมัติคลายสกรูถอยหลัง"  '0x05
        '***************************************************************************************

        LIST_ITEM_ANGLE = "องศาหมุน"  '0x01
        LIST_ITEM_TIME = "เวลา"      '0x02
        LIST_ITEM_TRIGGER = "ปิดสวิตซ์" '0x03

        ' These are three graded levels. The trailing codes on the entries fall as the caption
        ' goes from normal to low.
        LIST_ITEM_SHORT = "ปกติ (แรง)"  '0x7F
        LIST_ITEM_MIDDLE = "ปานกลาง"    '0x3F
        LIST_ITEM_LONG = "ต่ำ"          '0x1F

        ' These bare direction words in parentheses, with no code comment, are kept for appending
        ' to other captions.
        LIST_ITEM_CW = "(เดินหน้า)"
        LIST_ITEM_CCW = "(ถอยหลัง)"
        'Initial values of combo-box parts and others-->
        'Setting etc
    End Sub

End Class
