Namespace Scrabble
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents lbl_status As System.Windows.Forms.StatusStrip
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pb_A01 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A02 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A04 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A05 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A06 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A07 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A08 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A09 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O11 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O10 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O09 As System.Windows.Forms.PictureBox
End Class
End Namespace
