Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs a test on a thread of its own, the way the program runs on its one window thread, and
''' plays the person at the keyboard: every message box that opens is written to Shown as
''' "caption|text" and answered with the next of Answers (OK when none is queued); any other modal
''' window goes to OnDialog. At the end every window the test opened is disposed.
''' </summary>
Friend Class TestHost
    Public Shown As New List(Of String)
    Public Answers As New Queue(Of DialogResult)
    Public OnDialog As Action(Of Form)
    Private Handled As New HashSet(Of Form)

    Public Shared ReadOnly Property StartupPath As String = Application.StartupPath

    Public Shared Sub Run(ByVal Body As Action(Of TestHost))
        Dim Host As New TestHost
        Dim Failure As ExceptionDispatchInfo = Nothing
        Dim UiThread As New Thread(
            Sub()
                Dim Watch As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler Watch.Tick, AddressOf Host.Answer
                Watch.Start()
                Try
                    Body(Host)
                Catch ex As Exception
                    Failure = ExceptionDispatchInfo.Capture(ex)
                End Try
                Watch.Dispose()
                For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    Open.Dispose()
                Next
            End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        If Not UiThread.Join(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The window thread is still running.")
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not Open.Visible OrElse Not Open.Modal Then Continue For
            If Open.GetType().Name = "MessageBoxForm" Then
                Shown.Add(Open.Text & "|" & CStr(Field(Open, "msgbox_text")))
                Open.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf OnDialog IsNot Nothing AndAlso Handled.Add(Open) Then
                ' Posted, so that a message box the dialog opens in turn finds this timer free.
                Open.BeginInvoke(OnDialog, Open)
            End If
        Next
    End Sub

    ''' <summary>Lets the window thread handle what is waiting, timers included, for a while.</summary>
    Public Shared Sub Pump(Optional ByVal Milliseconds As Integer = 300)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < Until
    End Sub

    ''' <summary>
    ''' Starts the program as the user would: Form1 shown, its Load run. A registered install has
    ''' ClockTime in both akty.ini files; the trial counter starts from Runs; Options is the Custom
    ''' file. Looped runs Form1 on its own message loop, as Form1.Main does, and returns when it ends.
    ''' </summary>
    Public Shared Function Start(Optional ByVal Registered As Boolean = True, Optional ByVal Runs As Integer = 0,
                                 Optional ByVal Options As String = Nothing, Optional ByVal Looped As Boolean = False) As Form1
        Directory.CreateDirectory("c:/windows")
        For Each Ini As String In {StartupPath & "\media\akty.ini", "c:\windows\akty.ini"}
            If Registered Then File.WriteAllText(Ini, "[Settings]" & vbCrLf & "ClockTime=TESTS" & vbCrLf) Else File.Delete(Ini)
        Next
        SaveSetting("Ak30", "Counts", "NumAkTm", CStr(Runs))
        If Options Is Nothing Then File.Delete(StartupPath & "\Custom") Else File.WriteAllText(StartupPath & "\Custom", Options)
        Dim Main As New Form1
        If Looped Then
            Application.Run(Main)
            Return Main
        End If
        Main.Show()
        Main.Activate()
        Pump()
        Return Main
    End Function

    Public Shared Function Field(ByVal Target As Object, ByVal Name As String) As Object
        Return FieldInfo(Target, Name).GetValue(Target)
    End Function

    Public Shared Sub SetField(ByVal Target As Object, ByVal Name As String, ByVal Value As Object)
        FieldInfo(Target, Name).SetValue(Target, Value)
    End Sub

    Private Shared Function FieldInfo(ByVal Target As Object, ByVal Name As String) As FieldInfo
        Dim Kind As Type = Target.GetType()
        Do Until Kind.GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public) IsNot Nothing
            Kind = Kind.BaseType
        Loop
        Return Kind.GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
    End Function

    ''' <summary>Raises an event handler of the program the way its control would.</summary>
    Public Shared Sub Raise(ByVal Target As Object, ByVal Handler As String, Optional ByVal Args As EventArgs = Nothing)
        Dim Method As MethodInfo = Target.GetType().GetMethod(Handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            Method.Invoke(Target, {Target, If(Args, EventArgs.Empty)})
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    ''' <summary>Raises an event of a control, such as "OnClick" or "OnMouseEnter", as the control would.</summary>
    Public Shared Sub Fire(ByVal Target As Control, ByVal OnEvent As String, Optional ByVal Args As EventArgs = Nothing)
        Dim Method As MethodInfo = Target.GetType().GetMethod(OnEvent, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing)
        Method.Invoke(Target, {If(Args, EventArgs.Empty)})
    End Sub

    Public Shared Sub Click(ByVal Target As Control)
        Fire(Target, "OnClick")
    End Sub

    ''' <summary>Presses the button of a window that carries the given text.</summary>
    Public Shared Sub Press(ByVal Window As Control, ByVal Text As String)
        For Each Child As Control In Window.Controls
            If TypeOf Child Is Button AndAlso Child.Text.Replace("&", "") = Text Then
                CType(Child, Button).PerformClick()
                Exit Sub
            End If
            Press(Child, Text)
        Next
    End Sub
End Class
