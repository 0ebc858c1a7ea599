Imports System.Xml
Imports DortaNor.clsRegXML

' Runs one call of DortaNor, named on the command line, and prints what it returns, or the
' settings file as saved.
Module Example

    Private Const Usage As String =
        "FILE new ROOT | add PATH NAME [VALUE] | set PATH VALUE | get PATH | text PATH TEXT" & vbLf &
        "FILE delete PATH | child ELEMENT | copy TOFILE" & vbLf &
        "reg COMPANY APP set NAME VALUE | reg COMPANY APP get NAME   (HKLM\Software\COMPANY\APP)"

    Sub Main(ByVal args() As String)
        ' Fewer than three arguments name no command, so only the usage text is printed.
        If args.Length < 3 Then
            Console.WriteLine(Usage)
            Return
        End If
        If args(0) = "reg" Then
            ' args(1) and args(2) are the company and app; args(3) picks set or get, and args(4)
            ' names the value.
            Dim reg As New RegistryFunctions(args(1), args(2))
            If args(3) = "set" Then
                ' SetRegValue opens the key and does not create it, so the example makes it first.
                Registry.LocalMachine.CreateSubKey("Software\" & args(1) & "\" & args(2)).Close()
                reg.SetRegValue(args(4), args(5))
            End If
            ' This also runs after a set, so a set prints back the value it just stored.
            Console.WriteLine("GetRegValue: " & reg.GetRegValue(args(4)))
            Return
        End If

        Dim saveTo As String = args(0)
        Dim config As New clsConfig(saveTo)
        ' new builds a document with root args(2) instead of reading FILE; every other command
        ' loads FILE and prints what LoadCFG returns.
        If args(1) = "new" Then
            config.LoadCFG(args(2))
        Else
            Console.WriteLine("LoadCFG: " & config.LoadCFG())
        End If
        Select Case args(1)
            ' get and child only read, so they return before SaveCFG rewrites the file.
            Case "get"
                Console.WriteLine("GetElementVal: " & config.GetElementVal(args(2)))
                Return
            Case "child"
                Console.WriteLine("GetChild: " & config.GetChild(args(2)).OuterXml)
                Return
            Case "add"
                If args.Length > 4 Then config.AddElement(args(2), args(3), args(4)) Else config.AddElement(args(2), args(3))
            Case "set"
                config.SetElementVal(args(2), args(3))
            Case "text"
                config.AddTextNode(args(2), args(3))
            Case "delete"
                config.DeleteElement(args(2))
            Case "copy"
                ' copy reads FILE into its own XmlDocument and binds a new clsConfig to TOFILE, so
                ' the SaveCFG below writes FILE's content there.
                Dim xml As New XmlDocument
                xml.Load(args(0))
                saveTo = args(2)
                config = New clsConfig(saveTo)
                config.LoadCFG(xml)
        End Select
        config.SaveCFG()
        ' The file is printed as read back from disk, so the output shows what SaveCFG wrote.
        Console.WriteLine(File.ReadAllText(saveTo))
    End Sub

End Module
