Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDistribution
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
        Me.lst_distribution = New System.Windows.Forms.ListBox()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lst_distribution
        '
        Me.lst_distribution.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.lst_distribution.FormattingEnabled = True
        Me.lst_distribution.Location = New System.Drawing.Point(12, 12)
        Me.lst_distribution.Size = New System.Drawing.Size(216, 342)
        Me.lst_distribution.Name = "lst_distribution"
        Me.lst_distribution.TabIndex = 0
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(153, 365)
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.Text = "&OK"
        Me.btn_close.UseVisualStyleBackColor = True
        Me.btn_close.Name = "btn_close"
        Me.btn_close.TabIndex = 1
        '
        'FrmDistribution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 400)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.lst_distribution)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDistribution"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Letter distribution"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lst_distribution As ListBox
    Friend WithEvents btn_close As Button
End Class
End Namespace
