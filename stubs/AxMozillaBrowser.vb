''' <summary>
''' Stand-in for AxMOZILLACONTROLLib.AxMozillaBrowser, the ActiveX wrapper that Visual Studio
''' generates from the browser control's type library. There is no COM or ActiveX here and this
''' renders no HTML: it is a plain Windows Forms control that shows the text of the page file it
''' was sent to.
''' </summary>
Namespace Global.AxMOZILLACONTROLLib
    Public Class AxMozillaBrowser
        Inherits System.Windows.Forms.Label

        Public Sub New()
            Me.BackColor = System.Drawing.Color.White
        End Sub

        Public Sub Navigate(ByVal URL As String)
            Me.Text = System.IO.File.ReadAllText(URL)
        End Sub
    End Class
End Namespace
