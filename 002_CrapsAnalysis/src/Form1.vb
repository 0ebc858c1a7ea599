' Replays recorded dice rolls from a text file through a craps table model and reports roll
' counts, win/loss totals and streak statistics. btnRoll_Click filters the file's rows and sends
' each matching pair of dice to craps. Before craps resolves a roll, it calls the betting system
' chosen by radio button. That system reads the previous roll total and the current Point state,
' then writes the stakes into the shared BetAmount array. craps then pays or removes those stakes
' and updates the counters that ShowResults displays. All of this state lives in form fields,
' carries over from one Roll click to the next, and is reset only by btnClear_Click.
Imports System.IO

Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps the data folder, minimum bet, odds multiple, bar number and come-bet limit for later
    ''' clicks. MinBet is the base stake for every system. MaxOdds multiplies line and come bets
    ''' into odds bets. barNum is the craps total that does not pay Don't Pass on a come-out roll.
    ''' Maxcome limits how many come bets System4 keeps working.
    ''' </summary>
    Public Sub New(ByVal pth As String, ByVal mbet As Integer, ByVal mxodd As Integer, ByVal barN As Integer, ByVal mxcom As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Path = pth
        MinBet = mbet
        MaxOdds = mxodd
        barNum = barN
        Maxcome = mxcom

    End Sub

    Private workingdir As String
    ''' <summary>
    ''' Display names for each bet slot. The index of each name is the same index used in BetAmount
    ''' and Bet.
    ''' </summary>
    Private BetString(34) As String
    ''' <summary>
    ''' Current stake on each bet slot (0 to 34). The systems write these amounts and craps pays or
    ''' clears them. Slots 23 to 28 are come bets moved to 4, 5, 6, 8, 9 and 10. Slot n+6 holds the
    ''' odds on come slot n.
    ''' </summary>
    Private BetAmount(34) As Integer
    ''' <summary>
    ''' Flags of 0 or 1 for hardway slots 1 to 4 and place slots 12 to 17. While a flag is 0, that
    ''' bet is not paid on a come-out roll and is not lost on a come-out seven.
    ''' </summary>
    Private working(18) As Integer
    ''' <summary>
    ''' Roll counters, not stakes. Bet(0) counts sevens. Bet(1) to Bet(4) count hard 4, 10, 6 and 8.
    ''' Bet(5), Bet(6) and Bet(7) count 3, 2 and 12. Bet(9) counts elevens. Bet(12) to Bet(17) count
    ''' rolls of 4, 5, 6, 8, 9 and 10.
    ''' </summary>
    Private Bet(34) As Integer
    ''' <summary>
    ''' Payout multipliers, so a win adds stake times Pay(n) to Total.
    ''' </summary>
    Private Pay(28) As Double
    ''' <summary>
    ''' Table state. -9 means no roll since load or clear. -1 follows a seven-out, 0 follows a made
    ''' point, and 1 follows a come-out 2, 3, 7, 11 or 12. A value of 4 to 10 is the point that is
    ''' on. Every value below 2 means the next roll is a come-out roll.
    ''' </summary>
    Private Point As Integer = -9
    Private DieRoll(2) As Integer
    Private MinBet As Integer
    Private Risked As Double = 0
    Private Total As Double = 0
    ''' <summary>
    ''' Counts rolls other than seven in the current shooter's hand. A seven-out records it into the
    ''' min, max and total and then resets it to 0. A come-out seven does not reset it.
    ''' </summary>
    Private nonSevenCount As Integer = 0
    ''' <summary>
    ''' Starts at 10 and only moves down, so the reported minimum never goes above 10.
    ''' </summary>
    Private Min7Cnt As Integer = 10
    Private Max7Cnt As Integer = 0
    Private totBetween7 As Integer = 0
    Private units As Integer = 1
    Private MaxOdds As Integer
    Private Path As String
    Private sevenWinAmount As Double = 0
    ''' <summary>
    ''' Each counts consecutive rolls that miss its group while a point is on. A hit resets a count
    ''' only while it is still below 3. Once a count reaches 3 it holds until a seven or a made
    ''' point clears it. System1 and System2 sit out while their count is above 2.
    ''' </summary>
    Private notInside As Integer = 0
    Private notOutside As Integer = 0
    ''' <summary>
    ''' Hits on inside numbers (5, 6, 8, 9) and outside numbers (4, 5, 9, 10). System1 and System2
    ''' use them to shrink their units. A made point takes back its own hit, and a seven-out sets
    ''' both to 0.
    ''' </summary>
    Private InsideHit As Integer = 0
    Private OutsideHit As Integer = 0
    ''' <summary>
    ''' Total of the previous roll until craps overwrites it. The systems therefore see the last
    ''' roll, not the one being resolved.
    ''' </summary>
    Private DieTotal As Integer = 0
    Private totRolls As Integer = 0
    ''' <summary>
    ''' Upper limit on curSysPass. Rows are only sent to craps while curSysPass is below it. A blank
    ''' box sets it to 10000.
    ''' </summary>
    Private NumSysPass As Integer = 0
    Private curSysPass As Integer = 0
    Private barNum As Integer
    Private Maxcome As Integer
    Private tf As StreamReader
    ''' <summary>
    ''' Wins per box number, in slots 0 to 5 for 4, 5, 6, 8, 9 and 10. It counts come bet wins and
    ''' pass line point wins. System4 clears it after any seven.
    ''' </summary>
    Private comehit(6) As Integer
    ''' <summary>
    ''' Pass/don't-pass pattern for System5, indexed by pass count (row) and progression step
    ''' (column). A 1 means betting the Pass Line and a 0 means Don't Pass. Cells that Load does not
    ''' set stay 0.
    ''' </summary>
    Private sys5(10, 5) As Integer
    Private MaxHot As Integer = 0
    Private MinHot As Integer = 20
    ''' <summary>
    ''' BetweenHot counts consecutive seven-outs that came after fewer than 11 other rolls. A longer
    ''' hand ends the run. MaxHot and MinHot record the run lengths, and totHot counts the long
    ''' hands that ended runs.
    ''' </summary>
    Private BetweenHot As Integer = 0
    Private totHot As Integer = 0
    Private totaldecisions As Integer = 0

    ''' <summary>
    ''' Fills the lookup tables and clears the counters. It must run before the first craps call,
    ''' because craps reads Pay and working.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        working(0) = 0
        working(1) = 0
        working(2) = 0
        working(3) = 0
        working(4) = 0
        working(5) = 0
        working(6) = 0
        working(7) = 0
        working(8) = 0
        working(9) = 0
        working(10) = 0
        working(11) = 0
        working(12) = 0
        working(13) = 0
        working(14) = 0
        working(15) = 0
        working(16) = 0
        working(17) = 0

        BetString(0) = "Big Red (Seven) "
        BetString(1) = "Hard 4 "
        BetString(2) = "Hard 10 "
        BetString(3) = "Hard 6 "
        BetString(4) = "Hard 8 "
        BetString(5) = "Craps 1 2 "
        BetString(6) = "Craps 1 1 "
        BetString(7) = "Craps 6 6 "
        BetString(8) = "Any Craps "
        BetString(9) = "Eleven "
        BetString(10) = "Pass Line "
        BetString(11) = "Don't Pass "
        BetString(12) = "Place 4 "
        BetString(13) = "Place 5 "
        BetString(14) = "Place 6 "
        BetString(15) = "Place 8 "
        BetString(16) = "Place 9 "
        BetString(17) = "Place 10 "
        BetString(18) = "Come Line"
        BetString(19) = "Don't Come Line"
        BetString(20) = "Field "
        BetString(21) = "Pass Odds"
        BetString(22) = "Dont Odds"
        BetString(23) = "Come 4"
        BetString(24) = "Come 5"
        BetString(25) = "Come 6"
        BetString(26) = "Come 8"
        BetString(27) = "Come 9"
        BetString(28) = "Come 10"
        BetString(29) = "Come Odds 4"
        BetString(30) = "Come Odds 5"
        BetString(31) = "Come Odds 6"
        BetString(32) = "Come Odds 8"
        BetString(33) = "Come Odds 9"
        BetString(34) = "Come Odds 10"

        ' Pay(21) doubles as the field payout on 2 and 12. Pay(22) to Pay(27) also serve as odds
        ' payouts for 4, 5, 6, 8, 9 and 10 (2, 1.5, 1.2, 1.2, 1.5, 2). craps selects them through
        ' po for pass odds and through fixed indices for come odds. Place 6/8 pays 7 for 6, so a
        ' 12 stake wins 14.
        Pay(0) = 4           '' seven
        Pay(1) = 7          '' 4
        Pay(2) = 7          '' 10
        Pay(3) = 9          '' 6
        Pay(4) = 9          '' 8
        Pay(5) = 15         '' craps 23
        Pay(6) = 30         '' craps 2
        Pay(7) = 30         '' craps 12
        Pay(8) = 7          '' 55
        Pay(9) = 15         '' 11
        Pay(10) = 1         '' pass
        Pay(11) = 1         '' dont Pass
        Pay(12) = 1.8       '' place 4
        Pay(13) = 1.4       '' place 5
        Pay(14) = 7 / 6     '' place 6
        Pay(15) = 7 / 6     '' place 8
        Pay(16) = 1.4       '' place 9
        Pay(17) = 1.8       '' place 10
        Pay(18) = 1         '' come line
        Pay(19) = 1         '' dont come Line
        Pay(20) = 1         ''field
        Pay(21) = 2         ''Pass Odds
        Pay(22) = 2         ''Don't Odds
        Pay(23) = 1.5       ''come pay 4
        Pay(24) = 1.2       ''come pay 5
        Pay(25) = 1.2       ''come pay 6
        Pay(26) = 1.5       ''come pay 8
        Pay(27) = 2         ''come pay 9
        Dim kc As Integer
        For kc = 0 To 34
            Bet(kc) = 0
        Next
        ' Rows 0 to 9 are pass counts and columns 0 to 4 are progression steps. System5 restarts
        ' at row 0 after row 9.
        sys5(0, 0) = 1
        sys5(0, 1) = 0
        sys5(0, 2) = 1
        sys5(0, 3) = 0
        sys5(0, 4) = 0
        sys5(1, 0) = 1
        sys5(1, 1) = 1
        sys5(1, 2) = 0
        sys5(1, 3) = 1
        sys5(1, 4) = 0
        sys5(2, 0) = 1
        sys5(2, 1) = 1
        sys5(2, 2) = 1
        sys5(2, 3) = 0
        sys5(2, 4) = 0
        sys5(3, 0) = 0
        sys5(3, 1) = 0
        sys5(3, 2) = 1
        sys5(3, 3) = 1
        sys5(3, 4) = 1
        sys5(4, 0) = 0
        sys5(4, 1) = 1
        sys5(4, 2) = 0
        sys5(4, 3) = 0
        sys5(4, 4) = 1
        sys5(5, 0) = 1
        sys5(5, 1) = 1
        sys5(5, 2) = 0
        sys5(5, 3) = 1
        sys5(5, 4) = 0
        sys5(6, 0) = 0
        sys5(6, 1) = 1
        sys5(6, 2) = 0
        sys5(6, 3) = 0
        sys5(6, 4) = 1
        sys5(7, 0) = 0
        sys5(7, 1) = 0
        sys5(7, 2) = 1
        sys5(7, 3) = 1
        sys5(7, 4) = 0
        sys5(8, 0) = 1
        sys5(8, 1) = 1
        sys5(8, 2) = 0
        sys5(8, 3) = 0
        sys5(8, 4) = 0
        sys5(9, 0) = 0
        sys5(9, 1) = 0
        sys5(9, 2) = 1
        sys5(9, 3) = 1
        sys5(9, 4) = 0
        For kc = 0 To 5
            comehit(kc) = 0
        Next
    End Sub

    ''' <summary>
    ''' Inside system: sets place bets on 5, 6, 8 and 9 at MinBet times unts while a point is on,
    ''' and sets them to 0 otherwise. unts shrinks after repeated inside hits. It doubles after a
    ''' seven-out, going 1, 2, 4, 8 and back to 1. It drops to 0 for one call while nonIn is above 2
    ''' and is then restored.
    ''' </summary>
    Private Sub System1(ByVal LastRoll As Integer, ByVal nonIn As Integer, ByRef setPoint As Integer, ByRef unts As Integer, ByRef InHit As Integer, ByRef sysPass As Integer, ByRef Betamt() As Integer)
        Try
            Dim reSet As Integer
            Dim reDuce As Integer
            ' The Double result is rounded to an Integer using banker's rounding. So 8 gives 4, 3
            ' gives 2, 5 gives 2, and 1 gives 0, which the next line raises to 1.
            reDuce = unts / 2
            If reDuce < 1 Then reDuce = 1
            ' At the top step, two inside hits are enough to halve the units (8 to 4) and restart
            ' the hit count at 1.
            If unts = 8 And InHit > 1 Then
                unts = unts - reDuce
                InHit = 1
            End If
            ' Saves unts and bets zero for this call. The saved value is put back at the end, so
            ' the progression resumes when inside hits return.
            If nonIn > 2 Then
                reSet = unts 'save unit amout
                unts = 0
            End If
            If unts < 0 Then unts = 0
            If InHit > 2 And unts > 1 Then
                unts = unts - reDuce
                If unts < 1 Then unts = 1
                InHit = 1
            End If

            ' A Point of 0 means the previous roll made the point, so a pass with active units is
            ' counted toward the NumSysPass limit.
            If setPoint = 0 And unts <> 0 Then sysPass = sysPass + 1

            If setPoint > 1 Then
                ' With MinBet of 5 or more, 6 and 8 are bet as an even amount: an odd MinBet of 5
                ' becomes 6 per unit. Smaller minimums bet 6 and 8 at MinBet per unit.
                If MinBet > 4 Then
                    Betamt(13) = MinBet * unts
                    Betamt(16) = MinBet * unts
                    If MinBet / 2 = Int(MinBet / 2) Then
                        Betamt(14) = MinBet * unts
                        Betamt(15) = MinBet * unts
                    Else
                        Betamt(14) = (MinBet + 1) * unts
                        Betamt(15) = (MinBet + 1) * unts
                    End If
                Else
                    If unts = 1 Then
                        Betamt(13) = MinBet * unts
                        Betamt(16) = MinBet * unts

                    Else
                        ' For small minimums, 5 and 9 are bet at half a unit less. MinBet 3 with
                        ' unts 4 gives 12 - 2 = 10 on 5 and 9, and 12 on 6 and 8.
                        Betamt(13) = MinBet * unts - unts / 2
                        Betamt(16) = MinBet * unts - unts / 2

                    End If
                    Betamt(14) = MinBet * unts
                    Betamt(15) = MinBet * unts
                End If
            Else
                Betamt(13) = 0
                Betamt(14) = 0
                Betamt(15) = 0
                Betamt(16) = 0
            End If

            ' After a seven-out, the units double; 0 counts as 1, so it becomes 1. Passing 8 (8 +
            ' 8 = 16) restarts at 1. The place bets are set to 0 for the come-out roll.
            If setPoint = -1 And LastRoll = 7 Then
                Dim fu As Integer
                fu = unts
                If fu < 1 Then fu = 1
                unts = unts + fu
                If unts > 8 Then
                    unts = 1
                End If
                Betamt(13) = 0
                Betamt(14) = 0
                Betamt(15) = 0
                Betamt(16) = 0
            End If
            If nonIn > 2 Then
                unts = reSet
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Outside system: the same unit rules as System1, driven by outside hits and the notOutside
    ''' count. It places 4, 5, 9 and 10 at a flat MinBet times units, with no even-amount
    ''' adjustment.
    ''' </summary>
    Private Sub System2(ByVal LastRoll As Integer, ByVal nonOut As Integer, ByRef setPoint As Integer, ByRef unts As Integer, ByRef OutHit As Integer, ByRef sysPass As Integer, ByRef Betamt() As Integer)
        Dim reDuce As Integer
        Dim reSet As Integer
        Try
            reDuce = unts / 2
            If reDuce < 1 Then reDuce = 1
            If unts = 8 And OutHit > 1 Then

                unts = unts - reDuce
                OutHit = 1
            End If
            If nonOut > 2 Then
                reSet = unts 'save unit amount
                unts = 0
            End If
            If unts < 0 Then unts = 0
            If OutHit > 2 And unts > 1 Then
                unts = unts - reDuce
                If unts < 1 Then unts = 1
                OutHit = 1
            End If

            If setPoint = 0 And unts <> 0 Then sysPass = sysPass + 1

            ' Bets stand only while a point of 4 to 10 is on. In every come-out state below 2 the
            ' four place bets are set to 0.
            If setPoint > 1 Then
                Betamt(13) = MinBet * unts
                Betamt(12) = MinBet * unts
                Betamt(17) = MinBet * unts
                Betamt(16) = MinBet * unts

            Else
                Betamt(13) = 0
                Betamt(12) = 0
                Betamt(17) = 0
                Betamt(16) = 0
            End If

            If setPoint = -1 And LastRoll = 7 Then
                Dim fu As Integer
                fu = unts
                If fu < 1 Then fu = 1
                unts = unts + fu
                If unts > 8 Then
                    unts = 1
                End If
                Betamt(13) = 0
                Betamt(12) = 0
                Betamt(17) = 0
                Betamt(16) = 0
            End If
            If nonOut > 2 Then unts = reSet
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Pass line system: bets MinBet times unts on the Pass Line during the come-out. Once a point
    ''' is set, it places MaxOdds times that line bet as odds. unts is halved after a point win or a
    ''' come-out craps. It doubles after a seven-out and returns to 1 when the next step would pass
    ''' 4.
    ''' </summary>
    Private Sub System3(ByVal LastRoll As Integer, ByRef setPoint As Integer, ByRef unts As Integer, ByRef Betamt() As Integer)
        Dim reDuce As Integer
        Try
            reDuce = unts / 2
            If reDuce < 1 Then reDuce = 1
            ' first roll or pointset and not 7 shift to low
            If (setPoint = 0 Or setPoint = 1) AndAlso unts > 1 And LastRoll <> 7 And LastRoll <> 11 Then
                unts = unts - reDuce
            End If
            If LastRoll = 7 Then
                If setPoint > 1 Then
                    Dim fu As Integer
                    fu = unts
                    If fu < 1 Then fu = 1
                    unts = unts + fu
                    If unts > 4 Then
                        unts = 1
                    End If
                End If
            End If
            ' Seven-out progression: 1 becomes 2, 2 becomes 4, and 4 becomes 8, which is over 4,
            ' so it resets to 1.
            If setPoint = -1 Then
                Dim fu As Integer
                fu = unts
                If fu < 1 Then fu = 1
                unts = unts + fu
                If unts > 4 Then
                    unts = 1
                End If
            End If

            If setPoint < 2 Then
                Betamt(10) = MinBet * unts
            Else
                ' Odds on 5 and 9 pay 3 to 2, so an odd odds amount is raised by one. For example,
                ' MinBet 5 with MaxOdds 3 gives 15, which becomes 16.
                Betamt(21) = Betamt(10) * MaxOdds
                If setPoint = 5 Or setPoint = 9 Then
                    If Betamt(21) / 2 <> Int(Betamt(21) / 2) Then
                        Betamt(21) = Betamt(21) + 1

                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Come system: keeps a Pass Line bet with odds and adds come bets until Maxcome come bets
    ''' stand. It also puts odds on every standing come bet. The units double after a seven-out only
    ''' if the total box hits in comehit are at most Maxcome.
    ''' </summary>
    Private Sub System4(ByVal LastRoll As Integer, ByRef setPoint As Integer, ByRef unts As Integer, ByRef cmHit() As Integer, ByRef Betamt() As Integer)
        Try
            Dim y As Integer = 0
            Dim numhit As Integer
            Dim kc As Integer
            ' Adds up all box-number wins since the last seven. The seven-out test below uses this
            ' sum.
            For kc = 0 To 5
                If cmHit(kc) > 0 Then
                    numhit = numhit + cmHit(kc)
                End If
            Next
            If unts < 1 Then unts = 1
            If setPoint = -1 And LastRoll = 7 And numhit < Maxcome + 1 Then
                Dim fu As Integer
                fu = unts
                If fu < 1 Then fu = 1
                unts = unts + fu
                If unts > 4 Then
                    unts = 1
                End If
            End If
            ' Any seven ends the hand's come activity, so the hit counts restart. This runs after
            ' the doubling test above, so that test still sees the hand's hits.
            If LastRoll = 7 Then
                For kc = 0 To 5
                    cmHit(kc) = 0
                Next
                numhit = 0
            End If

            ' Each standing come bet gets odds in slot kc+6 of MaxOdds times the bet. For 5 and 9
            ' one is added when the come bet itself is odd. For example, 5 with MaxOdds 3 gives
            ' 16. y counts the standing come bets.
            For kc = 23 To 28
                If Betamt(kc) > 0 Then
                    If kc = 24 Or kc = 27 Then
                        If Betamt(kc) / 2 <> Int(Betamt(kc) / 2) Then
                            Betamt(kc + 6) = Betamt(kc) * MaxOdds + 1

                        Else
                            Betamt(kc + 6) = Betamt(kc) * MaxOdds
                        End If
                    Else
                        Betamt(kc + 6) = Betamt(kc) * MaxOdds
                    End If
                    y = y + 1
                End If
            Next
            If setPoint < 2 Then
                Betamt(10) = MinBet * unts
            Else
                Betamt(21) = Betamt(10) * MaxOdds
                If setPoint = 5 Or setPoint = 9 Then
                    If Betamt(21) / 2 <> Int(Betamt(21) / 2) Then
                        Betamt(21) = Betamt(21) + 1

                    End If
                End If
            End If
            ' A new come line bet goes into slot 18 only while a point is on and fewer than
            ' Maxcome come bets stand. craps moves it to a number slot when a box number rolls.
            If (y < Maxcome) And (setPoint > 1) Then

                Betamt(18) = MinBet * unts
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Pass/don't-pass system: reads the sys5 cell at (pass count, step) to choose a side. A loss
    ''' moves to the next step, and a win moves to the next row at step 0. The stake doubles per
    ''' step: amt = 2^unts, so step 0 gives 1 and step 3 gives 8 units. The caller passes units - 1
    ''' and stores the result back, so unts is the step counted from 0 here.
    ''' </summary>
    Private Sub System5(ByVal Lastroll As Integer, ByRef setpoint As Integer, ByRef unts As Integer, ByRef sysPass As Integer, ByRef Betamt() As Integer)
        Try
            Dim side As Integer
            ' Side of the bet that was just decided, taken before the step or row changes.
            side = sys5(sysPass, unts)
            Dim amt As Integer = 0
            Dim U As Integer
            ' A Point of 1 means the previous come-out ended at once. On 7 or 11 the Pass bet won;
            ' on 2, 3 or 12 Don't Pass won. A win goes to the next row, and a loss goes up one
            ' step.
            If setpoint = 1 Then
                If Lastroll = 7 Or Lastroll = 11 Then
                    If side = 1 Then
                        sysPass = sysPass + 1
                        unts = 0
                        BetAmount(10) = 0
                    Else
                        unts = unts + 1
                    End If
                End If
                If Lastroll = 2 Or Lastroll = 3 Or Lastroll = 12 Then
                    If side = 0 Then
                        sysPass = sysPass + 1
                        unts = 0
                        BetAmount(11) = 0
                    Else
                        unts = unts + 1
                    End If
                End If
            Else
                ' Outside the come-out, a previous roll of 7 means a seven-out. A Pass bet lost
                ' and steps up, while a Don't Pass bet won and moves to the next row.
                If Lastroll = 7 Then
                    If side = 1 Then
                        unts = unts + 1
                    Else
                        sysPass = sysPass + 1
                        unts = 0
                        BetAmount(10) = 0
                    End If
                End If
            End If
            ' Going past step 4 restarts both the step and the table at row 0, step 0.
            If unts > 4 Then
                unts = 0
                sysPass = 0
            End If

            ' Doubling loop: amt goes 1, 2, 4, 8, 16 for unts = 0 to 4.
            For U = 0 To unts
                Dim p As Integer
                p = amt
                If p < 1 Then p = 1
                amt = amt + p
            Next
            ' A Point of 0 means the previous roll made the point. A Pass bet on that side won, so
            ' the table moves to the next row.
            If setpoint = 0 And side = 1 Then
                sysPass = sysPass + 1
                BetAmount(10) = 0
                unts = 0
            End If
            ' Reads the side again with the updated row and step, and places the stake on that
            ' side for the coming roll.
            side = sys5(sysPass, unts)
            If side = 1 Then
                Betamt(10) = MinBet * amt
                BetAmount(11) = 0
            Else
                Betamt(11) = MinBet * amt
                BetAmount(10) = 0
            End If

            If sysPass > 9 Then
                sysPass = 0
                unts = 0
            End If
            ' The step is stored one higher, because the caller subtracts one before the next
            ' call.
            unts = unts + 1
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Place-and-press system for 5, 6, 8 and 9. When the previous roll set the point, it raises
    ''' each of the four bets to at least one minimum stake. After a later hit on one of them, it
    ''' presses that bet: it doubles while under 20 (24 for 6 and 8) and then adds one minimum each
    ''' time. For example, MinBet 5 on the 5 goes 5, 10, 20, 25.
    ''' </summary>
    Private Sub System6(ByVal LastRoll As Integer, ByRef setPoint As Integer, ByRef Betamt() As Integer)
        Try
            If LastRoll = 7 And setPoint > 1 Then

                BetAmount(13) = 0
                BetAmount(14) = 0
                BetAmount(15) = 0
                BetAmount(16) = 0
            End If
            ' Runs only while a point is on or right after a point is made. After a seven-out or a
            ' come-out decision it leaves the stakes as they are, and craps has already cleared
            ' them.
            If setPoint > 1 Or setPoint = 0 Then

                ' Point equal to the last roll means that roll just set the point. Point 0 can
                ' never match, because a roll total is at least 2.
                If setPoint = LastRoll Then
                    If MinBet < 5 Then
                        If BetAmount(14) < MinBet Then
                            Betamt(14) = MinBet
                        End If
                        If BetAmount(15) < MinBet Then
                            Betamt(15) = MinBet

                        End If
                    Else
                        If MinBet / 2 <> Int(MinBet / 2) Then
                            If BetAmount(14) < MinBet + 1 Then
                                Betamt(14) = MinBet + 1
                            End If
                            If BetAmount(15) < MinBet + 1 Then
                                Betamt(15) = MinBet + 1

                            End If
                        Else
                            If BetAmount(14) < MinBet Then
                                Betamt(14) = MinBet
                            End If

                            If BetAmount(15) < MinBet Then
                                Betamt(15) = MinBet

                            End If
                        End If
                    End If
                    If BetAmount(13) < MinBet Then
                        Betamt(13) = MinBet
                    End If
                    If BetAmount(16) < MinBet Then
                        Betamt(16) = MinBet
                    End If
                Else
                    Select Case LastRoll
                        Case 5
                            If Betamt(13) < 20 Then
                                Betamt(13) = Betamt(13) + Betamt(13)
                            Else
                                Betamt(13) = Betamt(13) + MinBet

                            End If
                        Case 6
                            If Betamt(14) < 24 Then
                                Betamt(14) = Betamt(14) + Betamt(14)
                            Else
                                If MinBet / 2 <> Int(MinBet / 2) Then
                                    Betamt(14) = Betamt(14) + MinBet + 1
                                Else
                                    Betamt(14) = Betamt(14) + MinBet
                                End If
                            End If
                        Case 8
                            If Betamt(15) < 24 Then
                                Betamt(15) = Betamt(15) + Betamt(15)
                            Else
                                If MinBet / 2 <> Int(MinBet / 2) Then
                                    Betamt(15) = Betamt(15) + MinBet + 1
                                Else
                                    Betamt(15) = Betamt(15) + MinBet
                                End If
                            End If
                        Case 9
                            If Betamt(16) < 20 Then
                                Betamt(16) = Betamt(16) + Betamt(16)
                            Else
                                Betamt(16) = Betamt(16) + MinBet
                            End If
                    End Select
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Resolves one roll. First the selected system sets stakes from the previous roll and the
    ''' Point state, and Risked records the largest combined stake. Then the Select pays the
    ''' one-roll, place, hardway, field and come bets, moves a come line bet onto its number, and
    ''' updates the hit counters. Finally the Point logic settles the line bets, records seven-out
    ''' statistics and sets the next Point. Losses gather in remBetPas and are subtracted from Total
    ''' once at the end.
    ''' </summary>
    Public Sub craps(ByVal Die1 As Integer, ByVal Die2 As Integer)
        Try
            Dim tRisk As Double
            Dim ii As Integer
            ' Each checked system runs in order against the same BetAmount array, so a system
            ' later in the list can overwrite stakes set by an earlier one.
            If rbSysInside.Checked Then System1(DieTotal, notInside, Point, units, InsideHit, curSysPass, BetAmount)
            If rbSysOutside.Checked Then System2(DieTotal, notOutside, Point, units, OutsideHit, curSysPass, BetAmount)
            If rbSysPass.Checked Then System3(DieTotal, Point, units, BetAmount)
            If rbSysCome.Checked Then System4(DieTotal, Point, units, comehit, BetAmount)
            If rbSysPdP.Checked Then
                Dim tableStep As Integer
                tableStep = units - 1
                ' System5 works with a step counted from 0, while units starts at 1.
                System5(DieTotal, Point, tableStep, curSysPass, BetAmount)
                units = tableStep
            End If
            If rbSysInPress.Checked Then System6(DieTotal, Point, BetAmount)
            tRisk = 0
            ' Sums every stake after the system ran. This is the most money on the table for this
            ' roll.
            For ii = 0 To 34
                tRisk = tRisk + BetAmount(ii)
            Next
            If tRisk > Risked Then
                Risked = tRisk
            End If


            ' From here on DieTotal is the new roll. It stays stored for the next call, where the
            ' systems read it as the last roll.
            DieTotal = Die1 + Die2
            Dim remBetPas As Double = 0
            ' Counted before the Select, so a hit in the Select can reset the count right away
            ' when it is still under 3.
            If Point > 1 And DieTotal <> 7 Then
                notInside = notInside + 1
                notOutside = notOutside + 1
            End If
            Select Case DieTotal
                Case 2
                    Bet(6) = Bet(6) + 1
                    Total = Total + BetAmount(6) * Pay(6)
                    Total = Total + BetAmount(8) * Pay(8)
                    ' A field bet on 2 or 12 is paid at Pay(21), which is 2. Other field numbers
                    ' use Pay(20), which is 1.
                    Total = Total + BetAmount(20) * Pay(21)
                    ' Craps loses a come line bet, so its stake is added to the losses and the
                    ' slot is cleared.
                    If BetAmount(18) > 0 Then remBetPas += BetAmount(18)
                    BetAmount(18) = 0

                Case 3
                    Bet(5) = Bet(5) + 1
                    Total = Total + BetAmount(5) * Pay(5)
                    Total = Total + BetAmount(8) * Pay(8)
                    Total = Total + BetAmount(20) * Pay(20)
                    If BetAmount(18) > 0 Then remBetPas += BetAmount(18)
                    BetAmount(18) = 0

                Case 4
                    ' A hardway counts only when the dice match. It is paid only while a point is
                    ' on or its working flag is set. The roll still counts as an ordinary 4 below.
                    If Die1 = 2 And Die2 = 2 Then
                        Bet(1) = Bet(1) + 1
                        If Point > 2 Or working(1) = 1 Then
                            Total = Total + BetAmount(1) * Pay(1)
                        End If

                    End If
                    OutsideHit = OutsideHit + 1
                    If notOutside < 3 Then notOutside = 0
                    Bet(12) = Bet(12) + 1
                    If Point > 2 Or working(12) = 1 Then
                        Total = Total + BetAmount(12) * Pay(12)
                    End If
                    Total = Total + BetAmount(20) * Pay(20)
                    ' A standing come bet on 4 wins even money and returns to nothing. Its odds
                    ' pay 2 to 1 through Pay(22). The same pattern repeats for the other numbers,
                    ' with odds slots 30 to 34 and Pay(23) to Pay(27).
                    If BetAmount(23) > 0 Then
                        comehit(0) = comehit(0) + 1
                        Total = Total + BetAmount(23)
                        BetAmount(23) = 0
                        If BetAmount(29) > 0 Then
                            Total = Total + BetAmount(29) * Pay(22)
                            BetAmount(29) = 0
                        End If
                    End If

                    ' The come line bet moves to the number slot after that slot's old bet has
                    ' been paid. The new stake then waits for the next 4.
                    If BetAmount(18) > 0 Then
                        BetAmount(23) = BetAmount(18)
                    End If
                    BetAmount(18) = 0

                Case 5
                    Bet(13) = Bet(13) + 1
                    If Point > 2 Or working(13) = 1 Then
                        Total = Total + BetAmount(13) * Pay(13)

                    End If
                    InsideHit = InsideHit + 1
                    OutsideHit = OutsideHit + 1
                    If notOutside < 3 Then notOutside = 0
                    ' The field loses on 5, 6 and 8. Its stake goes to the losses and the slot is
                    ' cleared.
                    remBetPas = remBetPas + BetAmount(20)
                    BetAmount(20) = 0
                    If notInside < 3 Then notInside = 0
                    If BetAmount(24) > 0 Then
                        comehit(1) = comehit(1) + 1
                        Total = Total + BetAmount(24)
                        BetAmount(24) = 0
                        If BetAmount(30) > 0 Then
                            Total = Total + BetAmount(30) * Pay(23)
                            BetAmount(30) = 0
                        End If
                    End If
                    If BetAmount(18) > 0 Then
                        BetAmount(24) = BetAmount(18)
                    End If
                    BetAmount(18) = 0
                Case 6
                    If Die1 = 3 And Die2 = 3 Then
                        Bet(3) = Bet(3) + 1
                        If Point > 2 Or working(3) = 1 Then
                            Total = Total + BetAmount(3) * Pay(3)
                        End If
                    End If
                    Bet(14) = Bet(14) + 1
                    If Point > 2 Or working(14) = 1 Then
                        Total = Total + BetAmount(14) * Pay(14)
                    End If
                    InsideHit = InsideHit + 1
                    remBetPas = remBetPas + BetAmount(20)
                    BetAmount(20) = 0
                    If notInside < 3 Then notInside = 0
                    If BetAmount(25) > 0 Then
                        comehit(2) = comehit(2) + 1
                        Total = Total + BetAmount(25)
                        BetAmount(25) = 0
                        If BetAmount(31) > 0 Then
                            Total = Total + BetAmount(31) * Pay(24)
                            BetAmount(31) = 0
                        End If
                    End If
                    If BetAmount(18) > 0 Then
                        BetAmount(25) = BetAmount(18)
                    End If
                    BetAmount(18) = 0
                ' Any seven wins a come line bet even money. The seven-out and come-out branches
                ' below take care of the line, place and come bets.
                Case 7
                    Bet(0) = Bet(0) + 1 ''numberofTime
                    notInside = 0
                    notOutside = 0

                    If BetAmount(18) > 0 Then
                        Total = Total + BetAmount(18)
                        BetAmount(18) = 0
                    End If
                Case 8
                    If Die1 = 4 And Die2 = 4 Then
                        Bet(4) = Bet(4) + 1
                        If Point > 2 Or working(4) = 1 Then
                            Total = Total + BetAmount(4) * Pay(4)
                        End If
                    End If
                    Bet(15) = Bet(15) + 1
                    If Point > 2 Or working(15) = 1 Then
                        Total = Total + BetAmount(15) * Pay(15)
                    End If
                    InsideHit = InsideHit + 1
                    remBetPas = remBetPas + BetAmount(20)
                    BetAmount(20) = 0
                    If notInside < 3 Then notInside = 0
                    If BetAmount(26) > 0 Then
                        comehit(3) = comehit(3) + 1
                        Total = Total + BetAmount(26)
                        BetAmount(26) = 0
                        If BetAmount(32) > 0 Then
                            Total = Total + BetAmount(32) * Pay(25)
                            BetAmount(32) = 0
                        End If
                    End If
                    If BetAmount(18) > 0 Then
                        BetAmount(26) = BetAmount(18)
                    End If
                    BetAmount(18) = 0
                Case 9
                    Bet(16) = Bet(16) + 1
                    If Point > 2 Or working(16) = 1 Then
                        Total = Total + BetAmount(16) * Pay(16)
                    End If
                    InsideHit = InsideHit + 1
                    OutsideHit = OutsideHit + 1
                    If notOutside < 3 Then notOutside = 0
                    Total = Total + BetAmount(20) * Pay(20)
                    If notInside < 3 Then notInside = 0
                    If BetAmount(27) > 0 Then
                        comehit(4) = comehit(4) + 1
                        Total = Total + BetAmount(27)
                        BetAmount(27) = 0
                        If BetAmount(33) > 0 Then
                            Total = Total + BetAmount(33) * Pay(26)
                            BetAmount(33) = 0
                        End If
                    End If
                    If BetAmount(18) > 0 Then
                        BetAmount(27) = BetAmount(18)
                    End If
                    BetAmount(18) = 0
                Case 10
                    If Die1 = 5 And Die2 = 5 Then
                        Bet(2) = Bet(2) + 1
                        If Point > 2 Or working(2) = 1 Then
                            Total = Total + BetAmount(2) * Pay(2)
                        End If
                    End If
                    OutsideHit = OutsideHit + 1
                    If notOutside < 3 Then notOutside = 0
                    Bet(17) = Bet(17) + 1
                    If Point > 2 Or working(17) = 1 Then
                        Total = Total + BetAmount(17) * Pay(17)
                    End If
                    Total = Total + BetAmount(20) * Pay(20)
                    If BetAmount(28) > 0 Then
                        comehit(5) = comehit(5) + 1
                        Total = Total + BetAmount(28)
                        BetAmount(28) = 0
                        If BetAmount(34) > 0 Then
                            Total = Total + BetAmount(34) * Pay(27)
                            BetAmount(34) = 0
                        End If
                    End If
                    If BetAmount(18) > 0 Then
                        BetAmount(28) = BetAmount(18)
                    End If
                    BetAmount(18) = 0
                Case 11
                    Bet(9) = Bet(9) + 1
                    Total = Total + BetAmount(9) * Pay(9)
                    Total = Total + BetAmount(20) * Pay(20)
                    ' Eleven pays a come line bet even money but leaves the stake in slot 18.
                    If BetAmount(18) > 0 Then
                        Total = Total + BetAmount(18)
                    End If

                Case 12
                    Bet(7) = Bet(7) + 1
                    Total = Total + BetAmount(7) * Pay(7)
                    Total = Total + BetAmount(20) * Pay(21)

                    If BetAmount(18) > 0 Then
                        remBetPas += BetAmount(18)
                    End If
                    BetAmount(18) = 0
            End Select
            Dim po As Integer
            Select Case DieTotal
                Case 4
                    po = 22
                Case 5
                    po = 23
                Case 6
                    po = 24
                Case 8
                    po = 25
                Case 9
                    po = 26
                Case 10
                    po = 27
            End Select
            ' Counts every non-seven roll, including come-out rolls, toward the current hand's
            ' length.
            If DieTotal <> 7 Then
                nonSevenCount = nonSevenCount + 1
            End If
            Dim jj As Integer

            ' Point is 4 to 10 here, so po - 22 falls in 0..5, the comehit slots of 4, 5, 6, 8, 9
            ' and 10.
            If Point = DieTotal Then
                If BetAmount(10) > 0 Then
                    comehit(po - 22) = comehit(po - 22) + 1 '' add single win to come hit if pass line bet
                End If
                Point = 0
                ' The point roll already added a hit in the Select above (inside for 5, 6, 8 and 9,
                ' outside for 4, 5, 9 and 10); taking it back keeps the point number itself out of
                ' the hit counts.
                If DieTotal <> 4 And DieTotal <> 10 Then InsideHit = InsideHit - 1
                If DieTotal <> 6 And DieTotal <> 8 Then OutsideHit = OutsideHit - 1
                Total = Total + BetAmount(10) * Pay(10)
                ' The Don't Pass bet loses when the point is made.
                remBetPas = remBetPas + BetAmount(11)
                Total = Total + BetAmount(21) * Pay(po)
                BetAmount(21) = 0
                notOutside = 0
                notInside = 0
            Else
                ' Seven-out. Don't Pass wins even money, the line, odds, field, proposition and
                ' place slots are lost, all come bets and their odds are lost, and the hand's
                ' length is recorded.
                If Point > 1 And DieTotal = 7 Then
                    OutsideHit = 0
                    InsideHit = 0

                    Total = Total + BetAmount(11) * Pay(11)
                    ' Slots 0 to 22 except 11, 18, 19 and 22 are added to the losses and cleared.
                    ' Don't Pass has just been paid, and the come line bet was settled in the
                    ' Select.
                    For jj = 0 To 22
                        If jj <> 11 And jj <> 22 And jj <> 19 And jj <> 18 Then
                            remBetPas = remBetPas + BetAmount(jj)
                            BetAmount(jj) = 0
                        End If
                    Next
                    For jj = 23 To 28
                        remBetPas = remBetPas + BetAmount(jj) + BetAmount(jj + 6)
                        BetAmount(jj) = 0
                        BetAmount(jj + 6) = 0
                    Next


                    If nonSevenCount > Max7Cnt Then
                        Max7Cnt = nonSevenCount
                    End If
                    If nonSevenCount < Min7Cnt Then
                        Min7Cnt = nonSevenCount
                    End If
                    totBetween7 = totBetween7 + nonSevenCount
                    totaldecisions = totaldecisions + 1
                    ' A hand with fewer than 11 other rolls adds to the current run. A longer hand
                    ' closes the run, recording its length in MaxHot and MinHot and adding one to
                    ' totHot. For example, hands of 3, 5 and 14 rolls give a run of 2 that the
                    ' 14-roll hand closes.
                    If nonSevenCount < 11 Then
                        BetweenHot = BetweenHot + 1
                    Else
                        If BetweenHot > MaxHot Then
                            MaxHot = BetweenHot
                        End If
                        If BetweenHot < MinHot Then
                            MinHot = BetweenHot
                        End If

                        BetweenHot = 0
                        totHot = totHot + 1
                    End If

                    notInside = 0
                    notOutside = 0
                    nonSevenCount = 0
                    '' shooter rolled the 7
                    Point = -1
                Else
                    ' Come-out roll that is not a seven: a box number becomes the point. 2, 3 and
                    ' 12 set Point to 1 and settle the line bets. 11 pays the Pass Line, loses
                    ' Don't Pass and also sets Point to 1.
                    If Point < 2 And DieTotal <> 7 Then
                        Point = DieTotal
                        If DieTotal = 2 Or DieTotal = 3 Or DieTotal = 12 Then
                            'craps================================
                            remBetPas = remBetPas + BetAmount(0)
                            BetAmount(0) = 0
                            remBetPas = remBetPas + BetAmount(10)
                            BetAmount(10) = 0
                            ' A craps total equal to barNum neither pays nor loses Don't Pass, so
                            ' only the other craps totals pay it.
                            If DieTotal <> barNum Then
                                Total = Total + BetAmount(11)
                            End If
                            Point = 1
                        End If
                        If DieTotal = 11 Then
                            Total = Total + BetAmount(10)
                            remBetPas = remBetPas + BetAmount(11)
                            Point = 1
                        End If
                    Else
                        ' Come-out seven: the Pass Line wins even money, Don't Pass loses and any
                        ' come bets are lost. Hardway and place stakes are counted as lost only if
                        ' their working flag is 1, because BetAmount times 0 adds nothing.
                        If Point < 2 And DieTotal = 7 Then
                            For ii = 1 To 4
                                ' Hardway slots are cleared either way. Place slots (next loop)
                                ' are cleared only when working, so non-working place bets stay on
                                ' for the next point.
                                remBetPas = remBetPas + BetAmount(ii) * working(ii)
                                BetAmount(ii) = 0
                            Next
                            For ii = 12 To 17  ' Place Bets 4 thru 10 (12-17)
                                remBetPas = remBetPas + BetAmount(ii) * working(ii)
                                If working(ii) = 1 Then
                                    BetAmount(ii) = 0
                                End If
                            Next
                            Total = Total + BetAmount(10)
                            remBetPas = remBetPas + BetAmount(11)
                            Point = 1
                            For jj = 23 To 28
                                If BetAmount(jj) > 0 Then
                                    remBetPas = remBetPas + BetAmount(jj) + BetAmount(jj + 6)
                                    BetAmount(jj) = 0
                                    BetAmount(jj + 6) = 0
                                End If
                            Next
                        End If
                    End If
                End If
            End If
            ' Losses are taken off Total once, after all the wins on this roll have been added.
            Total = Total - remBetPas
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns every counter, stake and display field to its starting state, so the next Roll
    ''' starts a fresh simulation. Point goes back to -9, which means no roll yet.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Point = -9
        Risked = 0
        Total = 0
        DieTotal = 0
        nonSevenCount = 0
        Min7Cnt = 10
        Max7Cnt = 0
        totBetween7 = 0
        units = 1
        sevenWinAmount = 0
        InsideHit = 0
        OutsideHit = 0
        txtSeven.Text = ""
        txtMin7.Text = ""
        txtMax7.Text = ""
        txtAve7.Text = ""
        txtFour.Text = ""
        txtFive.Text = ""
        txtSix.Text = ""
        txtEight.Text = ""
        txtNine.Text = ""
        txtTen.Text = ""
        txtInside.Text = ""
        txtOutside.Text = ""
        txtHard4.Text = ""
        txtHard6.Text = ""
        txtHard8.Text = ""
        txtHard10.Text = ""
        txtCraps2.Text = ""
        txtCraps3.Text = ""
        txtCraps12.Text = ""
        txtAnyCraps.Text = ""
        txtEleven.Text = ""
        txtField.Text = ""
        txtWon.Text = ""
        txtTotRolls.Text = ""
        txtMaxBet.Text = ""
        txtSysPasses.Text = ""
        txtMaxHot.Text = ""
        txtMinHot.Text = ""
        txtAveHot.Text = ""
        Try
            Dim int As Integer
            For int = 0 To 34
                Bet(int) = 0
                BetAmount(int) = 0
            Next
        Catch ex As Exception
        End Try
        totRolls = 0
        NumSysPass = 0
        curSysPass = 0
        MaxHot = 0
        MinHot = 20
        BetweenHot = 0
        totHot = 0
        totaldecisions = 0
    End Sub

    ''' <summary>
    ''' Reads the filter boxes and opens Rolls.rol under the Live or Other folder. Each line is
    ''' split on '|' into set, shooter, two top faces, two front faces and two die values. Rows that
    ''' pass every filter go to craps and are counted. Totals keep adding up across clicks until
    ''' Clear. All six filter boxes must be non-empty, or nothing is read.
    ''' </summary>
    Private Sub btnRoll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRoll.Click

        Dim tDie1 As String
        Dim tDie2 As String
        Dim tDie1Top As String
        Dim tDie2Top As String
        Dim tSet As String
        Dim tShooter As String
        Dim fileLine As String
        Dim sTemp() As String
        Dim rowShooter As String
        Dim rowSet As String
        Dim rowTop1 As String
        Dim rowTop2 As String
        Dim rowFront1 As String
        Dim rowFront2 As String
        Dim rowDie1 As Integer
        Dim rowDie2 As Integer
        tDie1 = txtDie1.Text
        tDie2 = txtDie2.Text
        tDie1Top = txtDie1Top.Text
        tDie2Top = txtDie2Top.Text
        tSet = txtSetNo.Text
        tShooter = txtShooter.Text
        Try
            ' A box that is not blank but cannot be parsed leaves NumSysPass at its previous
            ' value, because the empty Catch swallows the error.
            If txtSetSysPass.Text.Length > 0 Then
                NumSysPass = CInt(txtSetSysPass.Text)
            Else
                NumSysPass = 10000
            End If
        Catch ex As Exception

        End Try

        Dim dataSet As String

        If rbLive.Checked Then dataSet = "Live" Else dataSet = "Other"


        Try
            tf = New StreamReader(Path & "\" & dataSet & "_Rolls\" & "Rolls.rol")
            Try
                ' There is no end-of-file test. Past the last line ReadLine returns Nothing, so
                ' indexing the split fields throws, and the empty inner Catch ends the loop. A
                ' line with fewer than eight fields stops reading the same way.
                While 1 = 1
                    If tDie1.Length > 0 And tDie2.Length > 0 And tDie1Top.Length > 0 And tDie2Top.Length > 0 And tSet.Length > 0 And tShooter.Length > 0 Then
                        fileLine = tf.ReadLine
                        sTemp = Split(fileLine, "|")
                        rowSet = sTemp(0)
                        rowShooter = sTemp(1)
                        rowTop1 = sTemp(2)
                        rowTop2 = sTemp(3)
                        rowFront1 = sTemp(4)
                        rowFront2 = sTemp(5)
                        ' Val turns a non-numeric field into 0, so such a row is still sent to
                        ' craps with that die as 0.
                        rowDie1 = Val(sTemp(6))
                        rowDie2 = Val(sTemp(7))

                        ' Once the pass limit is reached, the rest of the file is still read but
                        ' no more rows are sent to craps.
                        If NumSysPass > curSysPass Then
                            If tSet.ToUpper = "ALL" Or tSet.ToUpper = rowSet.ToUpper Then
                                If tShooter.ToUpper = "ALL" Or tShooter.ToUpper = rowShooter.ToUpper Then  '' if shooter
                                    ' And binds tighter than Or. So either both boxes say ALL (in
                                    ' any case), or both faces match the row exactly, including
                                    ' case. The front-face test below works the same way.
                                    If tDie1Top.ToUpper = "ALL" And tDie2Top.ToUpper = "ALL" Or (tDie1Top = rowTop1 And tDie2Top = rowTop2) Then
                                        If tDie1.ToUpper = "ALL" And tDie2.ToUpper = "ALL" Or (tDie1 = rowFront1 And tDie2 = rowFront2) Then
                                            craps(rowDie1, rowDie2)
                                            totRolls = totRolls + 1
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    Else
                        Exit While
                    End If
                End While
            Catch
            End Try
            tf.Close()
        Catch
            MsgBox("Error Accessing File!")
        End Try
        ' totRolls is cumulative, so this message appears only when no row has matched since the
        ' last Clear.
        If totRolls = 0 Then
            MsgBox("No entries found matching that criteria. Please Try Again")
        End If
        txtTotRolls.Text = totRolls

        ShowResults()
    End Sub
    ''' <summary>
    ''' Copies the counters to the text boxes and derives the group totals from the per-number
    ''' counts.
    ''' </summary>
    Private Sub ShowResults()

        Try
            txtSeven.Text = Bet(0)
            txtMin7.Text = Min7Cnt
            txtMax7.Text = Max7Cnt
            ' Bet(0) counts every seven, including come-out sevens, while totBetween7 only adds up
            ' at seven-outs. Double division by 0 gives NaN or Infinity instead of raising an
            ' error. For example, 30 over 5 sevens shows 6.
            Dim ave7 As Double = (totBetween7 / CDbl(Bet(0)))
            txtAve7.Text = ave7
            txtFour.Text = Bet(12)
            txtFive.Text = Bet(13)
            txtSix.Text = Bet(14)
            txtEight.Text = Bet(15)
            txtNine.Text = Bet(16)
            txtTen.Text = Bet(17)
            Dim x As Integer
            x = Bet(13) + Bet(14) + Bet(15) + Bet(16)
            txtInside.Text = x
            Dim y As Integer
            ' Outside numbers are 4, 5, 9 and 10, so 5 and 9 count in both the inside and the
            ' outside totals.
            y = Bet(12) + Bet(13) + Bet(16) + Bet(17)
            txtOutside.Text = y
            txtHard4.Text = Bet(1)
            txtHard10.Text = Bet(2)
            txtHard6.Text = Bet(3)
            txtHard8.Text = Bet(4)
            txtCraps2.Text = Bet(6)
            txtCraps3.Text = Bet(5)
            txtCraps12.Text = Bet(7)
            Dim crap As Integer
            crap = Bet(6) + Bet(5) + Bet(7)
            txtAnyCraps.Text = crap
            txtEleven.Text = Bet(9)
            Dim field As Integer
            ' The field count adds up the rolls the field pays on: 2, 3, 4, 9, 10, 11 and 12.
            field = Bet(12) + Bet(16) + Bet(17) + Bet(6) + Bet(5) + Bet(7) + Bet(9)
            txtField.Text = field
            txtWon.Text = Total
            txtMaxBet.Text = Risked
            txtSysPasses.Text = curSysPass
            txtMaxHot.Text = MaxHot
            txtMinHot.Text = MinHot
            ' Average number of seven-outs per long hand that closed a run. With no long hand yet,
            ' this is a Double division by zero and shows NaN or Infinity.
            Dim aveHot As Double = (totaldecisions / CDbl(totHot))
            txtAveHot.Text = aveHot
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, which ends the simulation.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
