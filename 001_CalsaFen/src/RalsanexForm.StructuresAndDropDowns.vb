' Declares the record types this form uses and makes each of its drop-down lists accept choices
' only from the list. Eleven structures each give seven numbered slots, 1st to 7th, for one kind
' of per-step value: angles, clutch, conditions, currents, phases, speeds and times. A twelfth
' groups seven common setting strings. The DBT_DEVICETYPE enum and DEV_BROADCAST_VOLUME mirror
' Win32 device-change definitions. Every combo box named here gets a KeyPress handler that
' discards typed characters and a Click handler that opens its list. A menu handler writes an
' application name into SaveApp.ini under the configuration folder, builds an executable path in a
' sibling folder and closes the form.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Management
Imports Microsoft.Win32.SafeHandles

Partial Public Class RalsanexForm
    Inherits Form

    ''' <summary>
    ''' Signed Integer slots, one per step from 1st to 7th. Unlike AngleStruct, they can hold
    ''' negative values, from -2,147,483,648 to 2,147,483,647.
    ''' </summary>
    Public Structure AngleBufStruct
        Public i1stAngle As Integer
        Public i2ndAngle As Integer
        Public i3rdAngle As Integer
        Public i4thAngle As Integer
        Public i5thAngle As Integer
        Public i6thAngle As Integer
        Public i7thAngle As Integer
    End Structure

    ''' <summary>
    ''' Double slots for the same seven steps, so fractional angles such as 12.5 are kept instead of
    ''' being cut to whole numbers. Every slot is 0.0 in a new instance.
    ''' </summary>
    Public Structure AngleGearStruct
        Public d1stAngle As Double
        Public d2ndAngle As Double
        Public d3rdAngle As Double
        Public d4thAngle As Double
        Public d5thAngle As Double
        Public d6thAngle As Double
        Public d7thAngle As Double
    End Structure

    ''' <summary>
    ''' UInteger slots, with a range of 0 to 4,294,967,295. Converting a negative number with CUInt
    ''' raises OverflowException, so a signed value such as one from AngleBufStruct must be checked
    ''' before it is copied into these fields.
    ''' </summary>
    Public Structure AngleStruct
        Public ui1stAngle As UInteger
        Public ui2ndAngle As UInteger
        Public ui3rdAngle As UInteger
        Public ui4thAngle As UInteger
        Public ui5thAngle As UInteger
        Public ui6thAngle As UInteger
        Public ui7thAngle As UInteger
    End Structure

    ''' <summary>
    ''' As with every structure here, assigning an instance to another variable or passing it ByVal
    ''' copies all seven fields. Changes made through the copy do not reach the original.
    ''' </summary>
    Public Structure ClutchStruct
        Public ui1stClutch As UInteger
        Public ui2ndClutch As UInteger
        Public ui3rdClutch As UInteger
        Public ui4thClutch As UInteger
        Public ui5thClutch As UInteger
        Public ui6thClutch As UInteger
        Public ui7thClutch As UInteger
    End Structure

    ''' <summary>
    ''' ConditionTypeStruct has the same 1st to 7th shape, but nothing in either type ties slot N of
    ''' one to slot N of the other. Keeping the two aligned is up to the code that fills them.
    ''' </summary>
    Public Structure ConditionStruct
        Public ui1stCondition As UInteger
        Public ui2ndCondition As UInteger
        Public ui3rdCondition As UInteger
        Public ui4thCondition As UInteger
        Public ui5thCondition As UInteger
        Public ui6thCondition As UInteger
        Public ui7thCondition As UInteger
    End Structure

    ''' <summary>
    ''' In a new instance these string slots are Nothing, not empty strings. The VB &amp; and =
    ''' operators treat Nothing as empty, but calling a member such as Length on an unset slot
    ''' throws NullReferenceException.
    ''' </summary>
    Public Structure ConditionTypeStruct
        Public str1stConditionType As String
        Public str2ndConditionType As String
        Public str3rdConditionType As String
        Public str4thConditionType As String
        Public str5thConditionType As String
        Public str6thConditionType As String
        Public str7thConditionType As String
    End Structure

    ''' <summary>
    ''' Seven Double per-step values, each 0.0 until assigned.
    ''' </summary>
    Public Structure CurrentStruct
        Public d1stCurrent As Double
        Public d2ndCurrent As Double
        Public d3rdCurrent As Double
        Public d4thCurrent As Double
        Public d5thCurrent As Double
        Public d6thCurrent As Double
        Public d7thCurrent As Double
    End Structure

    ''' <summary>
    ''' These numbers are the Win32 device-type codes carried in the header of a device-change
    ''' broadcast. They must keep these exact values, because renumbering any of them would break a
    ''' comparison with a header received from Windows.
    ''' </summary>
    Public Enum DBT_DEVICETYPE As Integer
        DBT_DEVICETYPE_OEM = 0
        DBT_DEVICETYPE_DEVNODE = 1
        ''' <summary>
        ''' This is the code that a volume broadcast carries in dbcv_devicetype.
        ''' </summary>
        DBT_DEVICETYPE_VOLUME = 2
        DBT_DEVICETYPE_PORT = 3
        DBT_DEVICETYPE_NET = 4
        DBT_DEVICETYPE_DEVICEINTERFACE = 5
        DBT_DEVICETYPE_HANDLE = 6
    End Enum

    ''' <summary>
    ''' Laid out like the Win32 volume broadcast header. VB structures use sequential layout by
    ''' default, so the declaration order is the order in which fields map onto native memory, and
    ''' the fields must not be rearranged.
    ''' </summary>
    Public Structure DEV_BROADCAST_VOLUME
        Public dbcv_size As UInteger
        Public dbcv_devicetype As UInteger
        Public dbcv_reserved As UInteger
        ''' <summary>
        ''' Bit mask of drive letters: bit 0 is A, bit 1 is B, and so on. For example, a mask of
        ''' &amp;H10 has only bit 4 set and means drive E; &amp;H14 would mean both C and E.
        ''' </summary>
        Public dbcv_unitmask As UInteger
    End Structure

    ''' <summary>
    ''' Unsigned per-step values that start at zero in a new instance.
    ''' </summary>
    Public Structure PhaseStruct
        Public ui1stPhase As UInteger
        Public ui2ndPhase As UInteger
        Public ui3rdPhase As UInteger
        Public ui4thPhase As UInteger
        Public ui5thPhase As UInteger
        Public ui6thPhase As UInteger
        Public ui7thPhase As UInteger
    End Structure

    ''' <summary>
    ''' Double counterpart of SpeedStruct that can hold fractional speeds the UInteger slots cannot.
    ''' Converting with CUInt rounds halves to even, so 12.5 becomes 12 and 13.5 becomes 14, and a
    ''' fractional speed changes when it is moved into SpeedStruct.
    ''' </summary>
    Public Structure SpeedGearStruct
        Public d1stSpeed As Double
        Public d2ndSpeed As Double
        Public d3rdSpeed As Double
        Public d4thSpeed As Double
        Public d5thSpeed As Double
        Public d6thSpeed As Double
        Public d7thSpeed As Double
    End Structure

    ''' <summary>
    ''' Whole, non-negative per-step speeds from 0 to 4,294,967,295. A negative source value raises
    ''' OverflowException when it is converted in.
    ''' </summary>
    Public Structure SpeedStruct
        Public ui1stSpeed As UInteger
        Public ui2ndSpeed As UInteger
        Public ui3rdSpeed As UInteger
        Public ui4thSpeed As UInteger
        Public ui5thSpeed As UInteger
        Public ui6thSpeed As UInteger
        Public ui7thSpeed As UInteger
    End Structure

    ''' <summary>
    ''' Double per-step times, each 0.0 in a new instance.
    ''' </summary>
    Public Structure TimeStruct
        Public d1stTime As Double
        Public d2ndTime As Double
        Public d3rdTime As Double
        Public d4thTime As Double
        Public d5thTime As Double
        Public d6thTime As Double
        Public d7thTime As Double
    End Structure

    ''' <summary>
    ''' These seven strings are not indexed by step. They hold one value each for lighting, buzzer,
    ''' brake, soft start, allowed, screw and phase. Like ConditionTypeStruct, every field starts as
    ''' Nothing.
    ''' </summary>
    Public Structure commonSettingsStruct
        Public strLightingSetting As String
        Public strBuzzerSetting As String
        Public strBrakeSetting As String
        Public strSoftstartSetting As String
        Public strAllowedSetting As String
        Public strScrewSetting As String
        Public strPhaseSetting As String
    End Structure

    ''' <summary>
    ''' Records FT_FL1 as the Name value in the Path section of SaveApp.ini inside the configuration
    ''' folder. It then builds the path of CalsaFen.exe in an FT_FL1 folder beside this
    ''' application's folder and closes the form. Every step runs inside one Try block, so any
    ''' exception is logged and the form stays open.
    ''' </summary>
    Private Sub ChangeAppToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangeAppToolStripMenuItem.Click
        Dim myCommonLib As CommonLib
        ' Assigning Nothing to an Integer gives 0.
        Dim iIndex As Integer = Nothing
        Dim strPath As String = String.Empty
        Dim strIniPath As String = String.Empty
        Dim strBuf  As String = String.Empty
        Dim strFile As String = String.Empty
        
        iIndex = 0
        strPath = String.Empty
        ' Created before the Try block so that the Catch block can use it for logging.
        myCommonLib = New CommonLib()
        strIniPath = String.Empty
        strBuf = Space(1024)

        Try
            '===========================================
            ' initialize : Path  
            '===========================================
            strPath = AppDomain.CurrentDomain.SetupInformation.ApplicationBase
            
            iIndex = strPath.Length
            
            ' Removing the trailing separator is what lets the next call climb one level:
            ' C:\Tools\App\ becomes C:\Tools\App. If the separator stayed, GetDirectoryName would
            ' return C:\Tools\App itself. An empty base would give a start index of -1, which
            ' raises ArgumentOutOfRangeException into the Catch block.
            strPath = strPath.Remove(strPath.Length - 1, 1)
            ' GetDirectoryName drops the last segment, so C:\Tools\App becomes C:\Tools, the
            ' parent folder shared with the sibling application folder.
            strPath = Path.GetDirectoryName(strPath)
            

            '===========================================
            ' initialize : File  
            '===========================================
            strFile = "\FT_FL1\CalsaFen.exe"
            ' G_strConfigPath is used without a trailing separator, because the file name is
            ' appended with a leading one.
            strIniPath = G_strConfigPath + "\SaveApp.ini"

            ' This Win32 call writes Name=FT_FL1 in the [Path] section. It creates the file,
            ' section or key if any is missing and replaces any earlier value. It reports failure
            ' only through its return value, so a failed write raises no exception and never
            ' reaches the Catch block.
            WritePrivateProfileString("Path","Name","FT_FL1", strIniPath)
            ' GetDirectoryName returns no trailing separator, which is why strFile begins with
            ' one. With the example above the result is "C:\Tools\FT_FL1\CalsaFen.exe", in a
            ' folder beside this application's own folder.
            strPath = strPath + strFile
            
            ' Close raises the form's closing events, and a FormClosing handler that sets Cancel
            ' keeps the form open. Because Close is the last statement in the Try block, an
            ' exception at any earlier step skips it.
            Close()

            
        Catch ex As Exception
            ' GetCurrentMethod().Name supplies this handler's own name, so the log entry shows
            ' where the failure happened without a hard-coded string. The third argument is passed
            ' empty.
            myCommonLib.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try
    End Sub

    ''' <summary>
    ''' Marking every KeyPress as handled discards each typed character, including Backspace, so the
    ''' combo box text cannot be changed by typing. Keys that raise no KeyPress still reach the
    ''' control: the arrow keys move the selection, and F4 or Alt+Down open the list.
    ''' </summary>
    Private Sub ComboBoxLighting_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxLighting.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Setting DroppedDown opens the list on a click anywhere on the control, not only on its
    ''' arrow. Since typing is blocked, the list is the way a user picks a value.
    ''' </summary>
    Private Sub ComboBoxLighting_Click(sender As Object, e As EventArgs) Handles ComboBoxLighting.Click
        ComboBoxLighting.DroppedDown = True
    End Sub
    ''' <summary>
    ''' The Handles clause binds this handler to the ComboBoxBuzzer field. Renaming that control in
    ''' the designer without updating this clause stops the project from compiling.
    ''' </summary>
    Private Sub ComboBoxBuzzer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxBuzzer.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The list opens on click. The user's choice still arrives through the control's selection
    ''' events, not through this handler.
    ''' </summary>
    Private Sub ComboBoxBuzzer_Click(sender As Object, e As EventArgs) Handles ComboBoxBuzzer.Click
        ComboBoxBuzzer.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Because ComboBoxBrake is a WithEvents field, its handlers follow whatever control is
    ''' assigned to it. Replacing the instance at run time keeps this lock-and-open behavior.
    ''' </summary>
    Private Sub ComboBoxBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxBrake.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' These handlers only limit keyboard and click input. Code can still set the Text or
    ''' SelectedIndex of this control to any value.
    ''' </summary>
    Private Sub ComboBoxBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxBrake.Click
        ComboBoxBrake.DroppedDown = True
    End Sub
    ''' <summary>
    ''' A mouse wheel over a focused combo box can still change its selection, because wheel input
    ''' raises no KeyPress.
    ''' </summary>
    Private Sub ComboBoxEnableRotation_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxEnableRotation.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The list opens on click even when the control already has focus, so a second click on a
    ''' closed list opens it again.
    ''' </summary>
    Private Sub ComboBoxEnableRotation_Click(sender As Object, e As EventArgs) Handles ComboBoxEnableRotation.Click
        ComboBoxEnableRotation.DroppedDown = True

    End Sub
    ''' <summary>
    ''' This is the last of the five drop-downs that stand outside the per-step rows. Each of the
    ''' five has its own KeyPress and Click pair.
    ''' </summary>
    Private Sub ComboBoxIndication_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxIndication.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Opening the list on click means the user sees every allowed value at once. With typing
    ''' blocked, there is no way to enter a value outside the list.
    ''' </summary>
    Private Sub ComboBoxIndication_Click(sender As Object, e As EventArgs) Handles ComboBoxIndication.Click
        ComboBoxIndication.DroppedDown = True
    End Sub
    ''' <summary>
    ''' In the CW1st row, each of steps 1st to 7th has five drop-downs: Direction, Condition,
    ''' OKIndicate, PhaseBrake and WaitCondition. Every one gets the same KeyPress and Click pair,
    ''' which makes 35 controls for CW, and the CCW rows below repeat the same 35.
    ''' </summary>
    Private Sub ComboBoxCW1stDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW1stDirection.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Clicking anywhere on the Direction drop-down opens its list, so the direction is always one
    ''' of the listed entries.
    ''' </summary>
    Private Sub ComboBoxCW1stDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCW1stDirection.Click
        ComboBoxCW1stDirection.DroppedDown = True
    End Sub
    ''' <summary>
    ''' A Condition drop-down without this handler would accept typed text that is not in its list.
    ''' A new drop-down added to a row therefore needs both handlers.
    ''' </summary>
    Private Sub ComboBoxCW1stCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW1stCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW1stCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW1stCondition.Click
        ComboBoxCW1stCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' OKIndicate follows the same rule: characters are discarded, while arrow keys and F4 still
    ''' work.
    ''' </summary>
    Private Sub ComboBoxCW1stOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW1stOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW1stOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCW1stOKIndicate.Click
        ComboBoxCW1stOKIndicate.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Handled is set on each KeyPress separately. No state is shared between these handlers, so
    ''' one control's lock does not depend on another.
    ''' </summary>
    Private Sub ComboBoxCW1stPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW1stPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW1stPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCW1stPhaseBrake.Click
        ComboBoxCW1stPhaseBrake.DroppedDown = True
    End Sub
    ''' <summary>
    ''' The WaitCondition drop-down closes the CW1st row; the CW2nd row repeats the same five
    ''' controls in the same order.
    ''' </summary>
    Private Sub ComboBoxCW1stWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW1stWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW1stWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW1stWaitCondition.Click
        ComboBoxCW1stWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' From the CW2nd row on, every row has the same five handler pairs. When a pattern changes for
    ''' one step, it must change in all fourteen CW and CCW rows to keep the form consistent.
    ''' </summary>
    Private Sub ComboBoxCW2ndDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW2ndDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW2ndDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCW2ndDirection.Click
        ComboBoxCW2ndDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW2ndCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW2ndCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW2ndCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW2ndCondition.Click
        ' As in the CW1st row, clicking a Condition drop-down opens its list rather than placing a
        ' text cursor.
        ComboBoxCW2ndCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW2ndOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW2ndOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW2ndOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCW2ndOKIndicate.Click
        ComboBoxCW2ndOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW2ndPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW2ndPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW2ndPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCW2ndPhaseBrake.Click
        ComboBoxCW2ndPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW2ndWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW2ndWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW2ndWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW2ndWaitCondition.Click
        ComboBoxCW2ndWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CW3rd row. Each handler names its control directly instead of reading sender, so copying a
    ''' pair for a new control means changing both the Handles clause and the body.
    ''' </summary>
    Private Sub ComboBoxCW3rdDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW3rdDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW3rdDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCW3rdDirection.Click
        ComboBoxCW3rdDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW3rdCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW3rdCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW3rdCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW3rdCondition.Click
        ComboBoxCW3rdCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW3rdOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW3rdOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW3rdOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCW3rdOKIndicate.Click
        ' Only list entries can become this value, because typed characters are discarded before
        ' they reach the text.
        ComboBoxCW3rdOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW3rdPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW3rdPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW3rdPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCW3rdPhaseBrake.Click
        ComboBoxCW3rdPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW3rdWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW3rdWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW3rdWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW3rdWaitCondition.Click
        ComboBoxCW3rdWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CW4th row, with the same Direction, Condition, OKIndicate, PhaseBrake and WaitCondition
    ''' pairs.
    ''' </summary>
    Private Sub ComboBoxCW4thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW4thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW4thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCW4thDirection.Click
        ComboBoxCW4thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW4thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW4thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW4thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW4thCondition.Click
        ComboBoxCW4thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW4thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW4thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW4thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCW4thOKIndicate.Click
        ComboBoxCW4thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW4thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW4thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW4thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCW4thPhaseBrake.Click
        ' A click opens the PhaseBrake list; arrow keys change its selection without opening it.
        ComboBoxCW4thPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW4thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW4thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW4thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW4thWaitCondition.Click
        ComboBoxCW4thWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CW5th row. Code that loads saved settings into these controls is not limited by these
    ''' handlers and can set any text.
    ''' </summary>
    Private Sub ComboBoxCW5thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW5thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW5thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCW5thDirection.Click
        ComboBoxCW5thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW5thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW5thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW5thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW5thCondition.Click
        ComboBoxCW5thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW5thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW5thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW5thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCW5thOKIndicate.Click
        ComboBoxCW5thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW5thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW5thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW5thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCW5thPhaseBrake.Click
        ComboBoxCW5thPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW5thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW5thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW5thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW5thWaitCondition.Click
        ComboBoxCW5thWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CW6th row. The arrow keys can still step through the list, because they raise KeyDown but
    ''' not KeyPress.
    ''' </summary>
    Private Sub ComboBoxCW6thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW6thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW6thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCW6thDirection.Click
        ComboBoxCW6thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW6thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW6thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW6thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW6thCondition.Click
        ComboBoxCW6thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW6thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW6thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW6thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCW6thOKIndicate.Click
        ComboBoxCW6thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW6thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW6thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW6thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCW6thPhaseBrake.Click
        ComboBoxCW6thPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW6thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW6thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW6thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW6thWaitCondition.Click
        ComboBoxCW6thWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CW7th is the last CW row, matching the seventh slot of the per-step structures. A step
    ''' beyond the 7th would need new drop-downs with their own handler pairs and an extra slot in
    ''' every seven-slot structure.
    ''' </summary>
    Private Sub ComboBoxCW7thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW7thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW7thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCW7thDirection.Click
        ComboBoxCW7thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW7thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW7thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW7thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW7thCondition.Click
        ComboBoxCW7thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW7thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW7thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW7thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCW7thOKIndicate.Click
        ComboBoxCW7thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW7thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW7thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW7thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCW7thPhaseBrake.Click
        ComboBoxCW7thPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCW7thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCW7thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCW7thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCW7thWaitCondition.Click
        ' The CW rows end here, with the seventh WaitCondition drop-down.
        ComboBoxCW7thWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' The CCW rows mirror the CW rows: seven steps, each with the same five drop-downs and the
    ''' same lock-and-open pair.
    ''' </summary>
    Private Sub ComboBoxCCW1stDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW1stDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW1stDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW1stDirection.Click
        ComboBoxCCW1stDirection.DroppedDown = True
    End Sub
    ''' <summary>
    ''' As in the CW rows, Condition text cannot be typed, so it always matches a list entry or a
    ''' value set by code.
    ''' </summary>
    Private Sub ComboBoxCCW1stCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW1stCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW1stCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW1stCondition.Click
        ComboBoxCCW1stCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW1stOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW1stOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW1stOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW1stOKIndicate.Click
        ComboBoxCCW1stOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW1stPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW1stPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW1stPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW1stPhaseBrake.Click
        ComboBoxCCW1stPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW1stWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW1stWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW1stWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW1stWaitCondition.Click
        ComboBoxCCW1stWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CCW2nd row. Each pair must keep the same control name in its Handles clause and in its body,
    ''' or the body would open a different control's list.
    ''' </summary>
    Private Sub ComboBoxCCW2ndDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW2ndDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW2ndDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW2ndDirection.Click
        ComboBoxCCW2ndDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW2ndCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW2ndCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW2ndCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW2ndCondition.Click
        ComboBoxCCW2ndCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW2ndOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW2ndOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW2ndOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW2ndOKIndicate.Click
        ComboBoxCCW2ndOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW2ndPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW2ndPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW2ndPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW2ndPhaseBrake.Click
        ComboBoxCCW2ndPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW2ndWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW2ndWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW2ndWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW2ndWaitCondition.Click
        ComboBoxCCW2ndWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CCW3rd row, with five more handler pairs of the same kind.
    ''' </summary>
    Private Sub ComboBoxCCW3rdDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW3rdDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW3rdDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW3rdDirection.Click
        ComboBoxCCW3rdDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW3rdCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW3rdCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW3rdCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW3rdCondition.Click
        ComboBoxCCW3rdCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW3rdOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW3rdOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW3rdOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW3rdOKIndicate.Click
        ComboBoxCCW3rdOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW3rdPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW3rdPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW3rdPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW3rdPhaseBrake.Click
        ComboBoxCCW3rdPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW3rdWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW3rdWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW3rdWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW3rdWaitCondition.Click
        ComboBoxCCW3rdWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CCW4th row. F4 and Alt+Down still open these lists from the keyboard, because they raise no
    ''' KeyPress.
    ''' </summary>
    Private Sub ComboBoxCCW4thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW4thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW4thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW4thDirection.Click
        ComboBoxCCW4thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW4thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW4thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW4thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW4thCondition.Click
        ComboBoxCCW4thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW4thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW4thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW4thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW4thOKIndicate.Click
        ComboBoxCCW4thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW4thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW4thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW4thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW4thPhaseBrake.Click
        ComboBoxCCW4thPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW4thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW4thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW4thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW4thWaitCondition.Click
        ComboBoxCCW4thWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CCW5th row. A mouse wheel over a focused drop-down can still change its selection.
    ''' </summary>
    Private Sub ComboBoxCCW5thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW5thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW5thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW5thDirection.Click
        ComboBoxCCW5thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW5thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW5thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW5thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW5thCondition.Click
        ComboBoxCCW5thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW5thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW5thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW5thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW5thOKIndicate.Click
        ComboBoxCCW5thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW5thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW5thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW5thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW5thPhaseBrake.Click
        ComboBoxCCW5thPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW5thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW5thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW5thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW5thWaitCondition.Click
        ComboBoxCCW5thWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CCW6th row, the same pattern of discarded characters and click-to-open.
    ''' </summary>
    Private Sub ComboBoxCCW6thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW6thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW6thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW6thDirection.Click
        ComboBoxCCW6thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW6thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW6thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW6thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW6thCondition.Click
        ComboBoxCCW6thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW6thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW6thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW6thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW6thOKIndicate.Click
        ComboBoxCCW6thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW6thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW6thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW6thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW6thPhaseBrake.Click
        ComboBoxCCW6thPhaseBrake.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW6thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW6thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW6thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW6thWaitCondition.Click
        ComboBoxCCW6thWaitCondition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' CCW7th is the last CCW row, the counterpart of CW7th and of the seventh per-step slot.
    ''' </summary>
    Private Sub ComboBoxCCW7thDirection_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW7thDirection.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW7thDirection_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW7thDirection.Click
        ComboBoxCCW7thDirection.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW7thCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW7thCondition.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW7thCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW7thCondition.Click
        ComboBoxCCW7thCondition.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW7thOKIndicate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW7thOKIndicate.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW7thOKIndicate_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW7thOKIndicate.Click
        ComboBoxCCW7thOKIndicate.DroppedDown = True
    End Sub
    Private Sub ComboBoxCCW7thPhaseBrake_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW7thPhaseBrake.KeyPress
        e.Handled = True
    End Sub
    Private Sub ComboBoxCCW7thPhaseBrake_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW7thPhaseBrake.Click
        ComboBoxCCW7thPhaseBrake.DroppedDown = True
    End Sub
    ''' <summary>
    ''' The WaitCondition drop-down in the CCW7th row is the last control handled in this form
    ''' section.
    ''' </summary>
    Private Sub ComboBoxCCW7thWaitCondition_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBoxCCW7thWaitCondition.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' This completes the 80 handlers, one KeyPress and one Click for each of the 40 combo boxes
    ''' named in this class.
    ''' </summary>
    Private Sub ComboBoxCCW7thWaitCondition_Click(sender As Object, e As EventArgs) Handles ComboBoxCCW7thWaitCondition.Click
        ComboBoxCCW7thWaitCondition.DroppedDown = True
    End Sub
End Class
