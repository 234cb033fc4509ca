' Stand-in for the unit's user functions (see Unita.vb): the badge readers that R71 asks and the
' output profiles that R73 reads and W73 writes, kept in the node's memory. The user records
' themselves are R06/W06 pages of that memory.
Partial Public Class Unita
    ''' <summary>
    ''' The code that reader lettore (0 transponder, 1 iButton, 2 barcode) holds, stored in the
    ''' memory at "71 lettore"; "" when it holds none.
    ''' </summary>
    Private Function CodiceLettore(nodo As Integer, lettore As String) As String
        Dim codice As String = Nothing
        If MemoriaDi(nodo).TryGetValue("71 " & lettore, codice) Then Return codice
        Return ""
    End Function

    ''' <summary>Outputs in a profile: 12 from firmware 217J, 10 before.</summary>
    Private Function Uscite() As Integer
        Dim numero As Integer = CInt(Val(Versione))
        If numero > 217 OrElse numero = 217 AndAlso Right(Versione, 1) >= "J" Then Return 12
        Return 10
    End Function

    ''' <summary>
    ''' Profile profilo: one "flags|on" element per output, then its time check, joined by "*".
    ''' </summary>
    Private Function LeggiProfilo(nodo As Integer, profilo As String) As String
        Dim parti As New List(Of String)
        For i As Integer = 0 To Uscite() - 1
            Dim uscita As String = Nothing
            If Not MemoriaDi(nodo).TryGetValue("73 " & profilo & " " & i, uscita) Then uscita = "0|0"
            parti.Add(uscita)
        Next
        parti.Add(Leggi(nodo, "73", profilo & " T"))
        Return String.Join("*", parti)
    End Function

    ''' <summary>
    ''' valore is "output flags|on|check": stores that output of profile profilo and the time check.
    ''' </summary>
    Private Sub ScriviProfilo(nodo As Integer, profilo As String, valore As String)
        Dim parti() As String = valore.Split(New Char() {" "c}, 2)
        Dim campi() As String = parti(1).Split("|"c)
        Scrivi(nodo, "73", profilo & " " & parti(0), campi(0) & "|" & campi(1))
        Scrivi(nodo, "73", profilo & " T", campi(2))
    End Sub
End Class
