Imports System.Reflection
Imports Craps_Analysis

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the installer leaves, made afresh for a test: Mono's registry in a temporary folder (set
''' once for the test process), an install folder with caSetup.xml, and Common Documents. Also
''' answers the modal dialogs a test reaches.
''' </summary>
Friend Module Machine
    Private ReadOnly Root As String = MakeRoot()

    Private Function MakeRoot() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "craps-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(dir, "registry"))
        ' Mono's Application.Exit, which ends the program's paths, posts its quit to the thread that
        ' first used Windows Forms: let that be one that runs no test.
        Dim first As New Threading.Thread(Sub() Call New Form().Dispose())
        first.Start()
        first.Join()
        Return dir
    End Function

    Public Class Install
        Public Folder, Docs, Rolls As String
    End Class

    ''' <summary>Option and trial start ("m-d-yyyy", or Nothing for none) as the installer leaves them.</summary>
    Public Function Installed(ByVal optionValue As String, ByVal start As String, Optional ByVal minBet As Integer = 5) As Install
        Dim it As New Install
        it.Folder = Path.Combine(Root, Guid.NewGuid().ToString("N"))
        it.Docs = Path.Combine(it.Folder, "docs")
        it.Rolls = Path.Combine(it.Docs, "Craps Analysis")
        Directory.CreateDirectory(Path.Combine(it.Folder, "Rol Files/Live_rolls"))
        Directory.CreateDirectory(Path.Combine(it.Folder, "Rol Files/Other_rolls"))
        Directory.CreateDirectory(Path.Combine(it.Rolls, "Live_Rolls"))
        File.WriteAllText(Path.Combine(it.Folder, "Rol Files/Live_rolls/Rolls.rol"), "1|A|R|R|R|R|3|4" & vbLf)
        File.WriteAllText(Path.Combine(it.Folder, "Rol Files/Other_rolls/Rolls.rol"), "1|A|R|R|R|R|5|6" & vbLf)
        File.WriteAllText(Path.Combine(it.Folder, "caSetup.xml"), "<CRAPS><FOLDER>" & it.Rolls & "</FOLDER><MINIBET>" & minBet &
                          "</MINIBET><MAXODDS>5</MAXODDS><BARNUM>12</BARNUM><MAXCOME>2</MAXCOME></CRAPS>")
        Registry.LocalMachine.CreateSubKey("Software\galteRix Solutions, Inc.\Craps Analysis").SetValue("CRAPS_ROOT", it.Folder)
        Registry.LocalMachine.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders").SetValue("Common Documents", it.Docs)
        Dim trial As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\Microsoft\MSDV\CA")
        trial.SetValue("Option", optionValue)
        If start Is Nothing Then trial.DeleteValue("1A2B", False) Else trial.SetValue("1A2B", start)
        trial.Close()
        Return it
    End Function

    Public Function Day(ByVal d As Date) As String
        Return d.Month & "-" & d.Day & "-" & d.Year
    End Function

    ''' <summary>The Option value as the next start reads it: from Mono's stored registry file.</summary>
    Public Function TrialOption() As String
        Dim stored As New Xml.XmlDocument
        stored.Load(Path.Combine(Root, "registry/LocalMachine/software/microsoft/msdv/ca/values.xml"))
        Return stored.SelectSingleNode("/values/value[@name='Option']").InnerText
    End Function

    ''' <summary>A private field of one of the program's forms.</summary>
    Public Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>
    ''' Runs action; each modal dialog it opens is recorded by its text and handed to answer
    ''' (Continue on the trial notice and close for any other, by default).
    ''' </summary>
    Public Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                                           handled.Add(f)
                                           seen.Add(TextOf(f))
                                           ' Answered after this tick, so that a dialog the answer opens is answered too.
                                           f.BeginInvoke(If(answer, AddressOf Continue_), f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Shows a form whose Load ends the program, past Mono's own error as it goes.</summary>
    Public Sub ShowEnding(ByVal f As Form)
        Try
            f.Show()
        Catch ex As NullReferenceException
        End Try
    End Sub

    Public Sub Continue_(ByVal f As Form)
        If TypeOf f Is frmTimeBomb Then DirectCast(f, frmTimeBomb).btnClose.PerformClick() Else f.Close()
    End Sub

    Private Function TextOf(ByVal f As Form) As String
        If TypeOf f Is frmTimeBomb Then Return DirectCast(f, frmTimeBomb).lblMsg.Text & " / " & DirectCast(f, frmTimeBomb).btnClose.Text
        Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If text IsNot Nothing Then Return CStr(text.GetValue(f))
        Return f.GetType().Name
    End Function

    ''' <summary>The main menu, started past a running trial.</summary>
    Public Function Menu() As Form2
        Dim f As New Form2
        Answering(Sub() f.Show())
        Return f
    End Function
End Module
