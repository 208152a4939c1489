Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbl_about = New System.Windows.Forms.Label()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_about
        '
        Me.lbl_about.Location = New System.Drawing.Point(12, 12)
        Me.lbl_about.Size = New System.Drawing.Size(336, 90)
        Me.lbl_about.Text = "Scrabble\r\n\r\nA crossword game with letter tiles for up to four players, human or computer, with English or Dutch letter sets and word lists."
        Me.lbl_about.Name = "lbl_about"
        Me.lbl_about.TabIndex = 0
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(273, 115)
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.Text = "&OK"
        Me.btn_close.UseVisualStyleBackColor = True
        Me.btn_close.Name = "btn_close"
        Me.btn_close.TabIndex = 1
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 150)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.lbl_about)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Scrabble"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_about As Label
    Friend WithEvents btn_close As Button
End Class
End Namespace
