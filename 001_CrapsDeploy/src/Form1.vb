Imports Microsoft.Win32
Imports System.IO

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Each helper's catch overwrites this prefix and rethrows, so the outermost helper on the
    ''' failure path sets the final code. A registry failure inside CopyFilesToC ends up reported as
    ''' "Error 3: ".
    ''' </summary>
    Dim strError As String = "Error: "

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Together with the zero opacity set in the designer, this keeps the helper window
            ' from showing at all.
            ShowInTaskbar = False

            CreateFoldersAndCopyFiles()

            RegisterComponents()

        Catch ex As Exception
            MsgBox(strError & "You may have to setup some program folders manually.", MsgBoxStyle.Information Or MsgBoxStyle.OKOnly, "Message")
        Finally
            ' This runs after success or failure, so the form closes as soon as it loads.
            Application.Exit()
        End Try
    End Sub

    Private Sub CreateFoldersAndCopyFiles()
        Try
            Dim strCommonDocuments As String
            Dim strSourceDir As String

            ' create Craps Analysis folder in Common Documents folder
            strCommonDocuments = GetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Documents")
            strCommonDocuments &= "\Craps Analysis"
            ' CreateDirectory does not fail if the folder already exists, so running the helper
            ' again is harmless.
            Directory.CreateDirectory(strCommonDocuments)
            Directory.CreateDirectory(strCommonDocuments & "\Live_Rolls")
            Directory.CreateDirectory(strCommonDocuments & "\Other_Rolls")

            ' copy files from here to Craps Analysis folder in Common Documents folder
            strSourceDir = GetRegValue("Software\galteRix Solutions, Inc.\Craps Analysis", "CRAPS_ROOT")

            ' The overwrite flag replaces any existing sample file instead of throwing.
            File.Copy(strSourceDir & "\Rol Files\Live_rolls\Rolls.rol", strCommonDocuments & "\Live_Rolls\Rolls.rol", True)

            File.Copy(strSourceDir & "\Rol Files\Other_rolls\Rolls.rol", strCommonDocuments & "\Other_Rolls\Rolls.rol", True)

        Catch ex As Exception
            strError = "Error 4: "
            Throw
        End Try

    End Sub

    Private Sub RegisterComponents()
        Try
            Dim strFileName As String
            Dim strCommand As String
            Dim strPath As String = CopyFilesToC()

            ' first register eSellerateControl350.dll
            strFileName = strPath & "\regsvr32.exe"
            strCommand = "/s " & strPath & "\eSellerateControl350.dll"

            Dim psiDisk As ProcessStartInfo = New ProcessStartInfo(strFileName, strCommand)
            Dim proc As Process = New Process()
            psiDisk.WindowStyle = ProcessWindowStyle.Hidden
            proc.StartInfo = psiDisk
            proc.Start()
            ' The helper waits for registration to finish so that Application.Exit does not cut it
            ' short.
            proc.WaitForExit()

        Catch ex As Exception
            strError = "Error 3: "
            Throw
        End Try
    End Sub

    Private Function GetRegValue(ByVal strKey As String, ByVal strValue As String) As String
        Try
            Dim objRegKey As RegistryKey = Registry.LocalMachine.OpenSubKey(strKey, False)

            ' get the Path variable from the registry
            GetRegValue = CStr(objRegKey.GetValue(strValue))
            objRegKey.Close()

        Catch ex As Exception
            strError = "Error 2: "
            Throw
        End Try
    End Function

    Private Function CopyFilesToC() As String
        Try
            Dim savePath, readPath As String

            ' get path to the files to copy
            Dim strBinPath As String = GetRegValue("Software\galteRix Solutions, Inc.\Craps Analysis", "CRAPS_ROOT") & "\bin\"
            Dim strPath As String
            Dim oFILE As DirectoryInfo = New DirectoryInfo(System.Environment.SystemDirectory)
            ' The folder is created in the parent of the system directory; for example,
            ' C:\Windows\System32 gives C:\Windows\CRPANS.
            strPath = oFILE.Parent.FullName & "\CRPANS"

            ' create the folder path at C:\CRPANS
            Directory.CreateDirectory(strPath)

            ' copy eSellerateControl350.dll to C:\CRPANS folder
            readPath = strBinPath & "eSellerateControl350.dll"
            savePath = strPath & "\" & "eSellerateControl350.dll"
            FileCopy(readPath, savePath)

            ' copy regsvr32.exe to C:\CRPANS folder
            readPath = strBinPath & "regsvr32.exe"
            savePath = strPath & "\" & "regsvr32.exe"
            FileCopy(readPath, savePath)

            ' return the path to where the files were saved to
            Return strPath

        Catch ex As Exception
            strError = "Error 1: "
            Throw
        End Try
    End Function

End Class
