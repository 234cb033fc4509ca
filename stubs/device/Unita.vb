' Stand-in for the MELVARIA unit and the nodes on its CAN bus, which are devices and cannot be had
' here. It answers the program's text commands on TCP 127.0.0.1: one memory per node, where each
' Wxx stores a value that the Rxx of the same area and address gives back.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Partial Public Class Unita
    ''' <summary>Model of each node: 0 is the unit the program talks to, the others its CAN nodes.</summary>
    Public ReadOnly Modelli As New Dictionary(Of Integer, String) From {{0, "MELVARIA"}, {2, "MDC"}, {3, "MEA"}, {4, "ETSUP"}, {5, "ETSDN"}}
    Public Versione As String = "219A"
    Public Seriale As String = "00001234"
    Public VersioneBootloader As String = "1.02"
    ''' <summary>The file that L02 saves the memory to, loaded at start.</summary>
    Public FileMemoria As String
    ''' <summary>The TCP port; 0 takes a free one, set by Avvia.</summary>
    Public Porta As Integer

    Private ReadOnly memoria As New Dictionary(Of Integer, Dictionary(Of String, String))
    Private ReadOnly blocco As New Object
    Private ascoltatore As TcpListener

    Public Sub New(porta As Integer, Optional fileMemoria As String = Nothing)
        Me.Porta = porta
        Me.FileMemoria = fileMemoria
        If fileMemoria IsNot Nothing AndAlso IO.File.Exists(fileMemoria) Then
            For Each riga As String In IO.File.ReadAllLines(fileMemoria)
                Dim campi() As String = riga.Split(New Char() {ControlChars.Tab}, 3)
                If campi.Length = 3 Then MemoriaDi(CInt(campi(0)))(campi(1)) = campi(2)
            Next
        End If
    End Sub

    Public Sub Avvia()
        ascoltatore = Ascolta(Porta, Sub(cliente) Servi(cliente))
        ascoltatoreModem = Ascolta(PortaModem, Sub(cliente) Servi(cliente, True))
        ascoltatoreWeb = Ascolta(PortaWeb, AddressOf ServiLista)
    End Sub

    Public Sub Ferma()
        ascoltatore.Stop()
        ascoltatoreModem.Stop()
        ascoltatoreWeb.Stop()
    End Sub

    ''' <summary>Listens on 127.0.0.1:porta (0 takes a free one, set here); servi answers each client.</summary>
    Private Function Ascolta(ByRef porta As Integer, servi As Action(Of TcpClient)) As TcpListener
        Dim l As New TcpListener(IPAddress.Loopback, porta)
        l.Start()
        porta = CType(l.LocalEndpoint, IPEndPoint).Port
        Dim t As New Thread(Sub() Accetta(l, servi)) With {.IsBackground = True}
        t.Start()
        Return l
    End Function

    Private Sub Accetta(ascoltatore As TcpListener, servi As Action(Of TcpClient))
        Try
            Do
                Dim cliente As TcpClient = ascoltatore.AcceptTcpClient()
                Dim t As New Thread(Sub() servi(cliente)) With {.IsBackground = True}
                t.Start()
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>
    ''' One request line ended by CR (LF is ignored), one reply ended by CR. Through the modem the
    ''' AT commands come first (RispondiModem).
    ''' </summary>
    Private Sub Servi(cliente As TcpClient, Optional modem As Boolean = False)
        Using cliente
            Dim flusso As NetworkStream = cliente.GetStream()
            Dim riga As New Text.StringBuilder
            Dim comandi As Boolean = modem
            Try
                Do
                    Dim b As Integer = flusso.ReadByte()
                    If b < 0 Then Exit Do
                    If b = 10 Then Continue Do
                    If b <> 13 Then
                        riga.Append(ChrW(b))
                        Continue Do
                    End If
                    Dim risposta As String = If(modem, RispondiModem(riga.ToString(), comandi), Rispondi(riga.ToString()))
                    riga.Clear()
                    If risposta Is Nothing Then Continue Do
                    Dim dati() As Byte = Text.Encoding.GetEncoding(28591).GetBytes(risposta)
                    flusso.Write(dati, 0, dati.Length)
                Loop
            Catch ex As IO.IOException
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The reply to one request line, CR included; Nothing sends no reply. "R0R n$command" is
    ''' answered by node n.
    ''' </summary>
    Public Function Rispondi(riga As String) As String
        Dim nodo As Integer = 0
        If riga.StartsWith("R0R ") AndAlso riga.Contains("$") Then
            nodo = CInt(riga.Substring(4, riga.IndexOf("$") - 4))
            riga = riga.Substring(riga.IndexOf("$") + 1)
        End If
        Dim parti() As String = riga.Split(New Char() {" "c}, 3)
        Dim comando As String = parti(0)
        Dim indirizzo As String = If(parti.Length > 1, parti(1), "")
        Dim valore As String = If(parti.Length > 2, parti(2), "")
        SyncLock blocco
            ' In the bootloader a node answers only the update's commands.
            If NelBootloader.Contains(nodo) AndAlso Not {"R00", "R99", "R98", "F91", "F92"}.Contains(comando) Then Return Nothing
            Select Case comando
                Case "R00"
                    Return Modelli(nodo) & If(NelBootloader.Contains(nodo), " BT", "") & "|" & Versione & "|" & Seriale & vbCr
                Case "R98"
                    Return EntraNelBootloader(nodo)
                Case "F91", "F92"
                    Return RiceviBlocco(nodo, comando, indirizzo, valore)
                Case "R99"
                    Return VersioneBootloader & vbCr
                Case "R01"
                    Return Stato(nodo, indirizzo) & vbCr
                Case "O61"
                    Return ElencoSD(indirizzo)
                Case "R61"
                    Return PezzoSD(indirizzo, valore)
                Case "F61"
                    Return FormattaSD() & vbCr
                Case "W10"
                    Return NuovaRegistrazione(nodo, indirizzo) & vbCr
                Case "W11"
                    Return InviaRegistrazioni(nodo, indirizzo) & vbCr
                Case "L02"
                    Salva()
                    Return "OK" & vbCr
                Case "R71"
                    Return CodiceLettore(nodo, indirizzo) & vbCr
                Case "R73"
                    Return LeggiProfilo(nodo, indirizzo) & vbCr
                Case "W73"
                    ScriviProfilo(nodo, indirizzo, valore)
                    Return valore & vbCr

                Case "R30"
                    Return LeggiOrologio(nodo) & vbCr
                Case "W30"
                    Return ImpostaOrologio(nodo, If(valore = "", indirizzo, valore)) & vbCr
            End Select
            If comando.Length = 3 AndAlso comando.StartsWith("R") Then
                Return Leggi(nodo, comando.Substring(1), indirizzo) & vbCr
            ElseIf comando.Length = 3 AndAlso comando.StartsWith("W") Then
                ' "Wxx addr" with no value (RDW_Command leaves an empty one out) empties addr.
                Scrivi(nodo, comando.Substring(1), indirizzo, valore)
                Return valore & vbCr
            End If
            Return "?" & vbCr
        End SyncLock
    End Function

    ''' <summary>What the last write to that node, area and address stored, or the default.</summary>
    Public Function Leggi(nodo As Integer, area As String, indirizzo As String) As String
        Dim valore As String = Nothing
        If MemoriaDi(nodo).TryGetValue(area & " " & indirizzo, valore) Then Return valore
        Select Case area
            Case "0S", "10", "62"
                Return ""
            Case "06"
                Return New String("0"c, 512)
        End Select
        Return "0"
    End Function

    Public Sub Scrivi(nodo As Integer, area As String, indirizzo As String, valore As String)
        MemoriaDi(nodo)(area & " " & indirizzo) = valore
    End Sub

    Private Function MemoriaDi(numero As Integer) As Dictionary(Of String, String)
        If Not memoria.ContainsKey(numero) Then memoria(numero) = New Dictionary(Of String, String)
        Return memoria(numero)
    End Function

    Private Sub Salva()
        If FileMemoria Is Nothing Then Return
        Dim righe As New List(Of String)
        For Each n In memoria
            For Each v In n.Value
                righe.Add(n.Key & vbTab & v.Key & vbTab & v.Value)
            Next
        Next
        IO.File.WriteAllLines(FileMemoria, righe)
    End Sub
End Class
