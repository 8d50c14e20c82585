''' <summary>
''' The options screen: the page on the first line of cytelor.ini.
''' </summary>
Public Class frmOptions

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtHtmlPath.Text = g_htmlPath
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'iniファイルの1行目にHTMLファイルを書き込む (Check_ini_file reads it in the same encoding)
        System.IO.File.WriteAllText(g_iniPath, txtHtmlPath.Text & vbCrLf, System.Text.Encoding.Default)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
