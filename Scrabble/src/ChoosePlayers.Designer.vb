Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChoosePlayers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp_participants = New System.Windows.Forms.GroupBox()
        Me.Lbl_opponent_type = New System.Windows.Forms.Label()
        Me.cmb_player4 = New System.Windows.Forms.ComboBox()
        Me.cmb_player3 = New System.Windows.Forms.ComboBox()
        Me.cmb_player2 = New System.Windows.Forms.ComboBox()
        Me.cmb_player1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_alias_player4 = New System.Windows.Forms.TextBox()
        Me.txt_alias_player3 = New System.Windows.Forms.TextBox()
        Me.txt_alias_player2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_alias = New System.Windows.Forms.Label()
        Me.txt_alias_player1 = New System.Windows.Forms.TextBox()
        Me.chk_player4 = New System.Windows.Forms.CheckBox()
        Me.chk_player3 = New System.Windows.Forms.CheckBox()
        Me.chk_player2 = New System.Windows.Forms.CheckBox()
        Me.chk_player1 = New System.Windows.Forms.CheckBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.txt_warning = New System.Windows.Forms.Label()
        Me.grp_participants.SuspendLayout()
        Me.SuspendLayout()
        '
        'grp_participants
        '
        Me.grp_participants.Controls.Add(Me.Lbl_opponent_type)
        Me.grp_participants.Controls.Add(Me.cmb_player4)
        Me.grp_participants.Controls.Add(Me.cmb_player3)
        Me.grp_participants.Controls.Add(Me.cmb_player2)
        Me.grp_participants.Controls.Add(Me.cmb_player1)
        Me.grp_participants.Controls.Add(Me.Label1)
        Me.grp_participants.Controls.Add(Me.txt_alias_player4)
        Me.grp_participants.Controls.Add(Me.txt_alias_player3)
        Me.grp_participants.Controls.Add(Me.txt_alias_player2)
        Me.grp_participants.Controls.Add(Me.Label2)
        Me.grp_participants.Controls.Add(Me.lbl_alias)
        Me.grp_participants.Controls.Add(Me.txt_alias_player1)
        Me.grp_participants.Controls.Add(Me.chk_player4)
        Me.grp_participants.Controls.Add(Me.chk_player3)
        Me.grp_participants.Controls.Add(Me.chk_player2)
        Me.grp_participants.Controls.Add(Me.chk_player1)
        Me.grp_participants.Location = New System.Drawing.Point(12, 12)
        Me.grp_participants.Name = "grp_participants"
        Me.grp_participants.Size = New System.Drawing.Size(426, 256)
        Me.grp_participants.TabIndex = 1
        Me.grp_participants.TabStop = False
        Me.grp_participants.Text = "Participants"
        '
        'Lbl_opponent_type
        '
        Me.Lbl_opponent_type.AutoSize = True
        Me.Lbl_opponent_type.Location = New System.Drawing.Point(98, 29)
        Me.Lbl_opponent_type.Name = "Lbl_opponent_type"
        Me.Lbl_opponent_type.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_opponent_type.TabIndex = 56
        Me.Lbl_opponent_type.Text = "Player Type:"
        '
        'cmb_player4
        '
        Me.cmb_player4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_player4.FormattingEnabled = True
        Me.cmb_player4.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_player4.Location = New System.Drawing.Point(101, 216)
        Me.cmb_player4.Name = "cmb_player4"
        Me.cmb_player4.Size = New System.Drawing.Size(152, 21)
        Me.cmb_player4.TabIndex = 55
        '
        'cmb_player3
        '
        Me.cmb_player3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_player3.FormattingEnabled = True
        Me.cmb_player3.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_player3.Location = New System.Drawing.Point(101, 171)
        Me.cmb_player3.Name = "cmb_player3"
        Me.cmb_player3.Size = New System.Drawing.Size(152, 21)
        Me.cmb_player3.TabIndex = 54
        '
        'cmb_player2
        '
        Me.cmb_player2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_player2.FormattingEnabled = True
        Me.cmb_player2.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_player2.Location = New System.Drawing.Point(101, 126)
        Me.cmb_player2.Name = "cmb_player2"
        Me.cmb_player2.Size = New System.Drawing.Size(152, 21)
        Me.cmb_player2.TabIndex = 53
        '
        'cmb_player1
        '
        Me.cmb_player1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_player1.FormattingEnabled = True
        Me.cmb_player1.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_player1.Location = New System.Drawing.Point(101, 82)
        Me.cmb_player1.Name = "cmb_player1"
        Me.cmb_player1.Size = New System.Drawing.Size(152, 21)
        Me.cmb_player1.TabIndex = 52
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Player:"
        '
        'txt_alias_player4
        '
        Me.txt_alias_player4.Location = New System.Drawing.Point(270, 216)
        Me.txt_alias_player4.MaxLength = 25
        Me.txt_alias_player4.Name = "txt_alias_player4"
        Me.txt_alias_player4.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_player4.TabIndex = 19
        Me.txt_alias_player4.Text = "Player 4"
        '
        'txt_alias_player3
        '
        Me.txt_alias_player3.Location = New System.Drawing.Point(270, 172)
        Me.txt_alias_player3.MaxLength = 25
        Me.txt_alias_player3.Name = "txt_alias_player3"
        Me.txt_alias_player3.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_player3.TabIndex = 18
        Me.txt_alias_player3.Text = "Player 3"
        '
        'txt_alias_player2
        '
        Me.txt_alias_player2.Location = New System.Drawing.Point(270, 126)
        Me.txt_alias_player2.MaxLength = 25
        Me.txt_alias_player2.Name = "txt_alias_player2"
        Me.txt_alias_player2.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_player2.TabIndex = 17
        Me.txt_alias_player2.Text = "Player 2"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(14, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(390, 2)
        Me.Label2.TabIndex = 16
        '
        'lbl_alias
        '
        Me.lbl_alias.AutoSize = True
        Me.lbl_alias.Location = New System.Drawing.Point(267, 29)
        Me.lbl_alias.Name = "lbl_alias"
        Me.lbl_alias.Size = New System.Drawing.Size(75, 13)
        Me.lbl_alias.TabIndex = 15
        Me.lbl_alias.Text = "Name or Alias:"
        '
        'txt_alias_player1
        '
        Me.txt_alias_player1.Location = New System.Drawing.Point(270, 82)
        Me.txt_alias_player1.MaxLength = 25
        Me.txt_alias_player1.Name = "txt_alias_player1"
        Me.txt_alias_player1.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_player1.TabIndex = 14
        Me.txt_alias_player1.Text = "Player 1"
        '
        'chk_player4
        '
        Me.chk_player4.AutoSize = True
        Me.chk_player4.Location = New System.Drawing.Point(21, 218)
        Me.chk_player4.Name = "chk_player4"
        Me.chk_player4.Size = New System.Drawing.Size(64, 17)
        Me.chk_player4.TabIndex = 7
        Me.chk_player4.Text = "Player 4"
        Me.chk_player4.UseVisualStyleBackColor = True
        '
        'chk_player3
        '
        Me.chk_player3.AutoSize = True
        Me.chk_player3.Location = New System.Drawing.Point(20, 173)
        Me.chk_player3.Name = "chk_player3"
        Me.chk_player3.Size = New System.Drawing.Size(64, 17)
        Me.chk_player3.TabIndex = 6
        Me.chk_player3.Text = "Player 3"
        Me.chk_player3.UseVisualStyleBackColor = True
        '
        'chk_player2
        '
        Me.chk_player2.AutoSize = True
        Me.chk_player2.Location = New System.Drawing.Point(20, 128)
        Me.chk_player2.Name = "chk_player2"
        Me.chk_player2.Size = New System.Drawing.Size(64, 17)
        Me.chk_player2.TabIndex = 5
        Me.chk_player2.Text = "Player 2"
        Me.chk_player2.UseVisualStyleBackColor = True
        '
        'chk_player1
        '
        Me.chk_player1.AutoSize = True
        Me.chk_player1.Location = New System.Drawing.Point(20, 86)
        Me.chk_player1.Name = "chk_player1"
        Me.chk_player1.Size = New System.Drawing.Size(64, 17)
        Me.chk_player1.TabIndex = 4
        Me.chk_player1.Text = "Player 1"
        Me.chk_player1.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(13, 288)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(351, 288)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(82, 25)
        Me.btn_ok.TabIndex = 3
        Me.btn_ok.Text = "&Start game"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'txt_warning
        '
        Me.txt_warning.AutoSize = True
        Me.txt_warning.ForeColor = System.Drawing.Color.Red
        Me.txt_warning.Location = New System.Drawing.Point(94, 294)
        Me.txt_warning.Name = "txt_warning"
        Me.txt_warning.Size = New System.Drawing.Size(239, 13)
        Me.txt_warning.TabIndex = 5
        Me.txt_warning.Text = "Only Human Opponent in Dutch Language Mode"
        '
        'ChoosePlayers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.txt_warning)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.grp_participants)
        Me.Name = "ChoosePlayers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Choose numer of Players, type of Player and a Name or Alias"
        Me.grp_participants.ResumeLayout(False)
        Me.grp_participants.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp_participants As System.Windows.Forms.GroupBox
    Friend WithEvents txt_alias_player4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alias_player3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_alias_player2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_alias As System.Windows.Forms.Label
    Friend WithEvents txt_alias_player1 As System.Windows.Forms.TextBox
    Friend WithEvents chk_player4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_player3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_player2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_player1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents cmb_player4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_player3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_player2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_player1 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_opponent_type As System.Windows.Forms.Label
    Friend WithEvents txt_warning As System.Windows.Forms.Label

End Class
End Namespace
