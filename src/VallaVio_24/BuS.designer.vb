Namespace VallaVio_24
Partial Class BuS
    Inherits System.Windows.Forms.Form

    Friend WithEvents SLD_InfoText As Label
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents SLD As TableLayoutPanel
    Friend WithEvents PB1 As PictureBox
    Friend WithEvents PB64 As PictureBox
    Friend WithEvents PB63 As PictureBox
    Friend WithEvents PB62 As PictureBox
    Friend WithEvents PB61 As PictureBox
    Friend WithEvents PB60 As PictureBox
    Friend WithEvents PB59 As PictureBox
    Friend WithEvents PB58 As PictureBox
    Friend WithEvents PB57 As PictureBox
    Friend WithEvents PB56 As PictureBox
    Friend WithEvents PB55 As PictureBox
    Friend WithEvents PB54 As PictureBox
    Friend WithEvents PB53 As PictureBox
    Friend WithEvents PB52 As PictureBox
    Friend WithEvents PB51 As PictureBox
    Friend WithEvents PB50 As PictureBox
    Friend WithEvents PB49 As PictureBox
End Class
End Namespace
