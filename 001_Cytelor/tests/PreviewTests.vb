''' <summary>
''' Starts Cytelor with /p and a host window's handle, then waits until xwininfo lists frmPreview as
''' that host's child.
''' </summary>
Public Class PreviewTests
    Inherits IniTest

    <Fact>
    Public Sub PreviewLandsInsideTheHostWindowAtItsSize()
        WriteIni("cytelor.html")
        ' Borderless, so client size equals window size: 152x112 at offset 0,0.
        Dim host As New Form With {.FormBorderStyle = FormBorderStyle.None, .ClientSize = New Size(152, 112)}
        host.Show()
        Dim preview As Process = StartCytelor("/p " & host.Handle.ToInt32())
        Try
            Dim inHost As String = """frmPreview"": ()  152x112+0+0"
            Assert.Contains(inHost, WaitForWindows("-children -id " & host.Handle.ToInt32(), inHost))
        Finally
            If Not preview.HasExited Then preview.Kill()
            host.Close()
        End Try
    End Sub
End Class
