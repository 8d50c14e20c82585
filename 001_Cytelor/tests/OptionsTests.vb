''' <summary>
''' Checks the options screen against cytelor.ini: each test writes a first line, loads it with
''' Check_ini_file, opens frmOptions, presses OK or Cancel, then reads the file back.
''' </summary>
Public Class OptionsTests
    Inherits IniTest

    ''' <summary>Opens the options screen as Main does, after Check_ini_file, on the given page.</summary>
    Private Function OpenOptions(ByVal page As String) As frmOptions
        WriteIni(page)
        ' Load copies g_htmlPath into the text box, so it must be set before Show.
        Check_ini_file()
        Dim options As New frmOptions
        options.Show()
        Return options
    End Function

    <Fact>
    Public Sub OkSavesTheNewPageThatCheckIniFileReadsBack()
        Dim options As frmOptions = OpenOptions("/srv/old.html")
        Assert.Equal("/srv/old.html", options.txtHtmlPath.Text)
        options.txtHtmlPath.Text = "/srv/new.html"
        options.btnOK.PerformClick()
        Assert.True(options.IsDisposed)
        Check_ini_file()
        Assert.Equal("/srv/new.html", g_htmlPath)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheIniAsItWas()
        Dim options As frmOptions = OpenOptions("/srv/old.html")
        Dim before As Byte() = IO.File.ReadAllBytes(IniPath)
        options.txtHtmlPath.Text = "/srv/new.html"
        options.btnCancel.PerformClick()
        Assert.True(options.IsDisposed)
        ' Cancel closes without writing, so the bytes match exactly.
        Assert.Equal(before, IO.File.ReadAllBytes(IniPath))
    End Sub
End Class
