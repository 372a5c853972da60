' Holds the display texts for the form's list entries, together with two public strings for a file
' path and a security pass, and builds and disposes the form. These fields are instance fields,
' not constants, so each form has its own copy and any code can reassign them.
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。

    Public LIST_ITEM_BRIGHT As String = "Bright"
    Public LIST_ITEM_DIM As String = "Dim"
    ''' <summary>
    ''' This field and LIST_ITEM_OFF both take the value of OFF_STRING, so comparing a text against
    ''' either one gives the same result.
    ''' </summary>
    Public LIST_ITEM_LIGHT_OFF As String = OFF_STRING
    Public LIST_ITEM_ON As String = "ON"
    Public LIST_ITEM_OFF As String = OFF_STRING
    Public LIST_ITEM_FWDREV As String = "Fwd & Rev"
    Public LIST_ITEM_FWD As String = "Fwd"
    Public LIST_ITEM_REV As String = "Rev"
    Public LIST_ITEM_TORQUEUP As String = "Torque Up"
    Public LIST_ITEM_WORKFIX As String = "Work Finish"
    Public LIST_ITEM_AUTOSTOP As String = "ON(Auto-Stop)"
    Public LIST_ITEM_ALARM As String = "ON(Warning Alarm)"
    Public LIST_ITEM_CW_MODE_FREE As String = "CW Free mode"
    Public LIST_ITEM_CW_MODE_IMPACT As String = "CW Tightening Auto Stop mode"
    Public LIST_ITEM_CW_MODE_LOOSE As String = "CW Loosening Auto Stop mode"
    Public LIST_ITEM_CCW_MODE_FREE As String = "CCW Free mode"
    Public LIST_ITEM_CCW_MODE_IMPACT As String = "CCW Tightening Auto Stop mode"
    Public LIST_ITEM_CCW_MODE_LOOSE As String = "CCW Loosening Auto Stop mode"
    Public LIST_ITEM_ANGLE As String = "Angle"
    Public LIST_ITEM_TIME As String = "Time"
    Public LIST_ITEM_TRIGGER As String = "Trigger OFF"
    ''' <summary>
    ''' The shown texts do not follow the field names: SHORT shows "Normal" and LONG shows "Soft".
    ''' </summary>
    Public LIST_ITEM_SHORT As String = "Normal"
    Public LIST_ITEM_MIDDLE As String = "Middle"
    Public LIST_ITEM_LONG As String = "Soft"
    Public LIST_ITEM_CW As String = "CW"
    Public LIST_ITEM_CCW As String = "CCW"

    ''' <summary>
    ''' Both strings start empty until something assigns them.
    ''' </summary>
    Public G_strFilePath As String = String.Empty
    Public G_strSecurityPass As String = String.Empty
    Private g_ChangeAppFlg As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run here before the form's controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if components.Dispose throws.
        Try
            ' Components are released only on an explicit dispose (disposing True), and only when
            ' the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
