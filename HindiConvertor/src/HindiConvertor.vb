''' <summary>
''' Combines two hexadecimal digit characters into one by adding their values and keeping the sum
''' modulo 16, so results past F wrap around. GetValue maps '0'-'9' and 'A'-'F' to 0-15,
''' GetMergedChar adds and reduces, and GetChar maps the result back to an uppercase digit. For
''' example, 'A' and '9' give 10 + 9 = 19, and 19 Mod 16 = 3, which yields '3'. Module1 holds a
''' shared Boolean.
''' </summary>
Public Class MergeChars
    Public Function GetMergedChar(ByVal Ch1 As Char, ByVal Ch2 As Char) As Char
        Dim NullValue As System.DBNull
        If Ch1.Equals(NullValue) And Ch2.Equals(NullValue) Then
            Return "0"
        Else
            ' Both values lie in 0..15, so the sum lies in 0..30 and Mod 16 brings it back into
            ' 0..15. GetChar therefore always reaches a matching case.
            GetMergedChar = GetChar((GetValue(Ch1) + GetValue(Ch2)) Mod 16)
        End If
    End Function

    ''' <summary>
    ''' Any value outside 0..15 matches no case and returns the default Char, Chr(0).
    ''' </summary>
    Private Function GetChar(ByVal Value As Integer) As Char
        Select Case Value
            Case 0
                Return "0"
            Case 1
                Return "1"
            Case 2
                Return "2"
            Case 3
                Return "3"
            Case 4
                Return "4"
            Case 5
                Return "5"
            Case 6
                Return "6"
            Case 7
                Return "7"
            Case 8
                Return "8"
            Case 9
                Return "9"
            Case 10
                Return "A"
            Case 11
                Return "B"
            Case 12
                Return "C"
            Case 13
                Return "D"
            Case 14
                Return "E"
            Case 15
                Return "F"
        End Select
    End Function

    ''' <summary>
    ''' Any character outside uppercase hex, such as lowercase 'a', matches no case and returns the
    ''' default 0, so it counts as zero in the sum.
    ''' </summary>
    Private Function GetValue(ByVal Value As Char) As Integer
        Select Case Value
            Case "0"c
                Return 0
            Case "1"c
                Return 1
            Case "2"c
                Return 2
            Case "3"c
                Return 3
            Case "4"c
                Return 4
            Case "5"c
                Return 5
            Case "6"c
                Return 6
            Case "7"c
                Return 7
            Case "8"c
                Return 8
            Case "9"c
                Return 9
            Case "A"c
                Return 10
            Case "B"c
                Return 11
            Case "C"c
                Return 12
            Case "D"c
                Return 13
            Case "E"c
                Return 14
            Case "F"c
                Return 15
        End Select
    End Function

End Class

Module Module1
    ''' <summary>
    ''' Module members are shared and reachable without qualification throughout the project. This
    ''' flag starts False.
    ''' </summary>
    Public flag As Boolean = False
End Module
