' STAND-IN for the outside licensing and activation control ("eSellerateControl.350"), which
' can't be had here. It stands in for a licence server, so it always refuses: no serial
' validates and no activation succeeds. It holds no key and has no way to pass.
<ProgId("eSellerateControl.350")> _
Public Class eSeller

    ' 0: the serial is not valid, whatever it is.
    Public Function ValidateSerialNumber(ByVal serial As String, ByVal name As String, ByVal company As String, ByVal publisherKey As String) As Integer
        Return 0
    End Function

    ' A failure code: the serial is not activated on this machine.
    Public Function ValidateActivation(ByVal publisherId As String, ByVal activationId As String, ByVal serial As String) As Integer
        Return -25000
    End Function

    ' A failure code: the activation server can't be reached.
    Public Function ActivateSerialNumber(ByVal publisherId As String, ByVal activationId As String, ByVal serial As String, ByVal attempts As Integer) As Integer
        Return -25000
    End Function

End Class
