' Holds the form's per-instance state: text values for list items, enable flags for phases 2
' through 7 in each direction, interaction flags, a settings form bound to this instance, and
' public path and pass strings. The constructor only builds the designer controls, and Dispose
' releases the component container before handing off to the base form. Option Compare Text makes
' every string comparison in this file case-insensitive.
Option Compare Text

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ' -------------------------------------------------------------------------------------
    ' Constants
    ' -------------------------------------------------------------------------------------

    Public LIST_ITEM_BRIGHT As String = "Bright"
    Public LIST_ITEM_DIM As String = "Dim"
    Public LIST_ITEM_ON As String = "ON"
    ''' <summary>
    ''' LIST_ITEM_OFF and LIST_ITEM_LIGHT_OFF both take OFF_STRING, so they hold the same text.
    ''' </summary>
    Public LIST_ITEM_OFF As String = OFF_STRING
    Public LIST_ITEM_LIGHT_OFF As String = OFF_STRING

    Public LIST_ITEM_FWDREV As String = "Fwd & Rev"
    Public LIST_ITEM_FWD As String = "Fwd"
    Public LIST_ITEM_REV As String = "Rev"
    Public LIST_ITEM_CLUTCH As String = "Clutch"
    Public LIST_ITEM_ANGLE As String = "Angle"
    Public LIST_ITEM_TIME As String = "Time"
    Public LIST_ITEM_OVER_CURRENT As String = ">Current"
    Public LIST_ITEM_UNDER_CURRENT As String = "<Current"
    Public LIST_ITEM_CW As String = LABEL_CW
    Public LIST_ITEM_CCW As String = LABEL_CCW
    Public LIST_ITEM_SWITCH As String = "Switch"
    Public LIST_ITEM_FLASH As String = "Flash"
    ''' <summary>
    ''' LIST_ITEM_LIGHT holds the same "ON" text as LIST_ITEM_ON.
    ''' </summary>
    Public LIST_ITEM_LIGHT As String = "ON"

    ' -------------------------------------------------------------------------------------
    ' Variables
    ' -------------------------------------------------------------------------------------
    Private g_bCW2ndPhaseEnableFlg As Boolean = False
    Private g_bCW3rdPhaseEnableFlg As Boolean = False
    Private g_bCW4thPhaseEnableFlg As Boolean = False
    Private g_bCW5thPhaseEnableFlg As Boolean = False
    Private g_bCW6thPhaseEnableFlg As Boolean = False
    Private g_bCW7thPhaseEnableFlg As Boolean = False

    Private g_bCCW2ndPhaseEnableFlg As Boolean = False
    Private g_bCCW3rdPhaseEnableFlg As Boolean = False
    Private g_bCCW4thPhaseEnableFlg As Boolean = False
    Private g_bCCW5thPhaseEnableFlg As Boolean = False
    Private g_bCCW6thPhaseEnableFlg As Boolean = False
    Private g_bCCW7thPhaseEnableFlg As Boolean = False

    Private gSetComboBoxFlg As Boolean = False ' ComboBoxを動かしているのか否かのFlg
    Private g_RestrieveFlg As Boolean = False ''追加 2015/06/08 
    Private g_ChangeAppFlg As Boolean = False
    Private g_StartChangeAppFlg As Boolean = False

    'Form
    Private gShowSettingForm As ShowSetting = New ShowSetting(Me)

    Public gOutputBatteryInfo As Boolean = False
    Public G_strFilePath As String = String.Empty   ' 追加 2019-08-29
    Public G_strSecurityPass As String = String.Empty   ' 追加 2019-08-29

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。

End Class
