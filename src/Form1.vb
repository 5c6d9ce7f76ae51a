Imports System.Net
Imports System.IO
Imports System.Management
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "   # Variables"
#Region "       Form Drag"
    ''' <summary>
    ''' Drag state: set on mouse down, cleared on mouse up, and read by MouseMove to decide whether
    ''' the form follows the cursor.
    ''' </summary>
    Private drag As Boolean
    ''' <summary>
    ''' Offset of the cursor from the form's left edge when the drag started, in screen pixels.
    ''' Keeping this offset constant stops the window from jumping so that its corner sits under the
    ''' pointer.
    ''' </summary>
    Private mousex As Integer
    Private mousey As Integer
#End Region
    ''' <summary>
    ''' Shared by every fetch handler. Each request replaces these two fields with the new response
    ''' stream and its reader.
    ''' </summary>
    Private Str As Stream
    Private srRead As StreamReader
    ''' <summary>
    ''' Endpoint for the latest Windows iTunes URL. Button1 fetches it directly, and also appends dl
    ''' to it for the "download" keyword. Fields declared with Dim and no As clause are Object,
    ''' holding a String here.
    ''' </summary>
    Dim latest = "http://api.ipsw.me/v2/iTunes/Windows/latest/url"

    Dim version = "http://api.ipsw.me/v2/iTunes/Windows/latest/version"

    Dim datefound = "http://api.ipsw.me/v2/iTunes/Windows/latest/datefound"
    Dim releasedate = "http://api.ipsw.me/v2/iTunes/Windows/latest/releasedate"

    ''' <summary>
    ''' Suffix joined onto latest for the "download" keyword, which gives the same path with /dl on
    ''' the end. Because both fields are Object, the + between them is resolved at run time as
    ''' string concatenation.
    ''' </summary>
    Dim dl = "/dl"

#End Region
#Region "       Form DRAG"
    ''' <summary>
    ''' Stores the cursor's offset from the form's top-left corner in screen coordinates. Example:
    ''' with the form at Left 100 and the cursor at X 130, mousex is 30; if the cursor later reaches
    ''' X 200, MouseMove sets Left to 170.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        drag = True
        mousex = Windows.Forms.Cursor.Position.X - Me.Left
        mousey = Windows.Forms.Cursor.Position.Y - Me.Top

    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Reposition only while a drag is in progress; without the flag, merely hovering over the
        ' form would move it.
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - mousey
            Me.Left = Windows.Forms.Cursor.Position.X - mousex
        End If

    End Sub

    ''' <summary>
    ''' Clearing the flag here is what stops MouseMove from moving the window any further.
    ''' </summary>
    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        drag = False
    End Sub
#End Region





    ''' <summary>
    ''' Sets the title from the assembly's ProductVersion and shows the initial connectivity state.
    ''' It then starts the timer that keeps that state current, hides both result boxes until a
    ''' query fills them, and shows the first processor's ID.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Text = "IPSW-Downloader v" & ProductVersion


        ' Checked once here so the label is correct before the network timer's first tick.
        If My.Computer.Network.IsAvailable Then
            lbl.Text = "Connected"
        Else
            lbl.Text = "No Internet Connection"
        End If

        network.Start()

        ' The result boxes stay hidden until their buttons are pressed; Button1 and Button2 show
        ' them again.
        txtiTunes2.Hide()

        txtIPSW3.Hide()

        ' WMI query of win32_processor. The loop keeps only the first instance's processorID and
        ' exits after that assignment. If no instance comes back, myID stays String.Empty.
        Dim myID As String = String.Empty
        Dim myMC As ManagementClass = New ManagementClass("win32_processor")
        Dim myMOC As ManagementObjectCollection = myMC.GetInstances()
        For Each myMO As ManagementObject In myMOC
            If myID = "" Then
                myID = myMO.Properties("processorID").Value.ToString()
                Exit For
            End If
        Next
        lblAbout.Text = myID
        lblIden.Hide()
    End Sub

    ''' <summary>
    ''' Runs one fetch, chosen by the exact, case-sensitive text in txtiTunes: latest, version,
    ''' datefound, releasedate or download. Each branch does a synchronous GET on the UI thread,
    ''' then writes the whole response body into txtiTunes2, or a fixed error text on any exception.
    ''' Any other text shows txtiTunes2 with its previous contents.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        txtiTunes2.Show()

        If txtiTunes.Text = "latest" Then
            Try
                ' Widened to 740 before the request. resizew is started only after the fetch
                ' returns, and its first tick narrows the form back to 576.
                Me.Width = 740
                Dim Request As WebRequest
                Request = WebRequest.Create(latest)
                Dim Response As WebResponse
                Response = Request.GetResponse
                Str = Response.GetResponseStream
                srRead = New StreamReader(Str)
                txtiTunes2.Text = srRead.ReadToEnd
                Str.Close()
                srRead.Close()
            Catch ex As Exception
                txtiTunes2.Text = "Unable to download content"
            End Try

            resizew.Start()

        End If

        If txtiTunes.Text = "version" Then
            Try
                Dim Request As WebRequest
                Request = WebRequest.Create(version)
                Dim Response As WebResponse
                Response = Request.GetResponse
                Str = Response.GetResponseStream
                srRead = New StreamReader(Str)
                txtiTunes2.Text = srRead.ReadToEnd
                Str.Close()
                srRead.Close()
            Catch ex As Exception
                txtiTunes2.Text = "Unable to download content"
            End Try
        End If

        If txtiTunes.Text = "datefound" Then
            Try
                Dim Request As WebRequest
                Request = WebRequest.Create(datefound)
                Dim Response As WebResponse
                Response = Request.GetResponse
                Str = Response.GetResponseStream
                srRead = New StreamReader(Str)
                txtiTunes2.Text = srRead.ReadToEnd
                Str.Close()
                srRead.Close()
            Catch ex As Exception
                txtiTunes2.Text = "Unable to download content"
            End Try
        End If

        If txtiTunes.Text = "releasedate" Then
            Try
                Dim Request As WebRequest
                Request = WebRequest.Create(releasedate)
                Dim Response As WebResponse
                Response = Request.GetResponse
                Str = Response.GetResponseStream
                srRead = New StreamReader(Str)
                txtiTunes2.Text = srRead.ReadToEnd
                Str.Close()
                srRead.Close()
            Catch ex As Exception
                txtiTunes2.Text = "Unable to download content"
            End Try
        End If
        If txtiTunes.Text = "download" Then
            Try
                Dim Request2 As WebRequest
                ' latest + dl yields the latest-URL endpoint with /dl appended. The response is
                ' shown in the box as text, not saved to disk.
                Request2 = WebRequest.Create(latest + dl)
                Dim Response2 As WebResponse
                Response2 = Request2.GetResponse
                Str = Response2.GetResponseStream
                srRead = New StreamReader(Str)
                txtiTunes2.Text = srRead.ReadToEnd
                Str.Close()
                srRead.Close()
            Catch ex As Exception
                txtiTunes2.Text = "Unable to download content"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the query from the device identifier in txtIPSW and the field name in txtIPSW2.
    ''' Unlike Button1, it first checks network availability and shows an error box instead of
    ''' attempting the request.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        txtIPSW3.Show()

        Dim Request As WebRequest

        If My.Computer.Network.IsAvailable Then

            Try
                ' Example: identifier "iPhone4,1" and field "url" give the path
                ' v2/iPhone4,1/latest/url. Both values are inserted exactly as they appear in the
                ' text boxes.
                Request = WebRequest.Create("http://api.ipsw.me/v2/" & txtIPSW.Text & "/latest/" & txtIPSW2.Text)
                Dim Response As WebResponse
                Response = Request.GetResponse
                Str = Response.GetResponseStream
                srRead = New StreamReader(Str)
                txtIPSW3.Text = srRead.ReadToEnd
                Str.Close()
                srRead.Close()

            Catch ex As Exception
                txtIPSW3.Text = "Unable to download content"


            End Try


        Else

            MessageBox.Show("NetWork not persent", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.Close()
    End Sub

    ''' <summary>
    ''' One-shot timer: restores the width that Button1's "latest" branch changed, then stops itself
    ''' so the width is not applied again.
    ''' </summary>
    Private Sub resizew_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resizew.Tick
        Me.Width = 576
        resizew.Stop()

    End Sub

    ''' <summary>
    ''' Polled from Form_Load onward. When offline, lbl shows a message, but lbl2 is blanked rather
    ''' than given error text.
    ''' </summary>
    Private Sub network_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles network.Tick
        If My.Computer.Network.IsAvailable Then
            lbl.Text = "Connected"

            lbl2.Text = "Connected"
        Else
            lbl.Text = "No Internet Connection"

            lbl2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a result opens it only when the query asked for the url field; other fields
    ''' return plain values.
    ''' </summary>
    Private Sub txtIPSW3_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtIPSW3.MouseDoubleClick
        If txtIPSW2.Text = "url" Then
            Dim url As String = txtIPSW3.Text
            OpenWebLink(url)
        End If
    End Sub

    ''' <summary>
    ''' Same rule for iTunes: only the "latest" keyword opens the text. The keyword is read at
    ''' double-click time, so editing txtiTunes after a fetch changes whether the result opens.
    ''' </summary>
    Private Sub txtiTunes2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtiTunes2.MouseDoubleClick
        If txtiTunes.Text = "latest" Then
            Dim url As String = txtiTunes2.Text
            OpenWebLink(url)
        End If
    End Sub

    ''' <summary>
    ''' Acts only if the trimmed text parses as an absolute URI with an http or https scheme.
    ''' Nothing, relative, malformed or other-scheme text is ignored silently. Process.Start
    ''' receives the parsed AbsoluteUri, so the shell hands it to the default handler for that
    ''' scheme.
    ''' </summary>
    Private Shared Sub OpenWebLink(ByVal text As String)
        Dim target As Uri = Nothing
        If text IsNot Nothing AndAlso Uri.TryCreate(text.Trim(), UriKind.Absolute, target) AndAlso _
            (target.Scheme = Uri.UriSchemeHttp OrElse target.Scheme = Uri.UriSchemeHttps) Then
            System.Diagnostics.Process.Start(target.AbsoluteUri)
        End If
    End Sub

    ''' <summary>
    ''' Builds the help text from ProductName and ProductVersion, plus the hint about
    ''' double-clicking a link in a result box.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MessageBox.Show("This program is created by Mr.Alnonex and copy-right law's of 2014." + vbCrLf + "Thanks for using " & Me.ProductName & " " & Me.ProductVersion + vbCrLf + vbCrLf + "To download Firmware's double-click the link shown in the TextBox.", "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start("http://author-blog.example")
    End Sub

    ''' <summary>
    ''' Maps a display name to the device identifier that Button2 puts in the URL path. Each If is
    ''' tested in turn; a selection matching none of them leaves txtIPSW unchanged.
    ''' </summary>
    Private Sub ComBoxIpsw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComBoxIpsw.SelectedIndexChanged
        If ComBoxIpsw.SelectedItem = "iPhone 3G'S" Then
            txtIPSW.Text = "iPhone2,1"
        End If
        If ComBoxIpsw.SelectedItem = "iPhone 4" Then
            txtIPSW.Text = "iPhone3,1"
        End If
        If ComBoxIpsw.SelectedItem = "iPhone 4S" Then
            txtIPSW.Text = "iPhone4,1"
        End If
        If ComBoxIpsw.SelectedItem = "iPhone 5" Then
            txtIPSW.Text = "iPhone5,1"
        End If
        If ComBoxIpsw.SelectedItem = "iPhone 5C" Then
            txtIPSW.Text = "iPhone5,3"
        End If
        If ComBoxIpsw.SelectedItem = "iPhone 5S" Then
            txtIPSW.Text = "iPhone6,2"
        End If
        If ComBoxIpsw.SelectedItem = "iPhone 6" Then
            txtIPSW.Text = "iPhone7,2"
        End If
        If ComBoxIpsw.SelectedItem = "iPhone 6 Plus" Then
            txtIPSW.Text = "iPhone7,1"
        End If
        If ComBoxIpsw.SelectedItem = "iPad 3rd Gen" Then
            txtIPSW.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Starts update-check.exe from the current directory if it exists. Otherwise it downloads the
    ''' file into CurDir, with a wait cursor during the synchronous download, and then starts it.
    ''' The relative name used by File.Exists and Process.Start resolves against that same current
    ''' directory.
    ''' </summary>
    Private Sub lblChk_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblChk.LinkClicked
        If System.IO.File.Exists("update-check.exe") Then
            Process.Start("update-check.exe")
        Else
            MessageBox.Show("updating engine not found" + vbCrLf + "Downloading...", "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Cursor = Cursors.WaitCursor
            My.Computer.Network.DownloadFile("http://author-blog.example/update-check.exe", CurDir() + "\update-check.exe")
            Cursor = Cursors.Default
            MessageBox.Show("Update engine downloaded. Starting Updater", "Download Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Process.Start("update-check.exe")
        End If
    End Sub

    ''' <summary>
    ''' Looks up the selected model number and shows its description in lblIden, which Form_Load
    ''' hid. A selection matching none of these leaves the label's visibility and text as they were.
    ''' </summary>
    Private Sub ComBoxiDen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComBoxiDen.SelectedIndexChanged
        If ComBoxiDen.SelectedItem = "A1403" Then
            lblIden.Show()
            lblIden.Text = "iPad (3rd Generation) Wi-Fi + Cellular (VZ)"
        End If
        If ComBoxiDen.SelectedItem = "A1430" Then
            lblIden.Show()
            lblIden.Text = "iPad (3rd Generation) Wi-Fi + Cellular"
        End If
        If ComBoxiDen.SelectedItem = "A1416" Then
            lblIden.Show()
            lblIden.Text = "iPad (3rd Generation)"
        End If
        If ComBoxiDen.SelectedItem = "A1455" Then
            lblIden.Show()
            lblIden.Text = "iPad mini Wi-Fi + Cellular (MM)"
        End If
        If ComBoxiDen.SelectedItem = "A1454" Then
            lblIden.Show()
            lblIden.Text = "iPad mini Wi-Fi + Cellular"
        End If
        If ComBoxiDen.SelectedItem = "A1432" Then
            lblIden.Show()
            lblIden.Text = "iPad mini"
        End If
        If ComBoxiDen.SelectedItem = "A1460" Then
            lblIden.Show()
            lblIden.Text = "iPad (4rd Generation) Wi-Fi + Cellular (MM)"
        End If
        If ComBoxiDen.SelectedItem = "A1459" Then
            lblIden.Show()
            lblIden.Text = "iPad (4rd Generation) Wi-Fi + Cellular"
        End If
        If ComBoxiDen.SelectedItem = "A1458" Then
            lblIden.Show()
            lblIden.Text = "iPad (4rd Generation)"
        End If
        If ComBoxiDen.SelectedItem = "A1491" Then
            lblIden.Show()
            lblIden.Text = "iPad mini with Retina display Wi-Fi + Cellular"
        End If
        If ComBoxiDen.SelectedItem = "A1489" Then
            lblIden.Show()
            lblIden.Text = "iPad mini with Retina display"
        End If
        If ComBoxiDen.SelectedItem = "A1475" Then
            lblIden.Show()
            lblIden.Text = "iPad Air Wi-Fi + Cellular"
        End If
        If ComBoxiDen.SelectedItem = "A1476" Then
            lblIden.Show()
            lblIden.Text = "iPad Air Wi-Fi + Cellular (TD-LTE)"
        End If
        If ComBoxiDen.SelectedItem = "A1474" Then
            lblIden.Show()
            lblIden.Text = "iPad Air"
        End If
    End Sub


End Class
