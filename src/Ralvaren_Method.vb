''' <summary>
''' The numerology reduction behind every Ralvaren number: the digits of a total are added up again
''' and again until one digit is left, so 1987 gives 25, then 7. Master numbers (11, 22, 33) are
''' tested by the callers before they get here; 0 stays "0", which the callers read as no number.
''' </summary>
Public Class Ralvaren_Method

    Public Function Num2String(ByVal Number As Long) As String
        Do While Number > 9
            Dim DigitSum As Long = 0
            For Each Digit As Char In CStr(Number)
                DigitSum += CLng(Val(Digit))
            Next
            Number = DigitSum
        Loop
        Return CStr(Number)
    End Function

End Class
