Imports Craps_Analysis

Public Class SetupTests

    <Fact>
    Public Sub OkSavesAllFiveSettingsAndTheNextStartReadsThem()
        Dim it = Installed("1", Day(Date.Today))
        Dim f = Menu()
        ' Button1 opens Setup modally, and this handler fills it in. Setup starts with the minimum
        ' bet 5 that Installed wrote.
        Answering(Sub() f.Button1.PerformClick(),
                  Sub(dialog)
                      Dim s = DirectCast(dialog, Setup)
                      Assert.Equal("5", s.txtMinBet.Text)
                      s.txtFolder.Text = "/rolls"
                      s.txtMinBet.Text = "10"
                      s.txtMaxOdds.Text = "3"
                      ' rbBar2 makes 2 the barred number.
                      s.rbBar2.Checked = True
                      s.txtMaxCome.Text = "4"
                      s.btnOK.PerformClick()
                  End Sub)
        f.Close()

        ' A new menu reads the saved caSetup.xml, so all five values must come from that file.
        Dim again = Menu()
        Assert.Equal({"/rolls", 10, 3, 2, 4}, {Field(again, "path"), Field(again, "minimumBet"), Field(again, "maximumOdds"), Field(again, "barredNum"), Field(again, "maxComeBets")})
        again.Close()
    End Sub

    <Fact>
    Public Sub NonWholeNumbersGetTheirMessagesAndKeepTheOldValues()
        Installed("1", Day(Date.Today))
        Dim f = Menu()
        Dim seen = Answering(Sub() f.Button1.PerformClick(),
                             Sub(dialog)
                                 If TypeOf dialog Is Setup Then
                                     Dim s = DirectCast(dialog, Setup)
                                     ' The first OK fails on "five". After the bet is fixed, the
                                     ' second OK fails on 1.5.0, and Cancel then closes Setup.
                                     s.txtMinBet.Text = "five"
                                     s.txtMaxOdds.Text = "3"
                                     s.txtMaxCome.Text = "1.5.0"
                                     s.btnOK.PerformClick()
                                     s.txtMinBet.Text = "5"
                                     s.btnOK.PerformClick()
                                     s.btnCancel.PerformClick()
                                 Else
                                     ' The error message boxes are closed here so that the Setup
                                     ' handler can go on past each OK.
                                     dialog.Close()
                                 End If
                             End Sub)
        ' Setup is recorded by its type name because it has no message text.
        Assert.Equal({"Setup", "Must Enter a Whole Dollar Amount!", "Max Number of Come bets must be a whole number!"}, seen)
        ' The minimum bet and the come count keep the installed 5 and 2, while the maximum odds
        ' reads the 3 that was entered.
        Assert.Equal({5, 3, 2}, {Field(f, "minimumBet"), Field(f, "maximumOdds"), Field(f, "maxComeBets")})
        f.Close()
    End Sub

End Class
