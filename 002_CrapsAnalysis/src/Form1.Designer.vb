Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtSeven As System.Windows.Forms.TextBox
    Friend WithEvents txtMin7 As System.Windows.Forms.TextBox
    Friend WithEvents txtMax7 As System.Windows.Forms.TextBox
    Friend WithEvents txtAve7 As System.Windows.Forms.TextBox
    Friend WithEvents txtFour As System.Windows.Forms.TextBox
    Friend WithEvents txtFive As System.Windows.Forms.TextBox
    Friend WithEvents txtSix As System.Windows.Forms.TextBox
    Friend WithEvents txtEight As System.Windows.Forms.TextBox
    Friend WithEvents txtNine As System.Windows.Forms.TextBox
    Friend WithEvents txtTen As System.Windows.Forms.TextBox
    Friend WithEvents txtInside As System.Windows.Forms.TextBox
    Friend WithEvents txtOutside As System.Windows.Forms.TextBox
    Friend WithEvents txtWon As System.Windows.Forms.TextBox
    Friend WithEvents txtCraps2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCraps3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCraps12 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtEleven As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtHard4 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtHard6 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtHard8 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtHard10 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtField As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtAnyCraps As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtTotRolls As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSysOutside As System.Windows.Forms.RadioButton
    Friend WithEvents rbSysPass As System.Windows.Forms.RadioButton
    Friend WithEvents rbSysCome As System.Windows.Forms.RadioButton
    Friend WithEvents rbSysPdP As System.Windows.Forms.RadioButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtMaxBet As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLive As System.Windows.Forms.RadioButton
    Friend WithEvents rbOther As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtShooter As System.Windows.Forms.TextBox
    Friend WithEvents txtSetNo As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnRoll As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents txtMaxHot As System.Windows.Forms.TextBox
    Friend WithEvents txtMinHot As System.Windows.Forms.TextBox
    Friend WithEvents txtAveHot As System.Windows.Forms.TextBox
    Friend WithEvents txtDie2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDie1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtDie2Top As System.Windows.Forms.ComboBox
    Friend WithEvents txtDie1Top As System.Windows.Forms.ComboBox
    Friend WithEvents rbSysInPress As System.Windows.Forms.RadioButton
    Friend WithEvents txtSetSysPass As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtSysPasses As System.Windows.Forms.TextBox
    Friend WithEvents rbSysInside As System.Windows.Forms.RadioButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtSeven = New System.Windows.Forms.TextBox
        Me.txtMin7 = New System.Windows.Forms.TextBox
        Me.txtMax7 = New System.Windows.Forms.TextBox
        Me.txtAve7 = New System.Windows.Forms.TextBox
        Me.txtFour = New System.Windows.Forms.TextBox
        Me.txtFive = New System.Windows.Forms.TextBox
        Me.txtSix = New System.Windows.Forms.TextBox
        Me.txtEight = New System.Windows.Forms.TextBox
        Me.txtNine = New System.Windows.Forms.TextBox
        Me.txtTen = New System.Windows.Forms.TextBox
        Me.txtInside = New System.Windows.Forms.TextBox
        Me.txtOutside = New System.Windows.Forms.TextBox
        Me.txtCraps2 = New System.Windows.Forms.TextBox
        Me.txtCraps3 = New System.Windows.Forms.TextBox
        Me.txtWon = New System.Windows.Forms.TextBox
        Me.txtCraps12 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtEleven = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtHard4 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtHard6 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtHard8 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtHard10 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtField = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtAnyCraps = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtTotRolls = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbSysInPress = New System.Windows.Forms.RadioButton
        Me.rbSysPdP = New System.Windows.Forms.RadioButton
        Me.rbSysCome = New System.Windows.Forms.RadioButton
        Me.rbSysPass = New System.Windows.Forms.RadioButton
        Me.rbSysOutside = New System.Windows.Forms.RadioButton
        Me.rbSysInside = New System.Windows.Forms.RadioButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtMaxBet = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSysPasses = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtDie2 = New System.Windows.Forms.ComboBox
        Me.txtDie1 = New System.Windows.Forms.ComboBox
        Me.txtDie2Top = New System.Windows.Forms.ComboBox
        Me.txtDie1Top = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtSetSysPass = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbLive = New System.Windows.Forms.RadioButton
        Me.rbOther = New System.Windows.Forms.RadioButton
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtShooter = New System.Windows.Forms.TextBox
        Me.txtSetNo = New System.Windows.Forms.TextBox
        Me.btnRoll = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.txtAveHot = New System.Windows.Forms.TextBox
        Me.txtMinHot = New System.Windows.Forms.TextBox
        Me.txtMaxHot = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(176, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sevens:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(376, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Min Between 7's"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(376, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Max Between 7's"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(376, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Ave Between 7's"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Fours"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Fives"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Sixes"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 304)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Eights"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 336)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Nines"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 368)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Tens"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(376, 304)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 23)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Inside Hits"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(376, 336)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 23)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Outside Hits"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(176, 272)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 23)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Craps 2"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(176, 304)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Craps 3"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(376, 496)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 23)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Total Won $"
        '
        'txtSeven
        '
        Me.txtSeven.Location = New System.Drawing.Point(288, 208)
        Me.txtSeven.Name = "txtSeven"
        Me.txtSeven.Size = New System.Drawing.Size(56, 20)
        Me.txtSeven.TabIndex = 16
        Me.txtSeven.Text = ""
        '
        'txtMin7
        '
        Me.txtMin7.Location = New System.Drawing.Point(488, 208)
        Me.txtMin7.Name = "txtMin7"
        Me.txtMin7.Size = New System.Drawing.Size(56, 20)
        Me.txtMin7.TabIndex = 17
        Me.txtMin7.Text = ""
        '
        'txtMax7
        '
        Me.txtMax7.Location = New System.Drawing.Point(488, 240)
        Me.txtMax7.Name = "txtMax7"
        Me.txtMax7.Size = New System.Drawing.Size(56, 20)
        Me.txtMax7.TabIndex = 18
        Me.txtMax7.Text = ""
        '
        'txtAve7
        '
        Me.txtAve7.Location = New System.Drawing.Point(488, 272)
        Me.txtAve7.Name = "txtAve7"
        Me.txtAve7.Size = New System.Drawing.Size(56, 20)
        Me.txtAve7.TabIndex = 19
        Me.txtAve7.Text = ""
        '
        'txtFour
        '
        Me.txtFour.Location = New System.Drawing.Point(96, 208)
        Me.txtFour.Name = "txtFour"
        Me.txtFour.Size = New System.Drawing.Size(56, 20)
        Me.txtFour.TabIndex = 20
        Me.txtFour.Text = ""
        '
        'txtFive
        '
        Me.txtFive.Location = New System.Drawing.Point(96, 240)
        Me.txtFive.Name = "txtFive"
        Me.txtFive.Size = New System.Drawing.Size(56, 20)
        Me.txtFive.TabIndex = 21
        Me.txtFive.Text = ""
        '
        'txtSix
        '
        Me.txtSix.Location = New System.Drawing.Point(96, 272)
        Me.txtSix.Name = "txtSix"
        Me.txtSix.Size = New System.Drawing.Size(56, 20)
        Me.txtSix.TabIndex = 22
        Me.txtSix.Text = ""
        '
        'txtEight
        '
        Me.txtEight.Location = New System.Drawing.Point(96, 304)
        Me.txtEight.Name = "txtEight"
        Me.txtEight.Size = New System.Drawing.Size(56, 20)
        Me.txtEight.TabIndex = 23
        Me.txtEight.Text = ""
        '
        'txtNine
        '
        Me.txtNine.Location = New System.Drawing.Point(96, 336)
        Me.txtNine.Name = "txtNine"
        Me.txtNine.Size = New System.Drawing.Size(56, 20)
        Me.txtNine.TabIndex = 24
        Me.txtNine.Text = ""
        '
        'txtTen
        '
        Me.txtTen.Location = New System.Drawing.Point(96, 368)
        Me.txtTen.Name = "txtTen"
        Me.txtTen.Size = New System.Drawing.Size(56, 20)
        Me.txtTen.TabIndex = 25
        Me.txtTen.Text = ""
        '
        'txtInside
        '
        Me.txtInside.Location = New System.Drawing.Point(488, 304)
        Me.txtInside.Name = "txtInside"
        Me.txtInside.Size = New System.Drawing.Size(56, 20)
        Me.txtInside.TabIndex = 26
        Me.txtInside.Text = ""
        '
        'txtOutside
        '
        Me.txtOutside.Location = New System.Drawing.Point(488, 336)
        Me.txtOutside.Name = "txtOutside"
        Me.txtOutside.Size = New System.Drawing.Size(56, 20)
        Me.txtOutside.TabIndex = 27
        Me.txtOutside.Text = ""
        '
        'txtCraps2
        '
        Me.txtCraps2.Location = New System.Drawing.Point(288, 272)
        Me.txtCraps2.Name = "txtCraps2"
        Me.txtCraps2.Size = New System.Drawing.Size(56, 20)
        Me.txtCraps2.TabIndex = 28
        Me.txtCraps2.Text = ""
        '
        'txtCraps3
        '
        Me.txtCraps3.Location = New System.Drawing.Point(288, 304)
        Me.txtCraps3.Name = "txtCraps3"
        Me.txtCraps3.Size = New System.Drawing.Size(56, 20)
        Me.txtCraps3.TabIndex = 29
        Me.txtCraps3.Text = ""
        '
        'txtWon
        '
        Me.txtWon.Location = New System.Drawing.Point(488, 496)
        Me.txtWon.Name = "txtWon"
        Me.txtWon.Size = New System.Drawing.Size(56, 20)
        Me.txtWon.TabIndex = 30
        Me.txtWon.Text = ""
        '
        'txtCraps12
        '
        Me.txtCraps12.Location = New System.Drawing.Point(288, 336)
        Me.txtCraps12.Name = "txtCraps12"
        Me.txtCraps12.Size = New System.Drawing.Size(56, 20)
        Me.txtCraps12.TabIndex = 36
        Me.txtCraps12.Text = ""
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(176, 336)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 23)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "Craps 12"
        '
        'txtEleven
        '
        Me.txtEleven.Location = New System.Drawing.Point(288, 240)
        Me.txtEleven.Name = "txtEleven"
        Me.txtEleven.Size = New System.Drawing.Size(56, 20)
        Me.txtEleven.TabIndex = 38
        Me.txtEleven.Text = ""
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(176, 240)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 23)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Eleven"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 400)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 23)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Hard 4"
        '
        'txtHard4
        '
        Me.txtHard4.Location = New System.Drawing.Point(96, 400)
        Me.txtHard4.Name = "txtHard4"
        Me.txtHard4.Size = New System.Drawing.Size(56, 20)
        Me.txtHard4.TabIndex = 41
        Me.txtHard4.Text = ""
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 432)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 23)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "Hard 6"
        '
        'txtHard6
        '
        Me.txtHard6.Location = New System.Drawing.Point(96, 432)
        Me.txtHard6.Name = "txtHard6"
        Me.txtHard6.Size = New System.Drawing.Size(56, 20)
        Me.txtHard6.TabIndex = 43
        Me.txtHard6.Text = ""
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 464)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 23)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "Hard 8"
        '
        'txtHard8
        '
        Me.txtHard8.Location = New System.Drawing.Point(96, 464)
        Me.txtHard8.Name = "txtHard8"
        Me.txtHard8.Size = New System.Drawing.Size(56, 20)
        Me.txtHard8.TabIndex = 45
        Me.txtHard8.Text = ""
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 496)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 23)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Hard10"
        '
        'txtHard10
        '
        Me.txtHard10.Location = New System.Drawing.Point(96, 496)
        Me.txtHard10.Name = "txtHard10"
        Me.txtHard10.Size = New System.Drawing.Size(56, 20)
        Me.txtHard10.TabIndex = 47
        Me.txtHard10.Text = ""
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(376, 368)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 23)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "Field Hits"
        '
        'txtField
        '
        Me.txtField.Location = New System.Drawing.Point(488, 368)
        Me.txtField.Name = "txtField"
        Me.txtField.Size = New System.Drawing.Size(56, 20)
        Me.txtField.TabIndex = 49
        Me.txtField.Text = ""
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(176, 368)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 23)
        Me.Label23.TabIndex = 50
        Me.Label23.Text = "Any Craps"
        '
        'txtAnyCraps
        '
        Me.txtAnyCraps.Location = New System.Drawing.Point(288, 368)
        Me.txtAnyCraps.Name = "txtAnyCraps"
        Me.txtAnyCraps.Size = New System.Drawing.Size(56, 20)
        Me.txtAnyCraps.TabIndex = 51
        Me.txtAnyCraps.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(376, 400)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 23)
        Me.Label28.TabIndex = 60
        Me.Label28.Text = "Total Rolls"
        '
        'txtTotRolls
        '
        Me.txtTotRolls.Location = New System.Drawing.Point(488, 400)
        Me.txtTotRolls.Name = "txtTotRolls"
        Me.txtTotRolls.Size = New System.Drawing.Size(56, 20)
        Me.txtTotRolls.TabIndex = 61
        Me.txtTotRolls.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSysInPress)
        Me.GroupBox2.Controls.Add(Me.rbSysPdP)
        Me.GroupBox2.Controls.Add(Me.rbSysCome)
        Me.GroupBox2.Controls.Add(Me.rbSysPass)
        Me.GroupBox2.Controls.Add(Me.rbSysOutside)
        Me.GroupBox2.Controls.Add(Me.rbSysInside)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(392, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 168)
        Me.GroupBox2.TabIndex = 67
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "System to Evaluate"
        '
        'rbSysInPress
        '
        Me.rbSysInPress.Location = New System.Drawing.Point(16, 136)
        Me.rbSysInPress.Name = "rbSysInPress"
        Me.rbSysInPress.Size = New System.Drawing.Size(168, 24)
        Me.rbSysInPress.TabIndex = 5
        Me.rbSysInPress.Text = "Inside Press"
        '
        'rbSysPdP
        '
        Me.rbSysPdP.Location = New System.Drawing.Point(16, 112)
        Me.rbSysPdP.Name = "rbSysPdP"
        Me.rbSysPdP.Size = New System.Drawing.Size(176, 24)
        Me.rbSysPdP.TabIndex = 4
        Me.rbSysPdP.Text = "Pass/Don't Pass Progression"
        '
        'rbSysCome
        '
        Me.rbSysCome.Location = New System.Drawing.Point(16, 88)
        Me.rbSysCome.Name = "rbSysCome"
        Me.rbSysCome.Size = New System.Drawing.Size(168, 24)
        Me.rbSysCome.TabIndex = 3
        Me.rbSysCome.Text = "Pass/Come Progression"
        '
        'rbSysPass
        '
        Me.rbSysPass.Location = New System.Drawing.Point(16, 64)
        Me.rbSysPass.Name = "rbSysPass"
        Me.rbSysPass.Size = New System.Drawing.Size(168, 24)
        Me.rbSysPass.TabIndex = 2
        Me.rbSysPass.Text = "Pass Line Progression"
        '
        'rbSysOutside
        '
        Me.rbSysOutside.Location = New System.Drawing.Point(16, 40)
        Me.rbSysOutside.Name = "rbSysOutside"
        Me.rbSysOutside.Size = New System.Drawing.Size(168, 24)
        Me.rbSysOutside.TabIndex = 1
        Me.rbSysOutside.Text = "Outside Progression"
        '
        'rbSysInside
        '
        Me.rbSysInside.Checked = True
        Me.rbSysInside.Location = New System.Drawing.Point(16, 16)
        Me.rbSysInside.Name = "rbSysInside"
        Me.rbSysInside.Size = New System.Drawing.Size(168, 24)
        Me.rbSysInside.TabIndex = 0
        Me.rbSysInside.TabStop = True
        Me.rbSysInside.Text = "Inside Progression"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(376, 432)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 23)
        Me.Label31.TabIndex = 68
        Me.Label31.Text = "Max Risk/Bet"
        '
        'txtMaxBet
        '
        Me.txtMaxBet.Location = New System.Drawing.Point(488, 432)
        Me.txtMaxBet.Name = "txtMaxBet"
        Me.txtMaxBet.Size = New System.Drawing.Size(56, 20)
        Me.txtMaxBet.TabIndex = 69
        Me.txtMaxBet.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(376, 464)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 23)
        Me.Label32.TabIndex = 70
        Me.Label32.Text = "# of Sys Passes"
        '
        'txtSysPasses
        '
        Me.txtSysPasses.Location = New System.Drawing.Point(488, 464)
        Me.txtSysPasses.Name = "txtSysPasses"
        Me.txtSysPasses.Size = New System.Drawing.Size(56, 20)
        Me.txtSysPasses.TabIndex = 71
        Me.txtSysPasses.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.txtDie2)
        Me.GroupBox1.Controls.Add(Me.txtDie1)
        Me.GroupBox1.Controls.Add(Me.txtDie2Top)
        Me.GroupBox1.Controls.Add(Me.txtDie1Top)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.txtSetSysPass)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtShooter)
        Me.GroupBox1.Controls.Add(Me.txtSetNo)
        Me.GroupBox1.Controls.Add(Me.btnRoll)
        Me.GroupBox1.Controls.Add(Me.btnClear)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 184)
        Me.GroupBox1.TabIndex = 72
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parameters"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Blue
        Me.Button1.Location = New System.Drawing.Point(256, 112)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 88
        Me.Button1.Text = "Exit"
        '
        'txtDie2
        '
        Me.txtDie2.Items.AddRange(New Object() {"All", "1", "2", "3", "4", "5", "6", "R"})
        Me.txtDie2.Location = New System.Drawing.Point(144, 144)
        Me.txtDie2.Name = "txtDie2"
        Me.txtDie2.Size = New System.Drawing.Size(48, 21)
        Me.txtDie2.TabIndex = 87
        Me.txtDie2.Text = "All"
        '
        'txtDie1
        '
        Me.txtDie1.Items.AddRange(New Object() {"All", "1", "2", "3", "4", "5", "6", "R"})
        Me.txtDie1.Location = New System.Drawing.Point(80, 144)
        Me.txtDie1.Name = "txtDie1"
        Me.txtDie1.Size = New System.Drawing.Size(48, 21)
        Me.txtDie1.TabIndex = 86
        Me.txtDie1.Text = "All"
        '
        'txtDie2Top
        '
        Me.txtDie2Top.Items.AddRange(New Object() {"All", "1", "2", "3", "4", "5", "6", "R"})
        Me.txtDie2Top.Location = New System.Drawing.Point(144, 112)
        Me.txtDie2Top.Name = "txtDie2Top"
        Me.txtDie2Top.Size = New System.Drawing.Size(48, 21)
        Me.txtDie2Top.TabIndex = 85
        Me.txtDie2Top.Text = "All"
        '
        'txtDie1Top
        '
        Me.txtDie1Top.Items.AddRange(New Object() {"All", "1", "2", "3", "4", "5", "6", "R"})
        Me.txtDie1Top.Location = New System.Drawing.Point(80, 112)
        Me.txtDie1Top.Name = "txtDie1Top"
        Me.txtDie1Top.Size = New System.Drawing.Size(48, 21)
        Me.txtDie1Top.TabIndex = 84
        Me.txtDie1Top.Text = "All"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 24)
        Me.Label33.TabIndex = 83
        Me.Label33.Text = "System Passes"
        '
        'txtSetSysPass
        '
        Me.txtSetSysPass.Location = New System.Drawing.Point(80, 48)
        Me.txtSetSysPass.Name = "txtSetSysPass"
        Me.txtSetSysPass.Size = New System.Drawing.Size(112, 20)
        Me.txtSetSysPass.TabIndex = 82
        Me.txtSetSysPass.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbLive)
        Me.GroupBox3.Controls.Add(Me.rbOther)
        Me.GroupBox3.Location = New System.Drawing.Point(264, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(104, 80)
        Me.GroupBox3.TabIndex = 79
        Me.GroupBox3.TabStop = False
        '
        'rbLive
        '
        Me.rbLive.Checked = True
        Me.rbLive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLive.Location = New System.Drawing.Point(8, 16)
        Me.rbLive.Name = "rbLive"
        Me.rbLive.Size = New System.Drawing.Size(90, 24)
        Me.rbLive.TabIndex = 62
        Me.rbLive.TabStop = True
        Me.rbLive.Text = "Live Data"
        '
        'rbOther
        '
        Me.rbOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOther.Location = New System.Drawing.Point(8, 48)
        Me.rbOther.Name = "rbOther"
        Me.rbOther.Size = New System.Drawing.Size(90, 24)
        Me.rbOther.TabIndex = 63
        Me.rbOther.Text = "Other Data"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 152)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 23)
        Me.Label27.TabIndex = 78
        Me.Label27.Text = "Face Dice"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 120)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 23)
        Me.Label26.TabIndex = 77
        Me.Label26.Text = "Top Dice"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 23)
        Me.Label25.TabIndex = 74
        Me.Label25.Text = "Shooter"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 23)
        Me.Label24.TabIndex = 73
        Me.Label24.Text = "Set No"
        '
        'txtShooter
        '
        Me.txtShooter.Location = New System.Drawing.Point(80, 80)
        Me.txtShooter.Name = "txtShooter"
        Me.txtShooter.Size = New System.Drawing.Size(112, 20)
        Me.txtShooter.TabIndex = 72
        Me.txtShooter.Text = "All"
        '
        'txtSetNo
        '
        Me.txtSetNo.Location = New System.Drawing.Point(80, 16)
        Me.txtSetNo.Name = "txtSetNo"
        Me.txtSetNo.Size = New System.Drawing.Size(112, 20)
        Me.txtSetNo.TabIndex = 71
        Me.txtSetNo.Text = "All"
        '
        'btnRoll
        '
        Me.btnRoll.BackColor = System.Drawing.Color.Blue
        Me.btnRoll.Location = New System.Drawing.Point(208, 152)
        Me.btnRoll.Name = "btnRoll"
        Me.btnRoll.TabIndex = 70
        Me.btnRoll.Text = "Roll"
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Blue
        Me.btnClear.Location = New System.Drawing.Point(304, 152)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.TabIndex = 67
        Me.btnClear.Text = "Clear"
        '
        'txtAveHot
        '
        Me.txtAveHot.Location = New System.Drawing.Point(288, 400)
        Me.txtAveHot.Name = "txtAveHot"
        Me.txtAveHot.Size = New System.Drawing.Size(56, 20)
        Me.txtAveHot.TabIndex = 73
        Me.txtAveHot.Text = ""
        '
        'txtMinHot
        '
        Me.txtMinHot.Location = New System.Drawing.Point(288, 432)
        Me.txtMinHot.Name = "txtMinHot"
        Me.txtMinHot.Size = New System.Drawing.Size(56, 20)
        Me.txtMinHot.TabIndex = 74
        Me.txtMinHot.Text = ""
        '
        'txtMaxHot
        '
        Me.txtMaxHot.Location = New System.Drawing.Point(288, 464)
        Me.txtMaxHot.Name = "txtMaxHot"
        Me.txtMaxHot.Size = New System.Drawing.Size(56, 20)
        Me.txtMaxHot.TabIndex = 75
        Me.txtMaxHot.Text = ""
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(176, 400)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 23)
        Me.Label29.TabIndex = 76
        Me.Label29.Text = "Ave Between Hot"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(176, 432)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(104, 23)
        Me.Label30.TabIndex = 77
        Me.Label30.Text = "Min Between Hot"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(176, 464)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(104, 23)
        Me.Label34.TabIndex = 78
        Me.Label34.Text = "Max Between Hot"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(616, 526)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtMaxHot)
        Me.Controls.Add(Me.txtMinHot)
        Me.Controls.Add(Me.txtAveHot)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtSysPasses)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txtMaxBet)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtTotRolls)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtAnyCraps)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtField)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtHard10)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtHard8)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtHard6)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtHard4)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtEleven)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtCraps12)
        Me.Controls.Add(Me.txtWon)
        Me.Controls.Add(Me.txtCraps3)
        Me.Controls.Add(Me.txtCraps2)
        Me.Controls.Add(Me.txtOutside)
        Me.Controls.Add(Me.txtInside)
        Me.Controls.Add(Me.txtTen)
        Me.Controls.Add(Me.txtNine)
        Me.Controls.Add(Me.txtEight)
        Me.Controls.Add(Me.txtSix)
        Me.Controls.Add(Me.txtFive)
        Me.Controls.Add(Me.txtFour)
        Me.Controls.Add(Me.txtAve7)
        Me.Controls.Add(Me.txtMax7)
        Me.Controls.Add(Me.txtMin7)
        Me.Controls.Add(Me.txtSeven)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Craps Data Analyzer"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
