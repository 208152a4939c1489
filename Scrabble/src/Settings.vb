' A settings form switches the game between the Dutch (NL) and English (UK) letter sets and
' dictionaries, and refuses changes while a game is running. On load, the controls are locked when
' Init.GameStage is "Running", and the combo box is set from the stored LetterVerdeling. Saving
' does nothing when the chosen language matches the stored one. Otherwise it rewrites several
' settings and MainFrm controls together before persisting.
Namespace Scrabble
Public Class Settings

    Private Sub btn_close_Click(sender As Object, e As EventArgs) Handles btn_close.Click
        Close()
    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only the exact string "Running" locks the controls; any other GameStage value enables
        ' them.
        If Init.GameStage = "Running" Then
            cmb_language.Enabled = False
            btn_save.Enabled = False
            MsgBox("Settings cannot be changed during a running game!", MsgBoxStyle.Information, "Scrabble says:")
        Else
            cmb_language.Enabled = True
            btn_save.Enabled = True
        End If

        ' Index 0 maps to NL and index 1 to UK; any other stored value leaves the selection and
        ' the warning untouched.
        Select Case My.Settings.LetterVerdeling
            Case "NL"
                cmb_language.SelectedIndex = 0
                lbl_warning.Visible = True
            Case "UK"
                cmb_language.SelectedIndex = 1
                lbl_warning.Visible = False
        End Select
    End Sub

    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click

        If Init.GameStage = "Running" Then
            MsgBox("You are currently playing agame")
        End If

        ' Picking the language already stored closes the form without writing settings or touching
        ' MainFrm.
        Select Case cmb_language.Text
            Case "English"
                If My.Settings.LetterVerdeling = "UK" Then
                    Close()
                    Exit Sub
                End If

            Case "Dutch"
                If My.Settings.LetterVerdeling = "NL" Then
                    Close()
                    Exit Sub
                End If
        End Select

        ' Both branches set CheckWords to "1" and tick chk_words, so a language switch always
        ' turns word checking back on; Label1 and LinkLabel are shown only for English.
        Select Case cmb_language.Text
            Case "English"
                MainFrm.pb_flag.Image = graphics.pb_en.Image
                My.Settings.Dictionary = "English"
                My.Settings.LetterVerdeling = "UK"
                My.Settings.CheckWords = "1"
                MainFrm.chk_words.Checked = True
                MainFrm.TextBox1.Text = "Validate words in the English dictionary"
                MainFrm.Label1.Visible = True
                MainFrm.LinkLabel.Visible = True
            Case "Dutch"
                MainFrm.pb_flag.Image = graphics.pb_nl.Image
                My.Settings.Dictionary = "Dutch"
                My.Settings.LetterVerdeling = "NL"
                My.Settings.CheckWords = "1"
                MainFrm.chk_words.Checked = True
                MainFrm.TextBox1.Text = "Validate words in the Dutch dictionary"
                MainFrm.Label1.Visible = False
                MainFrm.LinkLabel.Visible = False
        End Select

        ' Combo text other than "English" or "Dutch" skips both Selects, so only the unchanged
        ' settings are saved.
        My.Settings.Save()
        Close()

    End Sub

    Private Sub cmb_language_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_language.SelectedIndexChanged

        ' The warning shows only for Dutch, the same as the NL case in Load.
        Select Case cmb_language.Text
            Case "Dutch"
                lbl_warning.Visible = True
            Case "English"
                lbl_warning.Visible = False
        End Select

    End Sub
End Class
End Namespace
