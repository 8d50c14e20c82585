<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that write cytelor.ini in the data folder that Check_ini_file reads; the
''' file as it was is put back after each test. The tests run one at a time,
''' as they share it.
''' </summary>
Public MustInherit Class IniTest
    Implements IDisposable

    Protected ReadOnly IniPath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "cytelor", "cytelor.ini")
    Private ReadOnly saved As Byte()

    Protected Sub New()
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IniPath))
        If IO.File.Exists(IniPath) Then saved = IO.File.ReadAllBytes(IniPath)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If saved Is Nothing Then IO.File.Delete(IniPath) Else IO.File.WriteAllBytes(IniPath, saved)
    End Sub

    Protected Sub WriteIni(ByVal firstLine As String)
        IO.File.WriteAllText(IniPath, firstLine & vbCrLf)
    End Sub

    ''' <summary>A page file of the test's own, holding the given text.</summary>
    Protected Function WritePage(ByVal text As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, text)
        Return path
    End Function

    ''' <summary>Starts Cytelor.exe under Mono, as the README does.</summary>
    Protected Function StartCytelor(ByVal args As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Cytelor.exe") & """ " & args)
        info.UseShellExecute = False
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    ''' <summary>What xwininfo says of the window, with its children, waited for until it holds the text.</summary>
    Protected Function WaitForWindows(ByVal xwininfoArgs As String, ByVal text As String) As String
        Dim tree As String = ""
        Dim deadline As Date = Now.AddSeconds(20)
        Do While Not tree.Contains(text) AndAlso Now < deadline
            Threading.Thread.Sleep(200)
            Dim xwininfo As Process = Process.Start(New ProcessStartInfo("xwininfo", xwininfoArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            tree = xwininfo.StandardOutput.ReadToEnd()
            xwininfo.WaitForExit()
        Loop
        Return tree
    End Function
End Class
