Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface, so any container implementation fits; it stays Nothing
    ''' until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to each PictureBox's events through Handles clauses, and
    ''' assigning a new object to the field moves those handlers to it; each field is Nothing until
    ''' set.
    ''' </summary>
    Friend WithEvents pb_G13 As PictureBox
    Friend WithEvents pb_G12 As PictureBox
    Friend WithEvents pb_G11 As PictureBox
    Friend WithEvents pb_G10 As PictureBox
    Friend WithEvents pb_G09 As PictureBox
    Friend WithEvents pb_G08 As PictureBox
    Friend WithEvents pb_G07 As PictureBox
    Friend WithEvents pb_G06 As PictureBox
    Friend WithEvents pb_G05 As PictureBox
    Friend WithEvents pb_G04 As PictureBox
    Friend WithEvents pb_G03 As PictureBox
    Friend WithEvents pb_G02 As PictureBox
    Friend WithEvents pb_G01 As PictureBox
    ''' <summary>
    ''' This group runs from pb_F15 down to pb_F06, in descending suffix order like pb_G above.
    ''' </summary>
    Friend WithEvents pb_F15 As PictureBox
    Friend WithEvents pb_F14 As PictureBox
    Friend WithEvents pb_F13 As PictureBox
    Friend WithEvents pb_F12 As PictureBox
    Friend WithEvents pb_F11 As PictureBox
    Friend WithEvents pb_F10 As PictureBox
    Friend WithEvents pb_F09 As PictureBox
    Friend WithEvents pb_F08 As PictureBox
    Friend WithEvents pb_F07 As PictureBox
    Friend WithEvents pb_F06 As PictureBox
End Class
End Namespace
