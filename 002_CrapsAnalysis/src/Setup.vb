''' <summary>
''' Dialog that edits five craps-analysis settings: a folder, table minimum, maximum odds, the bar
''' number and a maximum number of come bets. Each property setter stores the value in its field and
''' also shows it in the matching control, so a caller sets the properties before showing the
''' dialog. Pressing OK parses the controls back into the fields and hides the form with an OK
''' result, so the caller can read the properties afterward. Cancel closes without copying anything,
''' so the properties keep the values they held before.
''' </summary>
Public Class Setup
    Inherits System.Windows.Forms.Form

    Dim mFolder As String
    Dim mMinBet As Int32
    Dim mMaxOdds As Int32
    Dim mBarNum As Int32
    Dim mMaxCome As Int32

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Property Folder() As String
        Get
            Return mFolder
        End Get
        Set(ByVal Value As String)
            mFolder = Value
            txtFolder.Text = Value
        End Set
    End Property

    Property TableMin() As Int32
        Get
            Return mMinBet
        End Get
        Set(ByVal Value As Int32)
            mMinBet = Value
            txtMinBet.Text = Value
        End Set
    End Property

    Property MaxOdds() As Int32
        Get
            Return mMaxOdds
        End Get
        Set(ByVal Value As Int32)
            mMaxOdds = Value
            txtMaxOdds.Text = Value
        End Set
    End Property

    Property BarNum() As Int32
        Get
            Return mBarNum
        End Get
        Set(ByVal Value As Int32)
            mBarNum = Value
            ' Only 12 selects the 12 button; any other value, such as 3, selects the 2 button, and
            ' OK then stores 2.
            If mBarNum = 12 Then
                rbBar12.Checked = True
            Else
                rbBar2.Checked = True
            End If
        End Set
    End Property

    Property MaxCome() As Int32
        Get
            Return mMaxCome
        End Get
        Set(ByVal Value As Int32)
            mMaxCome = Value
            txtMaxCome.Text = Value
        End Set
    End Property

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            Dim fldrBrowse As New FolderBrowserDialog
            If fldrBrowse.ShowDialog() = DialogResult.OK Then
                ' The chosen path reaches Folder only when OK is pressed.
                txtFolder.Text = fldrBrowse.SelectedPath
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        mFolder = txtFolder.Text
        Try
            ' CInt rounds decimal text, so 12.5 becomes 12 instead of failing; non-numeric text
            ' raises and keeps the dialog open.
            mMinBet = CInt(txtMinBet.Text)
        Catch ex As Exception
            MsgBox("Must Enter a Whole Dollar Amount!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Exit Sub
        End Try
        ' If this or a later parse fails, fields already parsed above keep their new values.
        Try
            mMaxOdds = CInt(txtMaxOdds.Text)
        Catch ex As Exception
            MsgBox("Max Odds must be a whole number!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Exit Sub
        End Try

        If rbBar12.Checked Then
            mBarNum = 12
        Else
            mBarNum = 2
        End If

        Try
            mMaxCome = CInt(txtMaxCome.Text)
        Catch ex As Exception
            MsgBox("Max Number of Come bets must be a whole number!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Exit Sub
        End Try
        ' A value that is not a whole number keeps the dialog open above. Hide rather than Close,
        ' so the caller can still read the properties. The DialogResult ends the dialog, which a
        ' bare Hide does not under Mono (the menu would stay disabled).
        Me.DialogResult = DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
