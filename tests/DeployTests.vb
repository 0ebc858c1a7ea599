''' <summary>
''' Showing the deploy form makes the roll folders under Common Documents, copies the sample
''' Rolls.rol files from the install folder into them, raises one error dialog and leaves the form
''' hidden.
''' </summary>
Public Class DeployTests

    <Fact>
    Public Sub SetUpMakesTheRollFoldersAndCopiesTheSamplesThenEndsOnTheDllStep()
        Dim it = Installed("1", Day(Date.Today))
        Dim deploy As New CrapsDeploy.Form1
        Dim seen = Answering(Sub() deploy.Show())
        Assert.Equal({"Error 3: You may have to setup some program folders manually."}, seen)
        Assert.Equal("1|A|R|R|R|R|3|4", File.ReadAllText(Path.Combine(it.Rolls, "Live_Rolls", "Rolls.rol")).Trim())
        Assert.Equal("1|A|R|R|R|R|5|6", File.ReadAllText(Path.Combine(it.Rolls, "Other_Rolls", "Rolls.rol")).Trim())
        Assert.False(deploy.Visible)
    End Sub

End Class
