Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.btn_close = New System.Windows.Forms.Button()
        Me.cmb_language = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.lbl_warning = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(47, 176)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(106, 26)
        Me.btn_close.TabIndex = 28
        Me.btn_close.Text = "&Cancel and Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'cmb_language
        '
        Me.cmb_language.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_language.FormattingEnabled = True
        Me.cmb_language.Items.AddRange(New Object() {"Dutch", "English"})
        Me.cmb_language.Location = New System.Drawing.Point(159, 73)
        Me.cmb_language.Name = "cmb_language"
        Me.cmb_language.Size = New System.Drawing.Size(68, 21)
        Me.cmb_language.TabIndex = 417
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(53, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 418
        Me.Label1.Text = "Play this game with "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(243, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 419
        Me.Label2.Text = "letter distribution and value"
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(297, 176)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(106, 26)
        Me.btn_save.TabIndex = 420
        Me.btn_save.Text = "&Save and Close"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'lbl_warning
        '
        Me.lbl_warning.AutoSize = True
        Me.lbl_warning.ForeColor = System.Drawing.Color.Red
        Me.lbl_warning.Location = New System.Drawing.Point(53, 115)
        Me.lbl_warning.Name = "lbl_warning"
        Me.lbl_warning.Size = New System.Drawing.Size(288, 13)
        Me.lbl_warning.TabIndex = 421
        Me.lbl_warning.Text = "Note: No Computer Opponent Available in Dutch Language"
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_warning)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb_language)
        Me.Controls.Add(Me.btn_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_close As Button
    Friend WithEvents cmb_language As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btn_save As Button
    Friend WithEvents lbl_warning As Label
End Class
End Namespace
