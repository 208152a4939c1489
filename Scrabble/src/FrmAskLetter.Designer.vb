Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAskLetter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAskLetter))
        Me.cmb_letter = New System.Windows.Forms.ComboBox
        Me.lbl_blank = New System.Windows.Forms.Label
        Me.pb_ = New System.Windows.Forms.PictureBox
        Me.btn_ok = New System.Windows.Forms.Button
        Me.pb_0 = New System.Windows.Forms.PictureBox
        Me.lbl_uitleg = New System.Windows.Forms.Label
        CType(Me.pb_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmb_letter
        '
        Me.cmb_letter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_letter.FormattingEnabled = True
        Me.cmb_letter.Items.AddRange(New Object() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", _
                    "S", "T", "U", "V", "W", "X", "Y", "Z"})
        Me.cmb_letter.Location = New System.Drawing.Point(140, 152)
        Me.cmb_letter.Name = "cmb_letter"
        Me.cmb_letter.Size = New System.Drawing.Size(68, 21)
        Me.cmb_letter.TabIndex = 417
        '
        'lbl_blank
        '
        Me.lbl_blank.AutoSize = True
        Me.lbl_blank.Location = New System.Drawing.Point(108, 72)
        Me.lbl_blank.Name = "lbl_blank"
        Me.lbl_blank.Size = New System.Drawing.Size(200, 13)
        Me.lbl_blank.TabIndex = 418
        Me.lbl_blank.Text = "Please choose the letter you wish to use:"
        '
        'pb_
        '
        Me.pb_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_.Image = CType(resources.GetObject("pb_.Image"), System.Drawing.Image)
        Me.pb_.Location = New System.Drawing.Point(43, 43)
        Me.pb_.Name = "pb_"
        Me.pb_.Size = New System.Drawing.Size(47, 47)
        Me.pb_.TabIndex = 419
        Me.pb_.TabStop = False
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(339, 210)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(66, 27)
        Me.btn_ok.TabIndex = 421
        Me.btn_ok.Text = "&Ok"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'pb_0
        '
        Me.pb_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_0.Image = CType(resources.GetObject("pb_0.Image"), System.Drawing.Image)
        Me.pb_0.Location = New System.Drawing.Point(247, 126)
        Me.pb_0.Name = "pb_0"
        Me.pb_0.Size = New System.Drawing.Size(47, 47)
        Me.pb_0.TabIndex = 422
        Me.pb_0.TabStop = False
        Me.pb_0.Tag = "A"
        '
        'lbl_uitleg
        '
        Me.lbl_uitleg.AutoSize = True
        Me.lbl_uitleg.Location = New System.Drawing.Point(137, 189)
        Me.lbl_uitleg.Name = "lbl_uitleg"
        Me.lbl_uitleg.Size = New System.Drawing.Size(157, 13)
        Me.lbl_uitleg.TabIndex = 423
        Me.lbl_uitleg.Text = "(Wildcards have letter no value)"
        '
        'FrmAskLetter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 249)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_uitleg)
        Me.Controls.Add(Me.pb_0)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.pb_)
        Me.Controls.Add(Me.lbl_blank)
        Me.Controls.Add(Me.cmb_letter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAskLetter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Blank Tile played"
        CType(Me.pb_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmb_letter As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_blank As System.Windows.Forms.Label
    Friend WithEvents pb_ As System.Windows.Forms.PictureBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents pb_0 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_uitleg As System.Windows.Forms.Label
End Class
End Namespace
