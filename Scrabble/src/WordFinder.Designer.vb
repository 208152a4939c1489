Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WordFinder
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WordFinder))
        Me.pb_letter9 = New System.Windows.Forms.PictureBox()
        Me.pb_letter1 = New System.Windows.Forms.PictureBox()
        Me.pb_letter2 = New System.Windows.Forms.PictureBox()
        Me.pb_letter3 = New System.Windows.Forms.PictureBox()
        Me.pb_letter4 = New System.Windows.Forms.PictureBox()
        Me.pb_letter5 = New System.Windows.Forms.PictureBox()
        Me.pb_letter6 = New System.Windows.Forms.PictureBox()
        Me.pb_letter7 = New System.Windows.Forms.PictureBox()
        Me.pb_letter8 = New System.Windows.Forms.PictureBox()
        Me.pb_Z = New System.Windows.Forms.PictureBox()
        Me.pb_Y = New System.Windows.Forms.PictureBox()
        Me.pb_X = New System.Windows.Forms.PictureBox()
        Me.pb_W = New System.Windows.Forms.PictureBox()
        Me.pb_V = New System.Windows.Forms.PictureBox()
        Me.pb_U = New System.Windows.Forms.PictureBox()
        Me.pb_T = New System.Windows.Forms.PictureBox()
        Me.pb_S = New System.Windows.Forms.PictureBox()
        Me.pb_R = New System.Windows.Forms.PictureBox()
        Me.pb_Q = New System.Windows.Forms.PictureBox()
        Me.pb_P = New System.Windows.Forms.PictureBox()
        Me.pb_O = New System.Windows.Forms.PictureBox()
        Me.pb_N = New System.Windows.Forms.PictureBox()
        Me.pb_M = New System.Windows.Forms.PictureBox()
        Me.pb_L = New System.Windows.Forms.PictureBox()
        Me.pb_K = New System.Windows.Forms.PictureBox()
        Me.pb_J = New System.Windows.Forms.PictureBox()
        Me.pb_I = New System.Windows.Forms.PictureBox()
        Me.pb_H = New System.Windows.Forms.PictureBox()
        Me.pb_G = New System.Windows.Forms.PictureBox()
        Me.pb_F = New System.Windows.Forms.PictureBox()
        Me.pb_E = New System.Windows.Forms.PictureBox()
        Me.pb_D = New System.Windows.Forms.PictureBox()
        Me.pb_C = New System.Windows.Forms.PictureBox()
        Me.pb_B = New System.Windows.Forms.PictureBox()
        Me.pb_A = New System.Windows.Forms.PictureBox()
        Me.pb_ = New System.Windows.Forms.PictureBox()
        Me.lst_results = New System.Windows.Forms.ListBox()
        Me.pb_parkeer = New System.Windows.Forms.PictureBox()
        Me.pb_garbage = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_clear = New System.Windows.Forms.Button()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_copy = New System.Windows.Forms.Button()
        Me.pb_flag = New System.Windows.Forms.PictureBox()
        Me.pb_IJ = New System.Windows.Forms.PictureBox()
        Me.lbl_library = New System.Windows.Forms.Label()
        Me.btn_search = New System.Windows.Forms.Button()
        Me.btn_reset = New System.Windows.Forms.Button()
        Me.lbl_status = New System.Windows.Forms.StatusStrip()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.pb_letter9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letter8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Z, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_X, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_V, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_U, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_O, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_N, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_M, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_J, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_I, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_G, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_parkeer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_garbage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_flag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_IJ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lbl_status.SuspendLayout()
        Me.SuspendLayout()
        '
        'pb_letter9
        '
        Me.pb_letter9.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter9.Image = CType(resources.GetObject("pb_letter9.Image"), System.Drawing.Image)
        Me.pb_letter9.Location = New System.Drawing.Point(453, 256)
        Me.pb_letter9.Name = "pb_letter9"
        Me.pb_letter9.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter9.TabIndex = 343
        Me.pb_letter9.TabStop = False
        Me.pb_letter9.Tag = ""
        '
        'pb_letter1
        '
        Me.pb_letter1.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter1.Image = CType(resources.GetObject("pb_letter1.Image"), System.Drawing.Image)
        Me.pb_letter1.Location = New System.Drawing.Point(18, 256)
        Me.pb_letter1.Name = "pb_letter1"
        Me.pb_letter1.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter1.TabIndex = 344
        Me.pb_letter1.TabStop = False
        Me.pb_letter1.Tag = ""
        '
        'pb_letter2
        '
        Me.pb_letter2.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter2.Image = CType(resources.GetObject("pb_letter2.Image"), System.Drawing.Image)
        Me.pb_letter2.Location = New System.Drawing.Point(75, 256)
        Me.pb_letter2.Name = "pb_letter2"
        Me.pb_letter2.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter2.TabIndex = 345
        Me.pb_letter2.TabStop = False
        Me.pb_letter2.Tag = ""
        '
        'pb_letter3
        '
        Me.pb_letter3.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter3.Image = CType(resources.GetObject("pb_letter3.Image"), System.Drawing.Image)
        Me.pb_letter3.Location = New System.Drawing.Point(129, 256)
        Me.pb_letter3.Name = "pb_letter3"
        Me.pb_letter3.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter3.TabIndex = 346
        Me.pb_letter3.TabStop = False
        Me.pb_letter3.Tag = ""
        '
        'pb_letter4
        '
        Me.pb_letter4.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter4.Image = CType(resources.GetObject("pb_letter4.Image"), System.Drawing.Image)
        Me.pb_letter4.Location = New System.Drawing.Point(183, 256)
        Me.pb_letter4.Name = "pb_letter4"
        Me.pb_letter4.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter4.TabIndex = 347
        Me.pb_letter4.TabStop = False
        Me.pb_letter4.Tag = ""
        '
        'pb_letter5
        '
        Me.pb_letter5.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter5.Image = CType(resources.GetObject("pb_letter5.Image"), System.Drawing.Image)
        Me.pb_letter5.Location = New System.Drawing.Point(237, 256)
        Me.pb_letter5.Name = "pb_letter5"
        Me.pb_letter5.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter5.TabIndex = 348
        Me.pb_letter5.TabStop = False
        Me.pb_letter5.Tag = ""
        '
        'pb_letter6
        '
        Me.pb_letter6.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter6.Image = CType(resources.GetObject("pb_letter6.Image"), System.Drawing.Image)
        Me.pb_letter6.Location = New System.Drawing.Point(291, 256)
        Me.pb_letter6.Name = "pb_letter6"
        Me.pb_letter6.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter6.TabIndex = 349
        Me.pb_letter6.TabStop = False
        Me.pb_letter6.Tag = ""
        '
        'pb_letter7
        '
        Me.pb_letter7.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter7.Image = CType(resources.GetObject("pb_letter7.Image"), System.Drawing.Image)
        Me.pb_letter7.Location = New System.Drawing.Point(345, 256)
        Me.pb_letter7.Name = "pb_letter7"
        Me.pb_letter7.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter7.TabIndex = 350
        Me.pb_letter7.TabStop = False
        Me.pb_letter7.Tag = ""
        '
        'pb_letter8
        '
        Me.pb_letter8.BackColor = System.Drawing.Color.Transparent
        Me.pb_letter8.Image = CType(resources.GetObject("pb_letter8.Image"), System.Drawing.Image)
        Me.pb_letter8.Location = New System.Drawing.Point(399, 256)
        Me.pb_letter8.Name = "pb_letter8"
        Me.pb_letter8.Size = New System.Drawing.Size(47, 47)
        Me.pb_letter8.TabIndex = 351
        Me.pb_letter8.TabStop = False
        Me.pb_letter8.Tag = ""
        '
        'pb_Z
        '
        Me.pb_Z.Image = CType(resources.GetObject("pb_Z.Image"), System.Drawing.Image)
        Me.pb_Z.Location = New System.Drawing.Point(225, 177)
        Me.pb_Z.Name = "pb_Z"
        Me.pb_Z.Size = New System.Drawing.Size(47, 47)
        Me.pb_Z.TabIndex = 379
        Me.pb_Z.TabStop = False
        Me.pb_Z.Tag = "2"
        '
        'pb_Y
        '
        Me.pb_Y.Image = CType(resources.GetObject("pb_Y.Image"), System.Drawing.Image)
        Me.pb_Y.Location = New System.Drawing.Point(172, 177)
        Me.pb_Y.Name = "pb_Y"
        Me.pb_Y.Size = New System.Drawing.Size(47, 47)
        Me.pb_Y.TabIndex = 378
        Me.pb_Y.TabStop = False
        Me.pb_Y.Tag = "2"
        '
        'pb_X
        '
        Me.pb_X.Image = CType(resources.GetObject("pb_X.Image"), System.Drawing.Image)
        Me.pb_X.Location = New System.Drawing.Point(119, 177)
        Me.pb_X.Name = "pb_X"
        Me.pb_X.Size = New System.Drawing.Size(47, 47)
        Me.pb_X.TabIndex = 377
        Me.pb_X.TabStop = False
        Me.pb_X.Tag = "2"
        '
        'pb_W
        '
        Me.pb_W.Image = CType(resources.GetObject("pb_W.Image"), System.Drawing.Image)
        Me.pb_W.Location = New System.Drawing.Point(386, 124)
        Me.pb_W.Name = "pb_W"
        Me.pb_W.Size = New System.Drawing.Size(47, 47)
        Me.pb_W.TabIndex = 376
        Me.pb_W.TabStop = False
        Me.pb_W.Tag = "2"
        '
        'pb_V
        '
        Me.pb_V.Image = CType(resources.GetObject("pb_V.Image"), System.Drawing.Image)
        Me.pb_V.Location = New System.Drawing.Point(331, 124)
        Me.pb_V.Name = "pb_V"
        Me.pb_V.Size = New System.Drawing.Size(47, 47)
        Me.pb_V.TabIndex = 375
        Me.pb_V.TabStop = False
        Me.pb_V.Tag = "2"
        '
        'pb_U
        '
        Me.pb_U.Image = CType(resources.GetObject("pb_U.Image"), System.Drawing.Image)
        Me.pb_U.Location = New System.Drawing.Point(278, 124)
        Me.pb_U.Name = "pb_U"
        Me.pb_U.Size = New System.Drawing.Size(47, 47)
        Me.pb_U.TabIndex = 374
        Me.pb_U.TabStop = False
        Me.pb_U.Tag = "2"
        '
        'pb_T
        '
        Me.pb_T.Image = CType(resources.GetObject("pb_T.Image"), System.Drawing.Image)
        Me.pb_T.Location = New System.Drawing.Point(225, 124)
        Me.pb_T.Name = "pb_T"
        Me.pb_T.Size = New System.Drawing.Size(47, 47)
        Me.pb_T.TabIndex = 373
        Me.pb_T.TabStop = False
        Me.pb_T.Tag = "2"
        '
        'pb_S
        '
        Me.pb_S.Image = CType(resources.GetObject("pb_S.Image"), System.Drawing.Image)
        Me.pb_S.Location = New System.Drawing.Point(172, 124)
        Me.pb_S.Name = "pb_S"
        Me.pb_S.Size = New System.Drawing.Size(47, 47)
        Me.pb_S.TabIndex = 372
        Me.pb_S.TabStop = False
        Me.pb_S.Tag = "2"
        '
        'pb_R
        '
        Me.pb_R.Image = CType(resources.GetObject("pb_R.Image"), System.Drawing.Image)
        Me.pb_R.Location = New System.Drawing.Point(119, 124)
        Me.pb_R.Name = "pb_R"
        Me.pb_R.Size = New System.Drawing.Size(47, 47)
        Me.pb_R.TabIndex = 371
        Me.pb_R.TabStop = False
        Me.pb_R.Tag = "2"
        '
        'pb_Q
        '
        Me.pb_Q.Image = CType(resources.GetObject("pb_Q.Image"), System.Drawing.Image)
        Me.pb_Q.Location = New System.Drawing.Point(66, 124)
        Me.pb_Q.Name = "pb_Q"
        Me.pb_Q.Size = New System.Drawing.Size(47, 47)
        Me.pb_Q.TabIndex = 370
        Me.pb_Q.TabStop = False
        Me.pb_Q.Tag = "2"
        '
        'pb_P
        '
        Me.pb_P.Image = CType(resources.GetObject("pb_P.Image"), System.Drawing.Image)
        Me.pb_P.Location = New System.Drawing.Point(13, 124)
        Me.pb_P.Name = "pb_P"
        Me.pb_P.Size = New System.Drawing.Size(47, 47)
        Me.pb_P.TabIndex = 369
        Me.pb_P.TabStop = False
        Me.pb_P.Tag = "2"
        '
        'pb_O
        '
        Me.pb_O.Image = CType(resources.GetObject("pb_O.Image"), System.Drawing.Image)
        Me.pb_O.Location = New System.Drawing.Point(385, 67)
        Me.pb_O.Name = "pb_O"
        Me.pb_O.Size = New System.Drawing.Size(47, 47)
        Me.pb_O.TabIndex = 368
        Me.pb_O.TabStop = False
        Me.pb_O.Tag = "2"
        '
        'pb_N
        '
        Me.pb_N.Image = CType(resources.GetObject("pb_N.Image"), System.Drawing.Image)
        Me.pb_N.Location = New System.Drawing.Point(332, 67)
        Me.pb_N.Name = "pb_N"
        Me.pb_N.Size = New System.Drawing.Size(47, 47)
        Me.pb_N.TabIndex = 367
        Me.pb_N.TabStop = False
        Me.pb_N.Tag = "2"
        '
        'pb_M
        '
        Me.pb_M.Image = CType(resources.GetObject("pb_M.Image"), System.Drawing.Image)
        Me.pb_M.Location = New System.Drawing.Point(279, 67)
        Me.pb_M.Name = "pb_M"
        Me.pb_M.Size = New System.Drawing.Size(47, 47)
        Me.pb_M.TabIndex = 366
        Me.pb_M.TabStop = False
        Me.pb_M.Tag = "2"
        '
        'pb_L
        '
        Me.pb_L.Image = CType(resources.GetObject("pb_L.Image"), System.Drawing.Image)
        Me.pb_L.Location = New System.Drawing.Point(226, 67)
        Me.pb_L.Name = "pb_L"
        Me.pb_L.Size = New System.Drawing.Size(47, 47)
        Me.pb_L.TabIndex = 365
        Me.pb_L.TabStop = False
        Me.pb_L.Tag = "2"
        '
        'pb_K
        '
        Me.pb_K.Image = CType(resources.GetObject("pb_K.Image"), System.Drawing.Image)
        Me.pb_K.Location = New System.Drawing.Point(173, 67)
        Me.pb_K.Name = "pb_K"
        Me.pb_K.Size = New System.Drawing.Size(47, 47)
        Me.pb_K.TabIndex = 364
        Me.pb_K.TabStop = False
        Me.pb_K.Tag = "2"
        '
        'pb_J
        '
        Me.pb_J.Image = CType(resources.GetObject("pb_J.Image"), System.Drawing.Image)
        Me.pb_J.Location = New System.Drawing.Point(120, 67)
        Me.pb_J.Name = "pb_J"
        Me.pb_J.Size = New System.Drawing.Size(47, 47)
        Me.pb_J.TabIndex = 363
        Me.pb_J.TabStop = False
        Me.pb_J.Tag = "2"
        '
        'pb_I
        '
        Me.pb_I.Image = CType(resources.GetObject("pb_I.Image"), System.Drawing.Image)
        Me.pb_I.Location = New System.Drawing.Point(67, 67)
        Me.pb_I.Name = "pb_I"
        Me.pb_I.Size = New System.Drawing.Size(47, 47)
        Me.pb_I.TabIndex = 362
        Me.pb_I.TabStop = False
        Me.pb_I.Tag = "2"
        '
        'pb_H
        '
        Me.pb_H.Image = CType(resources.GetObject("pb_H.Image"), System.Drawing.Image)
        Me.pb_H.Location = New System.Drawing.Point(12, 67)
        Me.pb_H.Name = "pb_H"
        Me.pb_H.Size = New System.Drawing.Size(47, 47)
        Me.pb_H.TabIndex = 361
        Me.pb_H.TabStop = False
        Me.pb_H.Tag = "2"
        '
        'pb_G
        '
        Me.pb_G.Image = CType(resources.GetObject("pb_G.Image"), System.Drawing.Image)
        Me.pb_G.Location = New System.Drawing.Point(385, 12)
        Me.pb_G.Name = "pb_G"
        Me.pb_G.Size = New System.Drawing.Size(47, 47)
        Me.pb_G.TabIndex = 360
        Me.pb_G.TabStop = False
        Me.pb_G.Tag = "2"
        '
        'pb_F
        '
        Me.pb_F.Image = CType(resources.GetObject("pb_F.Image"), System.Drawing.Image)
        Me.pb_F.Location = New System.Drawing.Point(332, 12)
        Me.pb_F.Name = "pb_F"
        Me.pb_F.Size = New System.Drawing.Size(47, 47)
        Me.pb_F.TabIndex = 359
        Me.pb_F.TabStop = False
        Me.pb_F.Tag = "2"
        '
        'pb_E
        '
        Me.pb_E.Image = CType(resources.GetObject("pb_E.Image"), System.Drawing.Image)
        Me.pb_E.Location = New System.Drawing.Point(279, 12)
        Me.pb_E.Name = "pb_E"
        Me.pb_E.Size = New System.Drawing.Size(47, 47)
        Me.pb_E.TabIndex = 358
        Me.pb_E.TabStop = False
        Me.pb_E.Tag = "2"
        '
        'pb_D
        '
        Me.pb_D.Image = CType(resources.GetObject("pb_D.Image"), System.Drawing.Image)
        Me.pb_D.Location = New System.Drawing.Point(226, 12)
        Me.pb_D.Name = "pb_D"
        Me.pb_D.Size = New System.Drawing.Size(47, 47)
        Me.pb_D.TabIndex = 357
        Me.pb_D.TabStop = False
        Me.pb_D.Tag = "2"
        '
        'pb_C
        '
        Me.pb_C.Image = CType(resources.GetObject("pb_C.Image"), System.Drawing.Image)
        Me.pb_C.Location = New System.Drawing.Point(173, 12)
        Me.pb_C.Name = "pb_C"
        Me.pb_C.Size = New System.Drawing.Size(47, 47)
        Me.pb_C.TabIndex = 356
        Me.pb_C.TabStop = False
        Me.pb_C.Tag = "3"
        '
        'pb_B
        '
        Me.pb_B.Image = CType(resources.GetObject("pb_B.Image"), System.Drawing.Image)
        Me.pb_B.Location = New System.Drawing.Point(120, 12)
        Me.pb_B.Name = "pb_B"
        Me.pb_B.Size = New System.Drawing.Size(47, 47)
        Me.pb_B.TabIndex = 355
        Me.pb_B.TabStop = False
        Me.pb_B.Tag = "3"
        '
        'pb_A
        '
        Me.pb_A.Image = CType(resources.GetObject("pb_A.Image"), System.Drawing.Image)
        Me.pb_A.Location = New System.Drawing.Point(67, 12)
        Me.pb_A.Name = "pb_A"
        Me.pb_A.Size = New System.Drawing.Size(47, 47)
        Me.pb_A.TabIndex = 354
        Me.pb_A.TabStop = False
        Me.pb_A.Tag = "1"
        '
        'pb_
        '
        Me.pb_.Image = CType(resources.GetObject("pb_.Image"), System.Drawing.Image)
        Me.pb_.Location = New System.Drawing.Point(14, 12)
        Me.pb_.Name = "pb_"
        Me.pb_.Size = New System.Drawing.Size(47, 47)
        Me.pb_.TabIndex = 353
        Me.pb_.TabStop = False
        '
        'lst_results
        '
        Me.lst_results.BackColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(194, Byte), Integer))
        Me.lst_results.FormattingEnabled = True
        Me.lst_results.Location = New System.Drawing.Point(549, 18)
        Me.lst_results.Name = "lst_results"
        Me.lst_results.Size = New System.Drawing.Size(285, 329)
        Me.lst_results.TabIndex = 380
        '
        'pb_parkeer
        '
        Me.pb_parkeer.Image = CType(resources.GetObject("pb_parkeer.Image"), System.Drawing.Image)
        Me.pb_parkeer.Location = New System.Drawing.Point(453, 12)
        Me.pb_parkeer.Name = "pb_parkeer"
        Me.pb_parkeer.Size = New System.Drawing.Size(47, 47)
        Me.pb_parkeer.TabIndex = 381
        Me.pb_parkeer.TabStop = False
        Me.pb_parkeer.Tag = "2"
        Me.pb_parkeer.Visible = False
        '
        'pb_garbage
        '
        Me.pb_garbage.Image = CType(resources.GetObject("pb_garbage.Image"), System.Drawing.Image)
        Me.pb_garbage.Location = New System.Drawing.Point(451, 160)
        Me.pb_garbage.Name = "pb_garbage"
        Me.pb_garbage.Size = New System.Drawing.Size(61, 63)
        Me.pb_garbage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_garbage.TabIndex = 382
        Me.pb_garbage.TabStop = False
        Me.pb_garbage.Tag = "2"
        '
        'btn_clear
        '
        Me.btn_clear.Location = New System.Drawing.Point(809, 3)
        Me.btn_clear.Name = "btn_clear"
        Me.btn_clear.Size = New System.Drawing.Size(24, 9)
        Me.btn_clear.TabIndex = 411
        Me.ToolTip1.SetToolTip(Me.btn_clear, "Clear Results")
        Me.btn_clear.UseVisualStyleBackColor = True
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(758, 359)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(76, 34)
        Me.btn_close.TabIndex = 383
        Me.btn_close.Text = "&Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_copy
        '
        Me.btn_copy.Location = New System.Drawing.Point(13, 359)
        Me.btn_copy.Name = "btn_copy"
        Me.btn_copy.Size = New System.Drawing.Size(99, 34)
        Me.btn_copy.TabIndex = 412
        Me.btn_copy.Text = "Copy Letters from Current Player"
        Me.btn_copy.UseVisualStyleBackColor = True
        '
        'pb_flag
        '
        Me.pb_flag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_flag.Location = New System.Drawing.Point(679, 369)
        Me.pb_flag.Name = "pb_flag"
        Me.pb_flag.Size = New System.Drawing.Size(40, 24)
        Me.pb_flag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_flag.TabIndex = 419
        Me.pb_flag.TabStop = False
        '
        'pb_IJ
        '
        Me.pb_IJ.Image = CType(resources.GetObject("pb_IJ.Image"), System.Drawing.Image)
        Me.pb_IJ.Location = New System.Drawing.Point(279, 177)
        Me.pb_IJ.Name = "pb_IJ"
        Me.pb_IJ.Size = New System.Drawing.Size(47, 47)
        Me.pb_IJ.TabIndex = 420
        Me.pb_IJ.TabStop = False
        Me.pb_IJ.Tag = "2"
        Me.pb_IJ.Visible = False
        '
        'lbl_library
        '
        Me.lbl_library.AutoSize = True
        Me.lbl_library.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbl_library.Location = New System.Drawing.Point(555, 374)
        Me.lbl_library.Name = "lbl_library"
        Me.lbl_library.Size = New System.Drawing.Size(109, 13)
        Me.lbl_library.TabIndex = 421
        Me.lbl_library.Text = "Check English Library"
        '
        'btn_search
        '
        Me.btn_search.Location = New System.Drawing.Point(373, 359)
        Me.btn_search.Name = "btn_search"
        Me.btn_search.Size = New System.Drawing.Size(139, 34)
        Me.btn_search.TabIndex = 422
        Me.btn_search.Text = "Start Search"
        Me.btn_search.UseVisualStyleBackColor = True
        '
        'btn_reset
        '
        Me.btn_reset.Location = New System.Drawing.Point(200, 359)
        Me.btn_reset.Name = "btn_reset"
        Me.btn_reset.Size = New System.Drawing.Size(99, 34)
        Me.btn_reset.TabIndex = 423
        Me.btn_reset.Text = "Clear Entry Field"
        Me.btn_reset.UseVisualStyleBackColor = True
        '
        'lbl_status
        '
        Me.lbl_status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status})
        Me.lbl_status.Location = New System.Drawing.Point(0, 407)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(848, 22)
        Me.lbl_status.TabIndex = 424
        Me.lbl_status.Text = "StatusStrip1"
        '
        'status
        '
        Me.status.BackColor = System.Drawing.SystemColors.Control
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(0, 17)
        '
        'WordFinder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(107, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(848, 429)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.btn_reset)
        Me.Controls.Add(Me.btn_search)
        Me.Controls.Add(Me.lbl_library)
        Me.Controls.Add(Me.pb_IJ)
        Me.Controls.Add(Me.pb_flag)
        Me.Controls.Add(Me.btn_copy)
        Me.Controls.Add(Me.btn_clear)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.pb_garbage)
        Me.Controls.Add(Me.pb_parkeer)
        Me.Controls.Add(Me.pb_letter8)
        Me.Controls.Add(Me.pb_letter9)
        Me.Controls.Add(Me.lst_results)
        Me.Controls.Add(Me.pb_letter1)
        Me.Controls.Add(Me.pb_Z)
        Me.Controls.Add(Me.pb_letter2)
        Me.Controls.Add(Me.pb_Y)
        Me.Controls.Add(Me.pb_letter3)
        Me.Controls.Add(Me.pb_X)
        Me.Controls.Add(Me.pb_letter4)
        Me.Controls.Add(Me.pb_W)
        Me.Controls.Add(Me.pb_letter5)
        Me.Controls.Add(Me.pb_V)
        Me.Controls.Add(Me.pb_letter6)
        Me.Controls.Add(Me.pb_U)
        Me.Controls.Add(Me.pb_letter7)
        Me.Controls.Add(Me.pb_T)
        Me.Controls.Add(Me.pb_S)
        Me.Controls.Add(Me.pb_R)
        Me.Controls.Add(Me.pb_Q)
        Me.Controls.Add(Me.pb_P)
        Me.Controls.Add(Me.pb_O)
        Me.Controls.Add(Me.pb_N)
        Me.Controls.Add(Me.pb_M)
        Me.Controls.Add(Me.pb_L)
        Me.Controls.Add(Me.pb_K)
        Me.Controls.Add(Me.pb_J)
        Me.Controls.Add(Me.pb_I)
        Me.Controls.Add(Me.pb_H)
        Me.Controls.Add(Me.pb_G)
        Me.Controls.Add(Me.pb_F)
        Me.Controls.Add(Me.pb_E)
        Me.Controls.Add(Me.pb_D)
        Me.Controls.Add(Me.pb_C)
        Me.Controls.Add(Me.pb_B)
        Me.Controls.Add(Me.pb_A)
        Me.Controls.Add(Me.pb_)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WordFinder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Word Finder"
        CType(Me.pb_letter9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letter8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Z, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_X, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_V, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_U, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_O, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_N, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_M, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_J, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_I, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_G, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_parkeer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_garbage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_flag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_IJ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lbl_status.ResumeLayout(False)
        Me.lbl_status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pb_letter9 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter1 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter2 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter3 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter4 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter5 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter6 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter7 As Windows.Forms.PictureBox
    Friend WithEvents pb_letter8 As Windows.Forms.PictureBox
    Friend WithEvents pb_Z As Windows.Forms.PictureBox
    Friend WithEvents pb_Y As Windows.Forms.PictureBox
    Friend WithEvents pb_X As Windows.Forms.PictureBox
    Friend WithEvents pb_W As Windows.Forms.PictureBox
    Friend WithEvents pb_V As Windows.Forms.PictureBox
    Friend WithEvents pb_U As Windows.Forms.PictureBox
    Friend WithEvents pb_T As Windows.Forms.PictureBox
    Friend WithEvents pb_S As Windows.Forms.PictureBox
    Friend WithEvents pb_R As Windows.Forms.PictureBox
    Friend WithEvents pb_Q As Windows.Forms.PictureBox
    Friend WithEvents pb_P As Windows.Forms.PictureBox
    Friend WithEvents pb_O As Windows.Forms.PictureBox
    Friend WithEvents pb_N As Windows.Forms.PictureBox
    Friend WithEvents pb_M As Windows.Forms.PictureBox
    Friend WithEvents pb_L As Windows.Forms.PictureBox
    Friend WithEvents pb_K As Windows.Forms.PictureBox
    Friend WithEvents pb_J As Windows.Forms.PictureBox
    Friend WithEvents pb_I As Windows.Forms.PictureBox
    Friend WithEvents pb_H As Windows.Forms.PictureBox
    Friend WithEvents pb_G As Windows.Forms.PictureBox
    Friend WithEvents pb_F As Windows.Forms.PictureBox
    Friend WithEvents pb_E As Windows.Forms.PictureBox
    Friend WithEvents pb_D As Windows.Forms.PictureBox
    Friend WithEvents pb_C As Windows.Forms.PictureBox
    Friend WithEvents pb_B As Windows.Forms.PictureBox
    Friend WithEvents pb_A As Windows.Forms.PictureBox
    Friend WithEvents pb_ As Windows.Forms.PictureBox
    Friend WithEvents lst_results As Windows.Forms.ListBox
    Friend WithEvents pb_parkeer As Windows.Forms.PictureBox
    Friend WithEvents pb_garbage As Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As Windows.Forms.ToolTip
    Friend WithEvents btn_close As Windows.Forms.Button
    Friend WithEvents btn_clear As Windows.Forms.Button
    Friend WithEvents btn_copy As Windows.Forms.Button
    Friend WithEvents pb_flag As Windows.Forms.PictureBox
    Friend WithEvents pb_IJ As Windows.Forms.PictureBox
    Friend WithEvents lbl_library As Windows.Forms.Label
    Friend WithEvents btn_search As Windows.Forms.Button
    Friend WithEvents btn_reset As Windows.Forms.Button
    Friend WithEvents lbl_status As Windows.Forms.StatusStrip
    Friend WithEvents status As Windows.Forms.ToolStripStatusLabel
End Class
End Namespace
