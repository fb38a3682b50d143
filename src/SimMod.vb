' Plays the computer side by scoring candidate moves on a scratch copy of the board. Each Analyse
' routine refreshes SimPawns from Pawns, calls GetPossibleMoves, and for each candidate calls
' SimulateAMove, GetSimBoardvalues and ReverseASimulation in that order, storing its own score
' minus the opponent's as the move's Profit. PossibleMoves is then comb-sorted so the highest
' Profit comes first. State passes through module-level values: SimPawns, PossibleMoves,
' SimulatedMove, GreenValue, RedValue and CellPopulationColor, which GetNumberOfPiecesInCellName
' sets as a side effect and the hit decision reads.
Option Explicit On
''' <summary>
''' The actual Duodecim_Scripta Computer_Player.
''' </summary>
Module SimMod

#Region "GREEN-computer"
    ''' <summary>
    ''' Called from ProcessThisTurn and MainFrm.move_options_Click.
    ''' </summary>
    Public Sub AnalyseGreenMoves()
        Dim I As Integer = 0
        Dim nRuns As Long
        Dim anPieces2Move As Integer = 0
        Dim nTotalPiecesInCell As Integer = 0
        ' Colour of the opponent: when a destination is held by this colour, the move is simulated
        ' as a hit.
        Dim ActiveColor As String = "Red"
        Dim Counter As Integer

        'Initialiseer de simpawns
        ReDim SimPawns(Pawns.Length - 1)
        'Zet de simpawns gelijk aan de echte pawns
        For I = 0 To Pawns.Length - 1
            ' Starts the simulation from the real board positions; ReverseASimulation reassigns
            ' from Pawns the same way after each trial.
            SimPawns(I) = Pawns(I)
        Next
        'Bepaal het aantal Gemiddelde zetten op basis van de gesimuleerde opstelling
        GetPossibleMoves()
        ' With no candidates the computer forfeits the turn: the player is told, play passes to
        ' the other side and nothing is scored or sorted.
        If PossibleMoves Is Nothing Then
            Bericht(PlayerSequence(CurrentPlayer).myAlias & " has no more valid moves and looses the turn.", 1)
            SwapPlayers()
            Exit Sub
        End If

        If Debugrun = True Then WriteLog("-------------------------------------------")
        If Debugrun = True Then WriteLog("Inhoud Possible GREEN Moves:")
        For Each element In PossibleMoves
            If Debugrun = True Then WriteLog("Van " & element.SourceDescription & " naar " & element.DestinationDescription & " aantal zetten= " & element.NumberOfMoves & "als stack=" & element.DoneAsStack & " Anatlpieces2move= " & element.NumberOfPiecesInvolved & " Profit = " & element.Profit)
        Next
        If Debugrun = True Then WriteLog("-------------------------------------------")

        If PossibleMoves Is Nothing Then SwapPlayers() : Exit Sub
        'Bepaal de waarde van de mogelijke moves
        For I = 0 To PossibleMoves.Length - 1
            ' Green takes the number of moving pawns from the move record, while the red routine
            ' recomputes it from the source cell.
            anPieces2Move = PossibleMoves(I).NumberOfPiecesInvolved
            nTotalPiecesInCell = GetNumberOfPiecesInCell(PossibleMoves(I).Destination)
            '26 01 2014 ivm double kicking *
            If CellPopulationColor = ActiveColor Then
                ' When the colour left in CellPopulationColor is the opponent's, the destination
                ' is passed as HitField so its occupants go back to their bases in the simulation.
                SimulateAMove(PossibleMoves(I).Source.Name, PossibleMoves(I).Destination.Name, anPieces2Move, nTotalPiecesInCell, PossibleMoves(I).Destination.Name)
            Else
                SimulateAMove(PossibleMoves(I).Source.Name, PossibleMoves(I).Destination.Name, anPieces2Move, nTotalPiecesInCell)
            End If

            ' Score the simulated board, then undo it before the next candidate so every move is
            ' judged from the same starting position.
            Call GetSimBoardvalues()
            PossibleMoves(I).Profit = GreenValue - RedValue
            Call ReverseASimulation()
        Next
        ' Comb sort with shrink factor 1.3: for 10 moves the gap runs 9 to 6, 4, 3, 2, then stays
        ' 1 until a pass makes no swap. With one move the gap is forced to 1 and the empty pass
        ' ends the loop at once.
        nRuns = PossibleMoves.Length - 1
        Do
            nRuns = Int(nRuns / 1.3)
            If nRuns < 1 Then nRuns = 1
            Counter = 0
            For I = 0 To (PossibleMoves.Length - 1 - nRuns)
                Dim BubFore As Long = I + nRuns
                ' Swapping when the earlier Profit is lower gives descending order, so
                ' PossibleMoves(0) ends as Green's best-scoring move.
                If PossibleMoves(I).Profit < PossibleMoves(BubFore).Profit Then
                    Dim Tmp As PossibleMovesRecord = PossibleMoves(I)

                    PossibleMoves(I) = PossibleMoves(BubFore)
                    PossibleMoves(BubFore) = Tmp
                    Counter += 1
                End If
            Next
        Loop Until Counter = 0 And nRuns = 1

    End Sub

#End Region

#Region "RED-computer"

    ''' <summary>
    '''  Called from ProcessThisTurn and MainFrm.move_options_Click.
    ''' </summary>
    Public Sub AnalyseRedMoves()
        Dim I As Integer = 0
        Dim nRuns As Long
        Dim anPieces2Move As Integer = 0
        Dim nTotalPiecesInCell As Integer = 0
        ' Green is the opponent here, so a destination held by Green is simulated as a hit.
        Dim ActiveColor As String = "Green"
        Dim Counter As Integer

        'Initialiseer de simpawns
        ReDim SimPawns(Pawns.Length - 1)
        'Zet de simpawns gelijk aan de echte pawns
        For I = 0 To Pawns.Length - 1
            SimPawns(I) = Pawns(I)
        Next
        'Bepaal het aantal Gemiddelde zetten op basis van de gesimuleerde opstelling
        GetPossibleMoves()
        If PossibleMoves Is Nothing Then
            Bericht(PlayerSequence(CurrentPlayer).myAlias & " has no more valid moves and looses the turn.", 1)
            SwapPlayers()
            Exit Sub
        End If
        If Debugrun = True Then WriteLog("-------------------------------------------")
        If Debugrun = True Then WriteLog("Inhoud Possible RED Moves:")
        For Each element In PossibleMoves
            If Debugrun = True Then WriteLog("Van " & element.SourceDescription & " naar " & element.DestinationDescription & " aantal zetten= " & element.NumberOfMoves & "als stack=" & element.DoneAsStack & " Anatlpieces2move= " & element.NumberOfPiecesInvolved & " Profit = " & element.Profit)
        Next
        If Debugrun = True Then WriteLog("-------------------------------------------")

        If PossibleMoves Is Nothing Then SwapPlayers() : Exit Sub
        'Bepaal de waarde van de mogelijke moves
        For I = 0 To PossibleMoves.Length - 1
            'totaal aantal pionnen op bron
            anPieces2Move = GetNumberOfPiecesInCell(PossibleMoves(I).Source)
            'totaal aantal pionnen op bestemming
            nTotalPiecesInCell = GetNumberOfPiecesInCell(PossibleMoves(I).Destination)

            ' A non-stack move carries one pawn; a stack move carries every pawn counted on the
            ' source cell, unlike the green routine, which reads NumberOfPiecesInvolved.
            If Not PossibleMoves(I).DoneAsStack Then
                anPieces2Move = 1
            End If

            '26 01 2014 ivm double kicking *
            If CellPopulationColor = ActiveColor Then  '( *)
                ' The hit decision reads CellPopulationColor as left by the count calls just
                ' above.
                SimulateAMove(PossibleMoves(I).Source.Name, PossibleMoves(I).Destination.Name, anPieces2Move, nTotalPiecesInCell, PossibleMoves(I).Destination.Name)
            Else
                SimulateAMove(PossibleMoves(I).Source.Name, PossibleMoves(I).Destination.Name, anPieces2Move, nTotalPiecesInCell)
            End If

            Call GetSimBoardvalues()
            ' Profit is seen from Red's side, so the later sort puts Red's best move first.
            PossibleMoves(I).Profit = RedValue - GreenValue
            Call ReverseASimulation()
        Next
        ' Same comb sort as the green routine, descending by Profit.
        nRuns = PossibleMoves.Length - 1
        Do
            nRuns = Int(nRuns / 1.3)
            If nRuns < 1 Then nRuns = 1
            Counter = 0
            For I = 0 To (PossibleMoves.Length - 1 - nRuns)
                Dim BubFore As Long = I + nRuns
                If PossibleMoves(I).Profit < PossibleMoves(BubFore).Profit Then
                    Dim Tmp As PossibleMovesRecord = PossibleMoves(I)

                    PossibleMoves(I) = PossibleMoves(BubFore)
                    PossibleMoves(BubFore) = Tmp
                    Counter += 1
                End If
            Next
        Loop Until Counter = 0 And nRuns = 1

    End Sub

#End Region

#Region "More Computer"
    ''' <summary>
    ''' The SimPawns counterpart of GetNumberOfPiecesInCell, for a cell given by name.
    ''' </summary>
    Public Function GetNumberOfPiecesInCellName(ByVal bestemming As String) As Integer
        ' Counts SimPawns at the named location. As a side effect it sets CellPopulationColor to
        ' the colour of the last match, and leaves it unchanged when the count is 0.
        Dim NumberOfPawnsInCell As Integer = 0

        'Count the pawns in the designated cell
        For Each ChekkedPawn As PawnRecord In SimPawns
            If ChekkedPawn.MyCurrentLocation = bestemming Then
                CellPopulationColor = ChekkedPawn.MyColor
                NumberOfPawnsInCell += 1
            End If
        Next

        'Return the amount of pieces
        Return NumberOfPawnsInCell

    End Function
    ''' <summary>
    '''  Get the SimBoard value
    ''' </summary>
    Public Sub GetSimBoardvalues()

        Dim AantalPionneninCel As Integer = 0
        Dim posValue As Integer = 0
        Dim CellNumber As Integer = 0
        Dim Bonus As Integer = 0

        ' Both totals are rebuilt from zero on each call, so they describe only the current
        ' SimPawns layout.
        GreenValue = 0
        RedValue = 0

        ' Scores pawn by pawn, so a cell holding n pawns adds its value n times, credited to the
        ' colour CellPopulationColor reports for that cell.
        For I = 0 To (SimPawns.Length - 1)
            posValue = 0
            Bonus = 0
            Dim CurrentLocation As String = SimPawns(I).MyCurrentLocation

            ' The first letter of the location name picks the scoring zone; locations starting
            ' with any other letter add nothing.
            Select Case Left(CurrentLocation, 1)
                Case "r", "g"
                    AantalPionneninCel = GetNumberOfPiecesInCellName(CurrentLocation)
                    If AantalPionneninCel = 0 Then Continue For
                    'get the current location of the pawn
                    CellNumber = Right(CurrentLocation, CurrentLocation.Length - 1)
                    posValue = 10 + CellNumber '(10+3)
                    Select Case CellPopulationColor
                        Case "Green"
                            GreenValue += posValue
                        Case "Red"
                            RedValue += posValue
                    End Select
                Case "p"
                    Select Case CurrentLocation
                        Case "park_green"
                            ' Each parked pawn is worth far more than any board position, so moves
                            ' that bring a pawn into the park dominate the ranking.
                            GreenValue += 1000000
                        Case "park_red"
                            RedValue += 1000000
                    End Select
                Case "c"
                    AantalPionneninCel = GetNumberOfPiecesInCellName(CurrentLocation)
                    If AantalPionneninCel = 0 Then Continue For
                    CellNumber = Right(CurrentLocation, CurrentLocation.Length - 1)
                    'get the current location of the pawn
                    posValue = 60 + CellNumber + (CellNumber * 10)
                    ' Exactly two pawns earn 1000 each, so two pawns on cell 5 add 2 × 1115 =
                    ' 2230; three or more earn only 80 each and a lone pawn none.
                    If AantalPionneninCel = 2 Then
                        Bonus = 1000

                    Else
                        If AantalPionneninCel > 2 Then
                            Bonus = 80
                        Else
                            Bonus = 0
                        End If
                    End If
                    posValue += Bonus
                    Select Case CellPopulationColor
                        Case "Green"
                            GreenValue += posValue
                        Case "Red"
                            RedValue += posValue
                    End Select

            End Select

        Next
    End Sub
    ''' <summary>
    ''' SimulateAMove
    ''' </summary>
    ''' <remarks>Simulates a green move on the SimBoard</remarks>
    Public Sub SimulateAMove(ByVal Van As String, ByVal Naar As String, ByVal AantalOpBron As Integer, ByVal AantalOpBestemming As Integer, Optional ByVal HitField As String = "")
        If Debugrun = True Then WriteLog("-------------------------")
        If Debugrun = True Then WriteLog("[SimulateAMove] van " & Van & " naar " & Naar & "Hit= " & HitField)
        If Debugrun = True Then WriteLog("-------------------------")

        'This routine is meant to simulate a greenmove in a normal situation so
        Dim I As Integer = 0
        ' Starts at -1 so the first match fills slot 0.
        Dim InxCount As Integer = -1

        'Determine the simulated move amount
        ReDim SimulatedMove(AantalOpBron - 1)

        'Define basic values
        For I = 0 To SimulatedMove.Length - 1
            SimulatedMove(I).OriginalLocation = Van
            SimulatedMove(I).OriginalDestination = Naar
            SimulatedMove(I).SimulateHit = False
        Next
        'Check if the SimColor has pawns in the designated cell
        'Define the pawnIndexes
        For I = 0 To SimPawns.Length - 1
            ' Movers are the first matches at the source in SimPawns order; the loop stops once
            ' every slot is filled.
            If SimPawns(I).MyCurrentLocation = Van Then
                InxCount += 1
                SimulatedMove(InxCount).PawnInx = I
                If InxCount = AantalOpBron - 1 Then Exit For
            End If
        Next

        'Check if there will be a hit
        If Not HitField = "" Then
            'Declare the hitFields
            For I = 0 To AantalOpBestemming - 1
                SimulatedMove(I).SimulateHit = True
                SimulatedMove(I).VictimLocation = HitField
            Next
            InxCount = -1
            For I = 0 To SimPawns.Length - 1
                If SimPawns(I).MyCurrentLocation = HitField Then
                    InxCount += 1
                    SimulatedMove(InxCount).VictimInx = I
                    If InxCount = AantalOpBestemming - 1 Then Exit For
                End If
            Next
            'Get the victimBase
            For I = 0 To AantalOpBestemming - 1
                ' Each victim's return location is its own base, read before any pawn is moved.
                SimulatedMove(I).VictimBase = SimPawns(SimulatedMove(I).VictimInx).MyBaseLocation
            Next

        Else
            For I = 0 To SimulatedMove.Length - 1
                SimulatedMove(I).SimulateHit = False
            Next
        End If
        'Execute move:
        For I = 0 To SimulatedMove.Length - 1
            ' Each mover takes the destination and, for hit slots, its paired victim is placed on
            ' its base.
            SimPawns(SimulatedMove(I).PawnInx).MyCurrentLocation = SimulatedMove(I).OriginalDestination
            If SimulatedMove(I).SimulateHit = True Then SimPawns(SimulatedMove(I).VictimInx).MyCurrentLocation = SimulatedMove(I).VictimBase
        Next
        ' DoEvents lets the form process pending window messages between the many simulations run
        ' per turn.
        Application.DoEvents()
        If Debugrun = True Then WriteLog("-------------------------")
        If Debugrun = True Then WriteLog("[SimulateAMove] Einde ")
        If Debugrun = True Then WriteLog("-------------------------")

    End Sub
    ''' <summary>
    ''' ReverseASimulation
    ''' </summary>
    Public Sub ReverseASimulation()
        ' Any exception is logged in debug runs and reported in a message box, and the caller
        ' carries on.
        Try

            ' Undoes the last simulation by reassigning every SimPawns element from Pawns, the
            ' same step the Analyse routines use to start.
            For I = 0 To Pawns.Length - 1
                SimPawns(I) = Pawns(I)
            Next

        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[ReverseASimulation] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message())
            If Debugrun = True Then WriteLog(ex.StackTrace())
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[ReverseASimulation] Error: " & ex.Message())
        End Try
    End Sub

#End Region

End Module
