Imports Craps_Analysis

Public Class StartTests

    <Fact>
    Public Sub RunningTrialShowsDaysLeftThenLoadsTheSettings()
        ' A minimum bet of 7, not the default 5, shows that the setting came from caSetup.xml.
        Dim it = Installed("1", Day(Date.Today), minBet:=7)
        Dim f As New Form2
        Dim seen = Answering(Sub() f.Show())
        ' A trial started today shows 10 days and a Continue button, which Answering presses.
        Assert.Equal({"You have 10 days remaining for your trial period. / Continue"}, seen)
        Assert.True(f.Visible)
        Assert.Equal(7, Field(f, "minimumBet"))
        Assert.Equal(it.Rolls, Field(f, "path"))
        f.Close()
    End Sub

    <Fact>
    Public Sub MissingSettingsFileIsMadeWithTheDefaults()
        Dim it = Installed("1", Day(Date.Today))
        ' Without caSetup.xml, the menu falls back to the defaults and writes a new file holding
        ' them.
        File.Delete(Path.Combine(it.Folder, "caSetup.xml"))
        Dim f = Menu()
        Assert.True(f.Visible)
        ' The default path joins Common Documents and Craps Analysis with a backslash.
        Assert.Equal({it.Docs & "\Craps Analysis", 5, 5, 12, 2}, {Field(f, "path"), Field(f, "minimumBet"), Field(f, "maximumOdds"), Field(f, "barredNum"), Field(f, "maxComeBets")})
        Assert.Contains("<MINIBET>5</MINIBET><MAXODDS>5</MAXODDS><BARNUM>12</BARNUM><MAXCOME>2</MAXCOME>", File.ReadAllText(Path.Combine(it.Folder, "caSetup.xml")))
        f.Close()
    End Sub

    <Fact>
    Public Sub TrialOverTenDaysEndsTheProgramAndStoresOptionZero()
        ' Started eleven days back, the trial is over: the notice shows 0 days and Exit, Load ends
        ' the program, and Option is stored as 0.
        Installed("1", Day(Date.Today.AddDays(-11)))
        Dim f As New Form2
        Dim seen = Answering(Sub() ShowEnding(f))
        Assert.Equal({"You have 0 days remaining for your trial period. / Exit"}, seen)
        Assert.False(f.Visible)
        Assert.Equal("0", TrialOption())
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub ActivateRefusesTheSerialOrCancelEndsTheProgram(ByVal cancel As Boolean)
        Installed("1", Day(Date.Today))
        Dim f As New Form2
        Dim seen = Answering(Sub() ShowEnding(f),
                         Sub(dialog)
                             If TypeOf dialog Is frmTimeBomb Then
                                 ' btnKey leads to frmValidate, which is recorded by its type
                                 ' name. OK shows the invalid-serial message before the exit, and
                                 ' Cancel ends the program without it.
                                 DirectCast(dialog, frmTimeBomb).btnKey.PerformClick()
                             ElseIf TypeOf dialog Is frmValidate Then
                                 Dim v = DirectCast(dialog, frmValidate)
                                 v.txtSerial.Text = "CRPSANS-0001"
                                 If cancel Then v.btnCancel.PerformClick() Else v.btnOK.PerformClick()
                             Else
                                 dialog.Close()
                             End If
                         End Sub)
        Dim expected As New List(Of String) From {"You have 10 days remaining for your trial period. / Continue", "frmValidate"}
        If Not cancel Then expected.Add("Serial Number is invalid.  Application is going to exit.")
        Assert.Equal(expected, seen)
        Assert.False(f.Visible)
        ' Either way the program ends with the form hidden, and Option stays 1.
        Assert.Equal("1", TrialOption())
    End Sub

    ' Activated (2), expired (0), a start more than a year back, and one a month back (across a
    ' month, or across the year end in January).
    <Theory>
    <InlineData("2", 0, 1)>
    <InlineData("0", 0, -1)>
    <InlineData("1", -24, -1)>
    <InlineData("1", -1, -1)>
    Public Sub TrialCheck(ByVal optionValue As String, ByVal monthsBack As Integer, ByVal expected As Integer)
        ' Only option 1 gets a start date, monthsBack months before today; for the other options
        ' the start value is removed.
        Installed(optionValue, If(optionValue = "1", Day(Date.Today.AddMonths(monthsBack)), Nothing))
        Dim result As Integer
        ' CheckDate returns 1 to go on and -1 to end.
        Dim seen = Answering(Sub() result = New TimeBomb().CheckDate())
        Assert.Equal(expected, result)
        ' Option 2 passes with no dialog and stays 2. An expired option, or a start a month or
        ' more back, gives the 0-day notice and stores 0.
        If expected = 1 Then
            Assert.Empty(seen)
            Assert.Equal("2", TrialOption())
        Else
            Assert.Equal({"You have 0 days remaining for your trial period. / Exit"}, seen)
            Assert.Equal("0", TrialOption())
        End If
    End Sub

    <Fact>
    Public Sub BookWithoutTheHandbookAsksForThePurchase()
        Installed("1", Day(Date.Today))
        Dim f = Menu()
        Dim seen = Answering(Sub() f.btnBook.PerformClick())
        Assert.Single(seen)
        ' Only the opening of the message is checked.
        Assert.StartsWith("The book is only available if you purchase the software.", seen(0))
        f.Close()
    End Sub

End Class
