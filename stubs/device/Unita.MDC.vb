' Stand-in for the MDC's clock (part of the unit stand-in, stubs/device): R30 gives the node's
' date and time packed as LibraryMDC.vb packs them, W30 sets them, and the clock runs on from there.
Partial Public Class Unita
    ''' <summary>How far each node's clock is from this machine's, set by W30.</summary>
    Private ReadOnly scartoOrologio As New Dictionary(Of Integer, TimeSpan)

    ''' <summary>
    ''' "date|time|weekday|day of year": year*65536 + month*256 + day, hour*65536 + minute*256 +
    ''' second, the weekday 0-6 from Sunday.
    ''' </summary>
    Public Function LeggiOrologio(nodo As Integer) As String
        Dim scarto As TimeSpan
        scartoOrologio.TryGetValue(nodo, scarto)
        Dim ora As Date = Now + scarto
        Return (ora.Year * 65536 + ora.Month * 256 + ora.Day) & "|" & (ora.Hour * 65536 + ora.Minute * 256 + ora.Second) & "|" & CInt(ora.DayOfWeek) & "|" & ora.DayOfYear
    End Function

    ''' <summary>Sets the node's clock from a W30 value, as LeggiOrologio gives it; "?" if it is no date.</summary>
    Public Function ImpostaOrologio(nodo As Integer, valore As String) As String
        Try
            Dim campi() As String = valore.Split("|"c)
            Dim giorno As Long = CLng(campi(0)), ora As Long = CLng(campi(1))
            Dim impostata As New Date(CInt(giorno \ 65536), CInt((giorno \ 256) And 255), CInt(giorno And 255), CInt((ora \ 65536) And 255), CInt((ora \ 256) And 255), CInt(ora And 255))
            scartoOrologio(nodo) = impostata - Now
            Return valore
        Catch ex As Exception
            Return "?"
        End Try
    End Function
End Class
