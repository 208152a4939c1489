Namespace Scrabble
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphics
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(graphics))
        Me.pb_ = New System.Windows.Forms.PictureBox()
        Me.pb_A = New System.Windows.Forms.PictureBox()
        Me.pb_B = New System.Windows.Forms.PictureBox()
        Me.pb_C = New System.Windows.Forms.PictureBox()
        Me.pb_D = New System.Windows.Forms.PictureBox()
        Me.pb_E = New System.Windows.Forms.PictureBox()
        Me.pb_F = New System.Windows.Forms.PictureBox()
        Me.pb_G = New System.Windows.Forms.PictureBox()
        Me.pb_H = New System.Windows.Forms.PictureBox()
        Me.pb_I = New System.Windows.Forms.PictureBox()
        Me.pb_J = New System.Windows.Forms.PictureBox()
        Me.pb_K = New System.Windows.Forms.PictureBox()
        Me.pb_L = New System.Windows.Forms.PictureBox()
        Me.pb_M = New System.Windows.Forms.PictureBox()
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
        Me.pb_new_game_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_shuffle_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_shuffle_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_shuffle_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_play_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_play_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_play_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_swap_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_swap_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_swap_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_pass_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_pass_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_pass_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_letterbord_active = New System.Windows.Forms.PictureBox()
        Me.pb_letterbord_inactive = New System.Windows.Forms.PictureBox()
        Me.pb_focuskader2 = New System.Windows.Forms.PictureBox()
        Me.pb_stop_game_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_stop_game_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_stop_game_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_undo_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_undo_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_undo_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_crown = New System.Windows.Forms.PictureBox()
        Me.pb_nl = New System.Windows.Forms.PictureBox()
        Me.pb_en = New System.Windows.Forms.PictureBox()
        Me.pb_M0 = New System.Windows.Forms.PictureBox()
        Me.pb_L0 = New System.Windows.Forms.PictureBox()
        Me.pb_K0 = New System.Windows.Forms.PictureBox()
        Me.pb_J0 = New System.Windows.Forms.PictureBox()
        Me.pb_I0 = New System.Windows.Forms.PictureBox()
        Me.pb_H0 = New System.Windows.Forms.PictureBox()
        Me.pb_G0 = New System.Windows.Forms.PictureBox()
        Me.pb_F0 = New System.Windows.Forms.PictureBox()
        Me.pb_E0 = New System.Windows.Forms.PictureBox()
        Me.pb_D0 = New System.Windows.Forms.PictureBox()
        Me.pb_C0 = New System.Windows.Forms.PictureBox()
        Me.pb_B0 = New System.Windows.Forms.PictureBox()
        Me.pb_A0 = New System.Windows.Forms.PictureBox()
        Me.pb_Z0 = New System.Windows.Forms.PictureBox()
        Me.pb_Y0 = New System.Windows.Forms.PictureBox()
        Me.pb_X0 = New System.Windows.Forms.PictureBox()
        Me.pb_W0 = New System.Windows.Forms.PictureBox()
        Me.pb_V0 = New System.Windows.Forms.PictureBox()
        Me.pb_U0 = New System.Windows.Forms.PictureBox()
        Me.pb_T0 = New System.Windows.Forms.PictureBox()
        Me.pb_S0 = New System.Windows.Forms.PictureBox()
        Me.pb_R0 = New System.Windows.Forms.PictureBox()
        Me.pb_Q0 = New System.Windows.Forms.PictureBox()
        Me.pb_P0 = New System.Windows.Forms.PictureBox()
        Me.pb_O0 = New System.Windows.Forms.PictureBox()
        Me.pb_N0 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NLpb_Z = New System.Windows.Forms.PictureBox()
        Me.NLpb_IJ = New System.Windows.Forms.PictureBox()
        Me.NLpb_Y = New System.Windows.Forms.PictureBox()
        Me.NLpb_W = New System.Windows.Forms.PictureBox()
        Me.NLpb_U = New System.Windows.Forms.PictureBox()
        Me.NLpb_T = New System.Windows.Forms.PictureBox()
        Me.NLpb_S = New System.Windows.Forms.PictureBox()
        Me.NLpb_R = New System.Windows.Forms.PictureBox()
        Me.NLpb_L = New System.Windows.Forms.PictureBox()
        Me.NLpb_K = New System.Windows.Forms.PictureBox()
        Me.NLpb_J = New System.Windows.Forms.PictureBox()
        Me.NLpb_G = New System.Windows.Forms.PictureBox()
        Me.NLpb_C = New System.Windows.Forms.PictureBox()
        Me.pb_IJ0 = New System.Windows.Forms.PictureBox()
        Me.pb_blanktile_1 = New System.Windows.Forms.PictureBox()
        Me.pb_blanktile_2 = New System.Windows.Forms.PictureBox()
        CType(Me.pb_, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_G, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_I, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_J, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_M, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pb_new_game_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_shuffle_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_shuffle_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_shuffle_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_play_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_play_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_play_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_swap_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_swap_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_swap_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pass_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pass_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pass_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letterbord_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_letterbord_inactive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_focuskader2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_stop_game_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_stop_game_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_stop_game_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_undo_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_undo_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_undo_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_crown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_nl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_en, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_M0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_L0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_K0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_J0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_I0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_H0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_G0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_F0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_E0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_D0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_C0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_B0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_A0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Z0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Y0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_X0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_W0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_V0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_U0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_T0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_S0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_R0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Q0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_P0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_O0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_N0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_Z, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_IJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_Y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_U, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_T, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_K, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_J, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_G, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NLpb_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_IJ0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blanktile_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_blanktile_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_
        '
        Me.pb_.Image = CType(resources.GetObject("pb_.Image"), System.Drawing.Image)
        Me.pb_.Location = New System.Drawing.Point(39, 27)
        Me.pb_.Name = "pb_"
        Me.pb_.Size = New System.Drawing.Size(47, 47)
        Me.pb_.TabIndex = 0
        Me.pb_.TabStop = False
        '
        'pb_A
        '
        Me.pb_A.Image = CType(resources.GetObject("pb_A.Image"), System.Drawing.Image)
        Me.pb_A.Location = New System.Drawing.Point(92, 27)
        Me.pb_A.Name = "pb_A"
        Me.pb_A.Size = New System.Drawing.Size(47, 47)
        Me.pb_A.TabIndex = 1
        Me.pb_A.TabStop = False
        Me.pb_A.Tag = "1"
        '
        'pb_B
        '
        Me.pb_B.Image = CType(resources.GetObject("pb_B.Image"), System.Drawing.Image)
        Me.pb_B.Location = New System.Drawing.Point(145, 27)
        Me.pb_B.Name = "pb_B"
        Me.pb_B.Size = New System.Drawing.Size(47, 47)
        Me.pb_B.TabIndex = 2
        Me.pb_B.TabStop = False
        Me.pb_B.Tag = "3"
        '
        'pb_C
        '
        Me.pb_C.Image = CType(resources.GetObject("pb_C.Image"), System.Drawing.Image)
        Me.pb_C.Location = New System.Drawing.Point(198, 27)
        Me.pb_C.Name = "pb_C"
        Me.pb_C.Size = New System.Drawing.Size(47, 47)
        Me.pb_C.TabIndex = 3
        Me.pb_C.TabStop = False
        Me.pb_C.Tag = "3"
        '
        'pb_D
        '
        Me.pb_D.Image = CType(resources.GetObject("pb_D.Image"), System.Drawing.Image)
        Me.pb_D.Location = New System.Drawing.Point(251, 27)
        Me.pb_D.Name = "pb_D"
        Me.pb_D.Size = New System.Drawing.Size(47, 47)
        Me.pb_D.TabIndex = 4
        Me.pb_D.TabStop = False
        Me.pb_D.Tag = "2"
        '
        'pb_E
        '
        Me.pb_E.Image = CType(resources.GetObject("pb_E.Image"), System.Drawing.Image)
        Me.pb_E.Location = New System.Drawing.Point(304, 27)
        Me.pb_E.Name = "pb_E"
        Me.pb_E.Size = New System.Drawing.Size(47, 47)
        Me.pb_E.TabIndex = 5
        Me.pb_E.TabStop = False
        Me.pb_E.Tag = "2"
        '
        'pb_F
        '
        Me.pb_F.Image = CType(resources.GetObject("pb_F.Image"), System.Drawing.Image)
        Me.pb_F.Location = New System.Drawing.Point(357, 27)
        Me.pb_F.Name = "pb_F"
        Me.pb_F.Size = New System.Drawing.Size(47, 47)
        Me.pb_F.TabIndex = 6
        Me.pb_F.TabStop = False
        Me.pb_F.Tag = "2"
        '
        'pb_G
        '
        Me.pb_G.Image = CType(resources.GetObject("pb_G.Image"), System.Drawing.Image)
        Me.pb_G.Location = New System.Drawing.Point(410, 27)
        Me.pb_G.Name = "pb_G"
        Me.pb_G.Size = New System.Drawing.Size(47, 47)
        Me.pb_G.TabIndex = 7
        Me.pb_G.TabStop = False
        Me.pb_G.Tag = "2"
        '
        'pb_H
        '
        Me.pb_H.Image = CType(resources.GetObject("pb_H.Image"), System.Drawing.Image)
        Me.pb_H.Location = New System.Drawing.Point(463, 27)
        Me.pb_H.Name = "pb_H"
        Me.pb_H.Size = New System.Drawing.Size(47, 47)
        Me.pb_H.TabIndex = 8
        Me.pb_H.TabStop = False
        Me.pb_H.Tag = "2"
        '
        'pb_I
        '
        Me.pb_I.Image = CType(resources.GetObject("pb_I.Image"), System.Drawing.Image)
        Me.pb_I.Location = New System.Drawing.Point(518, 27)
        Me.pb_I.Name = "pb_I"
        Me.pb_I.Size = New System.Drawing.Size(47, 47)
        Me.pb_I.TabIndex = 9
        Me.pb_I.TabStop = False
        Me.pb_I.Tag = "2"
        '
        'pb_J
        '
        Me.pb_J.Image = CType(resources.GetObject("pb_J.Image"), System.Drawing.Image)
        Me.pb_J.Location = New System.Drawing.Point(571, 27)
        Me.pb_J.Name = "pb_J"
        Me.pb_J.Size = New System.Drawing.Size(47, 47)
        Me.pb_J.TabIndex = 10
        Me.pb_J.TabStop = False
        Me.pb_J.Tag = "2"
        '
        'pb_K
        '
        Me.pb_K.Image = CType(resources.GetObject("pb_K.Image"), System.Drawing.Image)
        Me.pb_K.Location = New System.Drawing.Point(624, 27)
        Me.pb_K.Name = "pb_K"
        Me.pb_K.Size = New System.Drawing.Size(47, 47)
        Me.pb_K.TabIndex = 11
        Me.pb_K.TabStop = False
        Me.pb_K.Tag = "2"
        '
        'pb_L
        '
        Me.pb_L.Image = CType(resources.GetObject("pb_L.Image"), System.Drawing.Image)
        Me.pb_L.Location = New System.Drawing.Point(677, 27)
        Me.pb_L.Name = "pb_L"
        Me.pb_L.Size = New System.Drawing.Size(47, 47)
        Me.pb_L.TabIndex = 12
        Me.pb_L.TabStop = False
        Me.pb_L.Tag = "2"
        '
        'pb_M
        '
        Me.pb_M.Image = CType(resources.GetObject("pb_M.Image"), System.Drawing.Image)
        Me.pb_M.Location = New System.Drawing.Point(730, 27)
        Me.pb_M.Name = "pb_M"
        Me.pb_M.Size = New System.Drawing.Size(47, 47)
        Me.pb_M.TabIndex = 13
        Me.pb_M.TabStop = False
        Me.pb_M.Tag = "2"
        '
        'pb_Z
        '
        Me.pb_Z.Image = CType(resources.GetObject("pb_Z.Image"), System.Drawing.Image)
        Me.pb_Z.Location = New System.Drawing.Point(677, 80)
        Me.pb_Z.Name = "pb_Z"
        Me.pb_Z.Size = New System.Drawing.Size(47, 47)
        Me.pb_Z.TabIndex = 53
        Me.pb_Z.TabStop = False
        Me.pb_Z.Tag = "2"
        '
        'pb_Y
        '
        Me.pb_Y.Image = CType(resources.GetObject("pb_Y.Image"), System.Drawing.Image)
        Me.pb_Y.Location = New System.Drawing.Point(624, 80)
        Me.pb_Y.Name = "pb_Y"
        Me.pb_Y.Size = New System.Drawing.Size(47, 47)
        Me.pb_Y.TabIndex = 52
        Me.pb_Y.TabStop = False
        Me.pb_Y.Tag = "2"
        '
        'pb_X
        '
        Me.pb_X.Image = CType(resources.GetObject("pb_X.Image"), System.Drawing.Image)
        Me.pb_X.Location = New System.Drawing.Point(571, 80)
        Me.pb_X.Name = "pb_X"
        Me.pb_X.Size = New System.Drawing.Size(47, 47)
        Me.pb_X.TabIndex = 51
        Me.pb_X.TabStop = False
        Me.pb_X.Tag = "2"
        '
        'pb_W
        '
        Me.pb_W.Image = CType(resources.GetObject("pb_W.Image"), System.Drawing.Image)
        Me.pb_W.Location = New System.Drawing.Point(518, 80)
        Me.pb_W.Name = "pb_W"
        Me.pb_W.Size = New System.Drawing.Size(47, 47)
        Me.pb_W.TabIndex = 50
        Me.pb_W.TabStop = False
        Me.pb_W.Tag = "2"
        '
        'pb_V
        '
        Me.pb_V.Image = CType(resources.GetObject("pb_V.Image"), System.Drawing.Image)
        Me.pb_V.Location = New System.Drawing.Point(463, 80)
        Me.pb_V.Name = "pb_V"
        Me.pb_V.Size = New System.Drawing.Size(47, 47)
        Me.pb_V.TabIndex = 49
        Me.pb_V.TabStop = False
        Me.pb_V.Tag = "2"
        '
        'pb_U
        '
        Me.pb_U.Image = CType(resources.GetObject("pb_U.Image"), System.Drawing.Image)
        Me.pb_U.Location = New System.Drawing.Point(410, 80)
        Me.pb_U.Name = "pb_U"
        Me.pb_U.Size = New System.Drawing.Size(47, 47)
        Me.pb_U.TabIndex = 48
        Me.pb_U.TabStop = False
        Me.pb_U.Tag = "2"
        '
        'pb_T
        '
        Me.pb_T.Image = CType(resources.GetObject("pb_T.Image"), System.Drawing.Image)
        Me.pb_T.Location = New System.Drawing.Point(357, 80)
        Me.pb_T.Name = "pb_T"
        Me.pb_T.Size = New System.Drawing.Size(47, 47)
        Me.pb_T.TabIndex = 47
        Me.pb_T.TabStop = False
        Me.pb_T.Tag = "2"
        '
        'pb_S
        '
        Me.pb_S.Image = CType(resources.GetObject("pb_S.Image"), System.Drawing.Image)
        Me.pb_S.Location = New System.Drawing.Point(304, 80)
        Me.pb_S.Name = "pb_S"
        Me.pb_S.Size = New System.Drawing.Size(47, 47)
        Me.pb_S.TabIndex = 46
        Me.pb_S.TabStop = False
        Me.pb_S.Tag = "2"
        '
        'pb_R
        '
        Me.pb_R.Image = CType(resources.GetObject("pb_R.Image"), System.Drawing.Image)
        Me.pb_R.Location = New System.Drawing.Point(251, 80)
        Me.pb_R.Name = "pb_R"
        Me.pb_R.Size = New System.Drawing.Size(47, 47)
        Me.pb_R.TabIndex = 45
        Me.pb_R.TabStop = False
        Me.pb_R.Tag = "2"
        '
        'pb_Q
        '
        Me.pb_Q.Image = CType(resources.GetObject("pb_Q.Image"), System.Drawing.Image)
        Me.pb_Q.Location = New System.Drawing.Point(198, 80)
        Me.pb_Q.Name = "pb_Q"
        Me.pb_Q.Size = New System.Drawing.Size(47, 47)
        Me.pb_Q.TabIndex = 44
        Me.pb_Q.TabStop = False
        Me.pb_Q.Tag = "2"
        '
        'pb_P
        '
        Me.pb_P.Image = CType(resources.GetObject("pb_P.Image"), System.Drawing.Image)
        Me.pb_P.Location = New System.Drawing.Point(145, 80)
        Me.pb_P.Name = "pb_P"
        Me.pb_P.Size = New System.Drawing.Size(47, 47)
        Me.pb_P.TabIndex = 43
        Me.pb_P.TabStop = False
        Me.pb_P.Tag = "2"
        '
        'pb_O
        '
        Me.pb_O.Image = CType(resources.GetObject("pb_O.Image"), System.Drawing.Image)
        Me.pb_O.Location = New System.Drawing.Point(92, 80)
        Me.pb_O.Name = "pb_O"
        Me.pb_O.Size = New System.Drawing.Size(47, 47)
        Me.pb_O.TabIndex = 42
        Me.pb_O.TabStop = False
        Me.pb_O.Tag = "2"
        '
        'pb_N
        '
        Me.pb_N.Image = CType(resources.GetObject("pb_N.Image"), System.Drawing.Image)
        Me.pb_N.Location = New System.Drawing.Point(39, 80)
        Me.pb_N.Name = "pb_N"
        Me.pb_N.Size = New System.Drawing.Size(47, 47)
        Me.pb_N.TabIndex = 41
        Me.pb_N.TabStop = False
        Me.pb_N.Tag = "2"
        '
        'pb_new_game_enabled
        '
        Me.pb_new_game_enabled.Image = CType(resources.GetObject("pb_new_game_enabled.Image"), System.Drawing.Image)
        Me.pb_new_game_enabled.Location = New System.Drawing.Point(39, 146)
        Me.pb_new_game_enabled.Name = "pb_new_game_enabled"
        Me.pb_new_game_enabled.Size = New System.Drawing.Size(118, 28)
        Me.pb_new_game_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game_enabled.TabIndex = 54
        Me.pb_new_game_enabled.TabStop = False
        '
        'pb_new_game_gotfocus
        '
        Me.pb_new_game_gotfocus.Image = CType(resources.GetObject("pb_new_game_gotfocus.Image"), System.Drawing.Image)
        Me.pb_new_game_gotfocus.Location = New System.Drawing.Point(39, 238)
        Me.pb_new_game_gotfocus.Name = "pb_new_game_gotfocus"
        Me.pb_new_game_gotfocus.Size = New System.Drawing.Size(118, 28)
        Me.pb_new_game_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game_gotfocus.TabIndex = 55
        Me.pb_new_game_gotfocus.TabStop = False
        '
        'pb_new_game_disabled
        '
        Me.pb_new_game_disabled.Image = CType(resources.GetObject("pb_new_game_disabled.Image"), System.Drawing.Image)
        Me.pb_new_game_disabled.Location = New System.Drawing.Point(39, 194)
        Me.pb_new_game_disabled.Name = "pb_new_game_disabled"
        Me.pb_new_game_disabled.Size = New System.Drawing.Size(118, 28)
        Me.pb_new_game_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game_disabled.TabIndex = 56
        Me.pb_new_game_disabled.TabStop = False
        '
        'pb_shuffle_enabled
        '
        Me.pb_shuffle_enabled.Image = CType(resources.GetObject("pb_shuffle_enabled.Image"), System.Drawing.Image)
        Me.pb_shuffle_enabled.Location = New System.Drawing.Point(180, 147)
        Me.pb_shuffle_enabled.Name = "pb_shuffle_enabled"
        Me.pb_shuffle_enabled.Size = New System.Drawing.Size(80, 26)
        Me.pb_shuffle_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_shuffle_enabled.TabIndex = 57
        Me.pb_shuffle_enabled.TabStop = False
        '
        'pb_shuffle_gotfocus
        '
        Me.pb_shuffle_gotfocus.Image = CType(resources.GetObject("pb_shuffle_gotfocus.Image"), System.Drawing.Image)
        Me.pb_shuffle_gotfocus.Location = New System.Drawing.Point(180, 238)
        Me.pb_shuffle_gotfocus.Name = "pb_shuffle_gotfocus"
        Me.pb_shuffle_gotfocus.Size = New System.Drawing.Size(80, 26)
        Me.pb_shuffle_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_shuffle_gotfocus.TabIndex = 58
        Me.pb_shuffle_gotfocus.TabStop = False
        '
        'pb_shuffle_disabled
        '
        Me.pb_shuffle_disabled.Image = CType(resources.GetObject("pb_shuffle_disabled.Image"), System.Drawing.Image)
        Me.pb_shuffle_disabled.Location = New System.Drawing.Point(180, 195)
        Me.pb_shuffle_disabled.Name = "pb_shuffle_disabled"
        Me.pb_shuffle_disabled.Size = New System.Drawing.Size(80, 26)
        Me.pb_shuffle_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_shuffle_disabled.TabIndex = 59
        Me.pb_shuffle_disabled.TabStop = False
        '
        'pb_play_disabled
        '
        Me.pb_play_disabled.Image = CType(resources.GetObject("pb_play_disabled.Image"), System.Drawing.Image)
        Me.pb_play_disabled.Location = New System.Drawing.Point(294, 194)
        Me.pb_play_disabled.Name = "pb_play_disabled"
        Me.pb_play_disabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_play_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_play_disabled.TabIndex = 60
        Me.pb_play_disabled.TabStop = False
        '
        'pb_play_enabled
        '
        Me.pb_play_enabled.Image = CType(resources.GetObject("pb_play_enabled.Image"), System.Drawing.Image)
        Me.pb_play_enabled.Location = New System.Drawing.Point(294, 148)
        Me.pb_play_enabled.Name = "pb_play_enabled"
        Me.pb_play_enabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_play_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_play_enabled.TabIndex = 61
        Me.pb_play_enabled.TabStop = False
        '
        'pb_play_gotfocus
        '
        Me.pb_play_gotfocus.Image = CType(resources.GetObject("pb_play_gotfocus.Image"), System.Drawing.Image)
        Me.pb_play_gotfocus.Location = New System.Drawing.Point(294, 238)
        Me.pb_play_gotfocus.Name = "pb_play_gotfocus"
        Me.pb_play_gotfocus.Size = New System.Drawing.Size(57, 26)
        Me.pb_play_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_play_gotfocus.TabIndex = 62
        Me.pb_play_gotfocus.TabStop = False
        '
        'pb_swap_gotfocus
        '
        Me.pb_swap_gotfocus.Image = CType(resources.GetObject("pb_swap_gotfocus.Image"), System.Drawing.Image)
        Me.pb_swap_gotfocus.Location = New System.Drawing.Point(368, 238)
        Me.pb_swap_gotfocus.Name = "pb_swap_gotfocus"
        Me.pb_swap_gotfocus.Size = New System.Drawing.Size(57, 26)
        Me.pb_swap_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_swap_gotfocus.TabIndex = 65
        Me.pb_swap_gotfocus.TabStop = False
        '
        'pb_swap_enabled
        '
        Me.pb_swap_enabled.Image = CType(resources.GetObject("pb_swap_enabled.Image"), System.Drawing.Image)
        Me.pb_swap_enabled.Location = New System.Drawing.Point(368, 148)
        Me.pb_swap_enabled.Name = "pb_swap_enabled"
        Me.pb_swap_enabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_swap_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_swap_enabled.TabIndex = 64
        Me.pb_swap_enabled.TabStop = False
        '
        'pb_swap_disabled
        '
        Me.pb_swap_disabled.Image = CType(resources.GetObject("pb_swap_disabled.Image"), System.Drawing.Image)
        Me.pb_swap_disabled.Location = New System.Drawing.Point(368, 194)
        Me.pb_swap_disabled.Name = "pb_swap_disabled"
        Me.pb_swap_disabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_swap_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_swap_disabled.TabIndex = 63
        Me.pb_swap_disabled.TabStop = False
        '
        'pb_pass_gotfocus
        '
        Me.pb_pass_gotfocus.Image = CType(resources.GetObject("pb_pass_gotfocus.Image"), System.Drawing.Image)
        Me.pb_pass_gotfocus.Location = New System.Drawing.Point(441, 238)
        Me.pb_pass_gotfocus.Name = "pb_pass_gotfocus"
        Me.pb_pass_gotfocus.Size = New System.Drawing.Size(57, 26)
        Me.pb_pass_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_pass_gotfocus.TabIndex = 68
        Me.pb_pass_gotfocus.TabStop = False
        '
        'pb_pass_enabled
        '
        Me.pb_pass_enabled.Image = CType(resources.GetObject("pb_pass_enabled.Image"), System.Drawing.Image)
        Me.pb_pass_enabled.Location = New System.Drawing.Point(441, 148)
        Me.pb_pass_enabled.Name = "pb_pass_enabled"
        Me.pb_pass_enabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_pass_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_pass_enabled.TabIndex = 67
        Me.pb_pass_enabled.TabStop = False
        '
        'pb_pass_disabled
        '
        Me.pb_pass_disabled.Image = CType(resources.GetObject("pb_pass_disabled.Image"), System.Drawing.Image)
        Me.pb_pass_disabled.Location = New System.Drawing.Point(441, 194)
        Me.pb_pass_disabled.Name = "pb_pass_disabled"
        Me.pb_pass_disabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_pass_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_pass_disabled.TabIndex = 66
        Me.pb_pass_disabled.TabStop = False
        '
        'pb_letterbord_active
        '
        Me.pb_letterbord_active.Image = CType(resources.GetObject("pb_letterbord_active.Image"), System.Drawing.Image)
        Me.pb_letterbord_active.Location = New System.Drawing.Point(545, 148)
        Me.pb_letterbord_active.Name = "pb_letterbord_active"
        Me.pb_letterbord_active.Size = New System.Drawing.Size(374, 94)
        Me.pb_letterbord_active.TabIndex = 69
        Me.pb_letterbord_active.TabStop = False
        '
        'pb_letterbord_inactive
        '
        Me.pb_letterbord_inactive.Image = CType(resources.GetObject("pb_letterbord_inactive.Image"), System.Drawing.Image)
        Me.pb_letterbord_inactive.Location = New System.Drawing.Point(545, 265)
        Me.pb_letterbord_inactive.Name = "pb_letterbord_inactive"
        Me.pb_letterbord_inactive.Size = New System.Drawing.Size(374, 94)
        Me.pb_letterbord_inactive.TabIndex = 70
        Me.pb_letterbord_inactive.TabStop = False
        '
        'pb_focuskader2
        '
        Me.pb_focuskader2.Image = CType(resources.GetObject("pb_focuskader2.Image"), System.Drawing.Image)
        Me.pb_focuskader2.Location = New System.Drawing.Point(39, 287)
        Me.pb_focuskader2.Name = "pb_focuskader2"
        Me.pb_focuskader2.Size = New System.Drawing.Size(47, 47)
        Me.pb_focuskader2.TabIndex = 172
        Me.pb_focuskader2.TabStop = False
        Me.pb_focuskader2.Tag = "2"
        '
        'pb_stop_game_enabled
        '
        Me.pb_stop_game_enabled.Image = CType(resources.GetObject("pb_stop_game_enabled.Image"), System.Drawing.Image)
        Me.pb_stop_game_enabled.Location = New System.Drawing.Point(149, 296)
        Me.pb_stop_game_enabled.Name = "pb_stop_game_enabled"
        Me.pb_stop_game_enabled.Size = New System.Drawing.Size(111, 28)
        Me.pb_stop_game_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_stop_game_enabled.TabIndex = 173
        Me.pb_stop_game_enabled.TabStop = False
        '
        'pb_stop_game_gotfocus
        '
        Me.pb_stop_game_gotfocus.Image = CType(resources.GetObject("pb_stop_game_gotfocus.Image"), System.Drawing.Image)
        Me.pb_stop_game_gotfocus.Location = New System.Drawing.Point(149, 365)
        Me.pb_stop_game_gotfocus.Name = "pb_stop_game_gotfocus"
        Me.pb_stop_game_gotfocus.Size = New System.Drawing.Size(111, 28)
        Me.pb_stop_game_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_stop_game_gotfocus.TabIndex = 174
        Me.pb_stop_game_gotfocus.TabStop = False
        '
        'pb_stop_game_disabled
        '
        Me.pb_stop_game_disabled.Image = CType(resources.GetObject("pb_stop_game_disabled.Image"), System.Drawing.Image)
        Me.pb_stop_game_disabled.Location = New System.Drawing.Point(149, 331)
        Me.pb_stop_game_disabled.Name = "pb_stop_game_disabled"
        Me.pb_stop_game_disabled.Size = New System.Drawing.Size(111, 28)
        Me.pb_stop_game_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_stop_game_disabled.TabIndex = 175
        Me.pb_stop_game_disabled.TabStop = False
        '
        'pb_undo_enabled
        '
        Me.pb_undo_enabled.Image = CType(resources.GetObject("pb_undo_enabled.Image"), System.Drawing.Image)
        Me.pb_undo_enabled.Location = New System.Drawing.Point(304, 296)
        Me.pb_undo_enabled.Name = "pb_undo_enabled"
        Me.pb_undo_enabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_undo_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_undo_enabled.TabIndex = 176
        Me.pb_undo_enabled.TabStop = False
        '
        'pb_undo_disabled
        '
        Me.pb_undo_disabled.Image = CType(resources.GetObject("pb_undo_disabled.Image"), System.Drawing.Image)
        Me.pb_undo_disabled.Location = New System.Drawing.Point(304, 331)
        Me.pb_undo_disabled.Name = "pb_undo_disabled"
        Me.pb_undo_disabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_undo_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_undo_disabled.TabIndex = 177
        Me.pb_undo_disabled.TabStop = False
        '
        'pb_undo_gotfocus
        '
        Me.pb_undo_gotfocus.Image = CType(resources.GetObject("pb_undo_gotfocus.Image"), System.Drawing.Image)
        Me.pb_undo_gotfocus.Location = New System.Drawing.Point(304, 365)
        Me.pb_undo_gotfocus.Name = "pb_undo_gotfocus"
        Me.pb_undo_gotfocus.Size = New System.Drawing.Size(57, 26)
        Me.pb_undo_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_undo_gotfocus.TabIndex = 178
        Me.pb_undo_gotfocus.TabStop = False
        '
        'pb_crown
        '
        Me.pb_crown.BackColor = System.Drawing.Color.Transparent
        Me.pb_crown.Image = CType(resources.GetObject("pb_crown.Image"), System.Drawing.Image)
        Me.pb_crown.Location = New System.Drawing.Point(410, 290)
        Me.pb_crown.Name = "pb_crown"
        Me.pb_crown.Size = New System.Drawing.Size(55, 32)
        Me.pb_crown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_crown.TabIndex = 286
        Me.pb_crown.TabStop = False
        Me.pb_crown.Visible = False
        '
        'pb_nl
        '
        Me.pb_nl.Image = CType(resources.GetObject("pb_nl.Image"), System.Drawing.Image)
        Me.pb_nl.Location = New System.Drawing.Point(411, 341)
        Me.pb_nl.Name = "pb_nl"
        Me.pb_nl.Size = New System.Drawing.Size(40, 24)
        Me.pb_nl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_nl.TabIndex = 288
        Me.pb_nl.TabStop = False
        '
        'pb_en
        '
        Me.pb_en.Image = CType(resources.GetObject("pb_en.Image"), System.Drawing.Image)
        Me.pb_en.Location = New System.Drawing.Point(410, 369)
        Me.pb_en.Name = "pb_en"
        Me.pb_en.Size = New System.Drawing.Size(40, 24)
        Me.pb_en.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_en.TabIndex = 287
        Me.pb_en.TabStop = False
        '
        'pb_M0
        '
        Me.pb_M0.Image = CType(resources.GetObject("pb_M0.Image"), System.Drawing.Image)
        Me.pb_M0.Location = New System.Drawing.Point(667, 415)
        Me.pb_M0.Name = "pb_M0"
        Me.pb_M0.Size = New System.Drawing.Size(47, 47)
        Me.pb_M0.TabIndex = 301
        Me.pb_M0.TabStop = False
        Me.pb_M0.Tag = "2"
        '
        'pb_L0
        '
        Me.pb_L0.Image = CType(resources.GetObject("pb_L0.Image"), System.Drawing.Image)
        Me.pb_L0.Location = New System.Drawing.Point(614, 415)
        Me.pb_L0.Name = "pb_L0"
        Me.pb_L0.Size = New System.Drawing.Size(47, 47)
        Me.pb_L0.TabIndex = 300
        Me.pb_L0.TabStop = False
        Me.pb_L0.Tag = "2"
        '
        'pb_K0
        '
        Me.pb_K0.Image = CType(resources.GetObject("pb_K0.Image"), System.Drawing.Image)
        Me.pb_K0.Location = New System.Drawing.Point(561, 415)
        Me.pb_K0.Name = "pb_K0"
        Me.pb_K0.Size = New System.Drawing.Size(47, 47)
        Me.pb_K0.TabIndex = 299
        Me.pb_K0.TabStop = False
        Me.pb_K0.Tag = "2"
        '
        'pb_J0
        '
        Me.pb_J0.Image = CType(resources.GetObject("pb_J0.Image"), System.Drawing.Image)
        Me.pb_J0.Location = New System.Drawing.Point(508, 415)
        Me.pb_J0.Name = "pb_J0"
        Me.pb_J0.Size = New System.Drawing.Size(47, 47)
        Me.pb_J0.TabIndex = 298
        Me.pb_J0.TabStop = False
        Me.pb_J0.Tag = "2"
        '
        'pb_I0
        '
        Me.pb_I0.Image = CType(resources.GetObject("pb_I0.Image"), System.Drawing.Image)
        Me.pb_I0.Location = New System.Drawing.Point(455, 415)
        Me.pb_I0.Name = "pb_I0"
        Me.pb_I0.Size = New System.Drawing.Size(47, 47)
        Me.pb_I0.TabIndex = 297
        Me.pb_I0.TabStop = False
        Me.pb_I0.Tag = "2"
        '
        'pb_H0
        '
        Me.pb_H0.Image = CType(resources.GetObject("pb_H0.Image"), System.Drawing.Image)
        Me.pb_H0.Location = New System.Drawing.Point(400, 415)
        Me.pb_H0.Name = "pb_H0"
        Me.pb_H0.Size = New System.Drawing.Size(47, 47)
        Me.pb_H0.TabIndex = 296
        Me.pb_H0.TabStop = False
        Me.pb_H0.Tag = "2"
        '
        'pb_G0
        '
        Me.pb_G0.Image = CType(resources.GetObject("pb_G0.Image"), System.Drawing.Image)
        Me.pb_G0.Location = New System.Drawing.Point(347, 415)
        Me.pb_G0.Name = "pb_G0"
        Me.pb_G0.Size = New System.Drawing.Size(47, 47)
        Me.pb_G0.TabIndex = 295
        Me.pb_G0.TabStop = False
        Me.pb_G0.Tag = "2"
        '
        'pb_F0
        '
        Me.pb_F0.Image = CType(resources.GetObject("pb_F0.Image"), System.Drawing.Image)
        Me.pb_F0.Location = New System.Drawing.Point(294, 415)
        Me.pb_F0.Name = "pb_F0"
        Me.pb_F0.Size = New System.Drawing.Size(47, 47)
        Me.pb_F0.TabIndex = 294
        Me.pb_F0.TabStop = False
        Me.pb_F0.Tag = "2"
        '
        'pb_E0
        '
        Me.pb_E0.Image = CType(resources.GetObject("pb_E0.Image"), System.Drawing.Image)
        Me.pb_E0.Location = New System.Drawing.Point(241, 415)
        Me.pb_E0.Name = "pb_E0"
        Me.pb_E0.Size = New System.Drawing.Size(47, 47)
        Me.pb_E0.TabIndex = 293
        Me.pb_E0.TabStop = False
        Me.pb_E0.Tag = "2"
        '
        'pb_D0
        '
        Me.pb_D0.Image = CType(resources.GetObject("pb_D0.Image"), System.Drawing.Image)
        Me.pb_D0.Location = New System.Drawing.Point(188, 415)
        Me.pb_D0.Name = "pb_D0"
        Me.pb_D0.Size = New System.Drawing.Size(47, 47)
        Me.pb_D0.TabIndex = 292
        Me.pb_D0.TabStop = False
        Me.pb_D0.Tag = "2"
        '
        'pb_C0
        '
        Me.pb_C0.Image = CType(resources.GetObject("pb_C0.Image"), System.Drawing.Image)
        Me.pb_C0.Location = New System.Drawing.Point(135, 415)
        Me.pb_C0.Name = "pb_C0"
        Me.pb_C0.Size = New System.Drawing.Size(47, 47)
        Me.pb_C0.TabIndex = 291
        Me.pb_C0.TabStop = False
        Me.pb_C0.Tag = "3"
        '
        'pb_B0
        '
        Me.pb_B0.Image = CType(resources.GetObject("pb_B0.Image"), System.Drawing.Image)
        Me.pb_B0.Location = New System.Drawing.Point(82, 415)
        Me.pb_B0.Name = "pb_B0"
        Me.pb_B0.Size = New System.Drawing.Size(47, 47)
        Me.pb_B0.TabIndex = 290
        Me.pb_B0.TabStop = False
        Me.pb_B0.Tag = "3"
        '
        'pb_A0
        '
        Me.pb_A0.Image = CType(resources.GetObject("pb_A0.Image"), System.Drawing.Image)
        Me.pb_A0.Location = New System.Drawing.Point(29, 415)
        Me.pb_A0.Name = "pb_A0"
        Me.pb_A0.Size = New System.Drawing.Size(47, 47)
        Me.pb_A0.TabIndex = 289
        Me.pb_A0.TabStop = False
        Me.pb_A0.Tag = "1"
        '
        'pb_Z0
        '
        Me.pb_Z0.Image = CType(resources.GetObject("pb_Z0.Image"), System.Drawing.Image)
        Me.pb_Z0.Location = New System.Drawing.Point(667, 478)
        Me.pb_Z0.Name = "pb_Z0"
        Me.pb_Z0.Size = New System.Drawing.Size(47, 47)
        Me.pb_Z0.TabIndex = 314
        Me.pb_Z0.TabStop = False
        Me.pb_Z0.Tag = "2"
        '
        'pb_Y0
        '
        Me.pb_Y0.Image = CType(resources.GetObject("pb_Y0.Image"), System.Drawing.Image)
        Me.pb_Y0.Location = New System.Drawing.Point(614, 478)
        Me.pb_Y0.Name = "pb_Y0"
        Me.pb_Y0.Size = New System.Drawing.Size(47, 47)
        Me.pb_Y0.TabIndex = 313
        Me.pb_Y0.TabStop = False
        Me.pb_Y0.Tag = "2"
        '
        'pb_X0
        '
        Me.pb_X0.Image = CType(resources.GetObject("pb_X0.Image"), System.Drawing.Image)
        Me.pb_X0.Location = New System.Drawing.Point(561, 478)
        Me.pb_X0.Name = "pb_X0"
        Me.pb_X0.Size = New System.Drawing.Size(47, 47)
        Me.pb_X0.TabIndex = 312
        Me.pb_X0.TabStop = False
        Me.pb_X0.Tag = "2"
        '
        'pb_W0
        '
        Me.pb_W0.Image = CType(resources.GetObject("pb_W0.Image"), System.Drawing.Image)
        Me.pb_W0.Location = New System.Drawing.Point(508, 478)
        Me.pb_W0.Name = "pb_W0"
        Me.pb_W0.Size = New System.Drawing.Size(47, 47)
        Me.pb_W0.TabIndex = 311
        Me.pb_W0.TabStop = False
        Me.pb_W0.Tag = "2"
        '
        'pb_V0
        '
        Me.pb_V0.Image = CType(resources.GetObject("pb_V0.Image"), System.Drawing.Image)
        Me.pb_V0.Location = New System.Drawing.Point(453, 478)
        Me.pb_V0.Name = "pb_V0"
        Me.pb_V0.Size = New System.Drawing.Size(47, 47)
        Me.pb_V0.TabIndex = 310
        Me.pb_V0.TabStop = False
        Me.pb_V0.Tag = "2"
        '
        'pb_U0
        '
        Me.pb_U0.Image = CType(resources.GetObject("pb_U0.Image"), System.Drawing.Image)
        Me.pb_U0.Location = New System.Drawing.Point(400, 478)
        Me.pb_U0.Name = "pb_U0"
        Me.pb_U0.Size = New System.Drawing.Size(47, 47)
        Me.pb_U0.TabIndex = 309
        Me.pb_U0.TabStop = False
        Me.pb_U0.Tag = "2"
        '
        'pb_T0
        '
        Me.pb_T0.Image = CType(resources.GetObject("pb_T0.Image"), System.Drawing.Image)
        Me.pb_T0.Location = New System.Drawing.Point(347, 478)
        Me.pb_T0.Name = "pb_T0"
        Me.pb_T0.Size = New System.Drawing.Size(47, 47)
        Me.pb_T0.TabIndex = 308
        Me.pb_T0.TabStop = False
        Me.pb_T0.Tag = "2"
        '
        'pb_S0
        '
        Me.pb_S0.Image = CType(resources.GetObject("pb_S0.Image"), System.Drawing.Image)
        Me.pb_S0.Location = New System.Drawing.Point(294, 478)
        Me.pb_S0.Name = "pb_S0"
        Me.pb_S0.Size = New System.Drawing.Size(47, 47)
        Me.pb_S0.TabIndex = 307
        Me.pb_S0.TabStop = False
        Me.pb_S0.Tag = "2"
        '
        'pb_R0
        '
        Me.pb_R0.Image = CType(resources.GetObject("pb_R0.Image"), System.Drawing.Image)
        Me.pb_R0.Location = New System.Drawing.Point(241, 478)
        Me.pb_R0.Name = "pb_R0"
        Me.pb_R0.Size = New System.Drawing.Size(47, 47)
        Me.pb_R0.TabIndex = 306
        Me.pb_R0.TabStop = False
        Me.pb_R0.Tag = "2"
        '
        'pb_Q0
        '
        Me.pb_Q0.Image = CType(resources.GetObject("pb_Q0.Image"), System.Drawing.Image)
        Me.pb_Q0.Location = New System.Drawing.Point(188, 478)
        Me.pb_Q0.Name = "pb_Q0"
        Me.pb_Q0.Size = New System.Drawing.Size(47, 47)
        Me.pb_Q0.TabIndex = 305
        Me.pb_Q0.TabStop = False
        Me.pb_Q0.Tag = "2"
        '
        'pb_P0
        '
        Me.pb_P0.Image = CType(resources.GetObject("pb_P0.Image"), System.Drawing.Image)
        Me.pb_P0.Location = New System.Drawing.Point(135, 478)
        Me.pb_P0.Name = "pb_P0"
        Me.pb_P0.Size = New System.Drawing.Size(47, 47)
        Me.pb_P0.TabIndex = 304
        Me.pb_P0.TabStop = False
        Me.pb_P0.Tag = "2"
        '
        'pb_O0
        '
        Me.pb_O0.Image = CType(resources.GetObject("pb_O0.Image"), System.Drawing.Image)
        Me.pb_O0.Location = New System.Drawing.Point(82, 478)
        Me.pb_O0.Name = "pb_O0"
        Me.pb_O0.Size = New System.Drawing.Size(47, 47)
        Me.pb_O0.TabIndex = 303
        Me.pb_O0.TabStop = False
        Me.pb_O0.Tag = "2"
        '
        'pb_N0
        '
        Me.pb_N0.Image = CType(resources.GetObject("pb_N0.Image"), System.Drawing.Image)
        Me.pb_N0.Location = New System.Drawing.Point(29, 478)
        Me.pb_N0.Name = "pb_N0"
        Me.pb_N0.Size = New System.Drawing.Size(47, 47)
        Me.pb_N0.TabIndex = 302
        Me.pb_N0.TabStop = False
        Me.pb_N0.Tag = "2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Ivory
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(848, 34)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 27)
        Me.Label1.TabIndex = 315
        Me.Label1.Text = "A"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(813, 66)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 317
        Me.Label3.Text = "Lucinda Sans Unicode"
        '
        'NLpb_Z
        '
        Me.NLpb_Z.Image = CType(resources.GetObject("NLpb_Z.Image"), System.Drawing.Image)
        Me.NLpb_Z.Location = New System.Drawing.Point(667, 565)
        Me.NLpb_Z.Name = "NLpb_Z"
        Me.NLpb_Z.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_Z.TabIndex = 330
        Me.NLpb_Z.TabStop = False
        Me.NLpb_Z.Tag = "2"
        '
        'NLpb_IJ
        '
        Me.NLpb_IJ.Image = CType(resources.GetObject("NLpb_IJ.Image"), System.Drawing.Image)
        Me.NLpb_IJ.Location = New System.Drawing.Point(614, 565)
        Me.NLpb_IJ.Name = "NLpb_IJ"
        Me.NLpb_IJ.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_IJ.TabIndex = 329
        Me.NLpb_IJ.TabStop = False
        Me.NLpb_IJ.Tag = "2"
        '
        'NLpb_Y
        '
        Me.NLpb_Y.Image = CType(resources.GetObject("NLpb_Y.Image"), System.Drawing.Image)
        Me.NLpb_Y.Location = New System.Drawing.Point(561, 565)
        Me.NLpb_Y.Name = "NLpb_Y"
        Me.NLpb_Y.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_Y.TabIndex = 328
        Me.NLpb_Y.TabStop = False
        Me.NLpb_Y.Tag = "2"
        '
        'NLpb_W
        '
        Me.NLpb_W.Image = CType(resources.GetObject("NLpb_W.Image"), System.Drawing.Image)
        Me.NLpb_W.Location = New System.Drawing.Point(508, 565)
        Me.NLpb_W.Name = "NLpb_W"
        Me.NLpb_W.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_W.TabIndex = 327
        Me.NLpb_W.TabStop = False
        Me.NLpb_W.Tag = "2"
        '
        'NLpb_U
        '
        Me.NLpb_U.Image = CType(resources.GetObject("NLpb_U.Image"), System.Drawing.Image)
        Me.NLpb_U.Location = New System.Drawing.Point(453, 565)
        Me.NLpb_U.Name = "NLpb_U"
        Me.NLpb_U.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_U.TabIndex = 326
        Me.NLpb_U.TabStop = False
        Me.NLpb_U.Tag = "2"
        '
        'NLpb_T
        '
        Me.NLpb_T.Image = CType(resources.GetObject("NLpb_T.Image"), System.Drawing.Image)
        Me.NLpb_T.Location = New System.Drawing.Point(400, 565)
        Me.NLpb_T.Name = "NLpb_T"
        Me.NLpb_T.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_T.TabIndex = 325
        Me.NLpb_T.TabStop = False
        Me.NLpb_T.Tag = "2"
        '
        'NLpb_S
        '
        Me.NLpb_S.Image = CType(resources.GetObject("NLpb_S.Image"), System.Drawing.Image)
        Me.NLpb_S.Location = New System.Drawing.Point(347, 565)
        Me.NLpb_S.Name = "NLpb_S"
        Me.NLpb_S.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_S.TabIndex = 324
        Me.NLpb_S.TabStop = False
        Me.NLpb_S.Tag = "2"
        '
        'NLpb_R
        '
        Me.NLpb_R.Image = CType(resources.GetObject("NLpb_R.Image"), System.Drawing.Image)
        Me.NLpb_R.Location = New System.Drawing.Point(294, 565)
        Me.NLpb_R.Name = "NLpb_R"
        Me.NLpb_R.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_R.TabIndex = 323
        Me.NLpb_R.TabStop = False
        Me.NLpb_R.Tag = "2"
        '
        'NLpb_L
        '
        Me.NLpb_L.Image = CType(resources.GetObject("NLpb_L.Image"), System.Drawing.Image)
        Me.NLpb_L.Location = New System.Drawing.Point(241, 565)
        Me.NLpb_L.Name = "NLpb_L"
        Me.NLpb_L.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_L.TabIndex = 322
        Me.NLpb_L.TabStop = False
        Me.NLpb_L.Tag = "2"
        '
        'NLpb_K
        '
        Me.NLpb_K.Image = CType(resources.GetObject("NLpb_K.Image"), System.Drawing.Image)
        Me.NLpb_K.Location = New System.Drawing.Point(188, 565)
        Me.NLpb_K.Name = "NLpb_K"
        Me.NLpb_K.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_K.TabIndex = 321
        Me.NLpb_K.TabStop = False
        Me.NLpb_K.Tag = "2"
        '
        'NLpb_J
        '
        Me.NLpb_J.Image = CType(resources.GetObject("NLpb_J.Image"), System.Drawing.Image)
        Me.NLpb_J.Location = New System.Drawing.Point(135, 565)
        Me.NLpb_J.Name = "NLpb_J"
        Me.NLpb_J.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_J.TabIndex = 320
        Me.NLpb_J.TabStop = False
        Me.NLpb_J.Tag = "2"
        '
        'NLpb_G
        '
        Me.NLpb_G.Image = CType(resources.GetObject("NLpb_G.Image"), System.Drawing.Image)
        Me.NLpb_G.Location = New System.Drawing.Point(82, 565)
        Me.NLpb_G.Name = "NLpb_G"
        Me.NLpb_G.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_G.TabIndex = 319
        Me.NLpb_G.TabStop = False
        Me.NLpb_G.Tag = "2"
        '
        'NLpb_C
        '
        Me.NLpb_C.Image = CType(resources.GetObject("NLpb_C.Image"), System.Drawing.Image)
        Me.NLpb_C.Location = New System.Drawing.Point(29, 565)
        Me.NLpb_C.Name = "NLpb_C"
        Me.NLpb_C.Size = New System.Drawing.Size(47, 47)
        Me.NLpb_C.TabIndex = 318
        Me.NLpb_C.TabStop = False
        Me.NLpb_C.Tag = "2"
        '
        'pb_IJ0
        '
        Me.pb_IJ0.Image = CType(resources.GetObject("pb_IJ0.Image"), System.Drawing.Image)
        Me.pb_IJ0.Location = New System.Drawing.Point(730, 478)
        Me.pb_IJ0.Name = "pb_IJ0"
        Me.pb_IJ0.Size = New System.Drawing.Size(47, 47)
        Me.pb_IJ0.TabIndex = 331
        Me.pb_IJ0.TabStop = False
        Me.pb_IJ0.Tag = "2"
        '
        'pb_blanktile_1
        '
        Me.pb_blanktile_1.Image = CType(resources.GetObject("pb_blanktile_1.Image"), System.Drawing.Image)
        Me.pb_blanktile_1.Location = New System.Drawing.Point(881, 450)
        Me.pb_blanktile_1.Name = "pb_blanktile_1"
        Me.pb_blanktile_1.Size = New System.Drawing.Size(47, 47)
        Me.pb_blanktile_1.TabIndex = 332
        Me.pb_blanktile_1.TabStop = False
        Me.pb_blanktile_1.Tag = "2"
        '
        'pb_blanktile_2
        '
        Me.pb_blanktile_2.Image = CType(resources.GetObject("pb_blanktile_2.Image"), System.Drawing.Image)
        Me.pb_blanktile_2.Location = New System.Drawing.Point(881, 531)
        Me.pb_blanktile_2.Name = "pb_blanktile_2"
        Me.pb_blanktile_2.Size = New System.Drawing.Size(47, 47)
        Me.pb_blanktile_2.TabIndex = 333
        Me.pb_blanktile_2.TabStop = False
        Me.pb_blanktile_2.Tag = "2"
        '
        'graphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(969, 682)
        Me.Controls.Add(Me.pb_blanktile_2)
        Me.Controls.Add(Me.pb_blanktile_1)
        Me.Controls.Add(Me.pb_IJ0)
        Me.Controls.Add(Me.NLpb_Z)
        Me.Controls.Add(Me.NLpb_IJ)
        Me.Controls.Add(Me.NLpb_Y)
        Me.Controls.Add(Me.NLpb_W)
        Me.Controls.Add(Me.NLpb_U)
        Me.Controls.Add(Me.NLpb_T)
        Me.Controls.Add(Me.NLpb_S)
        Me.Controls.Add(Me.NLpb_R)
        Me.Controls.Add(Me.NLpb_L)
        Me.Controls.Add(Me.NLpb_K)
        Me.Controls.Add(Me.NLpb_J)
        Me.Controls.Add(Me.NLpb_G)
        Me.Controls.Add(Me.NLpb_C)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pb_Z0)
        Me.Controls.Add(Me.pb_Y0)
        Me.Controls.Add(Me.pb_X0)
        Me.Controls.Add(Me.pb_W0)
        Me.Controls.Add(Me.pb_V0)
        Me.Controls.Add(Me.pb_U0)
        Me.Controls.Add(Me.pb_T0)
        Me.Controls.Add(Me.pb_S0)
        Me.Controls.Add(Me.pb_R0)
        Me.Controls.Add(Me.pb_Q0)
        Me.Controls.Add(Me.pb_P0)
        Me.Controls.Add(Me.pb_O0)
        Me.Controls.Add(Me.pb_N0)
        Me.Controls.Add(Me.pb_M0)
        Me.Controls.Add(Me.pb_L0)
        Me.Controls.Add(Me.pb_K0)
        Me.Controls.Add(Me.pb_J0)
        Me.Controls.Add(Me.pb_I0)
        Me.Controls.Add(Me.pb_H0)
        Me.Controls.Add(Me.pb_G0)
        Me.Controls.Add(Me.pb_F0)
        Me.Controls.Add(Me.pb_E0)
        Me.Controls.Add(Me.pb_D0)
        Me.Controls.Add(Me.pb_C0)
        Me.Controls.Add(Me.pb_B0)
        Me.Controls.Add(Me.pb_A0)
        Me.Controls.Add(Me.pb_nl)
        Me.Controls.Add(Me.pb_en)
        Me.Controls.Add(Me.pb_crown)
        Me.Controls.Add(Me.pb_undo_gotfocus)
        Me.Controls.Add(Me.pb_undo_disabled)
        Me.Controls.Add(Me.pb_undo_enabled)
        Me.Controls.Add(Me.pb_stop_game_disabled)
        Me.Controls.Add(Me.pb_stop_game_gotfocus)
        Me.Controls.Add(Me.pb_stop_game_enabled)
        Me.Controls.Add(Me.pb_focuskader2)
        Me.Controls.Add(Me.pb_letterbord_inactive)
        Me.Controls.Add(Me.pb_letterbord_active)
        Me.Controls.Add(Me.pb_pass_gotfocus)
        Me.Controls.Add(Me.pb_pass_enabled)
        Me.Controls.Add(Me.pb_pass_disabled)
        Me.Controls.Add(Me.pb_swap_gotfocus)
        Me.Controls.Add(Me.pb_swap_enabled)
        Me.Controls.Add(Me.pb_swap_disabled)
        Me.Controls.Add(Me.pb_play_gotfocus)
        Me.Controls.Add(Me.pb_play_enabled)
        Me.Controls.Add(Me.pb_play_disabled)
        Me.Controls.Add(Me.pb_shuffle_disabled)
        Me.Controls.Add(Me.pb_shuffle_gotfocus)
        Me.Controls.Add(Me.pb_shuffle_enabled)
        Me.Controls.Add(Me.pb_new_game_disabled)
        Me.Controls.Add(Me.pb_new_game_gotfocus)
        Me.Controls.Add(Me.pb_new_game_enabled)
        Me.Controls.Add(Me.pb_Z)
        Me.Controls.Add(Me.pb_Y)
        Me.Controls.Add(Me.pb_X)
        Me.Controls.Add(Me.pb_W)
        Me.Controls.Add(Me.pb_V)
        Me.Controls.Add(Me.pb_U)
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
        Me.Name = "graphics"
        Me.Text = "Graphics"
        CType(Me.pb_, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_G, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_I, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_J, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_M, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.pb_new_game_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_shuffle_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_shuffle_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_shuffle_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_play_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_play_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_play_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_swap_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_swap_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_swap_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pass_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pass_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pass_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letterbord_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_letterbord_inactive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_focuskader2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_stop_game_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_stop_game_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_stop_game_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_undo_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_undo_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_undo_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_crown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_nl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_en, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_M0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_L0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_K0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_J0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_I0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_H0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_G0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_F0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_E0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_D0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_C0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_B0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_A0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Z0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Y0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_X0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_W0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_V0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_U0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_T0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_S0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_R0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Q0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_P0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_O0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_N0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_Z, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_IJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_Y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_U, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_T, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_K, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_J, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_G, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NLpb_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_IJ0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blanktile_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_blanktile_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pb_ As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E As System.Windows.Forms.PictureBox
    Friend WithEvents pb_F As System.Windows.Forms.PictureBox
    Friend WithEvents pb_G As System.Windows.Forms.PictureBox
    Friend WithEvents pb_H As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Z As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Y As System.Windows.Forms.PictureBox
    Friend WithEvents pb_X As System.Windows.Forms.PictureBox
    Friend WithEvents pb_W As System.Windows.Forms.PictureBox
    Friend WithEvents pb_V As System.Windows.Forms.PictureBox
    Friend WithEvents pb_U As System.Windows.Forms.PictureBox
    Friend WithEvents pb_T As System.Windows.Forms.PictureBox
    Friend WithEvents pb_S As System.Windows.Forms.PictureBox
    Friend WithEvents pb_R As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Q As System.Windows.Forms.PictureBox
    Friend WithEvents pb_P As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O As System.Windows.Forms.PictureBox
    Friend WithEvents pb_N As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_shuffle_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_shuffle_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_shuffle_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_play_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_play_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_play_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_swap_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_pass_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_pass_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_pass_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_letterbord_active As System.Windows.Forms.PictureBox
    Friend WithEvents pb_letterbord_inactive As System.Windows.Forms.PictureBox
    Friend WithEvents pb_focuskader2 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_stop_game_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_stop_game_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_stop_game_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_undo_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_undo_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_undo_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_crown As System.Windows.Forms.PictureBox
    Friend WithEvents pb_nl As System.Windows.Forms.PictureBox
    Friend WithEvents pb_en As System.Windows.Forms.PictureBox
    Friend WithEvents pb_M0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_L0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_K0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_J0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_I0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_H0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_G0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_F0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_E0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_D0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_C0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_B0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_A0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Z0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Y0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_X0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_W0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_V0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_U0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_T0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_S0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_R0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Q0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_P0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_O0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_N0 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NLpb_Z As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_IJ As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_Y As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_W As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_U As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_T As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_S As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_R As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_L As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_K As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_J As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_G As System.Windows.Forms.PictureBox
    Friend WithEvents NLpb_C As System.Windows.Forms.PictureBox
    Friend WithEvents pb_IJ0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_blanktile_1 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_blanktile_2 As System.Windows.Forms.PictureBox
End Class
End Namespace
