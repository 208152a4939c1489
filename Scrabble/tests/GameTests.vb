Imports Scrabble

''' <summary>
''' The game around the turns, through its own buttons, menu and dialogs: the end of a game with its
''' high score, a blank tile and the settings' language.
''' </summary>
Public Class GameTests

    ''' <summary>
    ''' The Stop button's confirmation (dialog one) and the reset's confirmation (dialog two) are
    ''' both answered OK through the DialogResult passed at the end of OnUiDialogs.
    ''' </summary>
    <Fact>
    Public Sub OnANewProfileStopAfterTheWordCheckWasSavedDeclaresTheWinnerSavesTheHighScoreKeepsTheLanguageAndTheResetClearsIt()
        Dim dialogs = OnUiDialogs(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Dim settingsBack = KeepSettings()
                Dim stored = Global.My.MySettings.Default
                Try
                    ' A new profile: no user.config saved yet (Mono keeps it in the local data folder,
                    ' in <company>/<program>_<evidence>_<hash>), every setting at its default.
                    For Each saved In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories)
                        ' Only user.config files under a folder starting with the entry assembly's
                        ' file name and an underscore are deleted, so other programs' saved
                        ' settings stay.
                        If saved.Contains(IO.Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location) & "_") Then IO.File.Delete(saved)
                    Next
                    ' Reload drops the values held in memory, so with the file gone every setting
                    ' reads its default.
                    stored.Reload()
                    ' Because this saves the settings, CheckWords is read back as "0" after the
                    ' game ends.
                    frm.chk_words.Checked = False ' its handler saves the settings
                    Dim p = NewGame()
                    Dim rack = RackOf(frm, p)
                    Deal(frm, rack, 97, 21) ' Q and I
                    Drop(rack(0), frm.pb_H07)
                    Drop(rack(1), frm.pb_H08)
                    Press(Box(frm, p, "play"))
                    Deal(frm, rack, 0, 1, 2, 3, 4, 5, 6) ' seven E's: QI's 22 less 7 at the end
                    ' Stopping deducts each rack's remaining tile values and ends the game after
                    ' the confirmation.
                    Press(frm.pb_stop_game)

                    Assert.Equal(15, PlayerSequence(p).Score)
                    ' The other player scored nothing, so only the deduction for their full rack
                    ' remains, which is below zero.
                    Assert.True(PlayerSequence(1 - p).Score < 0)
                    Assert.Equal({"15", CStr(PlayerSequence(1 - p).Score)}, {Box(frm, p, "score").Text, Box(frm, 1 - p, "score").Text})
                    Assert.True(frm.pb_crown.Visible)
                    ' The crown is moved onto the winner's rack board, pb_letterbord_1 or
                    ' pb_letterbord_2.
                    Assert.Equal("pb_letterbord_" & (p + 1), frm.pb_crown.Parent.Name)
                    Assert.Equal("Idle", GameStage)
                    ' Picture buttons keep their state as the Tag strings "enabled" and
                    ' "disabled".
                    Assert.Equal({"disabled", "disabled"}, {frm.pb_stop_game.Tag, Box(frm, 1 - p, "play").Tag})
                    Dim name = "Player " & (p + 1)
                    stored.Reload() ' read back from the saved config
                    ' The winner and score are saved, while Dictionary and LetterVerdeling still
                    ' read the values a new profile starts with.
                    Assert.Equal({name, "15", "English", "UK", "0"}, {stored.HighScorePlayer, stored.HighScoreValue, stored.Dictionary, stored.LetterVerdeling, CStr(stored.CheckWords)})
                    Assert.Equal("High score 15 (" & name & ")", frm.txt_highscore.Text)
                    Assert.True(frm.txt_highscore.Visible And frm.btn_erase_high_score.Visible)

                    ' The erase button asks for a confirmation, the second dialog, and then stores
                    ' "none" and "0".
                    frm.btn_erase_high_score.PerformClick()
                    stored.Reload()
                    Assert.Equal({"none", "0"}, {stored.HighScorePlayer, stored.HighScoreValue})
                    Assert.False(frm.txt_highscore.Visible Or frm.btn_erase_high_score.Visible)
                Finally
                    ' Ticking the box saves the settings again through its handler, so
                    ' settingsBack runs after it and its save is the last one.
                    frm.chk_words.Checked = True
                    settingsBack()
                    restore()
                    ' Keep records a picture box's image, tag, drop and enabled state but not its
                    ' visibility or parent, so the crown is hidden separately.
                    frm.HideCrown()
                End Try
            End Sub, DialogResult.OK)
        Assert.Equal(2, dialogs.Count)
        Assert.Contains("Stop and Finish this game", dialogs(0))
        Assert.Contains("confirm a reset of the High Score", dialogs(1))
    End Sub

    <Fact>
    Public Sub BlankTakesTheLetterChosenInItsDialogAndScoresNothing()
        Dim dialogs = OnUiDialogs(Of FrmAskLetter)(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Try
                    Dim p = NewGame()
                    Dim rack = RackOf(frm, p)
                    Deal(frm, rack, 97, BlankTile1) ' Q and a blank
                    Drop(rack(0), frm.pb_H08)
                    Drop(rack(1), frm.pb_H09)
                    ' The blank takes the chosen letter as its own, but its value stays 0.
                    Assert.Equal("I", Letters(BlankTile1).Letter)
                    Assert.True(frm.Enabled) ' the game goes on once the dialog is closed
                    Assert.Same(Global.My.MyProject.Forms.graphics.pb_I0.Image, frm.pb_H09.Image)
                    ' The blank's square is recorded by name so the blank can be found on the
                    ' board later.
                    Assert.Equal("pb_H09", BlankTileInField(0))
                    Press(Box(frm, p, "play"))
                    ' QI, the Q on the centre's double word square: (10 + 0) x 2.
                    Assert.Equal("QI", WordsOnBoard.Last().Woord)
                    Assert.Equal(20, PlayerSequence(p).Score)
                    Assert.Equal(1 - p, CurrentPlayer)
                Finally
                    restore()
                End Try
            End Sub,
            Sub(ask)
                ask.cmb_letter.SelectedIndex = ask.cmb_letter.FindStringExact("I")
                ask.btn_ok.PerformClick()
            End Sub)
        ' Only one dialog opened, and nothing follows the colon after its title, so no message
        ' text was read from it.
        Assert.Equal({"Blank Tile played: "}, dialogs)
    End Sub

    <Fact>
    Public Sub DutchSavedInTheSettingsSwitchesLettersFlagAndWordCheckAndEnglishPutsThemBack()
        ' The answering lambda reads this variable when each Settings dialog opens, so the same
        ' handler chooses Dutch first and English second.
        Dim language = ""
        Dim dialogs = OnUiDialogs(Of Settings)(
            Sub()
                Dim frm = Game()
                Dim restore = Keep(frm)
                Dim settingsBack = KeepSettings()
                Dim graphics = Global.My.MyProject.Forms.graphics
                Try
                    language = "Dutch"
                    ' The menu item opens the Settings dialog, which is saved with the language
                    ' chosen and then changes the flag, the word check text and the dictionary.
                    frm.SettingsToolStripMenuItem.PerformClick()
                    Assert.Same(graphics.pb_nl.Image, frm.pb_flag.Image)
                    Assert.Equal("Validate words in the Dutch dictionary", frm.TextBox1.Text)
                    Assert.True(ValidateWord("fiets"))
                    NewGame()
                    ' The Dutch set holds 104 tiles: 102 and 103 are the two IJ tiles, and the two
                    ' blanks have the letter " ".
                    Assert.Equal(104, Letters.Length)
                    Assert.Equal({"IJ", "IJ", " ", " "}, {Letters(102).Letter, Letters(103).Letter, Letters(BlankTile1).Letter, Letters(BlankTile2).Letter})
                    GameStage = "Idle" ' as a game ends: the settings open only then

                    language = "English"
                    frm.SettingsToolStripMenuItem.PerformClick()
                    Assert.Same(graphics.pb_en.Image, frm.pb_flag.Image)
                    Assert.Equal("Validate words in the English dictionary", frm.TextBox1.Text)
                    Assert.False(ValidateWord("fiets"))
                    NewGame()
                    ' Switching back to English gives 100 tiles and no IJ; the count of two F's is
                    ' checked for the English set.
                    Assert.Equal({100, 2}, {Letters.Length, Letters.Count(Function(l) l.Letter = "F")})
                    Assert.DoesNotContain(Letters, Function(l) l.Letter = "IJ")
                Finally
                    settingsBack()
                    restore()
                End Try
            End Sub,
            Sub(s)
                s.cmb_language.SelectedIndex = s.cmb_language.FindStringExact(language)
                s.btn_save.PerformClick()
            End Sub)
        ' Each Settings dialog adds its title with nothing after the colon.
        Assert.Equal({"Settings: ", "Settings: "}, dialogs)
    End Sub
End Class
