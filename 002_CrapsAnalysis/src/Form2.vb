' Runs the startup gate and main menu for the craps tools. Form2_Load first hands focus to an
' already running copy, then asks TimeBomb whether the trial is activated, running or spent, and
' may call ValidateProduct to accept and activate a serial number before the form opens. TimeBomb
' keeps its state in an HKLM subkey: an option value read as a status, and a start date stored as
' month-day-year. It rewrites the option to 0 once the trial has elapsed, and ValidateProduct
' writes 2 after a successful activation, the value CheckDate treats as activated on the next
' start. Past the gate, table settings load from an XML file under the install root, are created
' from the field defaults when absent, and are passed to the dialogs behind the buttons.
Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Enforces the trial period, showing the trial dialog and recording whether the user chose to
''' enter a serial instead of exiting.
''' </summary>
Public Class TimeBomb

    Private iTime As Integer = 10 '' Days allowed on trial
    ''' <summary>
    ''' Stays 0 unless CheckDate reaches the in-trial path, so every expiry message shows 0 days.
    ''' </summary>
    Private iDaysRemaining As Integer = 0
    Private iCheckCode As Integer = 0
    ''' <summary>
    ''' All reads and writes go to the same HKLM subkey, which is opened writable and so needs
    ''' rights to write to that hive.
    ''' </summary>
    Private clsRegistry1 As New clsRegistry
    ''' <summary>
    ''' Set only from the dialog in ShowMessage, so it stays False when CheckDate returns 1 without
    ''' showing anything.
    ''' </summary>
    Private bUserWantsToEnterKey As Boolean = False

    ''' <summary>
    ''' Read by Form2_Load after CheckDate to decide whether to run serial validation.
    ''' </summary>
    Public ReadOnly Property UserWantsToEnterKey()
        Get
            Return bUserWantsToEnterKey
        End Get
    End Property
    ''' <summary>
    ''' Is 0 after an expiry or a status-0 start, and from 1 to iTime during a running trial.
    ''' </summary>
    Public ReadOnly Property DaysRemaining()
        Get
            Return iDaysRemaining
        End Get
    End Property

    ''Constructor
    Public Sub New()
    End Sub
    ''
    ''Function : CheckDate()
    ''Returns  : 1      - if the product is activated
    ''          -1      - otherwise, after the trial message has been shown
    ''Parameters: none
    ''
    Public Function CheckDate() As Integer
        Dim iMonth, iDay, iYear As Integer
        Dim iDaysPast, iStartMonth, iStartDay, iStartYear As Integer
        Dim strTime(), strStart As String
        Dim iStatus As Integer

        ' Every outcome except activation shows the dialog and returns -1; callers tell expiry
        ' from a running trial only through DaysRemaining.
        Try
            ''If the key is not available then check the date
            iStatus = clsRegistry1.GetOption("CA")

            ''if time is activated then simply return 1 indicating no need for checking date
            If iStatus = 2 Then
                ' The 2 is the option value that Form2.ValidateProduct writes after activation.
                Return 1
            End If

            ' An option of 0 is what the expiry branches below write, so a spent trial stops here
            ' on every later start without recomputing dates.
            If iStatus = 0 Then
                ''Show the message to escape the application
                ShowMessage()
                Return -1
            End If

            ''Calculate time
            iDaysPast = 0
            ' The start date is expected as month-day-year joined by dashes; a missing value or a
            ' non-numeric part throws, and the Catch below rethrows it to Form2_Load.
            strStart = clsRegistry1.GetStartDate("CA")
            strTime = strStart.Split("-")
            iStartMonth = CInt(strTime(0))
            iStartDay = CInt(strTime(1))
            iStartYear = CInt(strTime(2))
            ''Get current month, day and year
            iMonth = Date.Now.Month
            iDay = Date.Now.Day
            iYear = Date.Now.Year
            ''Within one year
            If iYear = iStartYear Then
                ''Same month
                If iMonth = iStartMonth Then
                    ' Same month: started on the 3rd and it is now the 9th, so 6 days have passed.
                    iDaysPast = iDay - iStartDay
                Else
                    ' Every month is counted as 31 days. Start 3/25, now 4/2: 31 - 25 + 2 + (4 -
                    ' 4) * 31 = 8 days.
                    iDaysPast = 31 - iStartDay + iDay + (iMonth - (iStartMonth + 1)) * 31
                End If
                ' The trial ends only when more than iTime days have passed; day 10 of a 10-day
                ' trial still runs with 0 days remaining.
                If iDaysPast > iTime Then
                    ''Show the message to escape the application
                    ShowMessage()
                    ' Writing 0 makes the next CheckDate stop at the status-0 check above.
                    clsRegistry1.SetOption("0", "CA")
                    Return -1
                End If
            Else
                ''If more than one year has passed then show the message
                If iYear - iStartYear > 1 Then
                    ' Two or more calendar years apart counts as expired at once, whatever the
                    ' months are.
                    ShowMessage()
                    clsRegistry1.SetOption("0", "CA")
                    Return -1
                End If
                ''Set days past across the turn of the year
                iDaysPast = 31 - iStartDay + iDay + (12 - iStartMonth) * 31 + (iMonth - 1) * 31
                ''Compare whether the trial period has elapsed already
                If iDaysPast > iTime Then
                    ' Across one year end, start 12/28 and now 1/5: 31 - 28 + 5 + (12 - 12) * 31 +
                    ' (1 - 1) * 31 = 8 days, so the trial still runs.
                    ShowMessage()
                    clsRegistry1.SetOption("0", "CA")
                    Return -1
                End If
            End If

            ''Set days remaining
            iDaysRemaining = iTime - iDaysPast
            ''Show message
            ShowMessage()

            ' -1 even inside the trial; Form2_Load lets the app run when DaysRemaining is above 0
            ' and no key entry was requested.
            Return -1

        Catch ex As Exception
            Throw
        End Try

    End Function
    ''' <summary>
    ''' Shows the modal trial dialog, and only after it closes records whether the user picked
    ''' serial entry.
    ''' </summary>
    Private Sub ShowMessage()
        Try

            Dim frm As New frmTimeBomb
            ' With no days left the close button reads Exit; Form2_Load then quits unless the user
            ' asked to enter a serial.
            If iDaysRemaining <= 0 Then
                frm.lblMsg.Text = "You have 0 days remaining for your trial period."
                frm.btnClose.Text = "Exit"
            Else
                frm.lblMsg.Text = "You have " & iDaysRemaining.ToString & " days remaining for your trial period."
            End If

            frm.ShowDialog()
            bUserWantsToEnterKey = frm.EnterSerial

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Thin wrapper over one HKLM subkey per product name; a missing subkey leaves regkey Nothing
    ''' and the call throws, which is rethrown.
    ''' </summary>
    Private Class clsRegistry
        Public Sub New()
        End Sub
        Public Function GetOption(ByVal product As String) As String
            Try

                ''Get Registry instance for HKLM
                Dim regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\MSDV" & "\" & product, True)
                Dim str As String
                ' The value comes back as an object; CheckDate stores it in an Integer, so a
                ' non-numeric option throws there.
                str = regkey.GetValue("Option")
                Return str

            Catch ex As Exception
                Throw
            End Try

        End Function
        ''' <summary>
        ''' Shares its subkey and value name with Form2.SetOption, so both writers control the same
        ''' status.
        ''' </summary>
        Public Sub SetOption(ByVal strVal As String, ByVal product As String)
            Try

                Dim regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\MSDV" & "\" & product, True)
                regkey.SetValue("Option", strVal)
                regkey.Close()

            Catch ex As Exception
                Throw
            End Try
        End Sub
        Public Function GetStartDate(ByVal product As String) As String
            Try

                ''Get Registry instance for HKLM
                Dim regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\MSDV" & "\" & product, True)
                Dim str As String
                ' Holds the trial start date parsed by CheckDate.
                str = regkey.GetValue("1A2B")
                Return str

            Catch ex As Exception
                Throw
            End Try
        End Function

    End Class
End Class
''' <summary>
''' Main menu form; its fields hold the current table settings, seeded with defaults and replaced
''' from the XML file in Form2_Load.
''' </summary>
Public Class Form2

    Public Declare Unicode Function SetForegroundWindow Lib "user32.dll" (ByVal handle As System.IntPtr) As Boolean
    Public Declare Unicode Function SetBackgroundWindow Lib "user32.dll" (ByVal handle As System.IntPtr) As Boolean

    Private reg As New DortaNor.clsRegXML.RegistryFunctions("galteRix Solutions, Inc.", "Craps Analysis")
    ''' <summary>
    ''' The XML settings file sits in the folder named by CRAPS_ROOT under the product's registry
    ''' key.
    ''' </summary>
    Private config As New DortaNor.clsRegXML.clsConfig(reg.GetRegValue("CRAPS_ROOT") & "\caSetup.xml")
    ''' <summary>
    ''' Default data folder is the shared Common Documents folder plus a Craps Analysis subfolder.
    ''' </summary>
    Private path As String = GetRegValue("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Documents") & "\Craps Analysis"
    Private minimumBet As Integer = 5
    Private maximumOdds As Integer = 5
    Private barredNum As Integer = 12
    Private maxComeBets As Integer = 2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            ' Opens a modal dialog with the current settings and releases it once it closes.
            Dim frm As New Form1(path, minimumBet, maximumOdds, barredNum, maxComeBets)
            frm.ShowDialog()
            frm.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' This dialog gets only the data folder.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            Dim frm As New Form3(path)
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Edits settings in the Setup dialog, then saves them.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim frm As New Setup

            frm.Folder = path
            frm.TableMin = minimumBet
            frm.MaxOdds = maximumOdds
            frm.BarNum = barredNum
            frm.MaxCome = maxComeBets

            frm.ShowDialog()

            ' Values are copied back however the dialog was closed, so cancelling keeps whatever
            ' the form holds.
            path = frm.Folder
            minimumBet = frm.TableMin
            maximumOdds = frm.MaxOdds
            barredNum = frm.BarNum
            maxComeBets = frm.MaxCome
            frm.Dispose()

            ' Same write sequence Form2_Load uses to create the defaults file.
            config.LoadCFG("CRAPS")
            config.AddElement("CRAPS", "FOLDER", path)
            config.AddElement("CRAPS", "MINIBET", minimumBet.ToString)
            config.AddElement("CRAPS", "MAXODDS", maximumOdds.ToString)
            config.AddElement("CRAPS", "BARNUM", barredNum.ToString)
            config.AddElement("CRAPS", "MAXCOME", maxComeBets.ToString)
            config.SaveCFG()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' End stops the process at once, without form closing events.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub

    ''' <summary>
    ''' Allows one running instance, then runs the trial and activation gate, then loads settings.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iStatus As Integer
        Dim bResult As Boolean
        Dim myProcessName As String
        Dim myProcessInstances As String
        Dim ps() As Process
        myProcessName = Diagnostics.Process.GetCurrentProcess().MainModule.ModuleName
        myProcessInstances = System.IO.Path.GetFileNameWithoutExtension(myProcessName)
        ' Instances are matched by executable file name without extension, so a renamed copy is
        ' not seen.
        ps = Process.GetProcessesByName(myProcessInstances)
        ''By default, it will say its ok to run the current process
        If ps.Length > 1 Then
            ''Determine oldest process and set focus to it
            Dim iOldest As Integer = 1
            ' Only the first two entries are compared; the older one keeps running and gets the
            ' focus.
            If ps(0).StartTime < ps(1).StartTime Then
                iOldest = 0
            End If
            Dim ptr As System.IntPtr = ps(iOldest).MainWindowHandle
            SetForegroundWindow(ptr)
            Application.Exit()
            Return
        End If

        ''Create a new instance of time bomb class
        Dim objTimeBomb As New TimeBomb()
        ' CheckDate returns 1 only when activated; every other path shows the trial dialog first.
        iStatus = objTimeBomb.CheckDate()
        ''Check the user wants to enter key whether the key is available or not
        bResult = True

        ''This indicates current date is out of range
        ''check whether the keyfile is optained by the user and still the
        ''days remaining for the trial period
        If iStatus = 1 Or objTimeBomb.UserWantsToEnterKey Or objTimeBomb.DaysRemaining < 1 Then
            ''User entered key yet
            If iStatus = -1 And objTimeBomb.DaysRemaining < 1 And objTimeBomb.UserWantsToEnterKey = False Then
                ' True here means quit: the trial is spent and the user declined to enter a
                ' serial.
                bResult = True
            Else
                ' Reached when activated, when a serial was requested, or when no days remain;
                ' ValidateProduct returns True to quit.
                bResult = ValidateProduct()
            End If

        Else ''The key is available and the date is within the trial period
            ' Within the trial and no serial requested, the app keeps running.
            If objTimeBomb.DaysRemaining > 0 Then
                bResult = False
            End If
        End If

        ''Inform terminating the application if false
        If bResult Then
            ''Inform the user on the termination of the application
            ''and appropriate message is already displayed by TimeBomb object
            Application.Exit()
            Return
        End If

        Try
            ' LoadCFG returns False when it cannot load the file; when the file is missing, a new
            ' file with a CRAPS root and the default settings is created and saved.
            If Not config.LoadCFG() AndAlso Not File.Exists(reg.GetRegValue("CRAPS_ROOT") & "\caSetup.xml") Then Throw New FileNotFoundException()
        Catch objError As IOException
            ' FileNotFoundException derives from IOException, so the throw above lands here.
            config.LoadCFG("CRAPS")
            config.AddElement("CRAPS", "FOLDER", path)
            config.AddElement("CRAPS", "MINIBET", minimumBet.ToString)
            config.AddElement("CRAPS", "MAXODDS", maximumOdds.ToString)
            config.AddElement("CRAPS", "BARNUM", barredNum.ToString)
            config.AddElement("CRAPS", "MAXCOME", maxComeBets.ToString)
            config.SaveCFG()
        Catch ex As Exception
            Throw
        End Try

        Try
            ' CInt throws on a missing or non-numeric value, and the Catch rethrows it out of
            ' Load.
            path = config.GetElementVal("FOLDER")
            minimumBet = CInt(config.GetElementVal("MINIBET"))
            maximumOdds = CInt(config.GetElementVal("MAXODDS"))
            barredNum = CInt(config.GetElementVal("BARNUM"))
            maxComeBets = CInt(config.GetElementVal("MAXCOME"))
        Catch ex As Exception
            Throw
        End Try

    End Sub


    '@func Perform activation on product serial number.
    '@desc Make call to product activation server to activate serial number.
    '@rdesc False if product activation was successful.
    Private Function ValidateProduct() As Boolean
        ' Late-bound COM control used to check and activate serial numbers.
        Dim bSeller As ESELLERATECONTROL350Lib.eSeller = CreateObject("eSellerateControl.350")
        ' Stored serial lives in the per-user VB settings store, under section "1".
        Dim strSerial As String = GetSetting("Craps Analysis", 1, "SerialNumber")
        Dim iResult As Integer = 0

        ' A result above 0 is treated as a valid serial, but only serials with the prefix below
        ' are accepted.
        iResult = CInt(bSeller.ValidateSerialNumber(strSerial, "", "", "YOUR_PUBLISHER_KEY"))
        Dim strSerialPrefix As String = "CRPSANS"
        Dim bNewKeyFound As Boolean = True
        Dim bMyResult As Boolean
        ' A stored valid serial with the prefix skips both the prompt and activation, and the
        ' function returns False.
        If iResult > 0 Then
            If strSerial.StartsWith(strSerialPrefix) Then
                bNewKeyFound = False
                iResult = 0
            End If
        End If
        bMyResult = False
        If bNewKeyFound Then
            bMyResult = True
            Dim frm As New frmValidate
            frm.ShowDialog()
            ' Cancelling the serial dialog quits the app.
            If frm.UserCancelled Then
                Return True
            End If
            strSerial = CType(frm.Serial, String)
            iResult = CInt(bSeller.ValidateSerialNumber(strSerial, "", "", "YOUR_PUBLISHER_KEY"))
            ' A typed serial must both validate and carry the prefix; either failure quits after a
            ' message.
            If iResult > 0 Then
                If strSerial.StartsWith(strSerialPrefix) = False Then
                    iResult = 0
                    MsgBox("Serial Number is invalid.  Application is going to exit.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Message")
                    Return True
                End If
            Else
                MsgBox("Serial Number is invalid.  Application is going to exit.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Message")
                Return True
            End If
        End If

        ' Only a newly typed serial reaches activation, since the stored-serial path set iResult
        ' to 0.
        If iResult > 0 Then
            Dim iActCode As Integer = CInt(bSeller.ValidateActivation("YOUR_PUBLISHER_ID", "YOUR_ACTIVATION_ID", strSerial))
            If iActCode <> 0 Then
                ' Online activation is tried only when the existing activation check returns
                ' nonzero.
                iActCode = bSeller.ActivateSerialNumber("YOUR_PUBLISHER_ID", "YOUR_ACTIVATION_ID", strSerial, 1)
            End If
            ' Each known failure code gets its own message; only 0 saves the serial for later
            ' starts.
            Select Case iActCode
                Case -25000
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                        " Please contact the makers of Craps Analysis for further information." & vbCrLf & _
                        "Error = -25000)", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
                Case -25001
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                        " Our server may not have finished processing your order yet." & vbCrLf & _
                        " Please recheck your serial number and try again in a few minutes." + vbCrLf + _
                        "Error = -25001", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
                Case -25002
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                        " Please contact the makers of Craps Analysis for further information." & vbCrLf & _
                        "Error = -25002)", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
                Case -25003
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                        " Please contact the makers of Craps Analysis for further information." & vbCrLf & _
                        "Error = -25003)", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
                Case -25004
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                        " Please contact the makers of Craps Analysis for further information." & vbCrLf & _
                        "Error = -25004)", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
                Case -25005
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                        "Craps Analysis has already been registered on another computer." & vbCrLf & _
                        " Please contact the makers of Craps Analysis for further information." & vbCrLf & _
                        "Error = -25005", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
                Case -25009
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                        " Craps Analysis has already been registered on another computer." & vbCrLf & _
                        " Please contact the makers of Craps Analysis for further information." & vbCrLf & _
                        "Error = -25009", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
                Case 0
                    SaveSetting("Craps Analysis", 1, "SerialNumber", strSerial)
                Case Else
                    MsgBox("Product activation for Craps Analysis failed." & vbCrLf & _
                            "Error = " + iActCode.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "Error")
            End Select
            ' Any nonzero code quits after its message.
            If iActCode <> 0 Then
                Return True
            End If
        End If

        bSeller = Nothing
        If bMyResult Then
            MsgBox("Product Activation was a success.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Message")
            ' Writing 2 makes TimeBomb.CheckDate return 1 on later starts.
            SetOption("2", "CA")
        End If


        ' False lets Form2_Load go on to load the settings.
        Return False

    End Function
    ''' <summary>
    ''' Reads a string from a read-only HKLM key.
    ''' </summary>
    Private Function GetRegValue(ByVal strKey As String, ByVal strValue As String) As String
        Try

            Dim regkey = Registry.LocalMachine.OpenSubKey(strKey, False)
            Dim str As String
            str = regkey.GetValue(strValue)
            Return str

        Catch ex As Exception
            ' A missing key throws on Nothing, and Exit Function returns Nothing, so callers get
            ' an empty path part.
            Exit Function
        End Try
    End Function
    ''' <summary>
    ''' Same write as TimeBomb's registry helper, but the key is left for the runtime to close.
    ''' </summary>
    Public Sub SetOption(ByVal strVal As String, ByVal product As String)
        Try

            Dim regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\MSDV" & "\" & product, True)
            regkey.SetValue("Option", strVal)

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub btnBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBook.Click
        Try

            Dim str As String
            ' The handbook PDF is looked for in the install root.
            str = GetRegValue("Software\galteRix Solutions, Inc.\Craps Analysis", "CRAPS_ROOT") & "\Craps_Analysis_Handbook.pdf"

            If File.Exists(str) Then
                ' Opens the PDF with whatever program the system associates with it.
                Process.Start(str)
            Else
                MsgBox("The book is only available if you purchase the software." & vbCrLf & _
                       "Go to www.vendorshop.example to purchase Craps Analysis.", _
                       MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Message")
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

End Class
