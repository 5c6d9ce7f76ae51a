Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts the firmware API stand-in (stubs/ipsw-api, built beside the tests) and makes it the program's proxy.
Public Class ApiStub
    Implements IDisposable

    Private ReadOnly server As Process

    Public Sub New()
        ' Binding to port 0 makes the system pick a free loopback port. Stopping the listener at
        ' once frees that port so ipsw-api.exe can listen on it.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        server = Process.Start(New ProcessStartInfo("mono", "ipsw-api.exe " & port) With {
            .UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        For attempt As Integer = 1 To 50
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
    End Sub
End Class

Public Class Form1Tests
    Implements IClassFixture(Of ApiStub)

    ''' <summary>
    ''' Calls the protected OnLinkClicked through reflection with the label's first link, raising
    ''' LinkClicked as a user's click would.
    ''' </summary>
    Private Shared Sub Click(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub StartOpensForm1WithItsTitleAndMachineId()
        Dim title As String = Nothing, machineId As String = Nothing
        ' The timer ticks on the message loop that Main runs. Each tick reads the main form's
        ' title and lblAbout, then closes the form so that Main returns and the asserts can run.
        Using watch As New Timer With {.Interval = 200}
            AddHandler watch.Tick, Sub()
                                       Dim main As Form1 = CType(Global.ipsw_downloaderVB.My.MyProject.Application.ApplicationContext.MainForm, Form1)
                                       title = main.Text
                                       machineId = main.lblAbout.Text
                                       main.Close()
                                   End Sub
            watch.Start()
            Global.ipsw_downloaderVB.My.MyApplication.Main({})
        End Using
        Assert.StartsWith("IPSW-Downloader v1.0.0", title)
        Assert.Matches("^[0-9A-F]{16}$", machineId)
    End Sub

    <Fact>
    Public Sub ModelNumberShowsItsDescription()
        Using form As New Form1()
            form.ComBoxiDen.SelectedItem = "A1474"
            Assert.Equal("iPad Air", form.lblIden.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceListFillsTheIdentifier()
        Using form As New Form1()
            form.ComBoxIpsw.SelectedItem = "iPhone 6"
            Assert.Equal("iPhone7,2", form.txtIPSW.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseLinkClosesTheWindow()
        ' There is no Using here, because the click itself is expected to dispose the form.
        Dim form As New Form1()
        form.Show()
        Click(form.LinkLabel1)
        Assert.True(form.IsDisposed)
    End Sub

    ' 12.10.1.4 is the highest iTunes version in stubs/ipsw-api/firmware.tsv, though not the last as text.
    <Fact>
    Public Sub ITunesCheckShowsTheLatestVersion()
        Using form As New Form1()
            ' PerformClick raises Click only for a button that can be selected, so the form must
            ' be shown first.
            form.Show()
            form.txtiTunes.Text = "version"
            form.Button1.PerformClick()
            Assert.Equal("12.10.1.4", form.txtiTunes2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub IpswCheckShowsTheDevicesLatestBuildAndFailsOnAnUnknownField()
        Using form As New Form1()
            form.Show()
            ' Showing TabPage2 lets Button2's PerformClick take effect, for the same reason as
            ' above.
            form.TabControl1.SelectedTab = form.TabPage2
            form.ComBoxIpsw.SelectedItem = "iPhone 6"
            form.txtIPSW2.Text = "buildid"
            form.Button2.PerformClick()
            Assert.Equal("12D508", form.txtIPSW3.Text)
            form.txtIPSW2.Text = "size"
            form.Button2.PerformClick()
            Assert.Equal("Unable to download content", form.txtIPSW3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CheckForUpdateDownloadsTheEngineAndStartsIt()
        ' A fresh temp folder is used as the working directory so the downloaded update-check.exe
        ' can be compared. The Finally block restores the old directory.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim before As String = Environment.CurrentDirectory
        Dim titles As New List(Of String)
        Environment.CurrentDirectory = folder
        Try
            Using form As New Form1(), answer As New Timer With {.Interval = 200}
                AddHandler answer.Tick, Sub()
                                            ' Each tick records the title of every open form other
                                            ' than Form1 and closes it. This lets the blocking
                                            ' click return.
                                            For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Form1).ToList()
                                                titles.Add(box.Text)
                                                box.Close()
                                            Next
                                        End Sub
                form.Show()
                answer.Start()
                Click(form.lblChk)
            End Using
        Finally
            Environment.CurrentDirectory = before
        End Try
        ' The click is expected to show an "Error" box first and then "Download Complete", in that
        ' order.
        Assert.Equal({"Error", "Download Complete"}, titles)
        Assert.Equal(File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update-check.exe")), File.ReadAllBytes(Path.Combine(folder, "update-check.exe")))
    End Sub
End Class
