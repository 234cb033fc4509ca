' Stand-in for the unit's status record (R01), part of the unit stand-in: the record is built
' from the memory of area 01, so a value stored there (W01 or Scrivi) shows in the next record.
Partial Public Class Unita
    ''' <summary>
    ''' The status record in the unit's log layout: fields 0 to 22 from addresses 0 to 22 of area
    ''' 01 ("0" where nothing was stored), the time (field 3) from the clock, then the
    ''' "code;level;value|..." list of the SPN source asked for, stored at address "SPN" and source.
    ''' </summary>
    Private Function Stato(nodo As Integer, sorgente As String) As String
        Dim campi As New List(Of String)
        For i As Integer = 0 To 22
            campi.Add(Leggi(nodo, "01", CStr(i)))
        Next
        campi(3) = Now.ToString("ddMMyyHHmmss")
        Dim spn As String = Nothing
        MemoriaDi(nodo).TryGetValue("01 SPN" & sorgente, spn)
        campi.Add(If(spn, ""))
        Return String.Join("|", campi)
    End Function
End Class
