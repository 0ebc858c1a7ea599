Imports Craps_Analysis

Public Class RecordTests

    <Fact>
    Public Sub AddAppendsTheRowLayoutTheAnalyzerReads()
        Dim it = Installed("1", Day(Date.Today))
        Dim rolls = Path.Combine(it.Rolls, "Live_Rolls", "Rolls.rol")
        ' One known row is written, so the added row becomes the second line.
        File.WriteAllText(rolls, "1|A|R|R|R|R|3|4" & vbLf)
        Dim record As New Form3(it.Rolls)
        record.Show()
        record.txtSetNo.Text = "7"
        record.txtShooter.Text = "B"
        record.cb2.Text = "3"
        record.cbFF1.Text = "5"
        record.txtDie1.Text = "2"
        record.txtDie2.Text = "4"
        ' The tops and faces left unset stay R, so the added row is 7|B|R|3|5|R|2|4.
        record.btnAdd.PerformClick()
        ' Label3 counts the rows added, and the dice are cleared for the next row.
        Assert.Equal({"1", "", ""}, {record.Label3.Text, record.txtDie1.Text, record.txtDie2.Text})
        ' The file is read only after Button1 is clicked.
        record.Button1.PerformClick()
        Assert.Equal({"1|A|R|R|R|R|3|4", "7|B|R|3|5|R|2|4"}, File.ReadAllLines(rolls))

        Dim analyze As New Form1(it.Rolls, 5, 5, 12, 2)
        analyze.Show()
        analyze.txtDie1Top.Text = "R"
        analyze.txtDie2Top.Text = "3"
        analyze.txtDie1.Text = "5"
        analyze.txtDie2.Text = "R"
        ' Tops R and 3 with faces 5 and R match only the new row.
        Assert.Empty(Answering(Sub() analyze.btnRoll.PerformClick()))
        Assert.Equal("1", analyze.txtTotRolls.Text)
        analyze.Close()
    End Sub

    <Fact>
    Public Sub AddToAMissingFolderSaysSoAndCountsNothing()
        Dim it = Installed("1", Day(Date.Today))
        Dim record As New Form3(it.Rolls)
        record.Show()
        ' Other_Rolls does not exist under it.Rolls, so the add fails and the count stays 0.
        record.rbOther.Checked = True
        record.txtDie1.Text = "2"
        record.txtDie2.Text = "4"
        Assert.Equal({"Error Accessing File!"}, Answering(Sub() record.btnAdd.PerformClick()))
        Assert.Equal("0", record.Label3.Text)
        record.Close()
    End Sub

End Class
