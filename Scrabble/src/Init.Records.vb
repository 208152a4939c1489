' Declares plain record types for a Scrabble game: words on the board, the open space around a
' cell, letters, swaps, user moves and players. Several fields hold PictureBox controls, which is
' why Windows Forms is imported. Being Structures, these records are copied on assignment, so
' editing a copy leaves the original unchanged, while PictureBox fields in both still point to the
' same control.
Imports System.Windows.Forms

Namespace Scrabble
Module Init

#Region "Records"

    Public Structure WordsOnBoardRecord
        ''' <summary>
        ''' Fields declared with Dim inside a Structure are Public, so every field here can be read
        ''' and set from anywhere.
        ''' </summary>
        Dim Woord As String
        Dim StartLocatie As PictureBox
        Dim EindLocatie As PictureBox
        Dim Richting As String
        Dim RuimteBegin As Integer
        Dim RuimteEinde As Integer
        Dim LangerWoord As String
        Dim NieuweStartLocatie As PictureBox
        Dim NieuweEindLocatie As PictureBox
        Dim NieuweLengte As Integer
    End Structure

    Public Structure RuimteRecord
        Dim Cel As PictureBox
        Dim Letter As String
        Dim Richting As String
        Dim Speelruimte As Integer
        ''' <summary>
        ''' The cells are seven separate fields, not an array, so code must name each one and cannot
        ''' loop over them.
        ''' </summary>
        Dim Cel1 As PictureBox
        Dim Cel2 As PictureBox
        Dim Cel3 As PictureBox
        Dim Cel4 As PictureBox
        Dim Cel5 As PictureBox
        Dim Cel6 As PictureBox
        Dim Cel7 As PictureBox
        Dim Word As String
        Dim WildCard As Boolean
        Dim Lengte As Integer
        Dim Waarde As String
    End Structure

    Public Structure FieldRecord
        Dim Field As String
    End Structure

    Public Structure ExtraWordRecord
        Dim Woord As String
        Dim Waarde As Integer
    End Structure

    Public Structure LettersRecord
        Dim Inx As Integer
        Dim Letter As String
        Dim Waarde As Integer
        Dim InBag As Boolean
        Dim IsLocked As Boolean
        Dim PartOfExistingWord As Boolean
    End Structure

    Public Structure SwapRecord
        Dim SwapPictureBox As String
        Dim SwapIndex As Integer
        Dim LetterPictureBox As String
        Dim Letterparent As String
    End Structure

    Public Structure UserMovesRecord
        Dim PlayerRecordIndex As Integer
        Dim LetterIndex As Integer
        Dim letter As String
        Dim Waarde As Integer
        Dim CurrentLocation As String
        Dim VeldText As String
        Dim AutomatedAddition As Boolean
    End Structure

    Public Structure PlayerRecord
        Dim Index As Integer
        Dim Player As String
        Dim myTypeOfPlayer As String
        Dim Name As String
        Dim StartsAsFirst As Boolean
        Dim Score As Integer
        Dim PreviousTurnWasPassed As Boolean
    End Structure

#End Region

End Module
End Namespace
