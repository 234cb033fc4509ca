Module LibraryMELVARIA

#Region "Sessione"
    ''' <summary>
    ''' Firmware version of the connected unit: the digits of R00's version field and its
    ''' revision letter.
    ''' </summary>
    Public VERSIONECONNESSA As Integer
    Public VERSIONECONNESSACHAR As String = ""

    Public LavoraOffline As Boolean
    Public LavoraCan As Boolean
    Public LavoraChiamataDati As Boolean

    ''' <summary>
    ''' CAN node numbers used by the "R0R node$command" relay.
    ''' </summary>
    Public NODEMDC As Integer = 2
    Public NODEMEA As Integer = 3
    Public NODEETSUP As Integer = 4
    Public NODEETSDN As Integer = 5

    Public ModalitaMEA As Boolean
    Public ModalitaETS As Boolean
    Public ONLYMEA As Boolean
    Public FRAM_PRESENTE As Boolean

    ''' <summary>
    ''' While set, RDW_Command appends each request line to filexponame instead of sending it.
    ''' </summary>
    Public SaveOnExpFile As Boolean
    Public filexponame As String = ""

    Public StopLookingforSD As Boolean
#End Region

#Region "Stato"
    ''' <summary>
    ''' The names of the states that the unit's status and log records carry as codes: each code
    ''' is the index of its name.
    ''' </summary>
    Public STATI_GSM() As String = {"Non registrato", "Registrato", "Ricerca", "Registrazione fallita", "Non definito", "Roaming"}
    Public STATI_GPRS() As String = {"Non registrato", "Registrato", "Ricerca", "Registrazione negata", "Non definito", "Roaming"}
    Public STATI_CARICA() As String = {"Interrotta", "Terminata", "In carica", "Non in carica"}
    Public STATI_SIM() As String = {"No Sim", "No Pin", "Pin inserito", "Pin non inserito", "Pin errato"}
    Public STATI_MODEM() As String = {"Non inizializzato", "Libero", "HTTP", "Chiamata dati", "FTP", "Error", "Non Usato", "Non Usato", "Non Usato", "Non Usato", "Socket"}
    ''' <summary>
    ''' The alarm level of an SPN in a record's "code;level;value" list.
    ''' </summary>
    Public LIVELLI_ALLARME() As String = {"Non in allarme", "Warning", "Warning ripetuto", "Allarme", "Allarme ripetuto"}
#End Region

#Region "Log e lingua"
    ''' <summary>
    ''' Appends time, message and stack of ex to the log file in the program's folder. It never
    ''' throws.
    ''' </summary>
    Public Sub AggiornaLog(ByVal ex As Exception)
        Try
            IO.File.AppendAllText(Application.StartupPath & "\MELVARIA.log", Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & ex.Message & vbCrLf & ex.StackTrace & vbCrLf)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the translated texts that the windows share, after Load_Traduzioni.
    ''' </summary>
    Public Sub LoadLang()
    End Sub
#End Region

#Region "Formati"
    ''' <summary>
    ''' "hh:mm:ss" from the three parts of a packed time, each padded to two digits.
    ''' </summary>
    Public Function FormattaOra(ByVal ora As String, ByVal minuti As String, ByVal secondi As String) As String
        Return Formatta00(ora) & ":" & Formatta00(minuti) & ":" & Formatta00(secondi)
    End Function
#End Region

#Region "MDC"
    ''' <summary>
    ''' The MDC's counters (T total, F fiscal): revolutions, thousands and millions of them,
    ''' minutes and hours. GiriT keeps R05's reply as it came until it is rounded.
    ''' </summary>
    Public GiriT As String = ""
    Public KgiriT As Long
    Public MgiriT As Long
    Public GiriF As Long
    Public KgiriF As Long
    Public MgiriF As Long
    Public MinutiT As Long
    Public OreT As Long
    Public MinutiF As Long
    Public OreF As Long

    ''' <summary>
    ''' The MDC's I/O settings: engine start threshold, source of the revolutions (CBMDCSorgenteGiri
    ''' index), dividers of inputs 7 and 8, and the input that starts the fiscal counters (+10 when
    ''' it counts on the negative level).
    ''' </summary>
    Public StartGiriMotore As Integer
    Public SorgenteGiri As Integer
    Public DivI7 As Integer
    Public DivI8 As Integer
    Public StartContatoriFiscali As Integer

    ''' <summary>The nine channel gains of the MDC.</summary>
    Public Gain(8) As Double

    ''' <summary>
    ''' The ten CAN messages the MDC generates: ID (hex), source, start bit, length, multiplier,
    ''' offset and interval.
    ''' </summary>
    Public CanGen(9, 6) As String

    ''' <summary>
    ''' The MDC's clock as read ("dd/mm/yyyy", "hh:mm:ss") or as packed for W30, and 1 when it
    ''' takes the time from the unit.
    ''' </summary>
    Public MDCRTCData As String = ""
    Public MDCRTCOra As String = ""
    Public MDCRTCOraDaMELVARIA As Integer

    ''' <summary>Firmware version of the MDC: the digits of its R00's version field.</summary>
    Public VERSIONECONNESSAMDC As Integer
#End Region

#Region "Collegamento"
    ''' <summary>
    ''' The TCP link of a remote connection to TBIPSocket:TBPortSocket, Nothing when closed.
    ''' </summary>
    Public SocketUnita As Net.Sockets.TcpClient

    ''' <summary>
    ''' Sends "Comando Indirizzo Valore" (empty parts left out) ended by CR over the open link and
    ''' gives the reply line without its CR, or "" when none comes. With Terminatore the reply is
    ''' read up to that marker, which is dropped; Flag4 (firmware blocks) waits longer; with Flag5
    ''' numbers travel with "." and come back with the local separator. In export mode the line is
    ''' appended to filexponame and Valore comes back.
    ''' </summary>
    Public Function RDW_Command(ByVal Comando As String, Optional ByVal Indirizzo As Object = "", Optional ByVal Valore As Object = "", Optional ByVal Flag4 As Boolean = False, Optional ByVal Flag5 As Boolean = False, Optional ByVal Terminatore As String = "") As String
        Try
            Dim testoValore As String = CStr(Valore)
            If Flag5 Then testoValore = testoValore.Replace(GetSeparator(), ".")
            Dim riga As String = Comando
            If CStr(Indirizzo) <> "" Then riga &= " " & CStr(Indirizzo)
            If testoValore <> "" Then riga &= " " & testoValore

            If SaveOnExpFile Then
                IO.File.AppendAllText(filexponame, riga & vbCrLf)
                Return CStr(Valore)
            End If
            If LavoraOffline Then Return RispostaOffline(Comando, CStr(Indirizzo), riga, Flag5)

            Dim flusso As IO.Stream = FlussoAperto()
            If flusso Is Nothing Then Return ""

            ' What a late reply left behind would be taken for this command's reply.
            If Main.SerialPortUart.IsOpen Then Main.SerialPortUart.DiscardInBuffer()
            If SocketUnita IsNot Nothing Then
                While SocketUnita.Available > 0
                    flusso.ReadByte()
                End While
            End If

            Dim dati() As Byte = Text.Encoding.GetEncoding(28591).GetBytes(riga & vbCr)
            flusso.Write(dati, 0, dati.Length)
            Main.ttx = 20

            Dim risposta As String = LeggiFino(flusso, If(Terminatore = "", vbCr, Terminatore), If(Flag4 Or Terminatore <> "", 10000, 1500))
            If risposta <> "" Then Main.trx = 20
            If Flag5 Then risposta = risposta.Replace(".", GetSeparator())
            Return risposta
        Catch ex As Exception
            AggiornaLog(ex)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' The stream of the open link: the cable, the TCP socket or the modem of a data call.
    ''' </summary>
    Private Function FlussoAperto() As IO.Stream
        If Main.SerialPortUart.IsOpen Then Return Main.SerialPortUart.BaseStream
        If SocketUnita IsNot Nothing AndAlso SocketUnita.Connected Then Return SocketUnita.GetStream()
        If LavoraChiamataDati And Main.SerialPortModem.IsOpen Then Return Main.SerialPortModem.BaseStream
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads from flusso up to the marker fine, which is dropped, or gives "" when it has not come
    ''' within attesa milliseconds.
    ''' </summary>
    Public Function LeggiFino(ByVal flusso As IO.Stream, ByVal fine As String, ByVal attesa As Integer) As String
        Dim risposta As New Text.StringBuilder
        Dim orologio As Stopwatch = Stopwatch.StartNew()
        Try
            Do While orologio.ElapsedMilliseconds < attesa
                flusso.ReadTimeout = Math.Max(1, attesa - CInt(orologio.ElapsedMilliseconds))
                Dim b As Integer = flusso.ReadByte()
                If b < 0 Then Exit Do
                risposta.Append(ChrW(b))
                If risposta.Length >= fine.Length AndAlso risposta.ToString(risposta.Length - fine.Length, fine.Length) = fine Then
                    Return risposta.ToString(0, risposta.Length - fine.Length)
                End If
            Loop
        Catch ex As Exception
            ' No reply within the time.
        End Try
        Return ""
    End Function
#End Region

#Region "Offline"
    ''' <summary>
    ''' The .cnf file that stands for the unit while LavoraOffline is set: a header line, a blank
    ''' line, then one request line per write, as RDW_Command writes them in export mode.
    ''' </summary>
    Public FileOffline As String = ""

    ''' <summary>
    ''' RDW_Command's answer from FileOffline. A read (Rxx, or "R0R n$Rxx" for node n) gives the
    ''' value of the last write line of the same address, "" when there is none; a write replaces
    ''' that line, or adds one, and gives its value back; any other command gives "".
    ''' </summary>
    Private Function RispostaOffline(ByVal Comando As String, ByVal Indirizzo As String, ByVal riga As String, ByVal Flag5 As Boolean) As String
        Dim parti As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Comando, "^(R0R \d+\$)?([RW])(\w\w)$")
        If Not parti.Success Then Return ""
        Dim chiave As String = parti.Groups(1).Value & "W" & parti.Groups(3).Value & If(Indirizzo <> "", " " & Indirizzo, "")
        Dim righe As New List(Of String)(IO.File.ReadAllLines(FileOffline))
        Dim ultima As Integer = righe.FindLastIndex(Function(r) r = chiave OrElse r.StartsWith(chiave & " "))
        If parti.Groups(2).Value = "W" Then
            If ultima < 0 Then
                ultima = righe.Count
                righe.Add(riga)
            End If
            righe(ultima) = riga
            IO.File.WriteAllText(FileOffline, String.Join(vbCrLf, righe) & vbCrLf)
        End If
        Dim risposta As String = If(ultima < 0, "", Mid(righe(ultima), chiave.Length + 2))
        Return If(Flag5, risposta.Replace(".", GetSeparator()), risposta)
    End Function
#End Region

#Region "Utenti"
    ''' <summary>
    ''' Names of the unit's outputs, one row each in the profile grid of Utenti: all 12 from
    ''' firmware 217J, the first 10 before.
    ''' </summary>
    Public OUT_NAME() As String = {"OUT1", "OUT2", "OUT3", "OUT4", "OUT5", "OUT6", "OUT7", "OUT8", "OUT9", "OUT10", "OUT11", "OUT12"}

    ''' <summary>
    ''' True when bit number bit (0 is the lowest) of value is set.
    ''' </summary>
    Public Function Intobit(ByVal value As Long, ByVal bit As Integer) As Boolean
        Return (value >> bit And 1) = 1
    End Function
#End Region

End Module
