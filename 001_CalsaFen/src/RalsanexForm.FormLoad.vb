' Startup code for the main form: on Load it resets UI state, reads application settings into
' shared fields, creates the per-user data, log and ID folders, resolves the UI language and looks
' up a serial port whose caption begins with the configured device name. It then runs the USB
' exchange in UsbBasicInfo.UsbBasicInfoMain and uses its result code to paint the form in the
' normal or error background colour and to set G_bConnectFlag. GetIDList and GetIDFromFile build
' ID lists from a numeric suffix or from the ID file, SetCommandDic fills a shared command table
' and GetTargetComPort queries WMI for serial ports. Option Compare Text makes VB string operators
' case-insensitive, but the String.Equals and StartsWith calls used here stay case-sensitive.
Option Compare Text

Imports System.IO.Ports
Imports System.Globalization
Imports System.IO

Partial Public Class RalsanexForm
    Inherits Form

    ''' <summary>
    ''' Set True only when UsbBasicInfoMain returns 0 in Load and False for any other result; being
    ''' Shared, it is one flag for the whole application.
    ''' </summary>
    Public Shared G_bConnectFlag As Boolean = False
    Public Shared G_bRecievFlag As Boolean = False

    Public Shared G_iWriteFlag As Integer = 0

    '** setting.iniの項目
    'log sub directory name
    Public Shared G_strLogPath As String = String.Empty
    Public Shared G_strIDPath As String = String.Empty
    Public Shared G_strIDFile As String = String.Empty
    Public Shared G_strNextID As String = String.Empty
    Public Shared G_strConfigPath As String = String.Empty
    ''' <summary>
    ''' These serial defaults apply when a config key is missing or not an integer, because Load
    ''' overwrites each one only after a successful parse.
    ''' </summary>
    Public Shared G_iBaudRate As Integer = 9600                                   'BaudRate
    Public Shared G_iReadTimeOut As Integer = 1000                                'ReadTimeOut
    Public Shared G_iWriteTimeOut As Integer = 1000                               'WriteTimeOut
    Public Shared G_iDataBits As Integer = 8                                      'DataBits
    Public Shared G_Parity As Parity = Parity.Even                                'Parity
    Public Shared G_StopBits As StopBits = StopBits.One                           'StopBits

    Public Shared G_strPortNum As String = String.Empty                           'PortNumber
    ''' <summary>
    ''' Holds the raw PortName setting as read, while G_strPortNum holds the port found by
    ''' GetTargetComPort.
    ''' </summary>
    Public Shared G_strPortNumDef As String = String.Empty
    Public Shared G_strDeviceName As String = String.Empty

    Public Shared G_strCWGraphColor As String = String.Empty
    Public Shared G_strCCWGraphColor As String = String.Empty
    Public Shared G_strCWBeforeGraphColor As String = String.Empty
    Public Shared G_strCCWBeforeGraphColor As String = String.Empty

    ''' <summary>
    ''' An ARGB value passed to Color.FromArgb; Load replaces it only when the config holds valid
    ''' hex text.
    ''' </summary>
    Public Shared G_iNormalBackGroundColor As Integer = &HFF008000
    Public Shared G_iErrorBackGroundColor As Integer = &HFFFF0000

    Public Shared G_iIDTotalNo As Integer = 1
    Public Shared G_strIDefTerminalNo As String = "1"
    Public Shared G_strIDefFactoryID As String = "J"

    Public Shared G_strSecurityRequest As String = String.Empty
    Public Shared G_strSecurityONOFF As String = String.Empty

    ''' <summary>
    ''' Starts True and is set False in Load when the saved SecurityONOFF setting is exactly "ON".
    ''' </summary>
    Public Shared G_bSecurityPass As Boolean = True
    Public Shared G_iAuthenticationOff As Integer = 0
    Public Shared G_iEncryptOff As Integer = 0
    Public Shared G_iWaitTime As Integer = 0

    Public Shared G_listPointCW As New List(Of Point)
    Public Shared G_listPointCCW As New List(Of Point)
    Public Shared G_listPointCWBefore As New List(Of Point)
    Public Shared G_listPointCCWBefore As New List(Of Point)

    Public Shared G_strPhaseCondition As String = "66"
    Public Shared G_iPhaseCondition As Integer = 0

    Public Shared G_iAfterXPosCW As Integer = 0
    Public Shared G_iAfterXPosCCW As Integer = 0

    '20160222
    Public Shared DicUsbBasicCommand As New Dictionary(Of String, Integer)
    ''' <summary>
    ''' Shared dictionaries keep one table per process, so adding a key that is already present
    ''' throws.
    ''' </summary>
    Public Shared DicUserModeCommand As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' -1 marks these buffers as holding no value yet.
    ''' </summary>
    Public Shared G_iDoubleHitAngleBuf As Integer = -1
    Public Shared G_dDoubleHitTimeBuf As Double = -1

    ' SpeedChange
    Public Shared G_bCW1stSpeedChange As Boolean = False
    Public Shared G_bCW2ndSpeedChange As Boolean = False
    Public Shared G_bCW3rdSpeedChange As Boolean = False
    Public Shared G_bCW4thSpeedChange As Boolean = False
    Public Shared G_bCW5thSpeedChange As Boolean = False
    Public Shared G_bCW6thSpeedChange As Boolean = False
    Public Shared G_bCW7thSpeedChange As Boolean = False

    Public Shared G_bCCW1stSpeedChange As Boolean = False
    Public Shared G_bCCW2ndSpeedChange As Boolean = False
    Public Shared G_bCCW3rdSpeedChange As Boolean = False
    Public Shared G_bCCW4thSpeedChange As Boolean = False
    Public Shared G_bCCW5thSpeedChange As Boolean = False
    Public Shared G_bCCW6thSpeedChange As Boolean = False
    Public Shared G_bCCW7thSpeedChange As Boolean = False

    Public Shared G_strBeforeModelNo As String = ""

    Public Shared gSettingGraph As Boolean = True

    Private Sub RalsanexForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim iTempBuf As Integer = 0
        Dim strTempBuf As String = String.Empty

        Dim UsbInfo As New UsbBasicInfo

        Dim CommonLibIns As New CommonLib

        Dim UsermodeIns As New UserMode
        Dim strLogSize As String = String.Empty

        Dim strCurrency As String
        Dim byteBuf1(1) As Byte

        ' These three inputs and the two buttons below start disabled, and nothing later in Load
        ' enables them again.
        NumericUpDownGearRationUser.Enabled = False
        NumericUpDownRetriggerDelay.Enabled = False
        NumericUpDownRetriggerDelayNOK.Enabled = False

        ButtonMaintenance.Enabled = False
        ButtonSavesettings.Enabled = False
        ChangeAppToolStripMenuItem.Enabled = True

        ' All seven error condition types are reset to the same "7F" value on every load, before
        ' SetComboBox runs.
        UserMode.G_strErrorConDitionType.str1stConditionType = "7F"
        UserMode.G_strErrorConDitionType.str2ndConditionType = "7F"
        UserMode.G_strErrorConDitionType.str3rdConditionType = "7F"
        UserMode.G_strErrorConDitionType.str4thConditionType = "7F"
        UserMode.G_strErrorConDitionType.str5thConditionType = "7F"
        UserMode.G_strErrorConDitionType.str6thConditionType = "7F"
        UserMode.G_strErrorConDitionType.str7thConditionType = "7F"

        Call SetComboBox()

        ' With OwnerDrawFixed the tab headers are painted by a DrawItem handler instead of by
        ' Windows, and every header has the same size.
        TabControlCWPhase.DrawMode = TabDrawMode.OwnerDrawFixed
        TabControlCCWPhase.DrawMode = TabDrawMode.OwnerDrawFixed

        strCurrency = String.Empty

        ' The two bytes are decoded as UTF-8 and wrapped in brackets, and the result becomes the
        ' unit text for all fourteen CW and CCW condition labels.
        byteBuf1(0) = &HC2
        byteBuf1(1) = &HB0
        strCurrency = "[" & System.Text.Encoding.UTF8.GetString(byteBuf1) & "]"

        LabelCW1stConditionUnit.Text = strCurrency
        LabelCW2ndConditionUnit.Text = strCurrency
        LabelCW3rdConditionUnit.Text = strCurrency
        LabelCW4thConditionUnit.Text = strCurrency
        LabelCW5thConditionUnit.Text = strCurrency
        LabelCW6thConditionUnit.Text = strCurrency
        LabelCW7thConditionUnit.Text = strCurrency

        LabelCCW1stConditionUnit.Text = strCurrency
        LabelCCW2ndConditionUnit.Text = strCurrency
        LabelCCW3rdConditionUnit.Text = strCurrency
        LabelCCW4thConditionUnit.Text = strCurrency
        LabelCCW5thConditionUnit.Text = strCurrency
        LabelCCW6thConditionUnit.Text = strCurrency
        LabelCCW7thConditionUnit.Text = strCurrency

        ' Any exception raised in this block goes to the catch at the end, which shows an error
        ' and closes the form.
        Try

            'Logo
            Dim bmpLogo As New Bitmap(My.Resources.makitalogo, 170, 57)
            ' Bitmap(image, width, height) makes a rescaled copy, so the logo is shown at 170 by
            ' 57 and the icon below at 96 by 96.
            PictureBoxLogo.Image = bmpLogo

            'Icon
            Dim bmp As New Bitmap(My.Resources.screw_64x64, 96, 96)
            PictureBoxIcon.Image = bmp

            ' If LogSize is missing, AppSettings returns Nothing, TryParse fails and the log size
            ' becomes 1; any non-integer text gives the same result.
            strLogSize = System.Configuration.ConfigurationManager.AppSettings("LogSize")

            If Not Integer.TryParse(strLogSize, G_iLogSize) Then
                G_iLogSize = 1
            End If

            Dim strCultureInfo As String
            Dim ListIDFile As List(Of String)

            Dim strAppBase As String = String.Empty
            strAppBase = System.AppDomain.CurrentDomain.SetupInformation.ApplicationBase

            Dim AllUsersPath As String = String.Empty
            ' SpecialFolder.ApplicationData is the current user's roaming application data folder,
            ' so despite the variable name every folder below is per user.
            AllUsersPath = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

            ' The data, log and ID folders are created when absent, and CreateDirectory also
            ' creates any missing parent folders on the way.
            G_strFilePath = AllUsersPath & "\Ralsanex Corporation\CalsaFen\" & "data"

            If Not Directory.Exists(G_strFilePath) Then
                Directory.CreateDirectory(G_strFilePath)
            End If

            G_strLogPath = AllUsersPath & "\Ralsanex Corporation\CalsaFen\" & "log"
            If Not Directory.Exists(G_strLogPath) Then
                Directory.CreateDirectory(G_strLogPath)
            End If

            G_strIDPath = AllUsersPath & "\Ralsanex Corporation\CalsaFen\" & "ID"
            If Not Directory.Exists(G_strIDPath) Then
                Directory.CreateDirectory(G_strIDPath)
            End If

            ' The config path is only composed here; unlike the three folders above, it is not
            ' created.
            G_strConfigPath = AllUsersPath & "\Ralsanex Corporation\CalsaFen\" & "config"

            ' Example: BaudRate "19200" gives 19200, while "abc" or a missing key leaves the
            ' default 9600; each later serial setting follows the same pattern.
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("BaudRate")
            If Integer.TryParse(strTempBuf, iTempBuf) Then
                G_iBaudRate = iTempBuf
            End If

            ''' ReadTimeOut
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("ReadTimeOut")
            If Integer.TryParse(strTempBuf, iTempBuf) Then
                G_iReadTimeOut = iTempBuf
            End If

            ''' WriteTimeOut
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("WriteTimeOut")
            If Integer.TryParse(strTempBuf, iTempBuf) Then
                G_iWriteTimeOut = iTempBuf
            End If

            ''' DataBits
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("DataBits")
            If Integer.TryParse(strTempBuf, iTempBuf) Then
                G_iDataBits = iTempBuf
            End If

            ''' Parity
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("Parity")
            ' Codes 0 to 4 follow the order of the Parity enum's values; any other integer leaves
            ' the current value (Even by default) in place.
            If Integer.TryParse(strTempBuf, iTempBuf) Then
                Select Case iTempBuf
                    Case 0
                        G_Parity = Parity.None
                    Case 1
                        G_Parity = Parity.Odd
                    Case 2
                        G_Parity = Parity.Even
                    Case 3
                        G_Parity = Parity.Mark
                    Case 4
                        G_Parity = Parity.Space
                End Select
            End If

            ''' StopBits
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("StopBits")
            ' Codes 0 to 3 select None, One, Two and OnePointFive; an out-of-range code keeps
            ' StopBits.One.
            If Integer.TryParse(strTempBuf, iTempBuf) Then
                Select Case iTempBuf
                    Case 0
                        G_StopBits = StopBits.None
                    Case 1
                        G_StopBits = StopBits.One
                    Case 2
                        G_StopBits = StopBits.Two
                    Case 3
                        G_StopBits = StopBits.OnePointFive
                End Select
            End If

            ''' WaitTime
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("WaitTime")
            ' WaitTime stays 0 unless the setting parses as an integer.
            If Integer.TryParse(strTempBuf, iTempBuf) Then
                G_iWaitTime = iTempBuf
            End If

            '' PortName
            G_strPortNumDef = System.Configuration.ConfigurationManager.AppSettings("PortName")

            '' DeviceName
            G_strDeviceName = System.Configuration.ConfigurationManager.AppSettings("DeviceName")

            'graph color
            G_strCWGraphColor = System.Configuration.ConfigurationManager.AppSettings("CWGraphColor")
            ' The four graph colours are kept as raw strings; unlike the background colours they
            ' are neither parsed nor checked here.
            G_strCCWGraphColor = System.Configuration.ConfigurationManager.AppSettings("CCWGraphColor")
            G_strCWBeforeGraphColor = System.Configuration.ConfigurationManager.AppSettings("CWBeforeGraphColor")
            G_strCCWBeforeGraphColor = System.Configuration.ConfigurationManager.AppSettings("CCWBeforeGraphColor")

            'BackgroundColor
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("NormalBackGroundColor")
            ' Convert.ToInt32 with base 16 accepts up to eight hex digits and treats the top bit
            ' as the sign, so "FF008000" gives the same negative Int32 as the default. FromArgb
            ' reads that as alpha FF, red 00, green 80 and blue 00. Text such as "GG" throws
            ' FormatException, which is logged, and the default stays.
            If Not String.IsNullOrEmpty(strTempBuf) Then
                Try
                    G_iNormalBackGroundColor = Convert.ToInt32(strTempBuf, 16)
                Catch ex As Exception
                    CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "NormalBackGroundColor error", strTempBuf)
                End Try
            End If
            ' Same parsing and fallback as the normal colour; an empty or missing value also keeps
            ' the default.
            strTempBuf = System.Configuration.ConfigurationManager.AppSettings("ErrorBackGroundColor")
            If Not String.IsNullOrEmpty(strTempBuf) Then
                Try
                    G_iErrorBackGroundColor = Convert.ToInt32(strTempBuf, 16)
                Catch ex As Exception
                    CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "ErrorBackGroundColor error", strTempBuf)
                End Try
            End If


            ' String.Equals is ordinal and case-sensitive whatever Option Compare says, so only
            ' exactly "ON" enables the Password item. A missing key returns Nothing, and the
            ' Equals call then throws into the outer catch, which closes the form.
            G_strSecurityRequest = System.Configuration.ConfigurationManager.AppSettings("SecurityRequest")
            If G_strSecurityRequest.Equals("ON") Then
                PasswordToolStripMenuItem.Enabled = True
                ' This OFF check is overwritten a few lines below by the SecurityONOFF branch,
                ' which sets both menu checks explicitly.
                OFFToolStripMenuItem.Checked = True
            Else
                PasswordToolStripMenuItem.Enabled = False
            End If
            G_strSecurityONOFF = My.Settings.SecurityONOFF
            ' Any saved value other than exactly "ON" counts as off and leaves G_bSecurityPass
            ' True.
            If G_strSecurityONOFF.Equals("ON") Then
                ONToolStripMenuItem.Checked = True
                OFFToolStripMenuItem.Checked = False
                G_bSecurityPass = False

            Else
                ONToolStripMenuItem.Checked = False
                OFFToolStripMenuItem.Checked = True
                G_bSecurityPass = True

            End If
            G_strSecurityPass = My.Settings.SecurityPass
            Language.G_iLanguage = My.Settings.DefaultLanguage

            ' 100 means follow the OS culture. Matching is on the full culture name, so "en-GB" or
            ' "fr-CA" fall through to 1, the same as en-US.
            If Language.G_iLanguage = 100 Then
                strCultureInfo = CultureInfo.CurrentCulture.Name.ToString

                If strCultureInfo.Equals("ja-JP") Then
                    Language.G_iLanguage = 0
                ElseIf strCultureInfo.Equals("en-US") Then
                    Language.G_iLanguage = 1
                ElseIf strCultureInfo.Equals("fr-FR") Then
                    Language.G_iLanguage = 2
                ElseIf strCultureInfo.Equals("de-DE") Then
                    Language.G_iLanguage = 3
                ElseIf strCultureInfo.Equals("it-IT") Then
                    Language.G_iLanguage = 4
                ElseIf strCultureInfo.Equals("nl-NL") Then
                    Language.G_iLanguage = 5
                ElseIf strCultureInfo.Equals("es-ES") Then
                    Language.G_iLanguage = 6
                ElseIf strCultureInfo.Equals("cs-CZ") Then
                    Language.G_iLanguage = 7
                ElseIf strCultureInfo.Equals("sk-SK") Then
                    Language.G_iLanguage = 8
                ElseIf strCultureInfo.Equals("hu-HU") Then
                    Language.G_iLanguage = 9
                ElseIf strCultureInfo.Equals("pl-PL") Then
                    Language.G_iLanguage = 10
                Else
                    Language.G_iLanguage = 1
                End If
            End If

            ' SetLanguage runs only after the language code has been resolved, and before the
            ' connect message below picks its text.
            Call SetLanguage()

            ' Resolved before the USB exchange; it is empty when DeviceName is empty or when no
            ' serial port caption starts with it.
            G_strPortNum = GetTargetComPort(G_strDeviceName)


            ' The result code from UsbBasicInfoMain decides the branch below, with 0 meaning
            ' connected; ExecDischargeRelease runs right after it whatever the result.
            iTempBuf = UsbInfo.UsbBasicInfoMain(Me)
            UsermodeIns.ExecDischargeRelease(Me)

            ' -1 shows no message, and 3 shows none but sets g_StartChangeAppFlg. Codes 4 and 5
            ' have their own messages, and any other non-zero code shows the invalid-command
            ' message. Every non-zero code then logs, paints the error colour and clears
            ' G_bConnectFlag.
            If 0 <> iTempBuf Then

                If -1 <> iTempBuf Then


                    If 3 = iTempBuf Then


                        g_StartChangeAppFlg = True


                    ElseIf 4 = iTempBuf Then
                        '' DS20160526_1 ''''''''''''' 
                        MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

                        '' DS20160526_5'''''''''''''''
                    ElseIf 5 = iTempBuf Then

                        MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

                        '' DS20160526_5 end 
                    Else

                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

                    End If

                End If
                ' Brings the form back to the front after any message box has taken focus.
                Activate()
                BringToFront()

                CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "UsbBasicInfoMain Error", String.Empty)
                Me.BackColor = Color.FromArgb(G_iErrorBackGroundColor)

                GroupBoxAccessInPC.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxAccessToTool.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxSettingGraph.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxFactoryInit.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxMaintenance.BackColor = Color.FromArgb(G_iErrorBackGroundColor)

                ' The tab pages go back to the system colour, so only the form and the group boxes
                ' carry the status colour.
                TabPageForward.BackColor = SystemColors.Control
                TabPageReverse.BackColor = SystemColors.Control

                ' Refresh repaints each button at once, so it picks up the new background of its
                ' parent.
                ButtonMaintenance.Refresh()
                ButtonRestrieve.Refresh()
                ButtonViewdata.Refresh()
                ButtonSavesettings.Refresh()
                ButtonWritesettings.Refresh()
                G_bConnectFlag = False
            Else

                Dim strMSG As New List(Of String)

                ' This goes by the saved DefaultLanguage, which SetLanguage above has already set
                ' to the resolved Language.G_iLanguage, so a follow-OS 100 is no longer stored here.
                ' Settings 0 and 1 share the same text.
                If My.Settings.DefaultLanguage = 0 Then
                    Call OutputErrMsg("Connect!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 1 Then
                    Call OutputErrMsg("Connect!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 2 Then
                    Call OutputErrMsg("Relier!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 3 Then
                    Call OutputErrMsg("Verbunden!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 4 Then
                    Call OutputErrMsg("Connesso!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 5 Then
                    Call OutputErrMsg("Verbind!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 6 Then
                    Call OutputErrMsg("Conectar!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 7 Then
                    Call OutputErrMsg("Připojit!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 8 Then
                    Call OutputErrMsg("Pripojte!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 9 Then
                    Call OutputErrMsg("Csatlakozás!", strMSG)
                ElseIf My.Settings.DefaultLanguage = 10 Then
                    Call OutputErrMsg("Połącz!", strMSG)
                End If

                ' A successful connect clears gOutputBatteryInfo.
                gOutputBatteryInfo = False


                ' Copies the model, serial, tool and control numbers from the shared
                ' UsbBasicInfo.G_structProductInfo into the text boxes.
                TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo
                TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo
                TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo
                TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo


                Me.BackColor = Color.FromArgb(G_iNormalBackGroundColor)

                GroupBoxAccessInPC.BackColor = Color.FromArgb(G_iNormalBackGroundColor)
                GroupBoxAccessToTool.BackColor = Color.FromArgb(G_iNormalBackGroundColor)
                GroupBoxSettingGraph.BackColor = Color.FromArgb(G_iNormalBackGroundColor)
                GroupBoxFactoryInit.BackColor = Color.FromArgb(G_iNormalBackGroundColor)
                GroupBoxMaintenance.BackColor = Color.FromArgb(G_iNormalBackGroundColor)

                TabPageForward.BackColor = SystemColors.Control
                TabPageReverse.BackColor = SystemColors.Control


                ButtonMaintenance.Refresh()
                ButtonRestrieve.Refresh()
                ButtonViewdata.Refresh()
                ButtonSavesettings.Refresh()
                ButtonWritesettings.Refresh()

                G_bConnectFlag = True

                ' -1 marks each of the seven phase slots, in both directions, as not yet read for
                ' angle, time and current.
                G_CWAngleBuf.i1stAngle = -1
                G_CWAngleBuf.i2ndAngle = -1
                G_CWAngleBuf.i3rdAngle = -1
                G_CWAngleBuf.i4thAngle = -1
                G_CWAngleBuf.i5thAngle = -1
                G_CWAngleBuf.i6thAngle = -1
                G_CWAngleBuf.i7thAngle = -1

                G_CCWAngleBuf.i1stAngle = -1
                G_CCWAngleBuf.i2ndAngle = -1
                G_CCWAngleBuf.i3rdAngle = -1
                G_CCWAngleBuf.i4thAngle = -1
                G_CCWAngleBuf.i5thAngle = -1
                G_CCWAngleBuf.i6thAngle = -1
                G_CCWAngleBuf.i7thAngle = -1

                G_CWTimeBuf.d1stTime = -1
                G_CWTimeBuf.d2ndTime = -1
                G_CWTimeBuf.d3rdTime = -1
                G_CWTimeBuf.d4thTime = -1
                G_CWTimeBuf.d5thTime = -1
                G_CWTimeBuf.d6thTime = -1
                G_CWTimeBuf.d7thTime = -1

                G_CCWTimeBuf.d1stTime = -1
                G_CCWTimeBuf.d2ndTime = -1
                G_CCWTimeBuf.d3rdTime = -1
                G_CCWTimeBuf.d4thTime = -1
                G_CCWTimeBuf.d5thTime = -1
                G_CCWTimeBuf.d6thTime = -1
                G_CCWTimeBuf.d7thTime = -1

                G_CWCurrentBuf.d1stCurrent = -1
                G_CWCurrentBuf.d2ndCurrent = -1
                G_CWCurrentBuf.d3rdCurrent = -1
                G_CWCurrentBuf.d4thCurrent = -1
                G_CWCurrentBuf.d5thCurrent = -1
                G_CWCurrentBuf.d6thCurrent = -1
                G_CWCurrentBuf.d7thCurrent = -1

                G_CCWCurrentBuf.d1stCurrent = -1
                G_CCWCurrentBuf.d2ndCurrent = -1
                G_CCWCurrentBuf.d3rdCurrent = -1
                G_CCWCurrentBuf.d4thCurrent = -1
                G_CCWCurrentBuf.d5thCurrent = -1
                G_CCWCurrentBuf.d6thCurrent = -1
                G_CCWCurrentBuf.d7thCurrent = -1

                ' The last-phase checks run only after the buffers above have been reset.
                CheckBoxCWLastPhase()
                CheckBoxCCWLastPhase()

            End If

        Catch ex As Exception

            ' The splash screen is closed and disposed before the error box appears, and Me.Close
            ' inside Load ends startup.
            SplashScreenMF.Close()
            SplashScreenMF.Dispose()

            MessageBox.Show(My.Resources.MSG_ERR_INITIALIZE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
            Me.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Builds a list from the three-digit suffix of strID: the next number first, then counting
    ''' down to 001. Example: "AB005" gives AB006, AB005, AB004, AB003, AB002, AB001.
    ''' </summary>
    Function GetIDList(ByVal strID As String) As List(Of String)

        Dim ReturnStrList As New List(Of String)
        Dim strTempBuf As String = String.Empty

        Dim strMinBuf As String = String.Empty
        Dim strMaxBuf As String = String.Empty
        Dim stPrefix As String = String.Empty
        Dim disStr As String = String.Empty

        Dim iMinBuf As Integer = 0

        Dim UsermodeIns As New UserMode


        Dim CommonLibIns As New CommonLib

        Try

            ' When strID is shorter than three characters or is Nothing, this line throws; the
            ' exception is logged and an empty list is returned, as it is for a non-numeric
            ' suffix.
            strMaxBuf = strID.Substring(strID.Length - 3, 3)

            If Integer.TryParse(strMaxBuf, iMinBuf) Then

                ' 999 wraps to 0, so "AB999" gives AB001 followed by AB999 itself through the Else
                ' branch.
                If 999 = iMinBuf Then
                    iMinBuf = 0
                End If

                stPrefix = strID.Substring(0, strID.Length - 3)
                strMinBuf = stPrefix & (iMinBuf + 1).ToString.PadLeft(3, "0"c)

                ReturnStrList.Add(strMinBuf)


                ' A suffix of 0 or 1 does not count down: "AB001" gives AB002 then AB001, and
                ' "AB000" gives AB001 then AB000.
                If 1 < iMinBuf Then
                    For cnt As Integer = iMinBuf To 1 Step -1
                        disStr = String.Empty
                        disStr = stPrefix & cnt.ToString.PadLeft(3, "0"c)
                        ReturnStrList.Add(disStr)
                    Next
                Else
                    ReturnStrList.Add(strID)
                End If
            End If

        Catch ex As Exception
            CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        Return ReturnStrList

    End Function

    ''' <summary>
    ''' Reads every line of the file at G_strIDFile into the list and stores the first line in
    ''' G_strNextID; when the file does not exist, the list is empty and G_strNextID keeps its old
    ''' value.
    ''' </summary>
    Function GetIDFromFile(ByVal strID As String) As List(Of String)

        Dim ReturnStrList As New List(Of String)
        Dim strTempBuf As String = String.Empty

        Dim iMinBuf As Integer = 0

        Dim UsermodeIns As New UserMode


        Dim CommonLibIns As New CommonLib

        Try

            If System.IO.File.Exists(G_strIDFile) Then
                ' The file is decoded as Shift_JIS, so IDs saved in another encoding may read
                ' differently.
                Dim sr As IO.StreamReader = New IO.StreamReader(G_strIDFile, System.Text.Encoding.GetEncoding("shift_jis"))

                Dim Count As Integer
                Count = 1

                ' Peek returns -1 at end of stream, so an empty file gives an empty list and
                ' leaves G_strNextID unchanged.
                Do While sr.Peek() > -1

                    strTempBuf = sr.ReadLine()
                    If Count = 1 Then
                        G_strNextID = strTempBuf
                    End If
                    ReturnStrList.Add(strTempBuf)
                    Count = Count + 1
                Loop
                sr.Close()

            End If

        Catch ex As Exception
            CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        Return ReturnStrList

    End Function

    ''' <summary>
    ''' Adds four fixed command keys with their integers to the shared table; a second call would
    ''' throw on the first duplicate key.
    ''' </summary>
    Sub SetCommandDic()


        DicUsbBasicCommand.Add("0000", 32)
        DicUsbBasicCommand.Add("0001", 48)
        DicUsbBasicCommand.Add("0003", 48)
        DicUsbBasicCommand.Add("0005", 48)


    End Sub

    ''' <summary>
    ''' Returns the DeviceID (for example "COM3") of a serial port whose WMI caption starts with the
    ''' device name, or an empty string when none matches or the query fails.
    ''' </summary>
    Function GetTargetComPort(ByVal strDeviceName As String) As String

        Dim strRetBuf As String = String.Empty
        Dim strKey As String

        Dim CommonLibIns As New CommonLib

        CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, "Start", String.Empty)
        Try

            If String.IsNullOrEmpty(strDeviceName) Then
                Return strRetBuf
            End If

            Dim portInfo As New Dictionary(Of String, String)
            ' Win32_SerialPort instances come from WMI through System.Management, and each one's
            ' Caption is paired with its DeviceID.
            Dim usbPort As New System.Management.ManagementClass("Win32_SerialPort")
            For Each port As System.Management.ManagementObject In usbPort.GetInstances
                ' Dictionary.Add throws on a repeated caption; the catch then logs it and the
                ' function returns an empty string, because the matching loop never runs.
                portInfo.Add(DirectCast(port.GetPropertyValue("Caption"), String), DirectCast(port.GetPropertyValue("DeviceID"), String))
            Next

            For Each strKey In portInfo.Keys

                ' Matching uses the shared G_strDeviceName, which is the value Load passes in;
                ' when several captions match, the last one enumerated wins.
                If strKey.StartsWith(G_strDeviceName) Then

                    strRetBuf = portInfo(strKey)
                End If
            Next

        Catch ex As Exception
            CommonLibIns.OutputLog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex.Message, String.Empty)
        End Try

        Return strRetBuf

    End Function


End Class
