Option Compare Text

Partial Public Class SaveSetting
    Inherits System.Windows.Forms.Form

    '*******************************************
    '   Function Name : SaveSetting
    ' Function Summary: Constructor
    '        Argument : MF:Application
    '    Return Value : None
    '*******************************************
    Public Sub New(ByVal MF As RalsanexForm)

        InitializeComponent()

    End Sub

    '*******************************************
    '   Function Name : SaveSetting_Load
    ' Function Summary: Loading a Form
    '        Argument : sender:Sending Control
    '                 : e:Event Status
    '    Return Value : None
    '*******************************************
    Private Sub SaveSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SetLanguage()

        ' The file dialog takes the window title that SetLanguage has just set.
        TITLE_SAVE_DIALOG = Me.Text

        Dim strLastFilePath As String = My.Settings.DataFilePath
        ' As in ModelList_Load, "default" falls back to the main form's data folder.
        If strLastFilePath = "default" Then
            TextBoxSSPath.Text = RalsanexForm.G_strFilePath
        Else
            TextBoxSSPath.Text = strLastFilePath
        End If

        ' The settings are saved under the model number of the main form.
        TextBoxSSModelno.Text = RalsanexForm.TextBoxModel.Text

        Call SetModelList(String.Empty)

        G_strFileListPath = TextBoxSSPath.Text

    End Sub

End Class
