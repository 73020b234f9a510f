Imports System.Diagnostics
Imports System.IO
Imports System.Reflection
Imports System.Threading

' The stand-in is static and the forms want one UI thread: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: a fresh stand-in with its default modules, the form under test shown on the
''' test thread and closed afterwards.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Protected Form As Form

    Sub New()
        USBDASK.Reset()
        Environment.SetEnvironmentVariable("USBDASK_MODULES", Nothing)
    End Sub

    Protected Function Show(type As Type) As Form
        Form = DirectCast(Activator.CreateInstance(type), Form)
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    Protected Function Ctl(Of T As Control)(name As String) As T
        Return DirectCast(Form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A private field of the form, or the property that VB makes for a WithEvents field.</summary>
    Protected Function Member(name As String) As Object
        Dim field = Form.GetType().GetField(name, Flags)
        If field IsNot Nothing Then Return field.GetValue(Form)
        Return Form.GetType().GetProperty(name, Flags).GetValue(Form)
    End Function

    ''' <summary>Pumps the form's messages until done() holds, for up to 30 s.</summary>
    Protected Sub WaitUntil(done As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(30)
        While Not done()
            Assert.True(DateTime.Now < deadline, "timed out")
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Starts the built program with only the modules named, presses Return in the message box
    ''' titled title, and checks that the program then ends.
    ''' </summary>
    Protected Shared Sub AssertEndsAfterMessage(exe As String, modules As String, title As String)
        Dim start As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe)) With {.UseShellExecute = False}
        start.EnvironmentVariables("USBDASK_MODULES") = modules
        ' The key goes in an xdotool run of its own: chained after search, its release is sent to the window,
        ' which the press may already have closed, and xdotool then dies with the key held down.
        Using program = Process.Start(start), key = Process.Start("xdotool", "search --sync --onlyvisible --name ""^" & title & "$"" windowfocus --sync")
            Try
                Assert.True(key.WaitForExit(60000) AndAlso key.ExitCode = 0, "no message box")
                Process.Start("xdotool", "key Return").WaitForExit()
                Assert.True(program.WaitForExit(30000), "the program did not end")
            Finally
                If Not key.HasExited Then key.Kill()
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        Environment.SetEnvironmentVariable("USBDASK_MODULES", Nothing)
    End Sub
End Class
