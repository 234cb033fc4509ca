' Stand-in for the modem that answers a data call to the unit, which is a device and cannot be had
' here. Its TCP port stands for the modem's line (start.sh links a pseudo-terminal to it): AT
' commands until a dial to the unit's number connects, then the unit's own protocol until "+++".
Imports System.Net.Sockets

Partial Public Class Unita
    ''' <summary>The modem's TCP port; 0 takes a free one, set by Avvia.</summary>
    Public PortaModem As Integer
    ''' <summary>The unit's phone number: a dial to any other gives NO CARRIER.</summary>
    Public Telefono As String = "0123456789"

    Private ascoltatoreModem As TcpListener

    ''' <summary>
    ''' The modem's reply to one line (Nothing sends none). In command mode (comandi) only lines that
    ''' start with AT are answered, with no echo, so a line such as Start's "R00" gets no reply; a dial
    ''' to Telefono connects. Once connected the unit answers, until "+++" brings back command mode.
    ''' </summary>
    Private Function RispondiModem(riga As String, ByRef comandi As Boolean) As String
        If Not comandi Then
            If Not riga.StartsWith("+++") Then Return Rispondi(riga)
            comandi = True
            riga = riga.Substring(3)
        End If
        If Not riga.ToUpper().StartsWith("AT") Then Return Nothing
        If riga.ToUpper().StartsWith("ATD") Then
            If riga.Substring(3) <> Telefono Then Return vbCrLf & "NO CARRIER" & vbCrLf
            comandi = False
            Return vbCrLf & "CONNECT 9600" & vbCrLf
        End If
        Return vbCrLf & "OK" & vbCrLf
    End Function
End Class
