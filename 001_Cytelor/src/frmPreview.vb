''' <summary>
''' Form that SetForm sizes and embeds as a child of the preview host window.
''' </summary>
Public Class frmPreview
End Class
