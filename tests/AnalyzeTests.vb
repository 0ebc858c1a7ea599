Imports Craps_Analysis

Public Class AnalyzeTests

    ''' <summary>
    ''' Each row has eight pipe-separated fields: set, shooter, the two tops, the two faces, then
    ''' the two dice. Set 1 has four rows, one with shooter a in lower case, and set 2 has one.
    ''' </summary>
    Private Const Rolls As String = "1|A|3|3|R|R|3|2" & vbLf & "1|A|3|3|R|R|4|2" & vbLf & "1|a|3|3|R|R|4|4" & vbLf &
                                    "1|A|3|3|R|R|3|4" & vbLf & "2|B|R|R|2|4|1|1" & vbLf

    ''' <summary>
    ''' Writes the rows into Live_Rolls of a fresh install and opens Form1 on that folder, with
    ''' minBet and barNum as its second and fourth arguments. Show runs the form's Load before any
    ''' control is driven.
    ''' </summary>
    Private Function Analyzer(Optional ByVal minBet As Integer = 5, Optional ByVal barNum As Integer = 12) As Form1
        Dim it = Installed("1", Day(Date.Today))
        File.WriteAllText(Path.Combine(it.Rolls, "Live_Rolls", "Rolls.rol"), Rolls)
        Dim f As New Form1(it.Rolls, minBet, 5, barNum, 2)
        f.Show()
        Return f
    End Function

    ''' <summary>Form1 with no system chosen, so a test places the bets itself.</summary>
    Private Function Table(ByVal barNum As Integer, ByVal ParamArray placed() As Integer) As Form1
        Dim f = Analyzer(barNum:=barNum)
        f.rbSysInside.Checked = False
        ' placed is read as slot, amount pairs: Table(12, 10, 10, 11, 10) puts 10 in slot 10 and
        ' 10 in slot 11.
        For i = 0 To placed.Length - 1 Step 2
            Bets(f)(placed(i)) = placed(i + 1)
        Next
        Return f
    End Function

    ''' <summary>
    ''' Returns the form's own array, so a write through it changes the bets the next craps call
    ''' settles.
    ''' </summary>
    Private Function Bets(ByVal f As Form1) As Integer()
        Return DirectCast(Field(f, "BetAmount"), Integer())
    End Function

    Private Function Won(ByVal f As Form1) As Double
        Return CDbl(Field(f, "Total"))
    End Function

    <Fact>
    Public Sub RollReplaysTheMatchingRowsShowsTheCountsAndAddsUpUntilClear()
        Dim f = Analyzer()
        f.txtSetNo.Text = "1"
        ' No dialog opens when rows match; the click replays the four set 1 rows.
        Assert.Empty(Answering(Sub() f.btnRoll.PerformClick()))
        ' Inside Progression at 5: point 5, then place 6 and 8 (6 each) win 7 twice, then the seven
        ' takes place 5, 6, 8 and 9 (22).
        Assert.Equal({"4", "1", "1", "1", "1", "1", "-8", "22"},
                     {f.txtTotRolls.Text, f.txtSeven.Text, f.txtFive.Text, f.txtSix.Text, f.txtEight.Text, f.txtHard8.Text, f.txtWon.Text, f.txtMaxBet.Text})
        ' A second click replays the same four rows, and the roll count reaches 8 instead of
        ' restarting at 4.
        Answering(Sub() f.btnRoll.PerformClick())
        Assert.Equal("8", f.txtTotRolls.Text)
        f.btnClear.PerformClick()
        Assert.Equal({"", ""}, {f.txtTotRolls.Text, f.txtWon.Text})
        f.Close()
    End Sub

    <Theory>
    <InlineData("All", "All", "All", "All", "All", "All", 5)>
    <InlineData("2", "All", "All", "All", "All", "All", 1)>
    <InlineData("all", "A", "All", "All", "All", "All", 4)>
    <InlineData("All", "All", "3", "3", "All", "All", 4)>
    <InlineData("All", "All", "All", "All", "2", "4", 1)>
    <InlineData("All", "", "All", "All", "All", "All", 0)>
    Public Sub FiltersPickTheRows(ByVal setNo As String, ByVal shooter As String, ByVal top1 As String, ByVal top2 As String,
                                  ByVal face1 As String, ByVal face2 As String, ByVal expected As Integer)
        Dim f = Analyzer()
        f.txtSetNo.Text = setNo
        f.txtShooter.Text = shooter
        f.txtDie1Top.Text = top1
        f.txtDie2Top.Text = top2
        f.txtDie1.Text = face1
        f.txtDie2.Text = face2
        ' Traced on the fixture: set 2 keeps the one B row; shooter A keeps four rows, because the
        ' lower-case a matches too and all works like All; tops 3 and 3 keep the four set 1 rows;
        ' faces 2 and 4 keep only the set 2 row.
        Dim seen = Answering(Sub() f.btnRoll.PerformClick())
        Assert.Equal(expected.ToString, f.txtTotRolls.Text)
        ' Only an empty result opens a dialog.
        Assert.Equal(If(expected = 0, {"No entries found matching that criteria. Please Try Again"}, {}), seen)
        f.Close()
    End Sub

    <Fact>
    Public Sub MissingRollFileGivesItsMessage()
        Dim f = Analyzer()
        ' rbOther reads Other_Rolls under it.Rolls, which Installed never makes, so the read fails
        ' and then no rows are found either.
        f.rbOther.Checked = True
        Assert.Equal({"Error Accessing File!", "No entries found matching that criteria. Please Try Again"},
                     Answering(Sub() f.btnRoll.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Public Sub ComeOutCrapsPaysDontPassButNotOnTheBarredNumberAndElevenPaysPass()
        ' Pass is 10 in slot 10 and don't pass is 10 in slot 11. The come-out 12 takes pass and
        ' leaves don't pass, giving -10. A 3 then pays don't pass 10 and takes pass 10, and an 11
        ' does the reverse, so the total stays -10.
        Dim f = Table(12, 10, 10, 11, 10)
        f.craps(6, 6)
        Assert.Equal(-10, Won(f))
        ' The lost pass bet left its slot at zero, so it is put back before each come-out.
        Bets(f)(10) = 10
        f.craps(1, 2)
        Assert.Equal(-10, Won(f))
        Bets(f)(10) = 10
        f.craps(5, 6)
        Assert.Equal(-10, Won(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub PointMadePaysPassAndTrueOddsSevenOutLeavesDontPass()
        Dim f = Table(12, 10, 10)
        f.craps(2, 2)
        Bets(f)(21) = 20
        ' The point 4 is made: pass pays 10 and the 20 of odds pay 2 to 1, which is 40, for 50 in
        ' all.
        f.craps(3, 1)
        Assert.Equal(50, Won(f))
        Bets(f)(10) = 10
        Bets(f)(11) = 10
        Bets(f)(14) = 6
        ' Point 10, then a seven: pass loses 10, don't pass wins 10 and place loses 6, and only
        ' don't pass keeps its bet.
        f.craps(5, 5)
        f.craps(3, 4)
        Assert.Equal(50 + 10 - 10 - 6, Won(f))
        Assert.Equal({0, 10, 0}, {Bets(f)(10), Bets(f)(11), Bets(f)(14)})
        f.Close()
    End Sub

    <Fact>
    Public Sub ComeBetLostOnTwelveComesDownAndDontPassLosesToTheMadePoint()
        Dim f = Table(12, 11, 10)
        f.craps(2, 2)
        Bets(f)(18) = 5
        ' The 12 takes the 5 come bet, and making the point 4 then takes don't pass 10, for -15.
        f.craps(6, 6)
        Assert.Equal(0, Bets(f)(18))
        f.craps(3, 1)
        Assert.Equal(-5 - 10, Won(f))
        f.Close()
    End Sub

    <Fact>
    Public Sub MadePointsCountTheirPassHitInTheirOwnComeSlotAndTakeBackOnlyTheHitsAdded()
        Dim f = Table(12, 10, 10)
        For Each roll In {({4, 4}), ({5, 3}), ({2, 2}), ({3, 1})}
            ' The rolls 8 and 8 make one point, then 4 and 4 make another.
            f.craps(roll(0), roll(1))
        Next
        ' The come-out 8 is an inside hit and the come-out 4 an outside one; the made points add none.
        Assert.Equal({1, 1}, {Field(f, "InsideHit"), Field(f, "OutsideHit")})
        ' Each made point adds one hit in comehit; the other five slots stay zero.
        Assert.Equal({1, 0, 0, 1, 0, 0, 0}, DirectCast(Field(f, "comehit"), Integer()))
        f.Close()
    End Sub

    <Fact>
    Public Sub PlaceAndHardwaysPayOnlyWithAPointOn()
        Dim f = Table(12, 14, 6, 15, 6, 4, 1)
        Dim totals As New List(Of Double)
        ' totals holds Won after each roll, so a roll that pays nothing repeats the previous sum.
        For Each roll In {({4, 4}), ({3, 3}), ({4, 4}), ({5, 3}), ({6, 2})}
            f.craps(roll(0), roll(1))
            totals.Add(Won(f))
        Next
        ' Come-out 8: nothing; 6: place 6; hard 8 makes the point: place and hard 8; come-out easy 8:
        ' nothing; easy 8 makes the point: place 8 only.
        Assert.Equal(New Double() {0, 7, 7 + 7 + 9, 23, 23 + 7}, totals)
        f.Close()
    End Sub

    ''' <summary>Bets each system puts up at table minimum 5 after a point of 4, a 6 and a 9.</summary>
    <Theory>
    <InlineData("rbSysInside", New Integer() {13, 5, 14, 6, 15, 6, 16, 5})>
    <InlineData("rbSysOutside", New Integer() {12, 5, 13, 5, 16, 5, 17, 5})>
    <InlineData("rbSysPass", New Integer() {10, 5, 21, 25})>
    <InlineData("rbSysCome", New Integer() {10, 5, 21, 25, 25, 5, 27, 5})>
    <InlineData("rbSysPdP", New Integer() {10, 5, 11, 0})>
    <InlineData("rbSysInPress", New Integer() {13, 5, 14, 12, 15, 6, 16, 5})>
    Public Sub SystemsSizeTheirBets(ByVal system As String, ByVal expected() As Integer)
        Dim f = Analyzer()
        ' Each system's radio button is reached through its private field, which is the name with
        ' a leading underscore.
        DirectCast(Field(f, "_" & system), RadioButton).Checked = True
        ' Point 4, then a 6 and a 9; the bets are read after the third roll.
        f.craps(2, 2)
        f.craps(5, 1)
        f.craps(4, 5)
        For i = 0 To expected.Length - 1 Step 2
            Assert.Equal(expected(i + 1), Bets(f)(expected(i)))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub InsideProgressionUnderFiveBetsPlaceSixAndEight()
        ' At minimum 4 the place 6 and 8 bets are 4 each, while the inside system puts 6 on each
        ' at minimum 5.
        Dim f = Analyzer(minBet:=4)
        f.craps(3, 2)
        ' Point 5, then two 8s: each 8 pays place 8 at 7 to 6, so 2 * 4 * 7 / 6, about 9.33,
        ' checked to six places.
        f.craps(5, 3)
        f.craps(6, 2)
        Assert.Equal(4, Bets(f)(14))
        Assert.Equal(4, Bets(f)(15))
        Assert.Equal(2 * 4 * 7 / 6, Won(f), 6)
        f.Close()
    End Sub

End Class
