Imports System.IO

''' <summary>
''' Starts the lock stand-in (stubs/LockServer, which always refuses) on a free loopback port and
''' points the http_proxy setting at it, for this process and the programs it starts.
''' </summary>
Public Class LockStandIn
    Implements IDisposable

    Public ReadOnly Server As Process

    Public Sub New()
        Dim Info As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LockServer.exe"), "0")
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Server = Process.Start(Info)
        Dim Port As String = Server.StandardOutput.ReadLine().Split(":"c)(1)
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Port)
    End Sub

    ''' <summary>Waits for the next request that the stand-in refused and gives its request line.</summary>
    Public Function NextRequest() As String
        Return Server.StandardOutput.ReadLine()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
    End Sub
End Class

''' <summary>
''' Form1_Load asks the lock first; the stand-in refuses, so the form closes, but the account count
''' from config.xml and the first view's loader still run behind that refusal.
''' </summary>
Public Class LockTests
    Implements IClassFixture(Of LockStandIn)

    Const LockRequest As String = "GET http://lock-host.example/Lock.txt HTTP/1.1"
    Private ReadOnly Lock As LockStandIn

    Public Sub New(lock As LockStandIn)
        Me.Lock = lock
    End Sub

    <Fact>
    Public Sub StartAsksTheLockAndClosesWhenRefused()
        Dim Info As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DofusAndGestion.exe"))
        Info.UseShellExecute = False
        Info.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        Using Program As Process = Process.Start(Info)
            Try
                Assert.True(Program.WaitForExit(60000))
                Assert.Equal(0, Program.ExitCode)
            Finally
                If Not Program.HasExited Then Program.Kill()
            End Try
        End Using
        Assert.Equal(LockRequest, Lock.NextRequest())
    End Sub

    ''' <summary>Shows Form1 as a dialog in a folder whose config.xml holds this text: a dialog that the
    ''' refusal closes is hidden, not disposed, so its tabs and views stay as Form1_Load left them.</summary>
    Private Sub ShowRefused(form As Form1, config As String)
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        File.WriteAllText(Path.Combine(Folder, "config.xml"), config)
        Dim Before As String = Environment.CurrentDirectory
        ' Should the refusal not close the dialog, this closes it once shown, so that the test ends.
        Dim Closing As Boolean = False
        AddHandler form.FormClosing, Sub() Closing = True
        AddHandler form.Shown, Sub() If Not Closing Then form.Close()
        Try
            Environment.CurrentDirectory = Folder
            form.ShowDialog()
        Finally
            Environment.CurrentDirectory = Before
            Directory.Delete(Folder, True)
        End Try
        Assert.Equal(LockRequest, Lock.NextRequest())
        Assert.Equal(FormJobsTests.Loader, FormJobsTests.Part(Of AxShockwaveFlashObjects.AxShockwaveFlash)(form, "AxShockwaveFlash1").Movie)
    End Sub

    Private Shared Function TabNames(form As Form1) As String()
        Return FormJobsTests.Part(Of TabControl)(form, "TabControl1").TabPages.Cast(Of TabPage).Select(Function(t) t.Text).ToArray()
    End Function

    <Fact>
    Public Sub ConfigLineKeepsAllEightAccountsElseOnlyTheFirst()
        Using form As New Form1()
            ShowRefused(form, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "config.xml")))
            Assert.Equal(8, TabNames(form).Length)
        End Using
        Using form As New Form1()
            ShowRefused(form, "<config>" & vbCrLf & "<cache element=""up/no"" value=""true""/>" & vbCrLf & "</config>")
            Assert.Equal({"Compte N°1"}, TabNames(form))
        End Using
    End Sub

End Class
