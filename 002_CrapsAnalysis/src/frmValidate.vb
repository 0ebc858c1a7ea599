' Collects a serial in a dialog that the caller reads after it closes, first checking
' UserCancelled, because Serial is only set by OK.
Imports System
Imports DortaNor

Public Class frmValidate

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private strSerial As String
    Public ReadOnly Property Serial()
        Get
            Return strSerial
        End Get
    End Property

    ''' <summary>
    ''' Starts True, so any way of closing except OK reports a cancel.
    ''' </summary>
    Private bUserCancelled As Boolean = True
    Public ReadOnly Property UserCancelled()
        Get
            Return bUserCancelled
        End Get
    End Property

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        bUserCancelled = False
        strSerial = txtSerial.Text

        Me.Close()
    End Sub
End Class
