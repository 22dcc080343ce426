Namespace ZendeRo_Win_24
''' <summary>Shows a preview picture enlarged (Fu.ZoomBildAnzeigen); a click closes it.</summary>
Public Class ZoomWmf
    Inherits Form

    Friend WithEvents Bild As PictureBox

    Public Sub New()
        ' Zoom scales the picture to fit while keeping its aspect ratio, and Fill makes it follow
        ' form resizes.
        Bild = New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Name = "Bild"}
        Controls.Add(Bild)
        ClientSize = New Size(600, 450)
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
    End Sub

    ''' <summary>
    ''' The picture fills the whole client area, so a click anywhere on the form closes it.
    ''' </summary>
    Private Sub Bild_Click(sender As Object, e As EventArgs) Handles Bild.Click
        Close()
    End Sub

End Class
End Namespace
