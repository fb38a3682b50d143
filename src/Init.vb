''' <summary>
''' Holds the shared state of a two-player dice board game and the routines that read and change it:
''' green and red pawns, two or three dice, and the PictureBox cells on MainFrm. Pawn positions are
''' stored only as control names in Pawns. The first letter of a cell's name selects its area (S
''' start, c racetrack, g and r entry rows, P bear-off), and its Tag holds a color or die letters. A
''' turn runs UpDateScore, which turns the enabled dice into Score totals sorted high to low, then
''' GetPossibleMoves, which pairs occupied cells with those totals into PossibleMoves. Several
''' routines report through globals rather than return values, most of all GetNumberOfPiecesInCell
''' setting CellPopulationColor, so call order matters, and Pawns must be sized, as InitPawns does,
''' before SetupNewGame runs.
''' </summary>
Module Init

    ''' <summary>
    ''' The user32 function; its Short result is nonzero when the key is down or was pressed since
    ''' the previous query, and GetKeyState below treats any nonzero value as pressed.
    ''' </summary>
    Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short
    Public UserBreaksOffGame As Boolean = False
    Public MoveIndex As Integer = -1                                               ' -1 = not initialised, >-1 = current possible move used.

    ''' <summary>
    ''' Written as a side effect by GetNumberOfPiecesInCell and read straight after that call by
    ''' GetBoardValueForColors and RestoreAllTags; it holds the color of the last pawn counted, so
    ''' it only describes a cell right after a nonzero count.
    ''' </summary>
    Public CellPopulationColor As String = ""
    ''' <summary>
    ''' Board values computed by GetBoardValueForColors; both are set back to zero at the start of
    ''' each call, so they describe only the position at the last call.
    ''' </summary>
    Public GreenValue As Integer = 0
    Public RedValue As Integer = 0

    ''' <summary>
    ''' Index into PlayerSequence: 0 is the green player and 1 the red player as InitPlayers fills
    ''' it; SetupNewGame always starts with 0.
    ''' </summary>
    Public CurrentPlayer As Integer = 0
    ''' <summary>
    ''' Only 2 and 3 are handled by SetDice and ResetDice; with 2, Die3 is disabled, so UpDateScore
    ''' never produces entries with C.
    ''' </summary>
    Public NumberOfDice As Integer = 2
    ''' <summary>
    ''' Only 6 and 15 are handled by InitPawns and ResetBoard; any other value sizes Pawns but
    ''' leaves its records unset and the start images unchanged.
    ''' </summary>
    Public NumberOfPieces As Integer = 6

    Public StartingUp As Boolean = True
    ''' <summary>
    ''' Two entries, indices 0 and 1, matching the values CurrentPlayer takes.
    ''' </summary>
    Public PlayerSequence(1) As PlayerSequenceRecord
    Public GameStage As String = "Idle"                                ' Idle or Running
    Public CancelWasPressed As Boolean = False
    Public Debugrun As Boolean = False
    Public LogDir As String = ""
    Public DebugLogFile As String = ""
    Public Const HumanOpponent As String = "Human Opponent"
    Public Const ComputerOpponent As String = "Computer Opponent"

    Public Waiting4Selection As Boolean = False
    ''' <summary>
    ''' Set by SetupNewGame when the first player has to cast.
    ''' </summary>
    Public Waiting4Dice As Boolean = False
    Public DiceClickBeingProcessed As Boolean = False
    Public ZetMetMuisToegestaan As Boolean = False
    Public VinkLocation As PictureBox = Nothing

    Public SimulatedMove() As SimulatedMoveRecord
    Public DobbelstenenTotaal As Integer = 0
    Public MouseIsDown As Boolean = False
    Public MoveStack As Boolean = False
    ''' <summary>
    ''' Filled by UpDateScore with one entry per enabled die and per combination of enabled dice,
    ''' sorted by total from high to low; Members names the dice used, A for Die1, B for Die2 and C
    ''' for Die3.
    ''' </summary>
    Public Score() As ScorePunctuationsRecord
    Public Pawns() As PawnRecord                                                ' 0 .. NumberOfPieces-1 for Green, the rest for Red
    Public SimPawns() As PawnRecord
    Public PossibleMoves() As PossibleMovesRecord                               ' After we Cast the Dice, PossibleMoves are calculated
    Public NumberOfPieces2Move As Integer = 0   ' 1 = Pieces move as a Stack with one member and 3 = Pieces moved as a stack of 3

    ''' <summary>
    ''' Locations hold control names; a pawn stands on a cell when MyCurrentLocation equals that
    ''' PictureBox's Name, which is how GetNumberOfPiecesInCell, SetTag and the scoring find it.
    ''' </summary>
    Public Structure PawnRecord
        Public MyCurrentLocation As String
        Public MyBaseLocation As String
        Public MyColor As String
    End Structure

    Public Structure PlayerSequenceRecord
        Public myAlias As String
        Public myTypeOfPlayer As String
        Public myColor As String
    End Structure

    ''' <summary>
    ''' One candidate move. NumberOfMoves is the dice total used, not the step per pawn: a stack of
    ''' 2 using a total of 8 moves each pawn 4. ConCat is the key used to drop duplicates, and
    ''' Members names the dice spent.
    ''' </summary>
    Public Structure PossibleMovesRecord
        Public Source As PictureBox
        Public SourceDescription As String
        Public Destination As PictureBox
        Public DestinationDescription As String
        Public NumberOfPiecesInvolved As Integer
        Public NumberOfMoves As Integer
        Public DoneAsStack As Boolean
        Public ConCat As String
        Public Profit As Integer
        Public Members As String
    End Structure

    ''' <summary>
    ''' A dice total and the comma-separated die letters that make it, e.g. Score 8 with Members
    ''' "A,B" when Die1 shows 3 and Die2 shows 5.
    ''' </summary>
    Public Structure ScorePunctuationsRecord
        Public Score As Integer
        Public Members As String
    End Structure

    Public Structure SimulatedMoveRecord
        Public OriginalLocation As String
        Public OriginalDestination As String
        Public PawnInx As Integer
        Public SimulateHit As Boolean
        Public VictimLocation As String
        Public VictimBase As String
        Public VictimInx As Integer
    End Structure

    ''' <summary>
    ''' Rebuilds PossibleMoves for the current player from the latest dice. It first looks for stack
    ''' moves from cells holding 2 or more pieces, then for one-pawn moves from every occupied cell.
    ''' For each pairing of cell and Score entry it asks ValidateMove, and it takes the destination
    ''' from bestemming as it stands after that call. Finally it drops records that share a ConCat,
    ''' keeping the first. PossibleMoves stays Nothing when no record is added.
    ''' </summary>
    Sub GetPossibleMoves()
        Dim MyI As Integer = 0
        Dim bestemming As PictureBox = Nothing
        ' Index of the last record written; it is shared by all passes and advanced only before
        ' appends after the first, so PossibleMoves has no gaps.
        Dim I As Integer = 0
        Dim TargetCell As Integer = 0
        ' The player's color, e.g. "Green"; a cell is considered when its Tag is a leading part of
        ' this string or contains a die letter.
        Dim MyWholeColor As String = PlayerSequence(CurrentPlayer).myColor
        Dim NumberOfPiecesInCell As Integer = 0
        Dim BestemmingsScore As Integer = 0
        Dim BestemmingsDuplicaten() As PossibleMovesRecord

        ' ga naar de cellen met pionnen toe (niet de pionnen )
        ' Maak een lijst van mogelijke bestemmingen, zodat geen dubbelen gebruikt worden.
        UpDateScore()

        ' Clearing first means callers see an empty result as Nothing, never as the previous
        ' turn's list.
        If PossibleMoves IsNot Nothing Then
            Erase PossibleMoves
            PossibleMoves = Nothing    ' Om de vorige mogelijkheden wis te maken
        End If

        ' Is there a move to make?
        If Score IsNot Nothing Then
            ' Pass one, stack moves. Every PictureBox on the form is visited, and the name filter
            ' below keeps only start, racetrack and entry cells.
            For Each bron As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()         ' For each possible CurrentLocation, 
                ' InStr gives 0 when the first letter is not S, r, g or c, so any other control is
                ' skipped.
                If InStr("Srgc", Left(bron.Name, 1)) = 0 Then          ' filter out everything but c, start, g and r
                    Continue For
                End If
                ' InStr returns 1 when the Tag is the start of the color, and also when the Tag is
                ' empty, since an empty search string matches at position 1. Untagged cells
                ' therefore pass and the piece count below decides. Tags holding A, B or C pass as
                ' well.
                If (InStr(MyWholeColor, bron.Tag) = 1) Or (InStr(bron.Tag, "A") <> 0) Or (InStr(bron.Tag, "B") <> 0) Or (InStr(bron.Tag, "C") <> 0) Then
                    NumberOfPiecesInCell = GetNumberOfPiecesInCell(bron)
                    If NumberOfPiecesInCell < 2 Then ' there must be 2 or more to stack
                        Continue For
                    End If
                    For Each ScoreEntry As ScorePunctuationsRecord In Score
                        ' A nonzero remainder counts as True. Example: 2 pieces and a total of 8
                        ' leave 0 and go on; 2 pieces and 7 leave 1 and are skipped; 3 pieces need
                        ' a total of 3, 6, 9 and so on.
                        If ScoreEntry.Score Mod NumberOfPiecesInCell Then
                            Continue For ' if we can't stack the pieces in pairs or triplets then it's no use to investigate further
                        End If
                        ' Step for each piece in the stack: 8 \ 2 = 4, 9 \ 3 = 3.
                        BestemmingsScore = ScoreEntry.Score \ NumberOfPiecesInCell
                        ' ValidateMove gets the per-piece step and the stack size; TargetCell and
                        ' bestemming are passed in, and bestemming is read afterwards as the
                        ' destination.
                        If ValidateMove(bron, BestemmingsScore, NumberOfPiecesInCell, TargetCell, bestemming) Then ' is it possible such a move
                            ' The first append sizes the array to I, still 0; later ones grow it
                            ' by one.
                            If PossibleMoves Is Nothing Then
                                ReDim PossibleMoves(I)
                            Else
                                I = I + 1
                                ReDim Preserve PossibleMoves(I)
                            End If
                            PossibleMoves(I).Source = bron
                            PossibleMoves(I).SourceDescription = Cell2Verbose(bron)                     ' mooie naam voor source, dit is de Cell
                            PossibleMoves(I).Destination = bestemming
                            PossibleMoves(I).DestinationDescription = Cell2Verbose(bestemming)          ' idem, dus bestemming, waar de pion(nen) naartoe moet(en)
                            PossibleMoves(I).NumberOfMoves = ScoreEntry.Score
                            PossibleMoves(I).NumberOfPiecesInvolved = NumberOfPiecesInCell
                            PossibleMoves(I).DoneAsStack = True
                            ' Key for duplicate removal: source name, destination name, total and
                            ' "True" or "False", e.g. "Racetrack XIIRacetrack XV8True". Members is
                            ' not part of it.
                            PossibleMoves(I).ConCat = PossibleMoves(I).SourceDescription & PossibleMoves(I).DestinationDescription & PossibleMoves(I).NumberOfMoves.ToString & PossibleMoves(I).DoneAsStack
                            PossibleMoves(I).Members = ScoreEntry.Members
                            ' and an additional pawn stack of NumberPiecesInCell can be made, so make another PossibleMove

                            If InStr("g1,g2,g3,g4,g5,g6", bron.Name) Then
                                TargetCell = CInt(Right(bron.Name, 1)) + BestemmingsScore
                                If TargetCell <= 6 Then
                                    bestemming = TryCast(MainFrm.Controls("g" & TargetCell), PictureBox)
                                End If
                            End If
                            If InStr("r1,r2,r3,r4,r5,r6", bron.Name) Then
                                TargetCell = CInt(Right(bron.Name, 1)) + BestemmingsScore
                                If TargetCell <= 6 Then
                                    bestemming = TryCast(MainFrm.Controls("r" & TargetCell), PictureBox)
                                End If
                            End If
                            If PossibleMoves Is Nothing Then
                                ReDim PossibleMoves(I)
                            Else
                                I = I + 1
                                ReDim Preserve PossibleMoves(I)
                            End If
                            PossibleMoves(I).Source = bron
                            PossibleMoves(I).SourceDescription = Cell2Verbose(bron)                     ' mooie naam voor source, dit is de Cell
                            PossibleMoves(I).Destination = bestemming
                            PossibleMoves(I).DestinationDescription = Cell2Verbose(bestemming)          ' idem, dus bestemming, waar de pion(nen) naartoe moet(en)
                            PossibleMoves(I).NumberOfMoves = ScoreEntry.Score
                            PossibleMoves(I).NumberOfPiecesInvolved = NumberOfPiecesInCell
                            PossibleMoves(I).DoneAsStack = True
                            PossibleMoves(I).ConCat = PossibleMoves(I).SourceDescription & PossibleMoves(I).DestinationDescription & PossibleMoves(I).NumberOfMoves.ToString & PossibleMoves(I).DoneAsStack
                            PossibleMoves(I).Members = ScoreEntry.Members

                        End If                  'End If "Is it a valid move"

                    Next
                End If                  ' pionnen van de juiste kleur aanwezig
            Next bron
            ' Down here we process moves with just ONE pawn.
            For Each bron As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()         ' For each possible CurrentLocation, 
                If InStr("Srgc", Left(bron.Name, 1)) = 0 Then          ' filter out everything but c, start, g and r
                    Continue For
                End If
                ' Any occupied cell qualifies here, so a stack cell is offered again as a one-pawn
                ' move.
                NumberOfPiecesInCell = GetNumberOfPiecesInCell(bron)
                If NumberOfPiecesInCell = 0 Then
                    Continue For
                End If
                ' From here on every move carries a single pawn, whatever the height of the stack.
                NumberOfPiecesInCell = 1
                ' The same Tag filter as in pass one, including empty tags.
                If (InStr(MyWholeColor, bron.Tag) = 1) Or (InStr(bron.Tag, "A") <> 0) Or (InStr(bron.Tag, "B") <> 0) Or (InStr(bron.Tag, "C") <> 0) Then
                    For Each ScoreEntry As ScorePunctuationsRecord In Score
                        ' One pawn takes the whole total as its step, e.g. total 8 from "A,B"
                        ' moves one pawn 8 cells.
                        If ValidateMove(bron, ScoreEntry.Score, NumberOfPiecesInCell, TargetCell, bestemming) Then                 ' is it possible such a move
                            If PossibleMoves Is Nothing Then
                                ReDim PossibleMoves(I)
                            Else
                                I = I + 1
                                ReDim Preserve PossibleMoves(I)
                            End If
                            PossibleMoves(I).Source = bron
                            PossibleMoves(I).SourceDescription = Cell2Verbose(bron)                     ' mooie naam voor source, dit is de Cell
                            PossibleMoves(I).Destination = bestemming
                            PossibleMoves(I).DestinationDescription = Cell2Verbose(bestemming)          ' idem, dus bestemming, waar de pion(nen) naartoe moet(en)
                            PossibleMoves(I).NumberOfMoves = ScoreEntry.Score
                            PossibleMoves(I).NumberOfPiecesInvolved = 1
                            PossibleMoves(I).DoneAsStack = False
                            PossibleMoves(I).ConCat = PossibleMoves(I).SourceDescription & PossibleMoves(I).DestinationDescription & PossibleMoves(I).NumberOfMoves.ToString & PossibleMoves(I).DoneAsStack
                            PossibleMoves(I).Members = ScoreEntry.Members
                        End If
                        ' Entry-row targets are added whether or not ValidateMove accepted the
                        ' entry. For a source g1..g6 or r1..r6, each Score entry whose sum with
                        ' the cell number is at most 6 yields a record: r2 with total 3 gives r5,
                        ' while r2 with total 5 gives 7 and adds nothing. If ValidateMove chose
                        ' the same cell, the duplicate pass keeps one copy.
                        If InStr("g1,g2,g3,g4,g5,g6", bron.Name) Then
                            TargetCell = CInt(Right(bron.Name, 1)) + ScoreEntry.Score
                            If TargetCell <= 6 Then
                                bestemming = TryCast(MainFrm.Controls("g" & TargetCell), PictureBox)
                                If PossibleMoves Is Nothing Then
                                    ReDim PossibleMoves(I)
                                Else
                                    I = I + 1
                                    ReDim Preserve PossibleMoves(I)
                                End If
                                PossibleMoves(I).Source = bron
                                PossibleMoves(I).SourceDescription = Cell2Verbose(bron)                     ' mooie naam voor source, dit is de Cell
                                PossibleMoves(I).Destination = bestemming
                                PossibleMoves(I).DestinationDescription = Cell2Verbose(bestemming)          ' idem, dus bestemming, waar de pion(nen) naartoe moet(en)
                                PossibleMoves(I).NumberOfMoves = ScoreEntry.Score
                                PossibleMoves(I).NumberOfPiecesInvolved = 1
                                PossibleMoves(I).DoneAsStack = False
                                PossibleMoves(I).ConCat = PossibleMoves(I).SourceDescription & PossibleMoves(I).DestinationDescription & PossibleMoves(I).NumberOfMoves.ToString & PossibleMoves(I).DoneAsStack
                                PossibleMoves(I).Members = ScoreEntry.Members
                            End If
                        End If
                        If InStr("r1,r2,r3,r4,r5,r6", bron.Name) Then
                            TargetCell = CInt(Right(bron.Name, 1)) + ScoreEntry.Score
                            If TargetCell <= 6 Then
                                bestemming = TryCast(MainFrm.Controls("r" & TargetCell), PictureBox)
                                If PossibleMoves Is Nothing Then
                                    ReDim PossibleMoves(I)
                                Else
                                    I = I + 1
                                    ReDim Preserve PossibleMoves(I)
                                End If
                                PossibleMoves(I).Source = bron
                                PossibleMoves(I).SourceDescription = Cell2Verbose(bron)                     ' mooie naam voor source, dit is de Cell
                                PossibleMoves(I).Destination = bestemming
                                PossibleMoves(I).DestinationDescription = Cell2Verbose(bestemming)          ' idem, dus bestemming, waar de pion(nen) naartoe moet(en)
                                PossibleMoves(I).NumberOfMoves = ScoreEntry.Score
                                PossibleMoves(I).DoneAsStack = False
                                PossibleMoves(I).NumberOfPiecesInvolved = 1
                                PossibleMoves(I).ConCat = PossibleMoves(I).SourceDescription & PossibleMoves(I).DestinationDescription & PossibleMoves(I).NumberOfMoves.ToString & PossibleMoves(I).DoneAsStack
                                PossibleMoves(I).Members = ScoreEntry.Members
                            End If
                        End If
                    Next
                End If
            Next

            ' eliminate duplicate moves
            If PossibleMoves IsNot Nothing Then
                I = 0          ' Teller voor de mogelijkheden
                BestemmingsDuplicaten = Nothing
                ' Keeps the first record for each ConCat in original order and drops later ones
                ' even when their Members differ. For example, with both dice showing 4, the
                ' one-pawn moves using A and using B share a key and only the first survives.
                ' Stack and single records never merge, because DoneAsStack is part of the key.
                For MyI = 0 To PossibleMoves.Length - 1
                    If BestemmingsDuplicaten Is Nothing Then
                        ReDim BestemmingsDuplicaten(I)
                        BestemmingsDuplicaten(I) = PossibleMoves(MyI)      ' toe te voegen om duplicaten op te sporen
                    Else
                        ' FindIndex returns -1 when no kept record has this key.
                        If Array.FindIndex(BestemmingsDuplicaten, Function(f As PossibleMovesRecord) f.ConCat = PossibleMoves(MyI).ConCat) < 0 Then
                            I = I + 1
                            ReDim Preserve BestemmingsDuplicaten(I)
                            BestemmingsDuplicaten(I) = PossibleMoves(MyI)
                        End If
                    End If
                Next MyI
                ' PossibleMoves is rebuilt at exactly the number of kept records and refilled in
                ' the same order.
                Erase PossibleMoves
                ReDim PossibleMoves(BestemmingsDuplicaten.Length - 1)
                For MyI = 0 To BestemmingsDuplicaten.Length - 1
                    PossibleMoves(MyI) = BestemmingsDuplicaten(MyI)
                Next MyI
                Erase BestemmingsDuplicaten
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns a cell control into a display name: "c12" gives "Racetrack XII", "g3" or "r3" gives
    ''' "Entry III", a name starting with S gives "Start " and one starting with P gives "Bear Off
    ''' to Tray". Any other name is returned unchanged. Replace removes every occurrence of the
    ''' first letter, leaving the digits for CInt.
    ''' </summary>
    Function Cell2Verbose(ByRef Pb As PictureBox) As String
        ' netjes Pb afdrukken
        Dim Result As String = Pb.Name
        Dim FirstChar As String = Left(Pb.Name, 1)
        Dim RomanNumeral As String = ""
        Select Case FirstChar
            Case "S"
                Result = "Start "
            Case "c"
                RomanNumeral = FormatRoman(CInt(Replace(Pb.Name, FirstChar, ""))) ' verwijder het desbetreffende eerste teken
                Result = "Racetrack " & RomanNumeral
            Case "g", "r"
                RomanNumeral = FormatRoman(CInt(Replace(Pb.Name, FirstChar, "")))
                Result = "Entry " & RomanNumeral
            Case "P"
                Result = "Bear Off to Tray"
        End Select
        Return (Result)
    End Function

    ''' <summary>
    ''' Converts an integer to Roman numerals one decimal digit at a time, from the units upward,
    ''' building the string from the right.
    ''' </summary>
    Private Function FormatRoman(ByVal n As Integer) As String
        If n = 0 Then Return "0"
        Dim num As Integer = Math.Abs(n)
        Dim result As String = ""
        Dim pwr As Integer = 1

        ' pwr walks 1, 3, 5 through "IVXLCDM": units use I, V, X; tens X, L, C; hundreds C, D, M.
        ' Each pass takes the lowest digit off num. For 12, pass one (digit 2) gives "II", pass
        ' two (digit 1) gives "XII", and pass three (digit 0) adds nothing.
        Do
            Dim dgt As Integer = num Mod 10
            num \= 10

            Select Case dgt
                ' Digits 0 to 3 repeat the unit letter; PadLeft adds dgt copies on the left, so
                ' digit 2 at pwr 1 turns "" into "II".
                Case 0 To 3 : result = result.PadLeft(dgt + Len(result), Mid("IVXLCDM", pwr, 1))
                ' Mid takes two letters, the unit then the five, giving "IV", "XL" or "CD".
                Case 4 : result = Mid("IVXLCDM", pwr, 2) & result
                ' The five letter followed by dgt - 5 unit letters, e.g. 7 gives "VII".
                Case 5 To 8 : result = Mid("IVXLCDM", pwr + 1, 1) & _
                                       result.PadLeft((dgt - 5) + Len(result), Mid("IVXLCDM", pwr, 1))
                ' The unit letter then the ten letter, e.g. "IX" or "XC".
                Case 9 : result = Mid("IVXLCDM", pwr, 1) & Mid("IVXLCDM", pwr + 2, 1) & result
            End Select
            pwr += 2
        Loop While pwr <= 5

        ' What remains in num after three digits is thousands, written as that many M: 3012 gives
        ' "MMM" ahead of "XII".
        result = result.PadLeft(num + Len(result), "M"c)
        ' Negative input was converted as its absolute value and gets its sign here.
        If n < 0 Then result = "-" & result

        Return result
    End Function


    ''' <summary>
    ''' Sizes Pawns for both colors, green first then red, matching the layout noted on Pawns. Every
    ''' pawn gets its start cell as base and its park cell as current location; ResetBoard later
    ''' moves the current locations to the start cells.
    ''' </summary>
    Sub InitPawns()
        Dim MyIndex As Integer = 0
        ReDim Pawns(NumberOfPieces * 2 - 1)  ' two sets of pieces: green and red
        ' Only 6 and 15 are filled; for any other count the records keep unset fields.
        Select Case NumberOfPieces
            Case 6
                For MyIndex = 0 To 5 ' green 
                    Pawns(MyIndex).MyBaseLocation = "Start_green"
                    Pawns(MyIndex).MyCurrentLocation = "park_green"
                    Pawns(MyIndex).MyColor = "Green"
                Next
                For MyIndex = 6 To 11 ' red
                    Pawns(MyIndex).MyBaseLocation = "Start_red"
                    Pawns(MyIndex).MyCurrentLocation = "park_red"
                    Pawns(MyIndex).MyColor = "Red"
                Next
            Case 15
                For MyIndex = 0 To 14 ' green 
                    Pawns(MyIndex).MyBaseLocation = "Start_green"
                    Pawns(MyIndex).MyCurrentLocation = "park_green"
                    Pawns(MyIndex).MyColor = "Green"
                Next
                For MyIndex = 15 To 29 ' red
                    Pawns(MyIndex).MyBaseLocation = "Start_red"
                    Pawns(MyIndex).MyCurrentLocation = "park_red"
                    Pawns(MyIndex).MyColor = "Red"
                Next
        End Select
        ' Pawns have been initialised
    End Sub

    ''' <summary>
    ''' Builds Score from the dice that are still enabled, using each die's Tag as its face value.
    ''' Singles come first, then pairs, then the triple, and the list is then sorted by total from
    ''' high to low. Example: Die1 showing 3 and Die2 showing 5 enabled, Die3 off, give 3 "A", 5
    ''' "B", 8 "A,B", sorted to 8, 5, 3.
    ''' </summary>
    Sub UpDateScore()
        Dim tmpMyIDX As Integer = 0
        Dim J As Long = 0

        ' Dropping the old list makes the first ReDim below start again at index 0.
        If Score IsNot Nothing Then
            Score = Nothing
        End If
        ' Each block appends one entry: the first sizes Score to one slot and later ones grow it,
        ' with tmpMyIDX kept as the last index.
        If MainFrm.Die1.Enabled Then                                ' source of moves -> die1
            If Score Is Nothing Then
                ReDim Score(tmpMyIDX)
            Else
                tmpMyIDX = tmpMyIDX + 1
                ReDim Preserve Score(tmpMyIDX)
            End If
            Score(tmpMyIDX).Score = MainFrm.Die1.Tag
            Score(tmpMyIDX).Members = "A"
        End If
        If MainFrm.Die2.Enabled Then                                ' source of moves -> die2
            If Score Is Nothing Then
                ReDim Score(tmpMyIDX)
            Else
                tmpMyIDX = tmpMyIDX + 1
                ReDim Preserve Score(tmpMyIDX)
            End If
            Score(tmpMyIDX).Score = MainFrm.Die2.Tag
            Score(tmpMyIDX).Members = "B"
        End If
        If MainFrm.Die3.Enabled Then                                ' source of moves -> die3
            If Score Is Nothing Then
                ReDim Score(tmpMyIDX)
            Else
                tmpMyIDX = tmpMyIDX + 1
                ReDim Preserve Score(tmpMyIDX)
            End If
            Score(tmpMyIDX).Score = MainFrm.Die3.Tag
            Score(tmpMyIDX).Members = "C"
        End If
        ' A combination needs every die in it to be enabled, so disabling a used die removes every
        ' total that includes it.
        If MainFrm.Die1.Enabled And MainFrm.Die2.Enabled Then        ' die1, 2
            If Score Is Nothing Then
                ReDim Score(tmpMyIDX)
            Else
                tmpMyIDX = tmpMyIDX + 1
                ReDim Preserve Score(tmpMyIDX)
            End If
            Score(tmpMyIDX).Score = CInt(MainFrm.Die1.Tag) + CInt(MainFrm.Die2.Tag)
            Score(tmpMyIDX).Members = "A,B"
        End If
        If MainFrm.Die1.Enabled And MainFrm.Die3.Enabled Then       ' die1, 3
            If Score Is Nothing Then
                ReDim Score(tmpMyIDX)
            Else
                tmpMyIDX = tmpMyIDX + 1
                ReDim Preserve Score(tmpMyIDX)
            End If
            Score(tmpMyIDX).Score = CInt(MainFrm.Die1.Tag) + CInt(MainFrm.Die3.Tag)
            Score(tmpMyIDX).Members = "A,C"
        End If
        If MainFrm.Die2.Enabled And MainFrm.Die3.Enabled Then       ' die 2, 3
            If Score Is Nothing Then
                ReDim Score(tmpMyIDX)
            Else
                tmpMyIDX = tmpMyIDX + 1
                ReDim Preserve Score(tmpMyIDX)
            End If
            Score(tmpMyIDX).Score = CInt(MainFrm.Die2.Tag) + CInt(MainFrm.Die3.Tag)
            Score(tmpMyIDX).Members = "B,C"
        End If
        If MainFrm.Die1.Enabled And MainFrm.Die2.Enabled And MainFrm.Die3.Enabled Then       ' die1 ,2, 3
            If Score Is Nothing Then
                ReDim Score(tmpMyIDX)
            Else
                tmpMyIDX = tmpMyIDX + 1
                ReDim Preserve Score(tmpMyIDX)
            End If
            Score(tmpMyIDX).Score = CInt(MainFrm.Die1.Tag) + CInt(MainFrm.Die2.Tag) + CInt(MainFrm.Die3.Tag)
            Score(tmpMyIDX).Members = "A,B,C"
        End If
        ' sort descending on score
        Dim gap As Long = Score.Length - 1
        Dim switch As Integer
        Dim temp As ScorePunctuationsRecord
        ' Comb sort: the gap shrinks by a factor of 1.3 per pass, rounded down and kept at least
        ' 1, and passes repeat until a pass at gap 1 swaps nothing. With 7 entries the gaps run 4,
        ' 3, 2, 1.
        Do
            gap = Int(gap / 1.3)
            If gap < 1 Then
                gap = 1
            End If

            switch = 0
            For J = 0 To Score.Length - 1 - gap
                Dim K As Long = J + gap
                ' Swapping when the left total is smaller puts larger totals first; a one-entry
                ' list compares no pairs and ends after one pass.
                If Score(J).Score < Score(K).Score Then
                    temp = Score(J)
                    Score(J) = Score(K)
                    Score(K) = temp
                    switch = switch + 1
                End If
            Next J
        Loop Until switch = 0 And gap = 1
    End Sub

    ''' <summary>
    ''' Re-enables Die1 and Die2, and Die3 when three dice are in play, and restores each die's
    ''' picture to the face named by its Tag; a Tag outside "1" to "6" leaves the picture as it was.
    ''' Because UpDateScore reads Enabled, every die counts again in the next Score.
    ''' </summary>
    Sub ResetDice()
        MainFrm.Die1.Enabled = True
        MainFrm.Die2.Enabled = True
        Select Case MainFrm.Die1.Tag
            Case "1"
                MainFrm.Die1.Image = graphics.pb_dice_1.Image
            Case "2"
                MainFrm.Die1.Image = graphics.pb_dice_2.Image
            Case "3"
                MainFrm.Die1.Image = graphics.pb_dice_3.Image
            Case "4"
                MainFrm.Die1.Image = graphics.pb_dice_4.Image
            Case "5"
                MainFrm.Die1.Image = graphics.pb_dice_5.Image
            Case "6"
                MainFrm.Die1.Image = graphics.pb_dice_6.Image
        End Select
        Select Case MainFrm.Die2.Tag
            Case "1"
                MainFrm.Die2.Image = graphics.pb_dice_1.Image
            Case "2"
                MainFrm.Die2.Image = graphics.pb_dice_2.Image
            Case "3"
                MainFrm.Die2.Image = graphics.pb_dice_3.Image
            Case "4"
                MainFrm.Die2.Image = graphics.pb_dice_4.Image
            Case "5"
                MainFrm.Die2.Image = graphics.pb_dice_5.Image
            Case "6"
                MainFrm.Die2.Image = graphics.pb_dice_6.Image
        End Select
        If NumberOfDice = 3 Then
            MainFrm.Die3.Enabled = True
            Select Case MainFrm.Die3.Tag
                Case "1"
                    MainFrm.Die3.Image = graphics.pb_dice_1.Image
                Case "2"
                    MainFrm.Die3.Image = graphics.pb_dice_2.Image
                Case "3"
                    MainFrm.Die3.Image = graphics.pb_dice_3.Image
                Case "4"
                    MainFrm.Die3.Image = graphics.pb_dice_4.Image
                Case "5"
                    MainFrm.Die3.Image = graphics.pb_dice_5.Image
                Case "6"
                    MainFrm.Die3.Image = graphics.pb_dice_6.Image
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Starts a game: clears the board, resets the dice and hands the first turn to player 0, with
    ''' the cast button enabled and Waiting4Dice set. Pawns must already be sized, because
    ''' ResetBoard walks it.
    ''' </summary>
    Sub SetupNewGame()
        ResetBoard()
        ResetDice()
        DiceClickBeingProcessed = False
        MainFrm.pb_crown.Visible = False
        MainFrm.pb_crown.SendToBack()
        CurrentPlayer = 0
        MainFrm.pctCurrPlayer.Image = graphics.marble_green.Image
        MainFrm.StopGame.Enabled = True
        MainFrm.pb_cast.Enabled = True
        MainFrm.pb_cast.Image = graphics.pb_cast_enabled.Image
        Waiting4Dice = True
        UserBreaksOffGame = False
        GameStage = "Running"
        MainFrm.pctCurrPlayer.Select() ' Zet beurt aan speler 1

        MainFrm.lst_log.Items.Clear()
        Bericht("Game on", 1)
        ' For a computer player the cast click handler is called directly, so the opening cast
        ' runs inside this call; any other player type just returns.
        Select Case PlayerSequence(CurrentPlayer).myTypeOfPlayer
            Case HumanOpponent
                'Ask human opponent to Cast the Dice
                MainFrm.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & ", cast the dice."
                Bericht(PlayerSequence(CurrentPlayer).myAlias & ", cast the dice.", 1)

            Case ComputerOpponent
                MainFrm.txt_info.Text = "Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the dice."
                Log("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the dice.")
                Bericht("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the dice.", 1)
                MainFrm.pb_cast_Click(vbNull, Nothing)
            Case Else
                Exit Sub
        End Select

    End Sub

    ''' <summary>
    ''' Empties every track and entry cell and shows the full stack picture on both start cells. It
    ''' also disables the move options control and puts each pawn's current location on its color's
    ''' start cell.
    ''' </summary>
    Sub ResetBoard()
        Dim myIDX As Integer = 0
        ' Maak alle cellen op Board LEEG
        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            ' Every board cell (track c, entry rows g and r) loses both its image and its tag.
            If InStr("crg", Left(cel.Name, 1)) Then                 ' Omvat alle cellen met een naam beginnende met c, r of g
                cel.Image = Nothing
                cel.Tag = ""
            End If
        Next cel
        MainFrm.park_green.Image = Nothing : MainFrm.park_red.Image = Nothing
        Select Case NumberOfPieces
            Case 6
                MainFrm.Start_Green.Image = graphics.green_06.Image : MainFrm.Start_Red.Image = graphics.red_06.Image
            Case 15
                MainFrm.Start_Green.Image = graphics.green_15.Image : MainFrm.Start_Red.Image = graphics.red_15.Image
        End Select
        MainFrm.move_options.Image = graphics.moves_disabled.Image
        MainFrm.move_options.Enabled = False
        ' Tagging start cells with their color lets the Tag filter in GetPossibleMoves accept a
        ' start cell only for the matching player: "Green" is at position 1 of "Green", "Red" is
        ' not found in it.
        MainFrm.Start_Green.Tag = "Green" : MainFrm.Start_Red.Tag = "Red"
        ' Pawns must exist here; pawns with a color other than Green or Red keep their location.
        For myIDX = 0 To Pawns.Length - 1
            Select Case Pawns(myIDX).MyColor
                Case "Green"
                    Pawns(myIDX).MyCurrentLocation = "Start_Green"
                Case "Red"
                    Pawns(myIDX).MyCurrentLocation = "Start_Red"
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Both seats default to human players, green first, so CurrentPlayer 0 means green.
    ''' </summary>
    Sub InitPlayers()
        PlayerSequence(0).myAlias = "Player Green"
        PlayerSequence(0).myTypeOfPlayer = HumanOpponent
        PlayerSequence(0).myColor = "Green"
        PlayerSequence(1).myAlias = "Player Red"
        PlayerSequence(1).myTypeOfPlayer = HumanOpponent
        PlayerSequence(1).myColor = "Red"
    End Sub


    ''' <summary>
    ''' Scores the position for each color into GreenValue and RedValue. It counts occupied cells
    ''' rather than pawns, except for the racetrack stack bonus. Each cell's whole value goes to the
    ''' color left in CellPopulationColor, which is the last pawn counted there.
    ''' </summary>
    Sub GetBoardValueForColors()

        Dim CellNumber As Integer = 0
        Dim NumberOfPiecesInCell As Integer = 0
        Dim CellValue As Integer = 0
        Dim Bonus As Integer = 0
        GreenValue = 0
        RedValue = 0
        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Debugrun Then WriteLog("[GetBoardValueForColors] veld " & cel.Name)
            Select Case Left(cel.Name, 1)
                Case "r", "g"
                    If Debugrun Then WriteLog("[GetBoardValueForColors] veld " & cel.Name)
                    NumberOfPiecesInCell = GetNumberOfPiecesInCell(cel)
                    If Debugrun Then WriteLog("[GetBoardValueForColors] aantal = " & NumberOfPiecesInCell)
                    If NumberOfPiecesInCell = 0 Then
                        Continue For
                    End If
                    ' The digits after the first letter: "g4" gives 4, "r12" gives 12.
                    CellNumber = CInt(Right(cel.Name, (cel.Name.Length - 1)))
                    If Debugrun Then WriteLog("[GetBoardValueForColors] nummer = " & CellNumber)
                    ' An entry cell adds ten times its number once per occupied cell, e.g. green
                    ' on g4 adds 40 to GreenValue however many pawns stand there.
                    CellValue = CellNumber * 10
                    If Debugrun Then WriteLog("[GetBoardValueForColors] waarde = " & CellValue)
                    If Debugrun Then WriteLog("[GetBoardValueForColors] -------------------")
                    ' CellPopulationColor comes from the GetNumberOfPiecesInCell call above.
                    Select Case CellPopulationColor
                        Case "Green"
                            GreenValue = GreenValue + CellValue
                        Case "Red"
                            RedValue = RedValue + CellValue
                    End Select

                Case "P"
                    If Debugrun Then WriteLog("[GetBoardValueForColors] veld " & cel.Name)
                    ' A bear-off cell with any pawn adds a flat 1,000,000, which outweighs every
                    ' other term.
                    If GetNumberOfPiecesInCell(cel) = 0 Then Continue For
                    Select Case CellPopulationColor
                        Case "Green"
                            GreenValue = GreenValue + 1000000
                            If Debugrun Then WriteLog("[GetBoardValueForColors] waarde = " & GreenValue)
                            If Debugrun Then WriteLog("[GetBoardValueForColors] -------------------")

                        Case "Red"
                            RedValue = RedValue + 1000000
                            If Debugrun Then WriteLog("[GetBoardValueForColors] waarde = " & RedValue)
                            If Debugrun Then WriteLog("[GetBoardValueForColors] -------------------")

                    End Select
                Case "c"                                            ' racetrack, two or more pieces in a cell give a bonus
                    If Debugrun Then WriteLog("[GetBoardValueForColors] veld " & cel.Name)
                    NumberOfPiecesInCell = GetNumberOfPiecesInCell(cel)
                    If Debugrun Then WriteLog("[GetBoardValueForColors] aantal = " & NumberOfPiecesInCell)
                    ' Any nonzero count counts as True.
                    If NumberOfPiecesInCell Then
                        CellNumber = CInt(Right(cel.Name, (cel.Name.Length - 1)))
                        ' 60 plus eleven times the cell number: c5 gives 60 + 5 + 50 = 115.
                        CellValue = 60 + CellNumber + CellNumber * 10
                        If Debugrun Then WriteLog("[GetBoardValueForColors] waarde zonder BONUS= " & CellValue)
                        ' Bonus: 2 pieces give 4000, more pieces give their number

                        If NumberOfPiecesInCell = 2 Then
                            Bonus = 4000
                        ElseIf NumberOfPiecesInCell > 2 Then
                            Bonus = NumberOfPiecesInCell
                        Else
                            Bonus = 0
                        End If
                        If Debugrun Then WriteLog("[GetBoardValueForColors] Bonus = " & Bonus)
                        ' Worked through for c5: two pieces give 115 + 4000 = 4115, three give 115
                        ' + 3 = 118, and one gives 115.
                        CellValue = CellValue + Bonus
                        Select Case CellPopulationColor
                            Case "Green"
                                GreenValue = GreenValue + CellValue
                                If Debugrun Then WriteLog("[GetBoardValueForColors] waarde = " & GreenValue)
                                If Debugrun Then WriteLog("[GetBoardValueForColors] -------------------")

                            Case "Red"
                                RedValue = RedValue + CellValue
                                If Debugrun Then WriteLog("[GetBoardValueForColors] waarde = " & RedValue)
                                If Debugrun Then WriteLog("[GetBoardValueForColors] -------------------")

                        End Select
                    End If
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Turns off dropping on every track and entry cell and replaces die-letter tags with a pawn
    ''' color through SetTag.
    ''' </summary>
    Sub DisAllowDropOnAll()
        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If InStr("crg", Left(cel.Name, 1)) Then
                cel.AllowDrop = False
                ' InStr is 0 when the tag is not part of "Green Red", so tags such as "A" or "A,B"
                ' are reset while "Green" and "Red" stay.
                If (cel.Tag <> "") And (InStr("Green Red", cel.Tag) = 0) Then ' Only Replace the A,B, and C values in the Tags. not the Color values.
                    SetTag(cel)
                End If
            End If
        Next cel
    End Sub

    ''' <summary>
    ''' Takes the first match in Pawns order, so green wins when both colors share a cell, unlike
    ''' GetNumberOfPiecesInCell, whose color ends on the last match. When no pawn stands on the
    ''' cell, the Tag keeps its old value.
    ''' </summary>
    Sub SetTag(ByRef P As PictureBox)
        For I = 0 To Pawns.Length - 1
            If Pawns(I).MyCurrentLocation = P.Name Then
                P.Tag = Pawns(I).MyColor           ' Color of the first pawn found
                Exit Sub
            End If
        Next I
        ' pb does not hold any Pawns
    End Sub

    ''' <summary>
    ''' Lays out the dice for the chosen count. With 2, Die3 is hidden and disabled and the other
    ''' two sit in the positions for a pair. With 3, all three are shown, enabled and spread along
    ''' the row. Any other count changes nothing.
    ''' </summary>
    Sub SetDice()
        Select Case NumberOfDice
            Case 2
                MainFrm.Die3.Visible = False : MainFrm.Die3.Enabled = False
                MainFrm.Die1.Location = New Point(835, 465)
                MainFrm.Die2.Location = New Point(896, 465)
                MainFrm.Die1.Enabled = True : MainFrm.Die2.Enabled = True
            Case 3
                MainFrm.Die1.Location = New Point(808, 465)
                MainFrm.Die2.Location = New Point(869, 465)
                MainFrm.Die3.Location = New Point(929, 465)
                MainFrm.Die1.Enabled = True : MainFrm.Die2.Enabled = True : MainFrm.Die3.Enabled = True : MainFrm.Die3.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Counts pawns whose current location equals the control's name: two green pawns on c5 give 2
    ''' and leave CellPopulationColor "Green", and an empty cell returns 0.
    ''' </summary>
    Function GetNumberOfPiecesInCell(ByRef bestemming As PictureBox) As Integer
        Dim mypawn As PawnRecord
        Dim TempCount As Integer = 0

        For Each mypawn In Pawns
            If mypawn.MyCurrentLocation = bestemming.Name Then
                ' Side effect: callers read CellPopulationColor right after this call. It ends as
                ' the color of the last matching pawn in Pawns order (red after green). It keeps
                ' its old value when the cell is empty.
                CellPopulationColor = mypawn.MyColor
                TempCount = TempCount + 1
            End If
        Next
        Return TempCount
    End Function

    Sub RestoreAllTags()
        ' every pb tagged A, B or C gets its color tag back (or an empty tag)
        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            ' Only tags containing an uppercase A, B or C are touched; "Green" and "Red" contain
            ' none of these letters and are kept. Unlike DisAllowDropOnAll, a tagged cell with no
            ' pawns ends with an empty Tag.
            If (InStr(cel.Tag, "A") <> 0) Or (InStr(cel.Tag, "B") <> 0) Or (InStr(cel.Tag, "C") <> 0) Then
                ' This count also sets CellPopulationColor, which the Else branch relies on.
                If (GetNumberOfPiecesInCell(cel)) = 0 Then ' the pb does not hold Pawns
                    cel.Tag = ""  ' So make tag empty
                Else           'pb does hold pawns
                    cel.Tag = CellPopulationColor
                End If
            End If
        Next cel
    End Sub

    ''' <summary>
    ''' Draws the stack picture for a cell from its pawn count and the current player's color, so it
    ''' fits cells the current player has just moved onto; an empty cell loses its image.
    ''' </summary>
    Sub SetCellImage(ByRef Bestemming As PictureBox)
        Dim PawnColor As String = PlayerSequence(CurrentPlayer).myColor ' either Green or Red.
        Dim NumberOfPawns As Integer = GetNumberOfPiecesInCell(Bestemming) ' how high is the stack?
        Dim CellPieces As PictureBox = Nothing
        If NumberOfPawns = 0 Then
            Bestemming.Image = Nothing
            Exit Sub
        End If
        ' picture named like "green_07"
        CellPieces = TryCast(graphics.Controls(LCase(PawnColor) & "_" & Right("0" & NumberOfPawns.ToString, 2)), PictureBox)
        Bestemming.Image = CellPieces.Image
    End Sub

    ''' <summary>
    ''' Writes four lines of Visual Basic text to the log for each c cell, then each g cell, then
    ''' each r cell, forming a DragLeave handler that forwards to DoBoardDragLeave.
    ''' </summary>
    Sub GenerateVeldenDefinitie()
        ' writes the DragLeave event handler code for the board cells to the log
        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            ' Not applies to the whole comparison, so only names whose first letter is c pass.
            If Not InStr("c", Left(cel.Name, 1)) = 1 Then
                Continue For
            End If
            ' For a cell named c5 this line reads "Private sub c5_DragLeave(sender As Object, e As
            ' EventArgs) Handles c5.DragLeave".
            WriteLog("Private sub " & cel.Name & "_DragLeave(sender As Object, e As EventArgs) Handles " & cel.Name & ".DragLeave")
            WriteLog("Dim pb As PictureBox = " & cel.Name)
            WriteLog("DoBoardDragLeave(sender, e, pb)")
            WriteLog("End Sub" & vbCrLf & vbCrLf)
        Next cel

        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Not InStr("g", Left(cel.Name, 1)) = 1 Then
                Continue For
            End If
            WriteLog("Private sub " & cel.Name & "_DragLeave(sender As Object, e As EventArgs) Handles " & cel.Name & ".DragLeave")
            WriteLog("Dim pb As PictureBox = " & cel.Name)
            WriteLog("DoBoardDragLeave(sender, e, pb)")
            WriteLog("End Sub" & vbCrLf & vbCrLf)
        Next cel

        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Not InStr("r", Left(cel.Name, 1)) = 1 Then
                Continue For
            End If
            WriteLog("Private sub " & cel.Name & "_DragLeave(sender As Object, e As EventArgs) Handles " & cel.Name & ".DragLeave")
            WriteLog("Dim pb As PictureBox = " & cel.Name)
            WriteLog("DoBoardDragLeave(sender, e, pb)")
            WriteLog("End Sub" & vbCrLf & vbCrLf)
        Next cel

        For Each cel As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If InStr("Start", Left(cel.Name, 5)) > 0 Then
                Continue For ' zijn er maar twee van
            End If

        Next cel

    End Sub

    ''' <summary>
    ''' True when Key1 and each extra key supplied report a nonzero GetAsyncKeyState, where -1 means
    ''' the key was not given. Checking stops at the first key that reports zero. Any nonzero value
    ''' counts, including a press since the previous query, not only a key held down.
    ''' </summary>
    Function GetKeyState(ByVal Key1 As Integer, Optional ByVal Key2 As Integer = -1, Optional ByVal Key3 As Integer = -1) As Boolean
        If GetAsyncKeyState(Key1) Then
            If Key2 > -1 Then
                If GetAsyncKeyState(Key2) Then
                    If Key3 > -1 Then
                        If GetAsyncKeyState(Key3) Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return True
                    End If
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Else
            Return False
        End If

    End Function
End Module
