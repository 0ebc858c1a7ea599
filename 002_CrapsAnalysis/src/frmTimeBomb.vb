Option Explicit On 

Imports System.Windows.Forms

Public Class frmTimeBomb

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Only Activate sets this. Continue or the close box leave it False.
    ''' </summary>
    Private bEnterSerial As Boolean = False

    Public ReadOnly Property EnterSerial()
        Get
            Return bEnterSerial
        End Get
    End Property

    Private Sub btnKey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKey.Click
        ' Set before closing so the caller can read it once the form has closed.
        bEnterSerial = True
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
