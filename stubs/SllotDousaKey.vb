' Stand-in for the hardware licence key (a USB device) that the drawing checks before each draw
' when the program is licensed. There is no such device here: the key is always missing.
Module SllotDousaKeyStandIn

    ''' <summary>Asks the hardware key; True means it is not there.</summary>
    Public Function SllotDousaKey(ByVal Msg As String) As Boolean
        Return True
    End Function

End Module
