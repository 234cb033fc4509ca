' Stand-in for the maker's web server that lists the remote units, which cannot be reached: an HTTP
' server on 127.0.0.1 whose every GET gives the list as plain text, one unit a line, the fields of
' Main's DGWSocket in its column order separated by tabs. The stand-in lists the one unit it is.
Imports System.Net
Imports System.Net.Sockets

Partial Public Class Unita
    ''' <summary>The HTTP port of the list; 0 takes a free one, set by Avvia.</summary>
    Public PortaWeb As Integer

    Private ascoltatoreWeb As TcpListener

    ''' <summary>
    ''' Columns: serial, asset, last received data, description, CDC, IP, phone, profile.
    ''' </summary>
    Public Function ListaRemoti() As String
        Return String.Join(vbTab, {Seriale, "", "", Modelli(0) & " " & Versione, "", IPAddress.Loopback.ToString(), Telefono, ""}) & vbLf
    End Function

    ''' <summary>Reads one request up to its blank line and sends the list.</summary>
    Private Sub ServiLista(cliente As TcpClient)
        Using cliente
            Dim flusso As NetworkStream = cliente.GetStream()
            Try
                Dim lettore As New IO.StreamReader(flusso)
                Do While lettore.ReadLine() <> ""
                Loop
                Dim corpo() As Byte = Text.Encoding.UTF8.GetBytes(ListaRemoti())
                Dim testa() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                                                                    "Content-Length: " & corpo.Length & vbCrLf & vbCrLf)
                flusso.Write(testa, 0, testa.Length)
                flusso.Write(corpo, 0, corpo.Length)
            Catch ex As IO.IOException
            End Try
        End Using
    End Sub
End Class
