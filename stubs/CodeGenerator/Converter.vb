' Stand-in for the vendor's activation-code library, which is not to be had. It holds no key
' algorithm and gives back no code, so Form3 refuses every activation code that is typed.
Public Class Converter
    Public Function GeneratedCode(ByVal machineId As String) As String
        Return Nothing
    End Function
End Class
