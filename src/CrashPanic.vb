Imports System.Convert

''' <summary>
''' Holds the crash and panic alarm settings of the unit and moves them to and from its memory pages
''' as hex strings, two characters per byte. The load and save methods log any exception through
''' AggiornaLog and do not rethrow it.
''' </summary>
Public Class CrashPanic
#Region "Variabili"
    Public Const CRASH_COMPO_COUNT As Integer = 10
    Public Const PANIC_SMS_USEDNUMBERS_COUNT As Integer = 3
    Private Const PANIC_SMS_MAXNUMBERS_COUNT As Integer = 10
    ''' <summary>
    ''' Page addresses: the crash block is at 25000, its log entries at 25500, the panic block at
    ''' 26000, and the panic recipients and text at 26100.
    ''' </summary>
    Public Const CRASH_START As Integer = 25000
    Private Const CRASH_COMPO_START As Integer = CRASH_START + 500
    Private Const PANIC_START As Integer = CRASH_START + 1000
    Private Const PANIC_SMS_START As Integer = PANIC_START + 100
    Private Const PANIC_SMS_BODY_START As Integer = PANIC_SMS_START + 500
    ''' <summary>
    ''' Sizes are in bytes; the hex strings built from them are twice as long.
    ''' </summary>
    Private Const CRASH_SIZE As Integer = 15
    Private Const CRASH_COMPO_SIZE As Integer = 5
    Private Const PANIC_SIZE As Integer = 19
    Private Const PANIC_SMS_NUMBER_SIZE As Integer = 50
    ''' <summary>
    ''' Ten 50-byte number slots (500 bytes) followed by the 400-byte text make up the 900 bytes.
    ''' </summary>
    Private Const PANIC_SMS_TOTAL_SIZE As Integer = 900
    Private Const PANIC_SMS_BODY_SIZE As Integer = 400
    Public Const CRASH_END As Integer = CRASH_START + CRASH_SIZE
    ''' <summary>
    ''' Example: 25500 + 10 * 5 = 25550.
    ''' </summary>
    Private Const CRASH_COMPO_END As Integer = CRASH_COMPO_START + (CRASH_COMPO_COUNT * CRASH_COMPO_SIZE)
    Private Const PANIC_END As Integer = PANIC_START + PANIC_SIZE
    Private Const PANIC_SMS_END As Integer = PANIC_SMS_START + PANIC_SMS_TOTAL_SIZE

    Public crashCondizione As CONDIZIONE

    Private _crashSPNType As Integer
    Private _crashSPNSrc As Integer
    ''' <summary>
    ''' Public field with no range check. It is read from 4 bytes, so values from 80000000 hex
    ''' upward come back negative.
    ''' </summary>
    Public crashSPNVal As Integer
    Private _crashTimerAct As Integer
    Private _crashPolarita As Integer
    Private _crashLogResolution As Integer
    Private _crashForceSend As Integer
    Private _crashBounceTimer As Integer
    Private _crashLogCompo As List(Of crashLogEntry)

    Public panicCondizione As CONDIZIONE

    Private _panicSPNType As Integer
    Private _panicSPNSrc As Integer
    Public panicSPNVal As Integer
    Private _panicTimerAct As Integer
    Private _panicPolarita As Integer
    Private _panicBounceTimer As Integer
    Private _panicSMSAct As Integer
    Private _panicSMSDestinatari() As String
    Private _panicSMSBody As String
#End Region

#Region "Proprietà"
    Public Property panicSMSBody As String
        Get
            If _panicSMSBody.Length > 160 Then _panicSMSBody = _panicSMSBody.Substring(0, 160)
            Return _panicSMSBody
        End Get
        Set(value As String)
            ' Text is cut to 160 characters, and NUL characters read back with it are removed. A
            ' Nothing value throws.
            If value.Length > 160 Then value = value.Substring(0, 160)
            _panicSMSBody = value.Replace(Chr(0), "")
        End Set
    End Property

    ''' <summary>
    ''' Numeri di telefono destinatari del messaggio inviato via GSM in caso di attivazione del PANIC
    ''' </summary>
    ''' <value>Array contenente i numeri di telefono. Dopo aver impostato il valore potete rileggerlo e con Length conoscere il numero totale di numeri presenti.</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property panicSMSDestinatari As String()
        Get

            Return _panicSMSDestinatari
        End Get
        Set(value As String())
            ' Exactly three recipients are kept. Extra entries are dropped, and a shorter array is
            ' padded with empty strings, keeping the numbers it held. Example: two numbers
            ' in, the same two numbers and one blank out. savePanic reads positions 0 to 2, so the
            ' array must not hold fewer.
            If value.Length > PANIC_SMS_USEDNUMBERS_COUNT Then
                Dim temp As New List(Of String)
                For a As Integer = 0 To PANIC_SMS_USEDNUMBERS_COUNT - 1
                    temp.Add(value(a))
                Next
                value = temp.ToArray
            ElseIf value.Length < PANIC_SMS_USEDNUMBERS_COUNT Then
                Dim temp As New List(Of String)(value)
                While temp.Count < PANIC_SMS_USEDNUMBERS_COUNT
                    temp.Add("")
                End While
                value = temp.ToArray
            End If
            _panicSMSDestinatari = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta l'attivazione dei numeri di telefono destinatari del messaggio inviato via GSM in caso di attivazione del PANIC
    ''' </summary>
    ''' <value>Array booleano che imposta l'attivazione dei numeri destinatari del messaggio di allarme. L'array deve essere lungo 3 e va in ordine. I valori possibili sono True e False</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property panicSMSAct As Boolean()
        Get
            ' Bit a of the mask enables recipient a. Example: mask 5 (binary 101) gives {True,
            ' False, True}. Only the low three bits are shown.
            Dim result(PANIC_SMS_USEDNUMBERS_COUNT - 1) As Boolean
            For a As Integer = 0 To PANIC_SMS_USEDNUMBERS_COUNT - 1
                result(a) = (_panicSMSAct >> a And 1)
            Next
            Return result
        End Get
        Set(value As Boolean())
            ' An array of any other length clears every recipient.
            If value.Length <> PANIC_SMS_USEDNUMBERS_COUNT Then
                value = New Boolean(PANIC_SMS_USEDNUMBERS_COUNT - 1) {}
            End If

            ' Rebuilding from zero drops any higher bits that loadPanic copied from the unit;
            ' without this setter those bits are saved back unchanged.
            _panicSMSAct = 0

            For a As Integer = 0 To value.Length - 1
                _panicSMSAct = _panicSMSAct Or IIf(value(a), 1 << a, 0)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Restituisce o imposta la sorgente SPN che attiva l'evento CRASH
    ''' </summary>
    ''' <value>Sorgente SPN del cambiamento</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashSPNSrc As Integer
        Get
            Return _crashSPNSrc
        End Get
        Set(value As Integer)
            ' Out-of-range values become 0, not the nearest limit. This also applies to values
            ' read back from the unit, since loading goes through this setter.
            If value < 0 Or value > 60 Then value = 0
            _crashSPNSrc = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta il tipo di cambiamento che determinano l'evento CRASH 
    ''' </summary>
    ''' <value>Tipo di cambiamento</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashSPNType As Integer
        Get
            Return _crashSPNType
        End Get
        Set(value As Integer)
            If value < 0 Or value > 4 Then value = 0
            _crashSPNType = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta la durata degli eventuali timer associati al CRASH
    ''' </summary>
    ''' <value>Durata in secondi</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashTimerAct As Integer
        Get

            Return _crashTimerAct
        End Get
        Set(value As Integer)
            If value < 0 Then value = 0
            _crashTimerAct = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta la polarità degli eventuali ingressi attivi associati al CRASH
    ''' </summary>
    ''' <value>0=ingressi a massa. 1=Ingressi a positivo</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashPolarita As Integer
        Get
            Return _crashPolarita
        End Get
        Set(value As Integer)
            If value < 0 Or value > 1 Then value = 0
            _crashPolarita = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta la risoluzione del log dei valori SPN che determinano l'evento CRASH
    ''' </summary>
    ''' <value>Risoluzione. Come valore periodico o in metri per l'odometro GPS. Ad ogni cambiamento del valore SPN corrisponde la creazione di una nuova entry nel log</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashLogResolution As Integer
        Get
            Return _crashLogResolution
        End Get
        Set(value As Integer)
            If value < 1 Then value = 0
            _crashLogResolution = value
        End Set
    End Property
    ''' <summary>
    ''' Determina se l'evento di CRASH e il relativo log debbano esser inviati anche via GPRS
    ''' </summary>
    ''' <value>Se True vengono inviati insieme ai dati di stato e di mileage. Se False vengono visualizzati solo via USB</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashForceSend As Boolean
        Get
            Return _crashForceSend
        End Get
        Set(value As Boolean)
            ' True converts to -1 in VB, so Abs stores 1. The getter treats any nonzero value as
            ' True.
            _crashForceSend = Math.Abs(CInt(value))
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta il tempo di rimbalzo per un nuovo evento di CRASH
    ''' </summary>
    ''' <value>Tempo in secondi minimo che deve passare tra due eventi consecutivi di CRASH</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashBounceTimer As Integer
        Get
            Return _crashBounceTimer
        End Get
        Set(value As Integer)
            ' The limit keeps the value within the single byte it is saved in.
            If value < 0 Or value > 255 Then value = 0
            _crashBounceTimer = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta le variabili SPN da loggare in caso di evento CRASH. Il limite è 10 valori.
    ''' </summary>
    ''' <value>Lista di oggetti 'crashLogEntry' contenenti la configurazione</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property crashLogCompo As List(Of crashLogEntry)
        Get
            Return _crashLogCompo
        End Get
        Set(value As List(Of crashLogEntry))
            ' The list passed in is changed in place to exactly ten entries, one per 5-byte slot
            ' of the log block. Missing entries are added as inactive, with type and source 0. A
            ' Nothing list throws.
            While value.Count > CRASH_COMPO_COUNT
                value.RemoveAt(value.Count - 1)
            End While
            While value.Count < CRASH_COMPO_COUNT
                value.Add(New crashLogEntry)
            End While
            _crashLogCompo = value
        End Set
    End Property

    ''' <summary>
    ''' Restituisce o imposta la sorgente SPN che attiva l'evento PANIC
    ''' </summary>
    ''' <value>Sorgente SPN del cambiamento</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property panicSPNSrc As Integer
        Get
            Return _panicSPNSrc
        End Get
        Set(value As Integer)
            If value < 0 Or value > 60 Then value = 0
            _panicSPNSrc = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta il tipo di cambiamento che determinano l'evento PANIC
    ''' </summary>
    ''' <value>Tipo di cambiamento</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property panicSPNType As Integer
        Get
            Return _panicSPNType
        End Get
        Set(value As Integer)
            If value < 0 Or value > 4 Then value = 0
            _panicSPNType = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta la durata degli eventuali timer associati al PANIC
    ''' </summary>
    ''' <value>Durata in secondi</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property panicTimerAct As Integer
        Get
            Return _panicTimerAct
        End Get
        Set(value As Integer)
            If value < 0 Then value = 0
            _panicTimerAct = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta la polarità degli eventuali ingressi attivi associati al PANIC
    ''' </summary>
    ''' <value>0=ingressi a massa. 1=Ingressi a positivo</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property panicPolarita As Integer
        Get
            Return _panicPolarita
        End Get
        Set(value As Integer)
            If value < 0 Or value > 1 Then value = 0
            _panicPolarita = value
        End Set
    End Property
    ''' <summary>
    ''' Restituisce o imposta il tempo di rimbalzo per un nuovo evento di PANIC
    ''' </summary>
    ''' <value>Tempo in secondi minimo che deve passare tra due eventi consecutivi di PANIC</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property panicBounceTimer As Integer
        Get
            Return _panicBounceTimer
        End Get
        Set(value As Integer)
            If value < 0 Or value > 255 Then value = 0
            _panicBounceTimer = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Trigger flags packed into one byte: COMP in bit 0, IN1 to IN4 in bits 1 to 4.
    ''' </summary>
    Public Class CONDIZIONE
        Public COMP As Boolean
        Public IN1 As Boolean
        Public IN2 As Boolean
        Public IN3 As Boolean
        Public IN4 As Boolean
    End Class

    Public Class crashLogEntry
        Private _SPNTYPE As Integer
        Private _Active As Boolean
        Private _SPNSrc As Integer

        Public Property Active As Boolean
            Get
                Return _Active
            End Get
            Set(value As Boolean)
                _Active = value
            End Set
        End Property
        Public Property SPNType As Integer
            Get

                Return _SPNTYPE
            End Get
            Set(value As Integer)
                ' The type is stored in the low 7 bits of its byte; bit 7 carries the Active flag.
                If value < 0 Or value > 5 Then value = 0
                _SPNTYPE = value
            End Set
        End Property
        Public Property SPNSrc As Integer
            Get
                Return _SPNSrc
            End Get
            Set(value As Integer)
                If value < 0 Or value > 60 Then value = 0
                _SPNSrc = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reads the crash block and its log entries. Every Substring of the first page runs before any
    ''' field changes, so a page that is too short throws before anything is assigned.
    ''' </summary>
    Public Sub loadCrash()
        Try
            Dim tempstrCrash As String = loadPages(CRASH_START, CRASH_END, -1)(0)
            Dim tempstrCrashCompo() As String = loadPages(CRASH_COMPO_START, CRASH_COMPO_END, CRASH_COMPO_COUNT)
            'prima pagina
            Dim strCC As String = tempstrCrash.Substring(0, 2)
            Dim strSPNType As String = tempstrCrash.Substring(2, 2)
            Dim strSPNSrc As String = tempstrCrash.Substring(4, 2)
            Dim strSPNVal As String = tempstrCrash.Substring(6, 8)
            Dim strTempoAct As String = tempstrCrash.Substring(14, 8)
            Dim strPolarita As String = tempstrCrash.Substring(22, 2)
            Dim strResolution As String = tempstrCrash.Substring(24, 2)
            Dim strForceSend As String = tempstrCrash.Substring(26, 2)
            Dim strBounceTimer As String = tempstrCrash.Substring(28, 2)

            'SECONDA PAGINA
            'condizione
            Dim tempStrCC As Integer = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strCC, -1), 16))
            crashSPNType = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strSPNType, -1), 16))
            crashSPNSrc = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strSPNSrc, -1), 16))
            ' Convert.ToInt32 with base 16 reads eight hex digits as a signed value: FFFFFFFF
            ' becomes -1. For the timer, the setter then turns such a value into 0.
            crashSPNVal = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strSPNVal, -1), 16))
            crashTimerAct = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strTempoAct, -1), 16))
            crashPolarita = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strPolarita, -1), 16))
            crashLogResolution = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strResolution, -1), 16))
            ' An Integer is assigned to a Boolean property here, so any nonzero byte reads as
            ' True.
            crashForceSend = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strForceSend, -1), 16))
            crashBounceTimer = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strBounceTimer, -1), 16))
            If IsNothing(crashCondizione) Then crashCondizione = New CONDIZIONE
            crashCondizione.COMP = tempStrCC And 1
            crashCondizione.IN1 = tempStrCC >> 1 And 1
            crashCondizione.IN2 = tempStrCC >> 2 And 1
            crashCondizione.IN3 = tempStrCC >> 3 And 1
            crashCondizione.IN4 = tempStrCC >> 4 And 1

            If IsNothing(_crashLogCompo) Then _crashLogCompo = New List(Of crashLogEntry)
            ' The existing list is cleared and refilled rather than replaced, so callers holding
            ' it see the new entries. A malformed entry throws after the clear and leaves the list
            ' partly filled.
            _crashLogCompo.Clear()

            'crashLogCompo
            Dim tempCol1 As New List(Of Integer)
            Dim tempCol2 As New List(Of Integer)
            Dim tempCol3 As New List(Of Integer)
            ' Each returned string is read as one entry: type byte, source byte, active byte.
            For Each temp As String In tempstrCrashCompo
                Dim str1 As String = Convert.ToInt32(Nortaren_FHexFromHex(temp.Substring(0, 2), -1), 16)
                Dim str2 As String = Convert.ToInt32(Nortaren_FHexFromHex(temp.Substring(2, 2), -1), 16)
                Dim str3 As Integer = Convert.ToInt32(Nortaren_FHexFromHex(temp.Substring(4, 2), -1), 16)
                tempCol1.Add(CInt(str1))
                tempCol2.Add(CInt(str2))
                tempCol3.Add(str3)
                _crashLogCompo.Add(New crashLogEntry)
            Next
            For a As Integer = 0 To _crashLogCompo.Count - 1
                ' The mask strips the Active flag that saveCrash stores in bit 7 of the type byte;
                ' Active itself comes from the third byte.
                _crashLogCompo(a).SPNType = tempCol1(a) And &H7F
                _crashLogCompo(a).SPNSrc = tempCol2(a)
                _crashLogCompo(a).Active = tempCol3(a)
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the panic block and the recipient page. All substrings are taken before any field
    ''' changes. Bytes 12 and 13 of the panic block are skipped, and the bounce timer sits at byte
    ''' 14, the same offset as in the crash block.
    ''' </summary>
    Public Sub loadPanic()
        Try
            Dim tempstrPanic As String = loadPages(PANIC_START, PANIC_END, -1)(0)
            Dim tempstrPanicSMS As String = loadPages(PANIC_SMS_START, PANIC_SMS_END, -1)(0)
            'prima pagina
            Dim strCC As String = tempstrPanic.Substring(0, 2)
            Dim strSPNType As String = tempstrPanic.Substring(2, 2)
            Dim strSPNSrc As String = tempstrPanic.Substring(4, 2)
            Dim strSPNVal As String = tempstrPanic.Substring(6, 8)
            Dim strTempoAct As String = tempstrPanic.Substring(14, 8)
            Dim strPolarita As String = tempstrPanic.Substring(22, 2)
            Dim strBounceTimer As String = tempstrPanic.Substring(28, 2)
            Dim strSMSAct As String = tempstrPanic.Substring(30, 8)

            'seconda pagina
            Dim strSMS1 As New List(Of String)
            For a As Integer = 0 To PANIC_SMS_USEDNUMBERS_COUNT - 1
                ' Only the first three of the ten 50-byte number slots are read.
                strSMS1.Add(tempstrPanicSMS.Substring((PANIC_SMS_NUMBER_SIZE * a * 2), (PANIC_SMS_NUMBER_SIZE * 2)))
            Next

            ' The text starts after all ten slots: 50 * 10 * 2 = 1000 hex characters, which is
            ' byte 500 of the page.
            Dim strSMSBody As String = tempstrPanicSMS.Substring(PANIC_SMS_NUMBER_SIZE * PANIC_SMS_MAXNUMBERS_COUNT * 2, PANIC_SMS_BODY_SIZE * 2)

            'condizione
            Dim tempStrCC As Integer = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strCC, -1), 16))
            panicSPNType = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strSPNType, -1), 16))
            panicSPNSrc = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strSPNSrc, -1), 16))
            panicSPNVal = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strSPNVal, -1), 16))
            panicTimerAct = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strTempoAct, -1), 16))
            panicPolarita = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strPolarita, -1), 16))
            panicBounceTimer = CInt(Convert.ToInt32(Nortaren_FHexFromHex(strBounceTimer, -1), 16))

            If IsNothing(panicCondizione) Then panicCondizione = New CONDIZIONE
            panicCondizione.COMP = tempStrCC And 1
            panicCondizione.IN1 = tempStrCC >> 1 And 1
            panicCondizione.IN2 = tempStrCC >> 2 And 1
            panicCondizione.IN3 = tempStrCC >> 3 And 1
            panicCondizione.IN4 = tempStrCC >> 4 And 1

            ' The mask is stored raw, bypassing the setter, so bits above the third recipient are
            ' kept and written back on save.
            _panicSMSAct = Convert.ToInt32(Nortaren_FHexFromHex(strSMSAct, -1), 16)
            panicSMSBody = Nortaren_HexToStr(strSMSBody)

            Dim temp As New List(Of String)
            For Each str As String In strSMS1
                ' A number fills its slot with NUL characters, left out as the text's are.
                temp.Add(Nortaren_HexToStr(str).Replace(Chr(0), ""))
            Next

            ' Set directly, bypassing the setter; the loop above always yields exactly three
            ' entries.
            _panicSMSDestinatari = temp.ToArray
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Precondition: crashCondizione and crashLogCompo must be set, by loadCrash or by the caller.
    ''' A Nothing value throws, is logged, and nothing is written.
    ''' </summary>
    Public Sub saveCrash()
        Try
            Dim str1 As String = ""
            Dim str2 As String = ""

            ' True is -1 in VB; Abs turns it into 1 so each flag sets a single bit. Example: COMP
            ' and IN2 set give 1 Or 4 = 5.
            Dim tempCor0 As Integer = _
                Math.Abs(CInt(crashCondizione.COMP)) Or (Math.Abs(CInt(crashCondizione.IN1)) And 1) << 1 Or _
                (Math.Abs(CInt(crashCondizione.IN2)) And 1) << 2 Or (Math.Abs(CInt(crashCondizione.IN3)) And 1) << 3 Or _
                (Math.Abs(CInt(crashCondizione.IN4)) And 1) << 4

            Dim tempstrCC As String = Nortaren_FHex(tempCor0, 2)
            Dim tempstrSPNType As String = Nortaren_FHex(crashSPNType, 2)
            Dim tempstrSPNSrc As String = Nortaren_FHex(crashSPNSrc, 2)
            Dim tempstrSPNVal As String = Nortaren_FHex(crashSPNVal, 8)
            Dim tempstrTimerAct As String = Nortaren_FHex(crashTimerAct, 8)
            Dim tempstrPolarita As String = Nortaren_FHex(crashPolarita, 2)
            Dim templogResolution As String = Nortaren_FHex(crashLogResolution, 2)
            Dim tempForceSend As String = Nortaren_FHex(Math.Abs(CInt(crashForceSend)), 2)
            Dim tempBounceTimer As String = Nortaren_FHex(crashBounceTimer, 2)

            For Each temp As crashLogEntry In crashLogCompo
                ' Active is written twice, as bit 7 of the type byte and as the third byte, and
                ' loadCrash reads it from the third. FFFF pads each entry to its 5-byte slot.
                Dim tempInt As Integer = IIf(temp.Active, &H80, 0)
                Dim bufTotal As String = Nortaren_FHex(tempInt Or temp.SPNType, 2) & _
                                        Nortaren_FHex(temp.SPNSrc, 2) & _
                                        Nortaren_FHex(Math.Abs(CInt(temp.Active)), 2) & _
                                        "FFFF"
                str2 &= bufTotal
            Next
            str1 = tempstrCC & tempstrSPNType & tempstrSPNSrc & tempstrSPNVal & _
                    tempstrTimerAct & tempstrPolarita & templogResolution & _
                    tempForceSend & tempBounceTimer

            ' The reload command is sent only after both writes, and never if either one throws.
            savePages(CRASH_START, CRASH_END, str1)
            savePages(CRASH_COMPO_START, CRASH_COMPO_END, str2)

            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Precondition: panicCondizione, panicSMSDestinatari and panicSMSBody must be set, by
    ''' loadPanic or by the caller; otherwise the save throws and is only logged.
    ''' </summary>
    Public Sub savePanic()
        Try
            Dim str1 As String = ""
            Dim str2 As String = ""

            Dim tempCor0 As Integer = _
                Math.Abs(CInt(panicCondizione.COMP)) Or (Math.Abs(CInt(panicCondizione.IN1)) And 1) << 1 Or _
                (Math.Abs(CInt(panicCondizione.IN2)) And 1) << 2 Or (Math.Abs(CInt(panicCondizione.IN3)) And 1) << 3 Or _
                (Math.Abs(CInt(panicCondizione.IN4)) And 1) << 4

            Dim tempstrCC As String = Nortaren_FHex(tempCor0, 2)
            Dim tempstrSPNType As String = Nortaren_FHex(panicSPNType, 2)
            Dim tempstrSPNSrc As String = Nortaren_FHex(panicSPNSrc, 2)
            Dim tempstrSPNVal As String = Nortaren_FHex(panicSPNVal, 8)
            Dim tempstrTimerAct As String = Nortaren_FHex(panicTimerAct, 8)
            Dim tempstrPolarita As String = Nortaren_FHex(panicPolarita, 2)
            Dim tempstrBounceTimer As String = Nortaren_FHex(panicBounceTimer, 2)
            Dim tempstrSMSAct As String = Nortaren_FHex(_panicSMSAct, 8)

            Dim tempSMS As New List(Of String)
            For a As Integer = 0 To PANIC_SMS_USEDNUMBERS_COUNT - 1
                tempSMS.Add(Nortaren_StrToHex(panicSMSDestinatari(a), PANIC_SMS_NUMBER_SIZE * 2))
            Next
            ' The remaining seven slots are filled with FF. Each filler must stay
            ' PANIC_SMS_NUMBER_SIZE * 2 characters long so the text still starts at hex offset
            ' 1000.
            Dim tempNumActive As Integer = tempSMS.Count
            For a As Integer = tempNumActive To PANIC_SMS_MAXNUMBERS_COUNT - 1
                tempSMS.Add("FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF")
            Next
            Dim strSMSTot As String = ""
            For Each temp As String In tempSMS
                strSMSTot &= temp
            Next
            Dim strBody As String = Nortaren_StrToHex(panicSMSBody, PANIC_SMS_BODY_SIZE * 2)
            ' FFFF fills bytes 12 and 13, where the crash block keeps resolution and force-send,
            ' so the bounce timer stays at byte 14.
            str1 = tempstrCC & tempstrSPNType & tempstrSPNSrc & tempstrSPNVal & _
                    tempstrTimerAct & tempstrPolarita & "FFFF" & tempstrBounceTimer & _
                    tempstrSMSAct
            str2 = strSMSTot & strBody
            savePages(PANIC_START, PANIC_END, str1)
            savePages(PANIC_SMS_START, PANIC_SMS_END, str2)

            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
End Class
