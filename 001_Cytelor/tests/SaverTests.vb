''' <summary>
''' Runs the saver full screen, checks how Check_ini_file resolves the first ini line, and calls
''' frmMain's message filter directly to test mouse-move closing.
''' </summary>
Public Class SaverTests
    Inherits IniTest

    <Fact>
    Public Sub SaverShowsTheIniPageOverTheScreenUntilAKeyIsPressed()
        WriteIni(WritePage("Page of the saver test"))
        Dim saver As Process = StartCytelor("/s")
        Try
            Dim screen As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            Dim fullScreen As String = """frmMain"": ()  " & screen.Width & "x" & screen.Height & "+0+0"
            Dim tree As String = WaitForWindows("-root -tree", fullScreen)
            Assert.Contains(fullScreen, tree)
            ' The browser control takes its text from the page file, so that text must appear in
            ' the window tree.
            Assert.Contains("""Page of the saver test""", tree)
            Assert.False(saver.HasExited)
            Process.Start("xdotool", "key a").WaitForExit()
            ' The key press reaches PreFilterMessage as WM_KEYDOWN and closes frmMain; the process
            ' must then exit within 20 seconds.
            Assert.True(saver.WaitForExit(20000))
        Finally
            If Not saver.HasExited Then saver.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub BareNameMeansThePageInTheDataFolderAndAnyOtherLineIsUsedAsWritten()
        WriteIni("cytelor.html")
        Check_ini_file()
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\cytelor\cytelor.html", g_htmlPath)
        WriteIni("/srv/pages/cytelor.html")
        Check_ini_file()
        Assert.Equal("/srv/pages/cytelor.html", g_htmlPath)
    End Sub

    <Fact>
    Public Sub FirstMouseMoveKeepsTheSaverOpenAndALaterMoveClosesIt()
        g_htmlPath = WritePage("page")
        Dim saver As New frmMain
        saver.Show()
        Dim move As Message = Message.Create(saver.Handle, &H200, IntPtr.Zero, IntPtr.Zero)
        Cursor.Position = New Point(100, 100)
        ' The first move stores (100,100); the second, at the same spot, leaves the form open.
        saver.PreFilterMessage(move)
        saver.PreFilterMessage(move)
        Assert.False(saver.IsDisposed)
        Cursor.Position = New Point(200, 200)
        ' (200,200) differs from the stored (100,100), so Close disposes the form.
        saver.PreFilterMessage(move)
        Assert.True(saver.IsDisposed)
    End Sub
End Class
