Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one UI thread, where the program's default form instances live, and
''' pumps its messages after each body.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread

    Public Sub Run(body As Action)
        If UiThread Is Nothing Then
            UiThread = New Thread(AddressOf Loop_) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
            AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf DisposeForms
        End If
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim(False)
        Work.Add(Sub()
                     Try
                         body()
                         Pump()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         finished.Set()
                     End Try
                 End Sub)
        If Not finished.Wait(TimeSpan.FromSeconds(120)) Then Throw New TimeoutException("UI work did not finish")
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
    End Sub

    ''' <summary>Lets queued messages (Shown, BeginInvoke, paint) run.</summary>
    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' Disposes the forms on their own thread before the test domain unloads; Mono's finalizer
    ''' cannot dispose a form that was shown.
    ''' </summary>
    Private Sub DisposeForms(sender As Object, e As EventArgs)
        Dim finished As New ManualResetEventSlim(False)
        Work.Add(Sub()
                     Try
                         For Each f As Form In Dialogs.Shown.Concat(Application.OpenForms.Cast(Of Form)()).ToList()
                             If Not f.IsDisposed Then f.Dispose()
                         Next
                     Catch
                     Finally
                         finished.Set()
                     End Try
                 End Sub)
        finished.Wait(TimeSpan.FromSeconds(20))
    End Sub

    Private Sub Loop_()
        Dialogs.StartWatching()
        For Each a As Action In Work.GetConsumingEnumerable()
            a()
        Next
    End Sub
End Module

''' <summary>
''' Answers the modal dialogs and message boxes that the program opens, and records their texts.
''' A queued handler gets the next dialog; without one a dialog is answered with OK.
''' </summary>
Public Module Dialogs
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly Handlers As New Queue(Of Func(Of Form, Boolean))
    Private ReadOnly Handled As New HashSet(Of Form)
    Friend ReadOnly Shown As New HashSet(Of Form)
    Private Watch As System.Windows.Forms.Timer

    ''' <summary>Queues a handler for the next dialog; it returns False to leave that dialog to the default.</summary>
    Public Sub Answer(handler As Func(Of Form, Boolean))
        Handlers.Enqueue(handler)
    End Sub

    ''' <summary>Runs body on the UI thread and returns the texts of the dialogs shown meanwhile.</summary>
    Public Function Run(body As Action) As List(Of String)
        Dim texts As New List(Of String)
        Ui.Run(Sub()
                   Seen.Clear()
                   body()
                   Ui.Pump()
                   texts.AddRange(Seen)
               End Sub)
        Return texts
    End Function

    Friend Sub StartWatching()
        Watch = New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Watch.Tick, AddressOf Tick
        Watch.Start()
    End Sub

    Public Function TextOf(f As Form) As String
        Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi IsNot Nothing Then Return CStr(fi.GetValue(f))
        Return f.Text
    End Function

    Private Sub Tick(sender As Object, e As EventArgs)
        Handled.RemoveWhere(Function(x) Not x.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            Shown.Add(f)
            Seen.Add(TextOf(f))
            ' Answered from the dialog's own message loop, not inside this tick, so that a dialog the
            ' answer opens in turn is answered too.
            f.BeginInvoke(New Action(Sub() Respond(f)))
        Next
    End Sub

    Private Sub Respond(f As Form)
        If Handlers.Count > 0 AndAlso Handlers.Peek()(f) Then
            Handlers.Dequeue()
        Else
            ' Mono keeps the result of a dialog's earlier showing: only a change closes it.
            f.DialogResult = DialogResult.None
            f.DialogResult = DialogResult.OK
        End If
    End Sub
End Module

''' <summary>Tells the tool stand-in (stubs/ToolStandIn) how to answer, through its control file.</summary>
Public Module ToolStandIn
    Public ReadOnly Property ControlFile As String
        Get
            Dim p As String = Environment.GetEnvironmentVariable("TOOL_STANDIN_CONTROL")
            Return If(String.IsNullOrEmpty(p), "/tmp/tool-standin.control", p)
        End Get
    End Property

    Public Sub Control(ParamArray lines() As String)
        IO.File.WriteAllLines(ControlFile, lines)
    End Sub

    ''' <summary>Back to the factory memory of tool-memory.txt, answering normally.</summary>
    Public Sub Reset()
        Control("reset", "mode normal")
    End Sub
End Module

Public Module StartSettings
    ''' <summary>
    ''' Gives each setting its default. Mono's Reset keeps a user.config into which an earlier run wrote
    ''' empty values, so Reset alone does not start a run from the defaults.
    ''' </summary>
    Public Sub Defaults(s As Configuration.ApplicationSettingsBase)
        For Each p As Configuration.SettingsProperty In s.Properties
            s(p.Name) = Convert.ChangeType(p.DefaultValue, p.PropertyType)
        Next
    End Sub
End Module
