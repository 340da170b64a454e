Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.Win32

' The tests share the UI language, HKCR\WINDFile and the stand-in's port: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Hands the program the arguments that Main passes to My.Application.Run.
        ''' </summary>
        Friend Sub UseCommandLine(ByVal args As String())
            Me.InternalCommandLine = New ReadOnlyCollection(Of String)(args)
        End Sub
    End Class
End Namespace

''' <summary>
''' Runs the program's own forms the way it joins them: arguments, the default main form shown,
''' the activation service's stand-in, the machine's UI language and HKCR\WINDFile.
''' </summary>
Friend Module ProgramHarness
    Private ReadOnly startingCulture As Object = CultureField().GetValue(Nothing)

    ''' <summary>
    ''' Runs a test on a UI thread of its own: My.Application and the default forms belong to that
    ''' thread, and every form it opened is closed at the end.
    ''' </summary>
    Sub RunInProgram(ByVal test As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     ' Gives the thread its message queue first, as the program's main thread
                                     ' has: Mono starts no Windows Forms timer on a thread without one.
                                     Application.DoEvents()
                                     test()
                                 Catch ex As Exception
                                     failure = ExceptionDispatchInfo.Capture(ex)
                                 Finally
                                     My.Forms.frmFailed = Nothing
                                     My.Forms.frmSuccess = Nothing
                                     My.Forms.frmMain = Nothing
                                 End Try
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Function StartMain(ByVal ParamArray args As String()) As frmMain
        UseProgramConfig()
        My.Application.UseCommandLine(args)
        My.Forms.frmMain.Show()
        Return My.Forms.frmMain
    End Function

    ''' <summary>
    ''' The tests' config is the program's app.config. Mono's settings provider looks for it beside
    ''' the entry assembly, which xunit's test domain lacks, so its settings are handed on here.
    ''' </summary>
    Private Sub UseProgramConfig()
        Dim config As New Xml.XmlDocument()
        config.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        For Each setting As Xml.XmlElement In config.SelectNodes("/configuration/applicationSettings/Hydra.My.MySettings/setting")
            My.Settings(setting.GetAttribute("name")) = setting("value").InnerText
        Next
    End Sub

    Sub Activate(ByVal main As frmMain, ByVal serial As String)
        main.txtSerialNumber.Text = serial
        main.btnStart.PerformClick()
    End Sub

    Sub PressEnter(ByVal box As TextBox)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {New KeyPressEventArgs(Chr(13))})
    End Sub

    ''' <summary>
    ''' Pumps the UI thread's messages, so its timers tick, until done or the time is up.
    ''' </summary>
    Sub PumpUntil(ByVal done As Func(Of Boolean), ByVal seconds As Double)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not done() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Mono reads the installed UI culture from LANG once and keeps it in this field.
    ''' </summary>
    Private Function CultureField() As FieldInfo
        Return GetType(CultureInfo).GetField("default_current_culture", BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    Sub UseInstalledUICulture(ByVal name As String)
        CultureField().SetValue(Nothing, If(name Is Nothing, startingCulture, New CultureInfo(name)))
    End Sub

    Sub MakeWindFile()
        Registry.ClassesRoot.CreateSubKey("WINDFile").Close()
    End Sub

    Sub RemoveWindFile()
        Registry.ClassesRoot.DeleteSubKeyTree("WINDFile", False)
    End Sub
End Module

''' <summary>
''' The activation service's stand-in from stubs/, run as its own process on the address that the
''' program's config names; it records the operations it answered.
''' </summary>
Public Class GozerStandIn
    Implements IDisposable

    Private Shared standIn As Process
    Private Shared ReadOnly Operations As New List(Of String)

    ''' <summary>
    ''' Starts the stand-in unless it runs, and forgets the operations answered so far.
    ''' </summary>
    Shared Sub Start()
        SyncLock Operations
            Operations.Clear()
        End SyncLock
        If standIn IsNot Nothing Then Return
        Dim listening As New ManualResetEvent(False)
        standIn = New Process()
        standIn.StartInfo = New ProcessStartInfo("mono", "GozerStub.exe") With {
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory,
            .UseShellExecute = False,
            .RedirectStandardOutput = True}
        AddHandler standIn.OutputDataReceived,
            Sub(sender, e)
                If e.Data Is Nothing Then Return
                If e.Data.StartsWith("Gozer stand-in listening") Then listening.Set() Else SyncLock Operations : Operations.Add(e.Data) : End SyncLock
            End Sub
        standIn.Start()
        standIn.BeginOutputReadLine()
        Assert.True(listening.WaitOne(30000), "the stand-in did not start")
    End Sub

    Shared Sub [Stop]()
        If standIn Is Nothing Then Return
        standIn.Kill()
        standIn.WaitForExit()
        standIn = Nothing
    End Sub

    Shared Function Answered() As String()
        SyncLock Operations
            Return Operations.ToArray()
        End SyncLock
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub
End Class
