' Holds the application-wide shared state of the main form: serial-port settings, background and
' graph colours, security flags, graph point lists, angle and time buffers, and two command-length
' dictionaries. The Load handler fills most of it. It first reads the app.config keys and user
' settings into these fields and creates the data, log and ID folders under the roaming
' application-data folder. It then resolves the display language, looks up the COM port by device
' name through WMI, opens the USB link and colours the form by the result. The configuration must
' be read first, because SetLanguage and GetTargetComPort read G_iLanguage and G_strDeviceName.
' The other methods build tool ID lists from an ID string or from the ID file, fill the command
' dictionaries, and map a device caption to its port.
Option Explicit On
Option Strict On

Imports System.IO.Ports
Imports System.Management

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control flag
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_bConnectFlag As Boolean = False
    Public Shared G_bRecievFlag As Boolean = False
    ''' <summary>
    ''' The Load handler never reads or writes this field; only the values 0 and 1 are described.
    ''' </summary>
    Public Shared G_iWriteFlag As Integer = 0           'write flag。0：write off　1：write on
    Public Shared G_strLogPath As String = String.Empty
    Public Shared G_strIDPath As String = String.Empty
    Public Shared G_strIDFile As String = String.Empty
    Public Shared G_strNextID As String = String.Empty
    ''' <summary>
    ''' Serial port settings
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_iBaudRate As Integer = 9600                                       'Baud Rate
    ''' <summary>
    ''' Both timeouts are in milliseconds, the unit SerialPort uses; the AppSettings values
    ''' ReadTimeOut and WriteTimeOut replace them when they parse as integers.
    ''' </summary>
    Public Shared G_iReadTimeOut As Integer = 1000                                    'Timeout period for reading
    Public Shared G_iWriteTimeOut As Integer = 1000                                   'Timeout period for writing
    Public Shared G_iDataBits As Integer = 8                                          'data bit, fixed 8bit
    ''' <summary>
    ''' Even parity and one stop bit apply unless the Parity or StopBits setting holds a number the
    ''' Select Case blocks in the Load handler recognise.
    ''' </summary>
    Public Shared G_Parity As Parity = Parity.Even                                'Parity bit, Odd/Even/None
    Public Shared G_StopBits As StopBits = StopBits.One                           'Stop Bit
    Public Shared G_strPortNum As String = String.Empty                           'the port No.
    ''' <summary>
    ''' Holds the PortName setting as read, while G_strPortNum receives the port GetTargetComPort
    ''' finds by device caption.
    ''' </summary>
    Public Shared G_strPortNumDef As String = String.Empty                           'the port No.
    Public Shared G_strDeviceName As String = String.Empty
    ''' <summary>
    ''' Graph line color
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_strCWGraphColor As String = String.Empty
    ''' <summary>
    ''' The four graph colours are kept as the raw configuration strings; nothing here parses or
    ''' checks them.
    ''' </summary>
    Public Shared G_strCCWGraphColor As String = String.Empty
    Public Shared G_strCWBeforeGraphColor As String = String.Empty
    Public Shared G_strCCWBeforeGraphColor As String = String.Empty
    ''' <summary>
    ''' Background color
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_iNormalBackGroundColor As Integer = &HFFCCECFF     ' daily Background color
    Public Shared G_iErrorBackGroundColor As Integer = &HFFFF0000    'error Background color
    ''' <summary>
    ''' Tool's ID-ToolDataFile
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_iIDTotalNo As Integer = 1
    Public Shared G_strIDefTerminalNo As String = "1"            'Terminal No. default
    Public Shared G_strIDefFactoryID As String = "J"             'Factory ID. default
    ''' <summary>
    ''' PowerOn password
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_strSecurityRequest As String = String.Empty 'Security ON/OFF from config. Check prefer "ON"
    ''' <summary>
    ''' Compared with "ON" exactly and case-sensitively; any other value, including an empty
    ''' setting, counts as off.
    ''' </summary>
    Public Shared G_strSecurityONOFF As String = String.Empty 'Flag of Security ON/OFF from mysetting.Set when "ON"
    ''' <summary>
    ''' Security passed flag.If True, Function Calibration and Radiation available.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_bSecurityPass As Boolean = True
    ''' <summary>
    ''' AuthenticationOff flag,Power on or don't use security encrypt
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_iAuthenticationOff As Integer = 0
    Public Shared G_iEncryptOff As Integer = 0
    ''' <summary>
    ''' Graoh value for Loose and Tojine.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_iWaitTime As Integer = 0
    ''' <summary>
    ''' Shared point lists for the two rotation directions and their earlier curves; nothing in the
    ''' Load handler fills or clears them.
    ''' </summary>
    Public Shared G_listPointCW As New List(Of System.Drawing.Point)
    Public Shared G_listPointCCW As New List(Of System.Drawing.Point)
    Public Shared G_listPointCWBefore As New List(Of System.Drawing.Point)
    Public Shared G_listPointCCWBefore As New List(Of System.Drawing.Point)

    Public Shared G_strPhaseCondition As String = "66"
    Public Shared G_iPhaseCondition As Integer = 0

    Public Shared G_iAfterXPosCW As Integer = 0
    Public Shared G_iAfterXPosCCW As Integer = 0
    ''' <summary>
    ''' Filled only by SetCommandDic and keyed by four-character hex-digit strings, so each key can
    ''' be added once for the life of the process.
    ''' </summary>
    Public Shared DicUsbBasicCommand As New Dictionary(Of String, Integer)
    Public Shared DicUserModeCommand As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' The six angle and six time buffers start at 0 but are set to -1 on every successful
    ''' connection in the Load handler.
    ''' </summary>
    Public Shared G_iCWPhaseAngleBuf As Integer = 0
    Public Shared G_iCCWPhaseAngleBuf As Integer = 0
    Public Shared G_iCWPostAngleBuf As Integer = 0
    Public Shared G_iCCWPostAngleBuf As Integer = 0
    Public Shared G_iCWLooseAngleBuf As Integer = 0
    Public Shared G_iCCWLooseAngleBuf As Integer = 0
    Public Shared G_dCWPhaseTimeBuf As Double = 0
    Public Shared G_dCCWPhaseTimeBuf As Double = 0
    Public Shared G_dCWPostTimeBuf As Double = 0
    Public Shared G_dCCWPostTimeBuf As Double = 0
    Public Shared G_dCWLooseTimeBuf As Double = 0
    Public Shared G_dCCWLooseTimeBuf As Double = 0
    Public Shared G_bCWPrePhaseChange As Boolean = False
    Public Shared G_bCCWPrePhaseChange As Boolean = False
    Public Shared G_bCWPostPhaseChange As Boolean = False
    Public Shared G_bCCWPostPhaseChange As Boolean = False
    Public Shared G_bCWAfterLooseChange As Boolean = False
    Public Shared G_bCCWAfterLooseChange As Boolean = False
    ''' <summary>
    ''' based data scrbe
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared G_strBeforeModelNo As String = ""

    ''' <summary>
    ''' Form Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub RalsanexForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' iRet is reused as the TryParse output for every numeric setting and later as the USB
        ' result code; a failed TryParse sets it to 0 but leaves the target field unchanged.
        Dim iRet As Integer = 0
        Dim strRet As String = String.Empty

        Dim structBInfo As New UsbBasicInfo
        Dim cl As New CommonLib
        Dim structUserMode As New UserMode
        Dim strLogSize As String = String.Empty

        ' These two buttons start disabled, and nothing in this handler enables them again,
        ' whether the connection succeeds or fails.
        ButtonMaintenance.Enabled = False
        ButtonSavesettings.Enabled = False
        Try

            ' The resources are rescaled into new bitmaps at fixed pixel sizes before they are
            ' assigned to the picture boxes.
            Dim bmp_makitalogo2_2 As New Bitmap(My.Resources.makitalogo, 170, 57)
            PictureBoxLogo.Image = bmp_makitalogo2_2


            Dim bmp_icon As New Bitmap(My.Resources.impact_64x64, 96, 96)
            PictureBoxIcon.Image = bmp_icon

            strLogSize = System.Configuration.ConfigurationManager.AppSettings("LogSize")

            ' A missing key returns Nothing from AppSettings, which TryParse rejects, so the log
            ' size falls back to 1.
            If Not Int32.TryParse(strLogSize, G_iLogSize) Then
                G_iLogSize = 1
            End If

            Dim strCulture As String
            Dim strPath As String = String.Empty
            strPath = System.AppDomain.CurrentDomain.SetupInformation.ApplicationBase
            Dim strBase As String = String.Empty
            strBase = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            ' CreateDirectory also creates any missing parent folders, so the data, log and ID
            ' folders can each be made independently on first run.
            G_strFilePath = strBase & "\Ralsanex Corporation\Ralsanex Industry Tool Settings" & "\data"
            If (Not System.IO.Directory.Exists(G_strFilePath)) Then
                System.IO.Directory.CreateDirectory(G_strFilePath)

            End If

            G_strLogPath = strBase & "\Ralsanex Corporation\Ralsanex Industry Tool Settings" & "\log"
            If (Not System.IO.Directory.Exists(G_strLogPath)) Then
                System.IO.Directory.CreateDirectory(G_strLogPath)

            End If

            G_strIDPath = strBase & "\Ralsanex Corporation\Ralsanex Industry Tool Settings" & "\ID"
            If (Not System.IO.Directory.Exists(G_strIDPath)) Then
                System.IO.Directory.CreateDirectory(G_strIDPath)
            End If


            'Setup Baud Rate value G_iBaudRate from configuration file 
            strRet = System.Configuration.ConfigurationManager.AppSettings("BaudRate")
            ' Each serial setting follows the same pattern: a value that is absent or non-numeric
            ' keeps the field default declared above.
            If Int32.TryParse(strRet, iRet) Then
                G_iBaudRate = iRet
            End If

            'Setup Read Time Out G_iReadTimeOut from configuration file 
            strRet = System.Configuration.ConfigurationManager.AppSettings("ReadTimeOut")
            If Int32.TryParse(strRet, iRet) Then
                G_iReadTimeOut = iRet
            End If

            'Setup Write Time Out G_iWriteTimeOut from configuration file
            strRet = System.Configuration.ConfigurationManager.AppSettings("WriteTimeOut")
            If Int32.TryParse(strRet, iRet) Then
                G_iWriteTimeOut = iRet
            End If

            'Setup Data Bits G_iDataBits from configuration file
            strRet = System.Configuration.ConfigurationManager.AppSettings("DataBits")
            If Int32.TryParse(strRet, iRet) Then
                G_iDataBits = iRet
            End If

            'Setup Parity G_Parity from configuration file
            strRet = System.Configuration.ConfigurationManager.AppSettings("Parity")
            ' The numbers 0 to 4 match the order of the Parity enumeration (None, Odd, Even, Mark,
            ' Space). For example, "1" gives Odd, while "7" or "x" leave the default Even.
            If Int32.TryParse(strRet, iRet) = True Then
                Select Case iRet
                    Case 0                              ''No parity
                        G_Parity = Parity.None
                    Case 1                              ''Odd parity
                        G_Parity = Parity.Odd
                    Case 2                              ''Even parity
                        G_Parity = Parity.Even
                    Case 3                              ''Mark parity
                        G_Parity = Parity.Mark
                    Case 4                              ''Space parity
                        G_Parity = Parity.Space
                    Case Else
                End Select
            End If

            'Setup stop bit G_StopBits from configuration file
            strRet = System.Configuration.ConfigurationManager.AppSettings("StopBits")
            ' The numbers 0 to 3 follow StopBits (None, One, Two, OnePointFive); any other number
            ' keeps the default of One.
            If Int32.TryParse(strRet, iRet) = True Then
                Select Case iRet
                    Case 0                              ''No stopbits
                        G_StopBits = StopBits.None
                    Case 1                              ''One stopbit
                        G_StopBits = StopBits.One
                    Case 2                              ''Two stopbit
                        G_StopBits = StopBits.Two
                    Case 3                              ''One five stopbit
                        G_StopBits = StopBits.OnePointFive
                    Case Else
                End Select
            End If

            strRet = System.Configuration.ConfigurationManager.AppSettings("WaitTime")
            If Int32.TryParse(strRet, iRet) Then
                G_iWaitTime = iRet
            End If

            'Setup port number G_strPortNumDef from configuration file
            G_strPortNumDef = System.Configuration.ConfigurationManager.AppSettings("PortName")
            'Setup device name G_strDeviceName from configuration file
            G_strDeviceName = System.Configuration.ConfigurationManager.AppSettings("DeviceName")

            'Setup graph line color  from configuration file
            G_strCWGraphColor = System.Configuration.ConfigurationManager.AppSettings("CWGraphColor")
            G_strCCWGraphColor = System.Configuration.ConfigurationManager.AppSettings("CCWGraphColor")
            G_strCWBeforeGraphColor = System.Configuration.ConfigurationManager.AppSettings("CWBeforeGraphColor")
            G_strCCWBeforeGraphColor = System.Configuration.ConfigurationManager.AppSettings("CCWBeforeGraphColor")

            ' Setup color settings 
            'BG
            strRet = System.Configuration.ConfigurationManager.AppSettings("NormalBackGroundColor")
            ' Each colour is parsed inside its own Try, so bad hex text is only logged and the
            ' default colour stays; it does not reach the outer Catch that closes the form.
            If Not String.IsNullOrEmpty(strRet) Then
                Try

                    ' Base-16 parsing accepts eight digits with the top bit set as a negative
                    ' two's-complement value, which is what FromArgb needs. More than eight digits
                    ' overflow and take the Catch path.
                    G_iNormalBackGroundColor = Convert.ToInt32(strRet, 16)

                Catch ex As Exception
                    cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, "NormalBackGroundColor error", strRet)
                End Try
            End If

            strRet = System.Configuration.ConfigurationManager.AppSettings("ErrorBackGroundColor")
            If Not String.IsNullOrEmpty(strRet) Then
                Try

                    G_iErrorBackGroundColor = Convert.ToInt32(strRet, 16)

                Catch ex As Exception
                    cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, "ErrorBackGroundColor error", strRet)
                End Try
            End If

            G_strSecurityRequest = System.Configuration.ConfigurationManager.AppSettings("SecurityRequest")
            ' When security is requested, the password item is enabled and OFF is pre-checked, but
            ' the settings block below sets both check marks again anyway.
            If G_strSecurityRequest.Equals("ON") Then
                PasswordToolStripMenuItem.Enabled = True
                OFFToolStripMenuItem.Checked = True
            Else
                PasswordToolStripMenuItem.Enabled = False
            End If

            G_strSecurityONOFF = My.Settings.SecurityONOFF
            ' A saved "ON" clears G_bSecurityPass, so the functions guarded by that flag stay
            ' locked until it becomes True again; any other saved value leaves it True.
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

            ' A stored 100 means "follow the Windows culture". Only these exact culture names map
            ' to 0 to 10, so for example fr-CA or en-GB both fall through to 1.
            If (Language.G_iLanguage = 100) Then
                strCulture = Globalization.CultureInfo.CurrentCulture.Name.ToString()
                If (strCulture.Equals("ja-JP")) Then
                    Language.G_iLanguage = 0
                ElseIf (strCulture.Equals("en-US")) Then
                    Language.G_iLanguage = 1
                ElseIf (strCulture.Equals("fr-FR")) Then
                    Language.G_iLanguage = 2
                ElseIf (strCulture.Equals("de-DE")) Then
                    Language.G_iLanguage = 3
                ElseIf (strCulture.Equals("it-IT")) Then
                    Language.G_iLanguage = 4
                ElseIf (strCulture.Equals("nl-NL")) Then
                    Language.G_iLanguage = 5
                ElseIf (strCulture.Equals("es-ES")) Then
                    Language.G_iLanguage = 6
                ElseIf (strCulture.Equals("pt-PT")) Then
                    Language.G_iLanguage = 7
                ElseIf (strCulture.Equals("zh-CN")) Then
                    Language.G_iLanguage = 8
                ElseIf (strCulture.Equals("th-TH")) Then
                    Language.G_iLanguage = 9
                ElseIf (strCulture.Equals("id-ID")) Then
                    Language.G_iLanguage = 10
                Else
                    Language.G_iLanguage = 1
                End If
            End If

            ' Runs only after G_iLanguage has been resolved, so a stored 100 never reaches it.
            SetLanguage()

            'Find target comport
            G_strPortNum = GetTargetComPort(G_strDeviceName)

            'Access USB
            iRet = structBInfo.UsbBasicInfoMain(Me)

            ' UsbBasicInfoMain returns 0 for success; any other code sends the handler down this
            ' failure path.
            If 0 <> iRet Then
                structUserMode.ExecDischargeRelease(Me)
                ' In VB, &HFFFFFFFF is the Integer -1, so that code only colours the form red and
                ' logs without a dialog. Code 3 and code 4 each have their own message, and every
                ' other code shows the invalid-command message.
                If (&HFFFFFFFF <> iRet) Then
                    If (3 = iRet) Then
                        MessageBox.Show(My.Resources.MSG_ERR_VERSION_MISMATCH, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                    ElseIf (4 = iRet) Then
                        MessageBox.Show(My.Resources.MSG_ERR_CATEGOLY_INCONNECT, My.Resources.MSG_TITLE, MessageBoxButtons.OK)

                    Else
                        MessageBox.Show(My.Resources.MSG_ERR_INVALID_COMMAND, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
                    End If
                End If

                ' Activate and BringToFront run after the modal dialog closes, so the form comes
                ' back to the front.
                Me.Activate()
                Me.BringToFront()

                cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, "UsbBasicInfoMain Error", String.Empty)
                ' The error colour goes on the form and its four group boxes. The buttons are
                ' refreshed so they repaint against the new background, and the connect flag is
                ' cleared.
                Me.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxAccessInPC.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxAccessToTool.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxFactoryInit.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                GroupBoxMaintenance.BackColor = Color.FromArgb(G_iErrorBackGroundColor)
                ButtonMaintenance.Refresh()
                ButtonRestrieve.Refresh()
                ButtonViewdata.Refresh()
                ButtonSavesettings.Refresh()
                ButtonWritesettings.Refresh()
                G_bConnectFlag = False
            Else
                ' listMsg stays empty; only the message text changes with the language, and a
                ' value outside 0 to 10 shows nothing.
                Dim listMsg As New List(Of String)
                ' This goes by the saved DefaultLanguage, which SetLanguage above has already set
                ' to the resolved Language.G_iLanguage, so a stored 100 shows the message of the
                ' language it resolved to. Only 0 to 10 have a connect message.
                If (My.Settings.DefaultLanguage = 0) Then
                    OutputErrMsg("Connect!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 1) Then
                    OutputErrMsg("Connect!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 2) Then
                    OutputErrMsg("Relier!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 3) Then
                    OutputErrMsg("Verbunden!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 4) Then
                    OutputErrMsg("Connesso!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 5) Then
                    OutputErrMsg("Verbind!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 6) Then
                    OutputErrMsg("¡Conectar!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 7) Then
                    OutputErrMsg("Conectar!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 8) Then
                    OutputErrMsg("连接！", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 9) Then
                    OutputErrMsg("เเชื่อมต่อ!", listMsg)
                ElseIf (My.Settings.DefaultLanguage = 10) Then
                    OutputErrMsg("Sambung!", listMsg)
                End If

                'textboxModel was setted by model number 
                TextBoxModel.Text = UsbBasicInfo.G_structProductInfo.strModelNo

                'set serial number
                TextBoxID.Text = UsbBasicInfo.G_structProductInfo.strSerialNo

                'set tool manage number
                TextBoxTool.Text = UsbBasicInfo.G_structProductInfo.strToolNo

                'set control number
                TextBoxControl.Text = UsbBasicInfo.G_structProductInfo.strCtrlNo

                ' Restores the system colour on the form, the group boxes and both tab pages, so a
                ' form coloured red earlier goes back to normal on this path.
                Me.BackColor = SystemColors.Control
                GroupBoxAccessInPC.BackColor = SystemColors.Control
                GroupBoxAccessToTool.BackColor = SystemColors.Control
                GroupBoxFactoryInit.BackColor = SystemColors.Control
                GroupBoxMaintenance.BackColor = SystemColors.Control
                TabPageForward.BackColor = SystemColors.Control
                TabPageReverse.BackColor = SystemColors.Control
                ButtonMaintenance.Refresh()
                ButtonRestrieve.Refresh()
                ButtonViewdata.Refresh()
                ButtonSavesettings.Refresh()
                ButtonWritesettings.Refresh()
                G_bConnectFlag = True
                ' The declared defaults of 0 never use -1, so these resets mark every buffer as
                ' changed by this successful connection.
                G_iCWPhaseAngleBuf = -1
                G_iCCWPhaseAngleBuf = -1
                G_iCWPostAngleBuf = -1
                G_iCCWPostAngleBuf = -1
                G_iCWLooseAngleBuf = -1
                G_iCCWLooseAngleBuf = -1
                G_dCWPhaseTimeBuf = -1
                G_dCCWPhaseTimeBuf = -1
                G_dCWPostTimeBuf = -1
                G_dCCWPostTimeBuf = -1
                G_dCWLooseTimeBuf = -1
                G_dCCWLooseTimeBuf = -1

                'clear Discharge Release
                structUserMode.ExecDischargeRelease(Me)

            End If


        Catch ex As Exception
            'Splash screenimage destroy
            SplashScreenMF.Close()
            ' The splash screen is closed and disposed before the message box, so the dialog is
            ' not hidden behind it. Closing the form from inside Load then ends start-up.
            SplashScreenMF.Dispose()
            MessageBox.Show(My.Resources.MSG_ERR_INITIALIZE, My.Resources.MSG_TITLE, MessageBoxButtons.OK)
            cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
            Me.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Builds the candidate IDs by treating the last three characters as a counter. The first entry
    ''' is the next ID, followed by the current ID and its lower neighbours down to 1. For example,
    ''' "J1005" gives J1006, J1005, J1004, J1003, J1002, J1001.
    ''' </summary>
    Public Function GetIDList(ByVal strID As String) As List(Of String)
        Dim listID As New List(Of String)
        Dim strNextID As String = String.Empty
        Dim strCurrentNo As String = String.Empty
        Dim strFactoris As String = String.Empty
        Dim strTempID As String = String.Empty
        Dim iCurrentNo As Int32 = 0
        Dim structUserMode As New UserMode
        Dim cl As New CommonLib
        Try
            ' A string shorter than three characters makes Substring throw; the Catch logs it and
            ' an empty list is returned.
            strFactoris = strID.Substring(strID.Length - 3, 3)

            If Int32.TryParse(strFactoris, iCurrentNo) Then
                ' 999 wraps around. "J1999" gives next ID J1001 (0 + 1) and then, because the
                ' counter is now 0, only the original J1999.
                If (999 = iCurrentNo) Then
                    iCurrentNo = 0
                End If
                strCurrentNo = strID.Substring(0, strID.Length - 3)
                ' PadLeft keeps the counter at three digits, for example 6 becomes "006".
                strNextID = strCurrentNo & (iCurrentNo + 1).ToString.PadLeft(3, CChar("0"))
                listID.Add(strNextID)

                ' A counter of 0 or 1 skips the downward loop, so the list holds just the next ID
                ' and the given ID, for example J1002 and J1001 for "J1001".
                If (1 < iCurrentNo) Then
                    For iCount As Integer = iCurrentNo To 1 Step -1
                        strTempID = String.Empty
                        strTempID = strCurrentNo & iCount.ToString.PadLeft(3, CChar("0"))
                        listID.Add(strTempID)
                    Next
                Else
                    listID.Add(strID)
                End If
            End If
        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
        ' The list is empty when the suffix is not numeric or an exception occurred, so callers
        ' must cope with zero entries.
        Return listID

    End Function


    ''' <summary>
    ''' Get nextid list
    ''' </summary>
    ''' <param name="strID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetIDFromFile(ByVal strID As String) As List(Of String)
        ' Reads the ID file named by G_strIDFile and returns every line in order. The first line
        ' becomes G_strNextID as a side effect.
        Dim listID As New List(Of String)
        Dim strRead As String = String.Empty
        Dim iCurrentNo As Int32 = 0
        Dim structUserMode As New UserMode
        Dim cl As New CommonLib
        Try
            ' A missing file returns an empty list and leaves G_strNextID as it was.
            If (IO.File.Exists(G_strIDFile)) Then
                ' The file is decoded as Shift_JIS, so it must be written in that same encoding
                ' for any non-ASCII characters to read back correctly.
                Dim sr As New System.IO.StreamReader(G_strIDFile, System.Text.Encoding.GetEncoding("shift_jis"))
                Dim iCnt As Integer = 1
                ' Peek returns -1 only at the end of the stream, so every line is read, empty
                ' lines included.
                While (-1 < sr.Peek())
                    strRead = sr.ReadLine()
                    ' Only the first line, counted from 1, updates G_strNextID; later lines are
                    ' only added to the list.
                    If (1 = iCnt) Then
                        G_strNextID = strRead
                    End If

                    listID.Add(strRead)
                    iCnt += 1
                End While
                ' Closed only on the normal path; if a read throws, the Catch logs the message and
                ' returns the lines read so far.
                sr.Close()
            End If
        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
        Return listID
    End Function

    ''' <summary>
    ''' Set USB command ID to IDictionary
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetCommandDic()
        ' Dictionary.Add throws on a key that already exists, so this method can run only once per
        ' process, and APPLI_VERSION_STRING must differ from the literal keys beside it.
        DicUsbBasicCommand.Add("0000", 32)
        DicUsbBasicCommand.Add(APPLI_VERSION_STRING, 48)
        DicUsbBasicCommand.Add("0003", 48)
        DicUsbBasicCommand.Add("0005", 48)

        ' The user-mode table is separate, so it can reuse "0000" with a different value (16
        ' rather than 32).
        DicUserModeCommand.Add("0000", 16)
        DicUserModeCommand.Add(USER_MODE_ADDRESS, 32)
        DicUserModeCommand.Add("0020", 48)
        DicUserModeCommand.Add("0026", 48)
        DicUserModeCommand.Add("0060", 32)
        DicUserModeCommand.Add("0062", 48)
        DicUserModeCommand.Add("0080", 48)
        DicUserModeCommand.Add("0083", 48)
        DicUserModeCommand.Add("00A0", 48)
        DicUserModeCommand.Add("00A2", 48)
        DicUserModeCommand.Add("00A4", 48)
        DicUserModeCommand.Add("00A6", 48)
        DicUserModeCommand.Add("00B2", 32)
        DicUserModeCommand.Add("00A9", 32)
        DicUserModeCommand.Add("00AB", 32)
        DicUserModeCommand.Add("00AD", 48)
        DicUserModeCommand.Add("00AF", 48)
        DicUserModeCommand.Add("00F0", 16)
        DicUserModeCommand.Add("00F1", 16)
        DicUserModeCommand.Add("00F4", 16)

    End Sub

    ''' <summary>
    ''' Get the port no the specifued device name
    ''' </summary>
    ''' <param name="strDeviceName">Device Name</param>
    ''' <returns > the port no or empty string</returns>
    ''' <remarks></remarks>
    Public Function GetTargetComPort(ByVal strDeviceName As String) As String
        ' Returns the DeviceID of a serial port whose WMI caption starts with the configured
        ' device name, or an empty string when there is no name, no match or an error.
        Dim strRet As String = String.Empty
        Dim cl As New CommonLib
        cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, "Start", String.Empty)
        Try

            ' With no device name configured, WMI is never queried and the port stays empty.
            If String.IsNullOrEmpty(strDeviceName) Then
                Return strRet
            End If

            Dim DicPort As New Dictionary(Of String, String)
            ' Win32_SerialPort lists the serial ports Windows knows about, with Caption holding
            ' the display name and DeviceID holding the port name.
            Dim cls As New ManagementClass("Win32_SerialPort")

            For Each device As ManagementObject In cls.GetInstances
                ' Captions become dictionary keys, so two ports with the same caption, or a port
                ' without a caption, make Add throw. That ends in the Catch with an empty result.
                DicPort.Add(DirectCast(device.GetPropertyValue("Caption"), String), DirectCast(device.GetPropertyValue("DeviceID"), String))
            Next

            For Each strItem As String In DicPort.Keys
                ' The prefix test is case-sensitive, and every match overwrites strRet, so with
                ' several matches the last one in enumeration order wins.
                If strItem.StartsWith(G_strDeviceName) Then
                    strRet = DicPort(strItem)
                End If
            Next

        Catch ex As Exception
            cl.OutputLog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex.Message, String.Empty)
        End Try
        ' strRet is returned after the Catch as well, so a failure yields an empty string rather
        ' than an exception.
        Return strRet

    End Function

End Class
