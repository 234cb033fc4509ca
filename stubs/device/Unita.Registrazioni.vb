' The unit's records, for the stand-in (see Unita.vb): heart rate (0), log (1) and events (2).
' Each kind's records wait in the node's memory at "10 kind", "#"-separated as on the SD card,
' until they are sent; R10 kind reads them.
Partial Public Class Unita
    ''' <summary>
    ''' W10 kind: a new record of that kind, the status record of this moment (Stato), added to
    ''' those waiting; the reply is the record.
    ''' </summary>
    Private Function NuovaRegistrazione(nodo As Integer, tipo As String) As String
        Dim attese As String = Leggi(nodo, "10", tipo)
        Dim record As String = Stato(nodo, "0")
        Scrivi(nodo, "10", tipo, If(attese = "", record, attese & "#" & record))
        Return record
    End Function

    ''' <summary>
    ''' W11 kind: sends the waiting records of that kind. There is no server here, so they only
    ''' leave the memory; the reply is how many went.
    ''' </summary>
    Private Function InviaRegistrazioni(nodo As Integer, tipo As String) As String
        Dim attese As String = Leggi(nodo, "10", tipo)
        MemoriaDi(nodo).Remove("10 " & tipo)
        Return CStr(If(attese = "", 0, attese.Split("#"c).Length))
    End Function
End Class
