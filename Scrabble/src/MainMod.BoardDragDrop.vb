Namespace Scrabble
Partial Module MainMod


    ''' <summary>
    ''' Handles a drop onto a board square. Both sender and pb_sender are the target square and
    ''' pb_source is where the tile came from. A square's Tag holds the index into Letters as a
    ''' string, and "" marks an empty square; the neighbour scans below stop on "".
    ''' </summary>
    Public Sub DoMatrixLetterDragDrop(ByRef sender As Object, ByRef e As System.Windows.Forms.DragEventArgs, pb_source As PictureBox, pb_sender As PictureBox)

        Dim Response As MsgBoxResult

        Dim ExReplacedTileIslocked As Boolean = False
        Dim ExReplacedTilePartOfExistingWord As Boolean = False

        'tzit natuurlijk heel slordig, maar als de game nog dient te starten, geen drop toelaten.
        If GameStage <> "Running" Then
            ' Only OK or Yes starts a new game. Any other answer leaves the drop undone, because
            ' the whole move handling sits in the Else branch.
            Response = MsgBox("Game is idle. Do you wish to start a new game?", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel, _
                "Scrabble says:")
            If Response = vbOK Or Response = vbYes Then
                ChoosePlayers.ShowDialog()
                If CancelWasPressed = True Then
                    ' Reset here so the flag does not cancel the next player dialog as well.
                    CancelWasPressed = False
                    Exit Sub
                End If
                SetupNewGame()
                Exit Sub
            End If
        Else
            'geen stress: er werd gewoon naastgedropt.
            If pb_sender.Name <> pb_source.Name Then

                ' A drop on pb_H08 opens every other square for drops.
                If sender.name = "pb_H08" Then  'dan is alles naast de office...
                    AllowDropOnAllPictureboxes()
                End If

                'swap kan nu geen blijk beter geven van het gewijzigd idee...
                AllowDropOnSwap(False)

                'facieel kunnen wij nu niet meer wisselen...
                MainFrm.pb_undo.Tag = "disabled"
                ' Undo is shown as disabled by the "disabled" Tag string; the image only displays
                ' that state.
                MainFrm.pb_undo.Image = graphics.pb_undo_disabled.Image

                If DebugRun Then WriteLog("[DoMatrixLetterDragDrop] sendertag=" & sender.tag & " en sourcetag=" & pb_source.Tag)
            Else
                Exit Sub
            End If

            'dan is alles in orde en kunnen we verder gaan:
            'eerst stellen wij de image van het volgelettertje in zijn dropbox in...

            If sender.tag = CStr(BlankTile1) Or sender.tag = CStr(BlankTile2) Then           'je hebt de ruiletter op een letter gedropt die reeds ligt
                ' The dropped tile matches the letter a blank on this square stands for. The real
                ' tile takes the blank's square and the blank goes back to the source box. Matching
                ' or not, a drop on a blank records no move (Exit Sub).
                If Letters(sender.tag).Letter = LetterBeingDragged Then
                    ' Read both flags before sender.Tag is changed below, because after that
                    ' Letters(sender.tag) points to the other tile. They are copied onto the real
                    ' tile further down.
                    ExReplacedTileIslocked = Letters(sender.tag).IsLocked
                    ExReplacedTilePartOfExistingWord = Letters(sender.tag).PartOfExistingWord
                    Dim sourceplayertag, exreplacedplayer As String
                    sourceplayertag = CStr(pb_source.Tag)
                    exreplacedplayer = CStr(sender.tag)
                    Letters(sourceplayertag).Letter = LetterBeingDragged
                    Letters(sourceplayertag).Waarde = Letters(pb_source.Tag).Waarde       '14 oktober...
                    ReplacedTileToLock = sourceplayertag
                    ' Clearing the letter to " " makes the blank prompt for its letter again the
                    ' next time it is played.
                    Letters(sender.tag).Letter = " "            'niet nodig tenzij voor waarde=0,maar voor de juistheid hou ik hem toch...
                    Letters(sender.tag).Waarde = 0
                    sender.Image = pb_source.Image
                    sender.Tag = sourceplayertag
                    pb_source.Image = graphics.pb_.Image
                    pb_source.Tag = exreplacedplayer
                    ' The square now holds a played tile and takes no more drops.
                    sender.allowdrop = False
                    RemoveBlankTile(sender.name)

                    Letters(sourceplayertag).IsLocked = ExReplacedTileIslocked
                    Letters(sourceplayertag).PartOfExistingWord = ExReplacedTilePartOfExistingWord

                    Log("Player " & PlayerSequence(CurrentPlayer).Name & " exchanged letter " & LetterBeingDragged & " for a blank tile")
                End If
                Exit Sub

            Else


                sender.Image = pb_source.Image
                sender.Tag = pb_source.Tag

                'nu moet de sourcebox nog geleegd worden
                'en de meegesleepte letter ervan uit de word seq verwijderd worden.
                If pb_source.Parent.Name = "MainFrm" Then
                    'verwijder hem uit werd seq
                    RemoveFromUserMoves(pb_source)
                    ' A source on MainFrm is a board square, so its earlier move is dropped. Any
                    ' other source is a rack box, which gets the focus frame instead of an empty
                    ' image.
                    pb_source.Image = Nothing
                    pb_source.Tag = ""
                Else
                    pb_source.Image = graphics.pb_focuskader2.Image
                    pb_source.Tag = ""

                End If

            End If

            'nu wordt de letter ( reeds in zijn nieuwe location)
            'toegevoegd aan de usermoves enz...
            UserMoveCount += 1
            ' Manual moves and automatic additions share one array, so the new entry goes at the
            ' total count minus one. For example, 2 additions and 3 manual moves give i = 4.
            Dim i As Integer = AutomatedAdditions + UserMoveCount - 1    'hoevelste move waren we ?

            Dim newletterIndex As Integer = sender.tag
            'it's possible that by leaving the game, the program changes the tag to -1
            If newletterIndex = -1 Then
                MsgBox("[doMatrixLetterDragDrop 2 ]" & sender.Name & " has a tag of -1, exit sub")
                Exit Sub
            End If

            ' The first manual move starts a fresh array. Later moves keep the earlier entries.
            If UserMoveCount = 1 Then
                ReDim UserMoves(i)
            Else
                ReDim Preserve UserMoves(i)
            End If
            'nu de waarden invullen van de userMove array

            If newletterIndex = BlankTile1 Or newletterIndex = BlankTile2 Then            'we gaan nu picker forms

                ' The prompt fires only while the blank has no letter yet, so a blank moved again
                ' keeps its chosen letter.
                If Letters(newletterIndex).Letter = " " Then

                    FrmAskLetter.ShowDialog()
                    Letters(newletterIndex).Letter = FrmAskLetter.cmb_letter.Text
                    pb_sender.Image = FrmAskLetter.pb_0.Image
                    AddBlankTile(sender.name)
                End If
            End If

            UserMoves(i).PlayerRecordIndex = CurrentPlayer
            UserMoves(i).LetterIndex = newletterIndex
            UserMoves(i).letter = Letters(newletterIndex).Letter
            UserMoves(i).Waarde = Letters(newletterIndex).Waarde
            UserMoves(i).CurrentLocation = sender.Name
            UserMoves(i).VeldText = pb_sender.AccessibleDescription
            UserMoves(i).AutomatedAddition = False

            Add2PlayerMoves(sender)

            'vanaf hier gaan we de automatische toevoeg-delen coderen
            Dim buur As String = Buren.item(sender.name)
            ' Buren maps a square name to a comma-separated list of neighbour names. Each name
            ' must be a PictureBox on MainFrm, or pb_buur is Nothing below.
            Dim buurstrings As String() = buur.Split(",")
            Dim pb_buur As PictureBox = Nothing
            Dim UserMoveDirection As String = "X"
            Dim IntBuurTag As Integer
            Dim PictureboxRlocation As String = " "
            Dim PictureboxBuurRLocation As String = " "
            Dim PictureboxColibUserMove As Integer
            Dim OldPictureboxColIb As Integer

            Dim CurrentBuur As String


            For Each CurrentBuur In buurstrings
                pb_buur = TryCast(MainFrm.Controls(CurrentBuur), System.Windows.Forms.PictureBox)

                If pb_buur.Tag <> "" Then
                    IntBuurTag = CInt(pb_buur.Tag)
                    'it's possible that by leaving the game, the program changes the tag to -1
                    If IntBuurTag = -1 Then
                        MsgBox(pb_buur.Name & "[DoMatrixLetterDragdrop 1] has a tag of -1, exit sub")
                        Exit Sub
                    End If

                    ' Square names carry the row letter at position 4 and a two-digit column at
                    ' 5-6. For example, "pb_H08" gives row "H" and column 8.
                    PictureboxRlocation = Mid(sender.name, 4, 1)
                    PictureboxBuurRLocation = Mid(pb_buur.Name, 4, 1)   'ook deze stellen de straat of de kolom voor waarin de pb's liggen.

                    PictureboxColibUserMove = CInt(Mid(sender.name, 5, 2))
                    OldPictureboxColIb = CInt(Mid(pb_buur.Name, 5, 2))

                    'we moeten alle letters toevoegen tot we op niet-level-gelegde letters komen of op brugjes.
                    'IF just added letter has no neighbour names on the left AND THE LETTER IS NOT LOCKED - OR IF the userMove neighbour has not yet been counted
                    'if (in init.usermoves you don't find the neighbour index present yet
                    If Letters(IntBuurTag).IsLocked = True And Not AlreadyInWoord(IntBuurTag) Then
                        AutomatedAdditions += 1
                        i = AutomatedAdditions + UserMoveCount - 1    'hoevelste move waren we ?

                        ReDim Preserve UserMoves(i)
                        UserMoves(i).PlayerRecordIndex = CurrentPlayer
                        UserMoves(i).LetterIndex = IntBuurTag
                        UserMoves(i).letter = Letters(IntBuurTag).Letter
                        UserMoves(i).Waarde = Letters(IntBuurTag).Waarde
                        UserMoves(i).CurrentLocation = pb_buur.Name

                        UserMoves(i).VeldText = pb_buur.AccessibleDescription
                        UserMoves(i).AutomatedAddition = True


                        'maak UserMoveDirection alvast classe
                        If PictureboxRlocation = PictureboxBuurRLocation Then
                            If PictureboxColibUserMove > OldPictureboxColIb Then
                                UserMoveDirection = "L"
                            Else
                                UserMoveDirection = "R"
                            End If
                        Else
                            If PictureboxRlocation < PictureboxBuurRLocation Then           'PictureboxRlocation = letter ernaast = PictureboxBuurRlocation
                                UserMoveDirection = "U"
                            Else
                                UserMoveDirection = "D"
                            End If
                        End If

                    End If
                End If
            Next
            'UserMoves directionCheck
            If i = 1 Then                                                       'tweede letter
                WordOrientationChanged = False
                ' vgl de twee lestegebruikte pbkolommen met elkaar...
                If Mid(UserMoves(0).CurrentLocation, 4, 1) = Mid(UserMoves(1).CurrentLocation, 4, 1) Then
                    WoordOrientatie = "Horizontaal"
                Else
                    WoordOrientatie = "Verticaal"
                End If
            End If
            Dim EntryOrientatie As String
            If i >= 1 Then
                ' Each later entry is compared with the first one. A different result sets
                ' WordOrientationChanged.
                If Mid(UserMoves(0).CurrentLocation, 4, 1) = Mid(UserMoves(i).CurrentLocation, 4, 1) Then
                    EntryOrientatie = "Horizontaal"
                Else
                    EntryOrientatie = "Verticaal"
                End If
                If EntryOrientatie <> WoordOrientatie Then
                    WordOrientationChanged = True
                    WoordOrientatie = EntryOrientatie
                End If
            End If

            'usermoves direction adapt
            Dim ManCol As String = ""

            ' The first automatic addition is a neighbour found by the loop above, and its row
            ' letter is taken as the reference.
            For Each f In UserMoves      'ik wens de eeste 'manuals' move te zoeken: 1,2,3,... =manuals, dan 4... = buren
                If f.AutomatedAddition = True Then           'de eerste automated addition is een vd buren, dank zij het bovenstaande code.
                    ManCol = Mid(f.CurrentLocation, 4, 1)
                    Exit For
                End If
            Next

            If ManCol <> "" Then
                ' With no Exit For, the last manual entry decides the orientation.
                For Each f In UserMoves          'als er buren gevonden zijn, zoek de eerste userMove die niet automated is...
                    If f.AutomatedAddition = False Then
                        If InStr(f.CurrentLocation, ManCol) = 4 Then        'rij horizontaal aanpassen
                            WoordOrientatie = "Horizontaal"
                        Else
                            WoordOrientatie = "Verticaal"
                        End If
                    End If
                Next
            End If


            'kijken of dit wel een 'loselaxing' was van een paar verkeerde richting invullingen...
            'inderdaad gevonden bij debuggen...
            Dim J As Integer = 0
            Dim FirstCol As String = ""
            ' This overrides the orientation set above once there are two or more manual letters.
            ' The last manual letter compared with the first one decides it.
            For Each f In UserMoves
                If f.AutomatedAddition = False Then
                    J += 1
                    If J = 1 Then                   'eerste manuele letter in damas
                        FirstCol = Mid(f.CurrentLocation, 4, 1)
                    Else
                        If Mid(f.CurrentLocation, 4, 1) = FirstCol Then    'ze ligt op dezelfde col als de eerste
                            WoordOrientatie = "Horizontaal"
                        Else                                                'ze ligt niet op dezelfde col als de eerste
                            WoordOrientatie = "Verticaal"
                        End If
                    End If
                End If
            Next

            'vanaf hier gaan we de automatisch toegevoegde letters bepalen door het
            'verdraaid variabeltje UserMoveDirection...
            Dim pb_neighbor As PictureBox = Nothing
            Dim pos As Integer
            ' UserMoveDirection and the columns used below keep the values from the last neighbour
            ' handled in the loop. "X" means no locked neighbour was added, so no line is scanned.
            Select Case UserMoveDirection
                'NOTE: moeten we eigenlijk wel alle richtingen boven doen ?
                'werd niet gebruikt...
                Case Is = "X"                                                   'inderdaad; alle richtingen zoeken...
                Case Is = "L"                                                   'van right naar left
                    ' The scan walks left along the same row from the neighbour's column and ends
                    ' at the first empty square via Tag1. Tiles already in the word are skipped,
                    ' but the scan carries on past them.
                    For pos = OldPictureboxColIb - 1 To 1 Step -1
                        If OldPictureboxColIb = 0 Then GoTo Tag1
                        pb_neighbor = _
                            TryCast((MainFrm.Controls(Left(pb_sender.Name, 4) & Right("0" & pos.ToString, 2))), System.Windows.Forms.PictureBox)
                        If pb_neighbor.Tag = "" Then GoTo Tag1
                        IntBuurTag = CInt(pb_neighbor.Tag)
                        If Not AlreadyInWoord(IntBuurTag) Then
                            AutomatedAdditions += 1
                            i = AutomatedAdditions + UserMoveCount - 1    'hoevelste move waren we ?
                            ReDim Preserve UserMoves(i)
                            UserMoves(i).PlayerRecordIndex = CurrentPlayer
                            UserMoves(i).LetterIndex = IntBuurTag
                            UserMoves(i).letter = Letters(IntBuurTag).Letter
                            UserMoves(i).Waarde = Letters(IntBuurTag).Waarde
                            UserMoves(i).CurrentLocation = pb_neighbor.Name
                            UserMoves(i).VeldText = pb_neighbor.AccessibleDescription
                            UserMoves(i).AutomatedAddition = True
                        End If

                    Next
                Case Is = "R"                                                   'van left naar right
                    For pos = OldPictureboxColIb + 1 To 15 Step 1
                        If pos = 16 Then GoTo Tag1
                        pb_neighbor = _
                            TryCast((MainFrm.Controls(Left(pb_sender.Name, 4) & Right("0" & pos.ToString, 2))), System.Windows.Forms.PictureBox)
                        If pb_neighbor.Tag = "" Then GoTo Tag1
                        IntBuurTag = CInt(pb_neighbor.Tag)
                        If Not AlreadyInWoord(IntBuurTag) Then
                            AutomatedAdditions += 1
                            i = AutomatedAdditions + UserMoveCount - 1    'hoevelste move waren we ?

                            'here we create the Usermove arraies...
                            ReDim Preserve UserMoves(i)
                            UserMoves(i).PlayerRecordIndex = CurrentPlayer
                            UserMoves(i).LetterIndex = IntBuurTag
                            UserMoves(i).letter = Letters(IntBuurTag).Letter
                            UserMoves(i).Waarde = Letters(IntBuurTag).Waarde
                            UserMoves(i).CurrentLocation = pb_neighbor.Name
                            UserMoves(i).VeldText = pb_neighbor.AccessibleDescription
                            UserMoves(i).AutomatedAddition = True
                        End If

                    Next
                Case Is = "D"
                    ' The scan steps from the dropped row down to "A" in the dropped column. The
                    ' dropped square itself is checked first and skipped, because its tile is
                    ' already in UserMoves.
                    For pos = Asc(PictureboxRlocation) To Asc("A") Step -1
                        pb_neighbor = _
                            TryCast((MainFrm.Controls(Left(pb_buur.Name, 3) & Chr(pos) & Right("0" & PictureboxColibUserMove, 2))), System.Windows.Forms.PictureBox)


                        If pb_neighbor.Tag = "" Then GoTo Tag1
                        IntBuurTag = CInt(pb_neighbor.Tag)
                        If Not AlreadyInWoord(IntBuurTag) Then
                            AutomatedAdditions += 1
                            i = AutomatedAdditions + UserMoveCount - 1    'hoevelste move waren we ?

                            'here we create the Usermove arraies...
                            ReDim Preserve UserMoves(i)
                            UserMoves(i).PlayerRecordIndex = CurrentPlayer
                            UserMoves(i).LetterIndex = IntBuurTag
                            UserMoves(i).letter = Letters(IntBuurTag).Letter
                            UserMoves(i).Waarde = Letters(IntBuurTag).Waarde
                            UserMoves(i).CurrentLocation = pb_neighbor.Name
                            UserMoves(i).VeldText = pb_neighbor.AccessibleDescription
                            UserMoves(i).AutomatedAddition = True
                        End If
                    Next
                Case Is = "U"
                    ' The scan starts at the row after the dropped one and runs up to "O". It
                    ' stops at the first empty square.
                    For pos = Asc(PictureboxRlocation) + 1 To Asc("O")
                        pb_neighbor = _
                               TryCast((MainFrm.Controls(Left(pb_sender.Name, 3) & Chr(pos) & Right("0" & PictureboxColibUserMove, 2))), System.Windows.Forms.PictureBox)

                        If pb_neighbor.Tag = "" Then Exit For
                        IntBuurTag = CInt(pb_neighbor.Tag)
                        If Not AlreadyInWoord(IntBuurTag) Then
                            AutomatedAdditions += 1
                            i = AutomatedAdditions + UserMoveCount - 1    'hoevelste move waren we ?

                            'here we create the Usermove arraies...
                            ReDim Preserve UserMoves(i)
                            UserMoves(i).PlayerRecordIndex = CurrentPlayer
                            UserMoves(i).LetterIndex = IntBuurTag
                            UserMoves(i).letter = Letters(IntBuurTag).Letter
                            UserMoves(i).Waarde = Letters(IntBuurTag).Waarde
                            UserMoves(i).CurrentLocation = pb_neighbor.Name
                            UserMoves(i).VeldText = pb_neighbor.AccessibleDescription
                            UserMoves(i).AutomatedAddition = True
                        End If
                    Next

            End Select


' All scans jump here on an empty square, so the buttons below are always updated once a move is
' recorded.
Tag1:

            'nu moeten we de nieuw evoorwaarden gaan mogelijkmaken: pass, swap, play-check en maybe een play2 knop...

            Select Case CurrentPlayer
                ' Player indexes 0 to 3 map to the player1 to player4 buttons, and any other index
                ' changes none. After a tile is placed, pass and swap are off and play is on. The
                ' Tag string holds the state.
                Case Is = 0                                                 '1e Player: tegenstander
                    MainFrm.pb_player1_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player1_pass.Tag = "disabled"

                    MainFrm.pb_player1_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player1_swap.Tag = "disabled"

                    MainFrm.pb_player1_play.Image = graphics.pb_play_enabled.Image
                    MainFrm.pb_player1_play.Tag = "enabled"

                Case Is = 1
                    MainFrm.pb_player2_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player2_pass.Tag = "disabled"

                    MainFrm.pb_player2_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player2_swap.Tag = "disabled"

                    MainFrm.pb_player2_play.Image = graphics.pb_play_enabled.Image
                    MainFrm.pb_player2_play.Tag = "enabled"

                Case Is = 2
                    MainFrm.pb_player3_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player3_pass.Tag = "disabled"

                    MainFrm.pb_player3_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player3_swap.Tag = "disabled"

                    MainFrm.pb_player3_play.Image = graphics.pb_play_enabled.Image
                    MainFrm.pb_player3_play.Tag = "enabled"

                Case Is = 3
                    MainFrm.pb_player4_pass.Image = graphics.pb_pass_disabled.Image
                    MainFrm.pb_player4_pass.Tag = "disabled"

                    MainFrm.pb_player4_swap.Image = graphics.pb_swap_disabled.Image
                    MainFrm.pb_player4_swap.Tag = "disabled"

                    MainFrm.pb_player4_play.Image = graphics.pb_play_enabled.Image
                    MainFrm.pb_player4_play.Tag = "enabled"
            End Select

            'Stop game

            MainFrm.pb_stop_game.Tag = "enabled"
            MainFrm.pb_stop_game.Image = graphics.pb_stop_game_enabled.Image
        End If   'waarin naast

    End Sub

    ''' <summary>
    ''' This is a linear search of UserMoves by letter index. It returns True on the first match.
    ''' </summary>
    Public Function AlreadyInWoord(ByVal Inx As Integer) As Boolean
        Dim b As Boolean = False
        For Each m In UserMoves
            If m.LetterIndex = Inx Then
                b = True
                Exit For
            End If
        Next
        AlreadyInWoord = b
    End Function

End Module
End Namespace
