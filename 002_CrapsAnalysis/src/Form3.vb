''' <summary>
''' Appends hand-entered dice rolls to a Rolls.rol file inside a Live_Rolls or Other_Rolls folder
''' under the path given to the constructor. Each Add click builds one pipe-separated line, reopens
''' the shared writer in append mode, writes the line and clears the die boxes. The writer stays
''' open until the next Add, the exit button or form closing, and counter tracks the rolls that were
''' written.
''' </summary>
Public Class Form3
    Dim tf As IO.StreamWriter
    Dim path As String
    Dim counter As Integer = 0
    Dim Die1Set As String
    Dim Die2Set As String
    Dim DieResult1 As String
    Dim DieResult2 As String
    Dim Die1FSet As String
    Dim Die2FSet As String
    Sub New(ByVal pth As String)
        MyBase.New()
        path = pth
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim dataSet As String
            Dim line2 As String
            Dim line3 As String

            ' The count goes up before the write and is taken back in the outer Catch if the write
            ' fails.
            counter = counter + 1
            DieResult1 = txtDie1.Text
            DieResult2 = txtDie2.Text
            Die1Set = cb1.Text
            Die2Set = cb2.Text
            Die1FSet = cbFF1.Text
            Die2FSet = cbFF2.Text
            Label3.Text = counter
            ' Only "Random" is shortened to "R"; any other combo text is written unchanged.
            If Die1Set = "Random" Then Die1Set = "R"
            If Die2Set = "Random" Then Die2Set = "R"
            If Die1FSet = "Random" Then Die1FSet = "R"
            If Die2FSet = "Random" Then Die2FSet = "R"
            ' make up line and write it
            line2 = Die1Set & "|" & Die2Set & "|" & Die1FSet & "|" & Die2FSet & "|"
            ' The fields are set, shooter, the four settings and the two results, e.g.
            ' "3|7|R|R|R|R|4|2".
            line3 = txtSetNo.Text & "|" & txtShooter.Text & "|" & line2 & DieResult1 & "|" & DieResult2
            If rbLive.Checked = True Then
                dataSet = "Live"
            Else
                dataSet = "Other"
            End If
            Try
                ' The writer buffers its output, so a line reaches the disk only when this Close,
                ' or a later one, runs.
                If Not (tf Is Nothing) Then tf.Close()
                tf = New IO.StreamWriter(path & "\" & dataSet & "_Rolls\Rolls.rol", True)
            Catch exc As Exception
                Throw
            End Try
            tf.WriteLine(line3)
            txtDie1.Text = ""
            txtDie2.Text = ""
            txtDie1.Focus()
        Catch exc As Exception
            ' The roll was not written, so it is not counted.
            counter = counter - 1
            Label3.Text = counter
            MsgBox("Error Accessing File!")
        End Try
    End Sub

    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' tf is Nothing if no roll was added, and the swallowed exception covers that case.
            tf.Close()
        Catch exc As Exception
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtDie1.Text = ""
        txtDie2.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            tf.Close()
        Catch exc As Exception
        End Try
        Me.Close()
    End Sub
End Class
