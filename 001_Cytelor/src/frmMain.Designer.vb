<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents AxMozillaBrowser1 As AxMOZILLACONTROLLib.AxMozillaBrowser

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AxMozillaBrowser1 = New AxMOZILLACONTROLLib.AxMozillaBrowser
        Me.SuspendLayout()
        '
        'AxMozillaBrowser1
        '
        Me.AxMozillaBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxMozillaBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.AxMozillaBrowser1.Name = "AxMozillaBrowser1"
        Me.AxMozillaBrowser1.Size = New System.Drawing.Size(292, 266)
        Me.AxMozillaBrowser1.TabIndex = 0
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.AxMozillaBrowser1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.Text = "frmMain"
        Me.ResumeLayout(False)

    End Sub
End Class
