''' <summary>
''' Screen-saver startup. Main quits if another process with the same name is already running. It
''' then calls Check_ini_file, which fills the shared globals, and chooses a form by the first two
''' characters of the first argument: /c opens the options form, /p with a handle opens the embedded
''' preview, and anything else runs frmMain. SetForm turns the preview form into a child of the host
''' window whose handle was passed in. Check_ini_file must run before any form starts, because it
''' sets g_iniPath and g_htmlPath and ends the program if the INI file is missing.
''' </summary>
Module modMain

    'グローバル変数を定義
    Public g_iniPath As String 'INIファイル
    ''' <summary>
    ''' Taken from the INI file's first line; the exact text "cytelor.html" is expanded to a full
    ''' path.
    ''' </summary>
    Public g_htmlPath As String 'HTMLファイル
    ''' <summary>
    ''' Main
    ''' </summary>
    ''' <param name="args">コマンドライン</param>
    ''' <remarks></remarks>
    <STAThread()> _
    Public Sub Main(ByVal args() As String)

        'frmOptions=オプション画面
        Dim frm As New frmMain
        Dim frmopt As New frmOptions
        Dim Pre As New frmPreview

        Try
            ' The list includes this process, so two matches give UBound 1 and the program exits.
            If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
                System.Windows.Forms.Application.Exit()
                Exit Sub
            End If
            Dim sArg() As String
            ' Element 0 is the executable path, so a length of 1 means no arguments were given.
            sArg = System.Environment.GetCommandLineArgs()
            'If we run cytelor, and there are no options then show the form with defaults
            Call Check_ini_file()
            Select Case sArg.Length
                Case 0, 1
                    frm.sDisplay = sArg
                    System.Windows.Forms.Application.Run(frm)
                Case Else
                    ' Only the first two lowercased characters are compared, so "/S" and "/s" both
                    ' match.
                    Select Case Mid(sArg(1).ToLower(), 1, 2)
                        Case "/p"
                            'We are to display a preview in the dialog box specefied by the HWND following
                            If UBound(sArg) > 1 Then
                                Call SetForm(Pre, sArg(2))
                                System.Windows.Forms.Application.Run(Pre)
                            Else
                                frm.sDisplay = sArg
                                System.Windows.Forms.Application.Run(frm)
                            End If
                        Case "/c" 'show the options form
                            System.Windows.Forms.Application.Run(frmopt)
                        Case "/s"
                            frm.sDisplay = sArg
                            System.Windows.Forms.Application.Run(frm)
                        Case Else 'devault to screensaver
                            frm.sDisplay = sArg
                            System.Windows.Forms.Application.Run(frm)
                    End Select
            End Select
        Catch ex As System.Exception
            ' This also catches exceptions that escape Application.Run, including a non-numeric
            ' preview handle.
            System.Windows.Forms.MessageBox.Show(ex.ToString, "Error Loading Screen Saver", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' SetForm
    ''' </summary>
    ''' <param name="frm">画面</param>
    ''' <param name="arg">引数</param>
    ''' <remarks></remarks>
    Private Sub SetForm(ByRef frm As System.Windows.Forms.Form, ByRef arg As String)
        Dim lngHwnd As Integer
        lngHwnd = Integer.Parse(arg)
        Dim rectX As New clsWinAPI.RECT
        'APIで、上の開始位置をアクティブにしている間は、親の位置を取ります
        Call clsWinAPI.GetClientRect(lngHwnd, rectX)
        '形式、フォームを設定する限り、我々はフォームのサイズを設定します
        With frm
            .WindowState = FormWindowState.Normal
            .FormBorderStyle = FormBorderStyle.None
            .Width = rectX.right
            .Height = rectX.bottom
        End With

        '今、WinAPI呼び出しでは、Windowsの申請、私たちが権利を持つように設定します!
        Dim lngStyle As Integer
        '今、私たちは以前にフォームのハンドラを取得します。
        '・フォームのウィンドウスタイルがWinAPI呼び出しによって任されています。
        lngStyle = clsWinAPI.GetWindowLong(frm.Handle.ToInt32, -16)
        ' Index -16 is GWL_STYLE; &H40000000 adds WS_CHILD before reparenting.
        lngStyle = lngStyle Or &H40000000

        clsWinAPI.SetWindowLong(frm.Handle.ToInt32(), -16, lngStyle)
        clsWinAPI.SetParent(frm.Handle.ToInt32, lngHwnd)
        ' Index -8 sets the owner to the same host window.
        clsWinAPI.SetWindowLong(frm.Handle.ToInt32, -8, lngHwnd)
        ' Flag 84 is SWP_NOZORDER, SWP_NOACTIVATE and SWP_SHOWWINDOW combined.
        clsWinAPI.SetWindowPos(frm.Handle.ToInt32, 0, rectX.left, 0, rectX.right, rectX.bottom, 84)

    End Sub
    Public Sub Check_ini_file()

        Dim set_file_path As String 'セットファイルパス
        set_file_path = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
        g_iniPath = set_file_path & "\cytelor\cytelor.ini"


        If (System.IO.File.Exists(g_iniPath) = False) Then
            ' End stops the process at once, so Main never launches a form.
            MsgBox("Error:cytelor.iniが見つかりません")
            End
        End If

        Dim sr As System.IO.StreamReader

        ' Encoding.Default uses the system ANSI code page.
        sr = New System.IO.StreamReader(g_iniPath, System.Text.Encoding.Default)

        'iniファイルを１行読み込む
        g_htmlPath = sr.ReadLine
        sr.Close()

        'html指定がない場合
        If g_htmlPath = "cytelor.html" Then
            g_htmlPath = set_file_path & "\cytelor\cytelor.html"
        End If
    End Sub
End Module
