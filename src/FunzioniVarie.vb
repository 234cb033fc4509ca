''' <summary>
''' Holds small helpers that share no state: reading the current culture's decimal separator,
''' pausing while the UI stays responsive, zero-padding, searching a sequence, turning hex into
''' decimal text and reversing the byte order of hex text.
''' </summary>
Module FunzioniVarie
    Function GetSeparator()
        Dim test As Decimal = 0.5
        ' The value 0.5 formats as "0.5" or "0,5" under the current culture, so the second
        ' character is the separator.
        Dim separatore As String = Mid(test.ToString, 2, 1)
        Return separatore
    End Function

    Public Sub Wait(tempo) 'tempo in millisecondi
        Dim stopper As New Stopwatch
        stopper.Reset()
        stopper.Start()
        ' DoEvents lets the form keep handling messages during this busy wait.
        While stopper.ElapsedMilliseconds < tempo
            System.Windows.Forms.Application.DoEvents()
        End While
    End Sub
    Function Formatta00(ByVal valore As String) As String
        If valore.Length = 1 Then
            ' Only one-character input is padded: "7" gives "07", while "123" is returned
            ' unchanged.
            Return "0" + valore
        Else
            Return valore
        End If
    End Function

    Public Function IndexOf(ByVal valore, ByVal array)
        Dim cont As Integer = 0
        For Each val As String In array
            If val = valore Then
                Return cont
            End If
            cont += 1
        Next
        ' A value that is not found returns -1.
        Return -1
    End Function
    Function HexToStr(ByVal Str As String)
        ' An odd length gets a leading zero, so "ABC" becomes "0ABC", which converts to 2748 and
        ' is returned as text.
        If Str.Length Mod 2 <> 0 Then Str = "0" + Str
        Dim res As String = 0
        res = Convert.ToUInt32(Str, 16)
        Return res
    End Function
    Function FHexFromHex(ByVal str As String)
        Dim resp As String = ""
        For Ind As Integer = 0 To (str.Length / 2) - 1
            ' Pairs are taken from the end, so "A1B2C3" gives "C3B2A1".
            resp &= str.Substring(str.Length - 2 - Ind * 2, 2)
        Next
        Return resp
    End Function
End Module
