Imports DortaNor.clsRegXML

Public Class DortaNorTests

    <Fact>
    Public Sub SettingsFileWrittenByClsConfigReadsBack()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        Dim writer As New clsConfig(file)
        writer.LoadCFG("CRAPS")
        writer.AddElement("CRAPS", "MINIBET", "15")
        writer.SaveCFG()

        Dim reader As New clsConfig(file)
        Assert.True(reader.LoadCFG())
        Assert.Equal("15", reader.GetElementVal("CRAPS|MINIBET"))
    End Sub

End Class
