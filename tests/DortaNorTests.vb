Imports System.Xml
Imports DortaNor.clsRegXML

Public Class DortaNorTests

    Private Function TempFile() As String
        ' A fresh GUID name keeps each test's file apart from every other test's file.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
    End Function

    <Fact>
    Public Sub SettingsFileWrittenByClsConfigReadsBack()
        Dim file As String = TempFile()
        Dim writer As New clsConfig(file)
        writer.LoadCFG("CRAPS")
        writer.AddElement("CRAPS", "MINIBET", "15")
        writer.SaveCFG()

        ' This is a second instance, so the value must come from the file on disk rather than from
        ' the writer's document.
        Dim reader As New clsConfig(file)
        Assert.True(reader.LoadCFG())
        Assert.Equal("15", reader.GetElementVal("CRAPS|MINIBET"))
    End Sub

    <Fact>
    Public Sub RegistryValuesGoUnderCompanyAndApp()
        Installed("1", Nothing) ' the tests' own registry folder
        Dim reg As New RegistryFunctions("Tests Co", "Tests App")
        Registry.LocalMachine.CreateSubKey("Software\Tests Co\Tests App")
        reg.SetRegValue("Name", "value 1")
        Assert.Equal("value 1", reg.GetRegValue("Name"))
        ' The value is read back through Registry directly, which proves it sits under
        ' Software\COMPANY\APP.
        Assert.Equal("value 1", Registry.LocalMachine.OpenSubKey("Software\Tests Co\Tests App").GetValue("Name"))
    End Sub

    <Fact>
    Public Sub PathWalkStopsAtTextFollowsTheFirstMatchAndDeletes()
        Dim xml As New XmlDocument
        xml.LoadXml("<SETUP><A>text</A><B><S>1</S></B><B><S>2</S></B></SETUP>")
        Dim config As New clsConfig(TempFile())
        config.LoadCFG(xml)
        ' The walk stops at A because A's child is text, so the extra Z is ignored and A's text is
        ' returned.
        Assert.Equal("text", config.GetElementVal("SETUP|A|Z"))
        ' With two B elements, the path follows the first.
        Assert.Equal("1", config.GetElementVal("SETUP|B|S"))
        ' A missing element gives an empty string, not an error.
        Assert.Equal("", config.GetElementVal("SETUP|C"))
        config.SetElementVal("SETUP|B|S", "5")
        Assert.Equal("5", config.GetElementVal("SETUP|B|S"))
        config.DeleteElement("SETUP|B")
        ' DeleteElement removed the first B, so the same path now reaches the second B and reads
        ' 2.
        Assert.Equal("2", config.GetElementVal("SETUP|B|S"))
        ' The document handed to LoadCFG still holds 1, so clsConfig's edits never reached it.
        Assert.Equal("1", xml.SelectSingleNode("SETUP/B/S").InnerText)
    End Sub

    <Fact>
    Public Sub AddElementsAndTextThenGetChildGivesThatElementAsADocument()
        Dim file As String = TempFile()
        Dim config As New clsConfig(file)
        config.LoadCFG("SETUP")
        config.AddElement("SETUP", "DB")
        ' A bare name such as DB is enough to find the element to add under.
        config.AddElement("DB", "Server", "srv")
        ' A second DB under SETUP adds nothing; the saved XML checked below has only one.
        config.AddElement("SETUP", "DB")
        config.AddElement("SETUP", "NAME")
        config.AddTextNode("NAME", "hello")
        config.SaveCFG()
        Assert.Equal("<SETUP><DB><Server>srv</Server></DB><NAME>hello</NAME></SETUP>", SavedXml(file))

        Assert.Equal("<DB><Server>srv</Server></DB>", config.GetChild("DB").OuterXml)
        Assert.Equal("hello", config.GetElementVal("SETUP|NAME"))
    End Sub

    <Fact>
    Public Sub NestedPathsAddUnderTheElementTheyName()
        Dim file As String = TempFile()
        Dim config As New clsConfig(file)
        config.LoadCFG("SETUP")
        config.AddElement("SETUP", "DB")
        config.AddElement("SETUP", "WEB")
        ' A pipe path names the parent, so Port goes under SETUP's DB.
        config.AddElement("SETUP|DB", "Port")
        config.AddElement("SETUP|WEB", "Server", "srv")
        ' A new element with no value reads back as an empty string.
        Assert.Equal("", config.GetElementVal("SETUP|DB|Port"))
        config.AddTextNode("SETUP|DB|Port", "80")
        config.SaveCFG()
        Assert.Equal("<SETUP><DB><Port>80</Port></DB><WEB><Server>srv</Server></WEB></SETUP>", SavedXml(file))
    End Sub

    <Fact>
    Public Sub GetChildWorksUnderAnyRootAndAMissingOneLeavesTheDocument()
        Dim file As String = TempFile()
        Dim config As New clsConfig(file)
        config.LoadCFG("CRAPS")
        config.AddElement("CRAPS", "MINIBET", "5")
        config.SaveCFG()
        Assert.Equal("<MINIBET>5</MINIBET>", config.GetChild("MINIBET").OuterXml)
        ' A name with no element throws, and the next line shows the document is still loaded.
        Assert.ThrowsAny(Of Exception)(Function() config.GetChild("DB"))
        Assert.Equal("5", config.GetElementVal("CRAPS|MINIBET"))
    End Sub

    Private Function SavedXml(ByVal file As String) As String
        Dim xml As New XmlDocument
        xml.Load(file)
        ' The root's OuterXml leaves out the XML declaration, so the comparison sees only
        ' elements.
        Return xml.DocumentElement.OuterXml
    End Function

End Class
