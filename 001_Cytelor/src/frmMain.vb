''' <summary>
''' The screen saver: shows g_htmlPath over the whole screen and closes on a key, a click or a
''' mouse move.
''' </summary>
Public Class frmMain
    Implements IMessageFilter

    'Mainから渡されたコマンドライン
    Public sDisplay() As String
    'The cursor position at the first mouse move, which arrives as the window appears.
    Private m_mousePos As Nullable(Of System.Drawing.Point)

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Bounds = Screen.PrimaryScreen.Bounds
        Application.AddMessageFilter(Me)
        Me.AxMozillaBrowser1.Navigate(g_htmlPath)
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Application.RemoveMessageFilter(Me)
    End Sub

    ''' <summary>
    ''' The browser covers the form, so input is caught here on its way to any window.
    ''' </summary>
    Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
        Select Case m.Msg
            Case &H100, &H201, &H204, &H207 'WM_KEYDOWN, WM_LBUTTONDOWN, WM_RBUTTONDOWN, WM_MBUTTONDOWN
                Me.Close()
            Case &H200 'WM_MOUSEMOVE
                If Not m_mousePos.HasValue Then
                    m_mousePos = Cursor.Position
                ElseIf Cursor.Position <> m_mousePos.Value Then
                    Me.Close()
                End If
        End Select
        Return False
    End Function
End Class
