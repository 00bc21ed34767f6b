Option Explicit On

''' <summary>
''' String helpers that a form's own members would hide: Form.Right hides the VB Right function.
''' </summary>
Module A_string

    Public Function Right(ByVal s As String, ByVal n As Integer) As String
        Return Strings.Right(s, n)
    End Function

End Module
