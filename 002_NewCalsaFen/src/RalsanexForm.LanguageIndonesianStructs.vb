' Switches the form's captions, menu entries and list wording to Indonesian, and re-places and
' re-fonts labels so the longer Indonesian captions fit beside their neighbours. Many positions
' are derived from the current Location and Size of another control, so they depend on the state
' of that control at the moment each line runs. The LIST_ITEM_* fields are only assigned here, so
' code that reads them picks up the Indonesian wording only after this method has run. The file
' also declares a Win32 volume-notification header with its device-type codes, and five seven-slot
' buffers holding phase, speed, time and angle values (six numbered phases plus an after-phase
' slot).
Imports System.Management
Imports NewCalsaFen.DataProcessing
Imports NewCalsaFen.DataProcessing.PacketProcessing
Imports NewCalsaFen.DataProcessing.PacketProcessing.PacketGenerator
Imports NewCalsaFen.DataProcessing.WindowsEventProcessing

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "setting languages"
    ''' <summary>
    ''' Sets text first and geometry second within each block. Every Location built from another
    ''' control's Size uses that size as it is at that instant, so changing a caption after its
    ''' dependent positioning line will not move the dependent label.
    ''' </summary>
    Private Sub SetLanguage_Indonesian()
        ' Form.Text is the window's title-bar caption.
        Text = "Pengaturan Alat Industri Ralsanex untuk seri TD / TW"

        ' In a menu caption, the character after & becomes the access key and is underlined, so
        ' "Versi(&A)" is reached with Alt+A while the menu is open.
        LanguageLToolStripMenuItem.Text = "Bahasa(&L)"
        PasswordToolStripMenuItem.Text = "Kata sandi(&P)"
        HelpHToolStripMenuItem.Text = "Versi(&A)"

        ' Every language entry, including the Indonesian one itself, gets an Indonesian name, so
        ' the menu reads consistently in the current language.
        JToolStripMenuItem.Text = "Bahasa Jepang"
        EToolStripMenuItem.Text = "Bahasa Inggris"
        FToolStripMenuItem.Text = "Bahasa Perancis"
        GToolStripMenuItem.Text = "Bahasa Jerman"
        IToolStripMenuItem.Text = "Bahasa Itali"
        DToolStripMenuItem.Text = "Bahasa Belanda"
        SToolStripMenuItem.Text = "Bahasa Spanyol"
        PorToolStripMenuItem.Text = "Bahasa Portugis"
        ChiToolStripMenuItem.Text = "Bahasa Cina"
        ThaiToolStripMenuItem.Text = "Bahasa Thailand"
        IndonesiaToolStripMenuItem.Text = "Bahasa Indonesia"

        ONOFFToolStripMenuItem.Text = "ON/OFF"
        PassChangeToolStripMenuItem.Text = "Ganti Kata sandi"
        ONToolStripMenuItem.Text = "ON"
        ' OFF_STRING is shared rather than translated here; the same value is reused for
        ' LIST_ITEM_LIGHT_OFF and LIST_ITEM_OFF further down.
        OFFToolStripMenuItem.Text = OFF_STRING

        ' Fixed coordinates are relative to each control's parent container and are tuned for the
        ' width of the Indonesian captions.
        LabelProduct.Location = New Point(160, 1)
        LabelProduct.Text = "Informasi Produk"
        LabelModel.Text = "Model No:"
        LabelID.Text = "ID:"
        LabelTool.Text = "CATATAN 1:"
        LabelControl.Text = "CATATAN 2:"
        ButtonWritesereal.Text = "Menulis ID"
        ButtonWriteToolNo.Text = "Menulis CATATAN"
        LabelCommon.Location = New Point(158, 0)
        LabelCommon.Text = "Pengaturan umum"
        ButtonCommonInitialize.Text = "Inisialisasi"
        LabelLighting.Text = "Lampu penerangan:"
        LabelBuzzer.Text = "Bel:"
        LabelTVS.Text = "Kecepatan Variabel Pemicu:"
        LabelEnableRotation.Text = "Pengaturan tuas F/R:"
        LabelIndication.Text = "Indikasi OK / NOK:"
        LabelTimming.Text = "Waktu Indikasi OK:"
        LabelImpactspeeddrop.Text = "Deteksi turun kecepatan:"
        LabelOnlineSetting.Text = "Mode pengaturan lapangan:"

        ' The placeholder is written only when the log is empty, so switching language mid-session
        ' never wipes communication log text already shown.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Tampilan (Log Komunikasi)"

        TabPageForward.Text = "Tuas F/R ： Posisi Maju"
        TabPageReverse.Text = "Tuas F/R ： Posisi Mundur"

        ButtonCWInitialize.Text = "Inisialisasi"
        ButtonCCWInitialize.Text = "Inisialisasi"

        LabelPreFw.Text = "Pra Fase"
        LabelPreRe.Text = "Pra Fase"
        LabelPrePhaseFw.Text = "Arah rotasi:"
        LabelPrePhaseRe.Text = "Arah rotasi:"
        LabelPrePhaseSpeedFw.Text = "Kecepatan:"
        LabelPrePhaseSpeedRe.Text = "Kecepatan:"
        LabelPrePhaseConditionFw.Text = "Kondisi:"
        LabelPrePhaseConditionRe.Text = "Kondisi:"

        ' The checkbox gets a fixed spot and the phase header sits flush against its right edge:
        ' with the checkbox at X=278 and, say, 15 pixels wide, LabelPreFw lands at X=293, Y=0.
        CheckBoxPrePhaseFw.Location = New Point(278, 2)
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)
        CheckBoxPrePhaseRe.Location = New Point(278, 2)
        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)

        LabelPrePhaseFw.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        LabelPrePhaseRe.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)

        ' The speed unit is built from three labels chained left to right, each starting at the
        ' previous one's right edge minus a small overlap (4, 4, then 6 pixels). Example: speed
        ' label at X=10, width 80 gives a unit at X=86; a unit 20 wide puts the radical at X=102;
        ' a radical 12 wide puts the last piece at X=108. The radical is raised 2 pixels, while
        ' the last piece takes the unit's Y, so it stays on the baseline.
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)
        ' Same unit chain for the reverse tab, computed from the reverse-side speed label.
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)

        LabelPrePhaseConditionFw.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        LabelPrePhaseConditionRe.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)

        LabelMainFw.Text = "Fase Kontrol Utama"
        LabelMainRe.Text = "Fase Kontrol Utama"
        LabelModeFw.Text = "Mode:"
        LabelModeRe.Text = "Mode:"
        ' Both tabs use identical coordinates, so the forward and reverse pages look the same.
        LabelMainFw.Location = New Point(268, 0)
        LabelMainRe.Location = New Point(268, 0)
        LabelFLCW.Text = "Bebas/Mode Auto Stop Pengetatan"
        LabelFLCCW.Text = "Bebas/Mode Auto Stop Pengetatan"
        LabelTorqueFw.Text = "Tingkat torsi:"
        LabelTorqueRe.Text = "Tingkat torsi:"
        LabelDetectCancelFw.Text = "Waktu tidak deteksi:"
        LabelDetectCancelRe.Text = "Waktu tidak deteksi:"
        LabelRundownLevelFw.Text = "Tingkat kehabisan:"
        LabelRundownLevelRe.Text = "Tingkat kehabisan:"
        LabelBitLengthFw.Text = "Impak kekuatan:"
        LabelBitLengthRe.Text = "Impak kekuatan:"
        ' The mode captions start at X=32, past whatever sits to their left inside the group.
        LabelFLCW.Location = New Point(32, 0)
        LabelFLCCW.Location = New Point(32, 0)
        LabelLooseFw.Text = "Mode Auto Stop Melonggarkan"
        LabelLooseRe.Text = "Mode Auto Stop Melonggarkan"
        LabelLooseSpeedFw.Text = "Kecepatan:"
        LabelLooseSpeedRe.Text = "Kecepatan:"
        LabelLooseConditionFw.Text = "Kondisi:"
        LabelLooseConditionRe.Text = "Kondisi:"
        LabelBitLengthLooseFw.Text = "Impak kekuatan:"
        LabelBitLengthLooseRe.Text = "Impak kekuatan:"
        LabelLooseFw.Location = New Point(32, 0)
        LabelLooseRe.Location = New Point(32, 0)
        LabelLooseConditionFw.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        LabelLooseConditionRe.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        ' Same three-label unit chain as the pre-phase speed, anchored on the loosen-mode speed
        ' label.
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)

        LabelPostFw.Text = "Fase pasca:"
        LabelPostRe.Text = "Fase pasca:"
        LabelPostPhaseFw.Text = "Arah rotasi:"
        LabelPostPhaseRe.Text = "Arah rotasi:"
        LabelPostPhaseSpeedFw.Text = "Kecepatan:"
        LabelPostPhaseSpeedRe.Text = "Kecepatan:"
        LabelPostPhaseConditionFw.Text = "Kondisi:"
        LabelPostPhaseConditionRe.Text = "Kondisi:"
        ' The post-phase checkbox sits at X=270 rather than 278, and its header again follows the
        ' checkbox's right edge.
        CheckBoxPostPhaseFw.Location = New Point(270, 2)
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New Point(270, 2)
        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)
        LabelPostPhaseFw.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        LabelPostPhaseRe.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        LabelPostPhaseConditionFw.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        LabelPostPhaseConditionRe.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)
        ' The post-phase condition combo boxes get the same regular 11.25-point face as the
        ' condition labels.
        ComboBoxPostConditionFw.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        ComboBoxPostConditionRe.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)

        LabelAllFw.Location = New Point(278, 0)
        LabelAllRe.Location = New Point(278, 0)
        LabelAllFw.Text = "Semua fase"
        LabelAllRe.Text = "Semua fase"
        LabelWorkableFw.Text = "Rentang waktu kerja"
        LabelWorkableRe.Text = "Rentang waktu kerja"
        LabelWorkableLoFw.Text = "Lo:"
        LabelWorkableLoRe.Text = "Lo:"
        LabelWorkableHiFw.Text = "Hi:"
        LabelWorkableHiRe.Text = "Hi:"
        ' The workable-range caption is placed before the unit label, whose X is the caption's
        ' right edge minus 4.
        LabelWorkableFw.Location = New Point(7, 30)
        LabelWorkableRe.Location = New Point(7, 30)
        LabelWorkableLoUnitFw.Location = New Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)

        LabelAccessPC.Location = New Point(34, 0)
        LabelAccessPC.Text = "Akses ke PC"
        ButtonViewdata.Text = "Pemuatan"
        ButtonSavesettings.Text = "Simpan"
        ButtonViewdata.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        ButtonSavesettings.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)

        ' The label is hidden, moved, re-fonted and re-captioned, then shown again. The net result
        ' is 11.25-point bold text at 34 pixels right of and 1 pixel above the group box's origin.
        ' These offsets line up only if the label and the group box share a parent, because
        ' Location is parent-relative.
        LabelAccessTool.Visible = False
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New Font("MS UI Gothic", 7.5!, FontStyle.Bold, GraphicsUnit.Point)
        LabelAccessTool.Text = "Akses ke alat"
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 34, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Visible = True
        LabelAccessTool.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point)
        ButtonRestrieve.Text = "Membaca"
        ButtonWritesettings.Text = "Menulis"
        ButtonRestrieve.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)
        ButtonWritesettings.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Regular, GraphicsUnit.Point)

        LabelFactory.Visible = False
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        LabelFactory.Font = New Font("MS UI Gothic", 7.5!, FontStyle.Bold, GraphicsUnit.Point)
        ' vbCrLf splits the caption over two lines.
        LabelFactory.Text = "Inisialisasi pabrik" & vbCrLf & "Pengaturan"
        ' The label is lifted 12 pixels above the group box's top so its two lines sit over the
        ' box edge, and it is shifted 22 pixels right.
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 22, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Visible = True
        LabelFactory.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point)
        ButtonFactoryInit.Text = "Atur ulang"

        ' Same hide, place and show sequence as the other group-box captions, with a 36-pixel
        ' right shift and a 12-pixel lift for the two-line text. Here the font is set before
        ' Visible, but the end state matches the others.
        LabelMaintenance.Visible = False
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New Font("MS UI Gothic", 7.5!, FontStyle.Bold, GraphicsUnit.Point)
        LabelMaintenance.Text = "Pemeliharaan" & vbCrLf & "information"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 36, GroupBoxMaintenance.Location.Y - 12)
        LabelMaintenance.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point)
        LabelMaintenance.Visible = True
        ButtonMaintenance.Text = "Membaca"

        ' These fields supply the wording for list choices. Light-off and plain OFF both resolve
        ' to OFF_STRING, so the two entries always read the same.
        LIST_ITEM_BRIGHT = "Terang"
        LIST_ITEM_DIM = "Redup"
        LIST_ITEM_LIGHT_OFF = OFF_STRING
        LIST_ITEM_ON = "ON"
        LIST_ITEM_OFF = OFF_STRING
        LIST_ITEM_FWDREV = "Fwd & Rev"
        LIST_ITEM_FWD = "Fwd"
        LIST_ITEM_REV = "Rev"
        LIST_ITEM_TORQUEUP = "Fase utama selesai"
        LIST_ITEM_WORKFIX = "Semua fase selesai"
        LIST_ITEM_AUTOSTOP = "ON (Auto-Stop)"
        LIST_ITEM_ALARM = "ON (Peringatan)"
        LIST_ITEM_CW_MODE_FREE = "Mode bebas CW"
        LIST_ITEM_CW_MODE_IMPACT = "Mode Auto Stop Pengetatan CW"
        LIST_ITEM_CW_MODE_LOOSE = "Mode Auto Stop longgarkan CW"
        LIST_ITEM_CCW_MODE_FREE = "Mode bebas CCW"
        LIST_ITEM_CCW_MODE_IMPACT = "Mode Auto Stop Pengetatan CCW"
        LIST_ITEM_CCW_MODE_LOOSE = "Mode Auto Stop longgarkan CCW"
        LIST_ITEM_ANGLE = "Sudut"
        LIST_ITEM_TIME = "Waktu"
        LIST_ITEM_TRIGGER = "Pemicu OFF"
        ' The three length choices map to Indonesian words for normal, middle and fine.
        LIST_ITEM_SHORT = "Normal"
        LIST_ITEM_MIDDLE = "Tngah"
        LIST_ITEM_LONG = "Halus"
        LIST_ITEM_CW = "CW"
        LIST_ITEM_CCW = "CCW"

    End Sub
#End Region

#Region "windows event receipt interface"

    ''' <summary>
    ''' Mirrors the Win32 DEV_BROADCAST_VOLUME layout: size, device type, reserved, unit mask. Its
    ''' four 32-bit fields total 16 bytes and must stay in this order for a copy read from a
    ''' device-change notification to line up. In the unit mask, bit n stands for drive letter
    ''' 'A'+n, so a mask of &amp;H10 sets bit 4, which is drive E.
    ''' </summary>
    Structure DEV_BROADCAST_VOLUME
        Public dbcv_size As UInteger
        Public dbcv_devicetype As UInteger
        Public dbcv_reserved As UInteger
        Public dbcv_unitmask As UInteger
    End Structure

    ''' <summary>
    ''' Values match the Win32 DBT_DEVTYP_* codes carried in dbcv_devicetype. Only
    ''' DBT_DEVICETYPE_VOLUME (2) describes a header with the volume layout above. The enum is
    ''' Integer-based while the field is UInteger, so comparing the two needs a conversion.
    ''' </summary>
    Enum DBT_DEVICETYPE
        DBT_DEVICETYPE_OEM = 0
        DBT_DEVICETYPE_DEVNODE = 1
        DBT_DEVICETYPE_VOLUME = 2
        DBT_DEVICETYPE_PORT = 3
        DBT_DEVICETYPE_NET = 4
        DBT_DEVICETYPE_DEVICEINTERFACE = 5
        DBT_DEVICETYPE_HANDLE = 6
    End Enum
#End Region

#Region "数据処理-通讯中数据缓存区"
    ''' <summary>
    ''' Each buffer has seven slots: six numbered phases plus one for the after phase. The five
    ''' structures keep the same slot order, so a given index means the same phase in each of them.
    ''' </summary>
    Structure PhaseStruct
        Dim ui1stPhase As UInteger
        Dim ui2ndPhase As UInteger
        Dim ui3rdPhase As UInteger
        Dim ui4thPhase As UInteger
        Dim ui5thPhase As UInteger
        Dim ui6thPhase As UInteger
        Dim uiAfterPhase As UInteger
    End Structure

    ''' <summary>
    ''' Speeds are unsigned, so a negative value cannot be stored; converting one in with CUInt
    ''' raises an OverflowException under VB's default checking.
    ''' </summary>
    Structure SpeedStruct
        Dim ui1stSpeed As UInteger
        Dim ui2ndSpeed As UInteger
        Dim ui3rdSpeed As UInteger
        Dim ui4thSpeed As UInteger
        Dim ui5thSpeed As UInteger
        Dim ui6thSpeed As UInteger
        Dim uiAfterSpeed As UInteger
    End Structure

    ''' <summary>
    ''' Times are Double, so fractional values survive, unlike the whole-number phase, speed and
    ''' angle slots.
    ''' </summary>
    Structure TimeStruct
        Dim d1stTime As Double
        Dim d2ndTime As Double
        Dim d3rdTime As Double
        Dim d4thTime As Double
        Dim d5thTime As Double
        Dim d6thTime As Double
        Dim dAfterTime As Double
    End Structure

    ''' <summary>
    ''' Unsigned angles: a negative value from AngleBufStruct converted into these slots with CUInt
    ''' raises an OverflowException under default overflow checking.
    ''' </summary>
    Structure AngleStruct
        Dim ui1stAngle As UInteger
        Dim ui2ndAngle As UInteger
        Dim ui3rdAngle As UInteger
        Dim ui4thAngle As UInteger
        Dim ui5thAngle As UInteger
        Dim ui6thAngle As UInteger
        Dim uiAfterAngle As UInteger
    End Structure

    ''' <summary>
    ''' The signed counterpart of AngleStruct. It can hold negative angles, but it cannot take
    ''' unsigned values above Integer.MaxValue without overflowing.
    ''' </summary>
    Structure AngleBufStruct
        Dim i1stAngle As Integer
        Dim i2ndAngle As Integer
        Dim i3rdAngle As Integer
        Dim i4thAngle As Integer
        Dim i5thAngle As Integer
        Dim i6thAngle As Integer
        Dim iAfterAngle As Integer
    End Structure
#End Region
End Class
