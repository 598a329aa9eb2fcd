Imports System.IO
Imports System.Net

''' <summary>
''' Rescan, Check and Stop through the program's own classes, as frmMain joins them, with
''' shortcuts in the favourites folder that point at a local server: "/missing" answers 404,
''' "/slow" waits, any other path answers 200.
''' </summary>
Public Class CheckerTests
    Implements IDisposable

    ''' <summary>
    ''' The scanner reads its shortcuts from this folder, so the tests write into it, the
    ''' constructor refuses an existing one and Dispose deletes it.
    ''' </summary>
    Private ReadOnly Folder As String = LC.Core.Scanner.FavouritesFolder()
    Private ReadOnly Server As New HttpListener
    ''' <summary>
    ''' Stays unset so each "/slow" answer waits until Dispose sets it, or five seconds at most.
    ''' </summary>
    Private ReadOnly Release As New Threading.ManualResetEvent(False)
    Private ReadOnly Port As Integer = FreePort()

    Public Sub New()
        ' Checking first stops a test from adding to, and Dispose from deleting, a folder that was
        ' there before.
        Assert.False(Directory.Exists(Folder), Folder + " already exists; the tests write their shortcuts there.")
        Directory.CreateDirectory(Folder)
        LC.Common.Forms.Main = New LC.Forms.frmMain
        Server.Prefixes.Add(Link(""))
        Server.Start()
        Dim Listener As New Threading.Thread(AddressOf Serve)
        ' As a background thread, the listener blocked in GetContext cannot keep the test process
        ' alive.
        Listener.IsBackground = True
        Listener.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Releasing the waiting "/slow" answers lets their requests finish, so checker threads
        ' blocked on them can end before they are joined.
        Release.Set()
        JoinCheckerThreads()
        ' Closing the listener makes the pending GetContext throw, which ends the Serve loop
        ' through its empty Catch.
        Server.Close()
        Directory.Delete(Folder, True)
        LC.Common.Forms.Main.Dispose()
        ' Puts back 10 after the tests that lower the thread count to 2.
        LC.Common.Settings.Connection.Threads = 10
    End Sub

    Private Function Link(ByVal Page As String) As String
        Return "http://127.0.0.1:" & Port & "/" & Page
    End Function

    Private Shared Function FreePort() As Integer
        ' Port 0 lets the system pick an unused loopback port; it is stopped at once, so the port
        ' is free but not held, and nothing listens there afterwards.
        Dim Socket As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Socket.Start()
        FreePort = CType(Socket.LocalEndpoint, IPEndPoint).Port
        Socket.Stop()
    End Function

    Private Sub Serve()
        Try
            Do
                ' Each request is answered on a pool thread, so a "/slow" answer waiting on
                ' Release does not hold up the next request.
                Threading.ThreadPool.QueueUserWorkItem(AddressOf Answer, Server.GetContext())
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Answer(ByVal State As Object)
        Dim Context As HttpListenerContext = State
        If Context.Request.Url.AbsolutePath = "/slow" Then
            ' As the Stop button does, while a check waits on this link.
            LC.Core.Checker.Abort = True
            ' After five seconds without Release the answer goes on and the request still gets
            ' 200.
            Release.WaitOne(5000)
        End If
        ' "/missing" gives 404; "/slow", "/a.url" or "/c" all give 200.
        Context.Response.StatusCode = If(Context.Request.Url.AbsolutePath = "/missing", 404, 200)
        Context.Response.Close()
    End Sub

    Private Function Shortcut(ByVal Name As String, ByVal Text As String) As String
        Shortcut = Path.Combine(Folder, Name)
        ' Name may hold a subfolder, such as "sub\b.url", so its folder is made before the write.
        Directory.CreateDirectory(Path.GetDirectoryName(Shortcut))
        File.WriteAllText(Shortcut, Text)
    End Function

    Private Function Shortcut(ByVal Name As String) As String
        Return Shortcut(Name, ShortcutText(Link(Name)))
    End Function

    Private Shared Function ShortcutText(ByVal URL As String) As String
        Return "[InternetShortcut]" & vbCrLf & "URL=" & URL & vbCrLf
    End Function

    ''' <summary>
    ''' Handles the form's messages while it waits, as a worker may be adding its result there.
    ''' </summary>
    Private Shared Sub JoinCheckerThreads()
        For Each TI As LC.Core.ThreadInfo In LC.Core.Checker.Threads
            ' Thread.Join throws on a thread that was never started, so those are skipped.
            If TI.Thread.ThreadState <> Threading.ThreadState.Unstarted Then
                ' Short joins with DoEvents between them let a worker's pending call onto the
                ' form's thread run instead of waiting forever on a blocked join.
                Do Until TI.Thread.Join(10)
                    System.Windows.Forms.Application.DoEvents()
                Loop
            End If
        Next
    End Sub

    ''' <summary>
    ''' Answers one request with the headers and the start of the body, then resets the connection.
    ''' </summary>
    Private Shared Sub ResetWhileSending(ByVal State As Object)
        Dim Client As Sockets.Socket = CType(State, Sockets.TcpListener).AcceptSocket()
        Client.Receive(New Byte(4095) {})
        ' Content-Length promises 100 bytes, but only two follow.
        Client.Send(Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 100" & vbCrLf & vbCrLf & "ab"))
        ' The pause lets the client read the headers and start on the body before the connection
        ' drops.
        Threading.Thread.Sleep(300)
        ' Linger on with a zero timeout makes Close send a reset instead of a normal close.
        Client.LingerState = New Sockets.LingerOption(True, 0)
        Client.Close()
    End Sub

    ''' <summary>
    ''' Rescan as cmdRescan_Click runs it, then Check as cmdCheck_Click does, waiting for the
    ''' last worker threads and the timer's last tick.
    ''' </summary>
    Private Sub RescanAndCheck()
        LC.Core.Scanner.LoadIE()
        LC.Core.Scanner.UpdateGUI()
        LC.Core.Checker.Start()
        JoinCheckerThreads()
        LC.Common.Forms.Main.tmrThreadStatus_Tick(Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub RescanFindsTheHttpShortcutsInEverySubfolderSorted()
        Dim Main As LC.Forms.frmMain = LC.Common.Forms.Main
        ' Mixed-case section and key names and a leading [DEFAULT] section with BASEURL, yet the
        ' expected address is the one in the url key.
        Dim Second As String = Shortcut("c.url", "[DEFAULT]" & vbCrLf & "BASEURL=http://127.0.0.1/base" & vbCrLf & _
                                        "[internetshortcut]" & vbCrLf & "url=" & Link("c") & vbCrLf)
        Dim Third As String = Shortcut(Path.Combine("sub", "b.url"))
        Dim First As String = Shortcut("a.url")
        ' The ftp shortcut is the one left out of the three expected, so only http links are
        ' taken.
        Shortcut("d.url", ShortcutText("ftp://127.0.0.1/d"))

        LC.Core.Scanner.LoadIE()
        LC.Core.Scanner.UpdateGUI()
        Dim Found As New List(Of String)
        For Each Item As LC.Core.FavouriteItem In LC.Core.Scanner.Favourites
            Found.Add(Item.Filename & " " & Item.URL)
        Next
        ' The order follows full paths, so sub\b.url comes after c.url though the files were
        ' written c, b, a.
        Assert.Equal({First & " " & Link("a.url"), Second & " " & Link("c"), Third & " " & Link(Path.Combine("sub", "b.url"))}, Found)
        Assert.Equal("3", Main.labTotalLinks.Text)
        Assert.True(Main.cmdCheck.Enabled)

        For Each Name As String In Directory.GetFiles(Folder, "*.url", SearchOption.AllDirectories)
            File.Delete(Name)
        Next
        LC.Core.Scanner.LoadIE()
        LC.Core.Scanner.UpdateGUI()
        Assert.Equal("0", Main.labTotalLinks.Text)
        Assert.False(Main.cmdCheck.Enabled)
    End Sub

    <Fact>
    Public Sub CheckListsTheFailingLinksAndChecksAgainFromZero()
        Dim Main As LC.Forms.frmMain = LC.Common.Forms.Main
        ' A port just freed has no listener, so this link is refused.
        Dim Refused As String = "http://127.0.0.1:" & FreePort() & "/"
        LC.Common.Settings.Connection.Threads = 2
        Shortcut("a.url")
        Shortcut("b.url", ShortcutText(Link("missing")))
        Shortcut("c.url", ShortcutText(Refused))
        ' The space in the host makes the address itself invalid.
        Shortcut("d.url", ShortcutText("http://a b/"))
        ' As on a shown form, the list's handle belongs to this thread, and a row added from a
        ' worker thread throws.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = True
        ' Reading Handle creates the list's handle on this test thread.
        Assert.NotEqual(IntPtr.Zero, Main.lvwResults.Handle)

        RescanAndCheck()
        Dim Results As New Dictionary(Of String, String)
        For Each Item As System.Windows.Forms.ListViewItem In Main.lvwResults.Items
            Results.Add(Item.SubItems(1).Text, Item.SubItems(2).Text)
        Next
        ' Four links give three rows: only the passing a.url is left out.
        Assert.Equal(3, Results.Count)
        Assert.Equal("(404) Not Found.", Results(Link("missing")))
        Assert.NotEqual("", Results(Refused))
        Assert.NotEqual("", Results("http://a b/"))
        ' Progress counts all four links, passing or failing.
        Assert.Equal(4, Main.prgProgress.Value)

        RescanAndCheck()
        ' Four, not eight, after the second run: the count starts again from zero.
        Assert.Equal(4, LC.Core.Checker.CheckCount)
        Assert.Equal(2, Main.lvwThreads.Items.Count)
    End Sub

    <Fact>
    Public Sub ALinkWhoseBodyBreaksOffFails()
        Dim Broken As New Sockets.TcpListener(IPAddress.Loopback, 0)
        Broken.Start()
        Threading.ThreadPool.QueueUserWorkItem(AddressOf ResetWhileSending, Broken)

        ' A body cut off after the headers must still come back as a non-empty error text.
        Assert.NotEqual("", LC.Core.Checker.SendRequest("http://127.0.0.1:" & CType(Broken.LocalEndpoint, IPEndPoint).Port & "/"))
        Broken.Stop()
    End Sub

    <Fact>
    Public Sub StopEndsTheCheckWhileALinkIsWaiting()
        LC.Common.Settings.Connection.Threads = 2
        For Each Name As String In {"a.url", "b.url", "c.url"}
            Shortcut(Name, ShortcutText(Link("slow")))
        Next

        LC.Core.Scanner.LoadIE()
        LC.Core.Scanner.UpdateGUI()
        LC.Core.Checker.Start()
        ' The first "/slow" request sets Abort, so no link is counted as checked.
        Assert.Equal(0, LC.Core.Checker.CheckCount)
    End Sub
End Class
