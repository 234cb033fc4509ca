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
        SPN_MDTMDC = NomiSPN("SPNMDTMDC", Codici("MM", 60) & "~" & Codici("CM", 50))
        SPN_CAN = NomiSPN("SPNCAN", Codici("CO", 50))
        SPN_RS232 = NomiSPN("SPNRS232", Codici("RS", 20))
        SPN_ADL = NomiSPN("SPNADL", Codici("AD", ADL.ADL_COUNT))
        SPNURTI_NAMES = NomiSPN("SPNURTI", Codici("B", 8, "0"))
    End Sub
#End Region

#Region "SPN nomi"
    ''' <summary>
    ''' The SPN names offered for each source ("SPN INTERNI", "SPN CAN 1/2", "SPN RS232", "SPN ADL"
    ''' and the accelerometer's crash SPNs); the unit keeps the position in the list. Internal
    ''' SPNs are the unit's 60 (MM, as the SPN window lists them) and then the MDC's 50 (CM), CAN
    ''' SPNs the 50 slots that OBD and CAN values are pointed at (CO), one ADL SPN a work area.
    ''' </summary>
    Public SPN_MDTMDC() As String
    Public SPN_CAN() As String
    Public SPN_RS232() As String
    Public SPN_ADL() As String
    Public SPNURTI_NAMES() As String

    ''' <summary>
    ''' The list that the translation table gives for tag, as "~"-separated names, or predefiniti
    ''' (also before Main has loaded the table).
    ''' </summary>
    Private Function NomiSPN(ByVal tag As String, ByVal predefiniti As String) As String()
        Return If(Main.int_trad?.Get_String_From_Tag(tag, predefiniti), predefiniti).Split("~"c)
    End Function

    ''' <summary>
    ''' "MM01~MM02~...": prefisso and the numbers 1 to quanti in the format given.
    ''' </summary>
    Private Function Codici(ByVal prefisso As String, ByVal quanti As Integer, Optional ByVal formato As String = "00") As String
        Return String.Join("~", Enumerable.Range(1, quanti).Select(Function(n) prefisso & n.ToString(formato)))
    End Function
#End Region

#Region "SPN tabelle"
    ''' <summary>
    ''' The rows of the SPN window's grid that were edited: CellValidating marks the row's position,
    ''' whatever grid it is in. A saver writes those rows, or all of them while AllToSave is set.
    ''' </summary>
    Public MODSPN(142) As Boolean
    Public AllToSave As Boolean

    ''' <summary>
    ''' CAN 1, CAN 2 and RS232: on (1) or off (0), and the protocol as a position in the window's
    ''' "Tipologia" list.
    ''' </summary>
    Public ABCAN1 As Integer
    Public ABCAN2 As Integer
    Public ABRS232 As Integer
    Public SOURCE_CAN1 As Integer
    Public SOURCE_CAN2 As Integer
    Public SOURCE_RS232 As Integer

    ''' <summary>
    ''' OBD: the protocol (position in its list), the custom identifier, what activates the
    ''' request (bit 0 the comparator, bits 1-4 inputs 1-4), and the comparator's SPN type,
    ''' number, polarity, threshold and delay.
    ''' </summary>
    Public OBD_CONF As Integer
    Public OBD_CUSTOM_ID As String = ""
    Public OBD_ACT As Integer
    Public OBD_SPNType As Integer
    Public OBD_SPNNum As Integer
    Public OBD_SPNPol As Integer
    Public OBD_SPNVal As String = ""
    Public OBD_SPNTimerOn As String = ""

    ''' <summary>
    ''' The lists of the tables' columns that the designer leaves empty: an SPN's polarity and the
    ''' value it takes (instant or the mean over "Tempo valore medio"), the channels of a received
    ''' CAN message, and the rows of the tables that point a source at an SPN: the unit's analog
    ''' values, the MDC's analog and digital inputs, and the signals of each.
    ''' </summary>
    Public SPN_POLARITA() As String = {"Polarità +", "Polarità -"}
    Public SPN_SELEZIONE() As String = {"Valore istantaneo", "Valore medio"}
    Public CANALI_CAN() As String = {"CAN 1", "CAN 2"}
    Public AI_MELVARIA() As String = {"VBint", "VBext", "VAux", "X", "Y", "Z"}
    Public AI_MDC() As String = Codici("AI", 8, "0").Split("~"c)
    Public DI_MDC() As String = Codici("DI", 8, "0").Split("~"c)
    Public SEGNALI_MELVARIA() As String = Codici("Segnale ", 60).Split("~"c)
    Public SEGNALI_MDC() As String = Codici("Segnale ", 50).Split("~"c)

    ''' <summary>
    ''' pulisci True: no row counts as edited (after a load or a save); False: every row does, as
    ''' after the table's reset.
    ''' </summary>
    Public Sub ClearModSPN(ByVal pulisci As Boolean)
        For i As Integer = 0 To MODSPN.Length - 1
            MODSPN(i) = Not pulisci
        Next
    End Sub

    ''' <summary>
    ''' The SPN tables of the unit (internal SPNs, CAN 1, CAN 2, RS232, crash, work areas): one row
    ''' an SPN, with its profiles, alarms, polarity, times, levels, value and outputs.
    ''' </summary>
    Public Sub SpnMDCMDT(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        LeggiSPN(griglia, pol, sel, SPN_MDTMDC, "SPN_MDTMDC")
    End Sub

    Public Sub SSpnMDCMDT(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ScriviTabella(griglia, "SPN_MDTMDC")
    End Sub

    Public Sub SpnCan1(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ABCAN1 = Val(LeggiIndirizzo("07", "ABCAN1"))
        SOURCE_CAN1 = Val(LeggiIndirizzo("07", "SOURCE_CAN1"))
        LeggiSPN(griglia, pol, sel, SPN_CAN, "SPN_CAN1")
    End Sub

    Public Sub SSpnCan1(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ScriviIndirizzo("07", "ABCAN1", ABCAN1)
        ScriviIndirizzo("07", "SOURCE_CAN1", SOURCE_CAN1)
        ScriviTabella(griglia, "SPN_CAN1")
    End Sub

    Public Sub SpnCan2(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ABCAN2 = Val(LeggiIndirizzo("07", "ABCAN2"))
        SOURCE_CAN2 = Val(LeggiIndirizzo("07", "SOURCE_CAN2"))
        LeggiSPN(griglia, pol, sel, SPN_CAN, "SPN_CAN2")
    End Sub

    Public Sub SSpnCan2(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ScriviIndirizzo("07", "ABCAN2", ABCAN2)
        ScriviIndirizzo("07", "SOURCE_CAN2", SOURCE_CAN2)
        ScriviTabella(griglia, "SPN_CAN2")
    End Sub

    Public Sub SpnRS232(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ABRS232 = Val(LeggiIndirizzo("07", "ABRS232"))
        SOURCE_RS232 = Val(LeggiIndirizzo("07", "SOURCE_RS232"))
        LeggiSPN(griglia, pol, sel, SPN_RS232, "SPN_RS232")
    End Sub

    Public Sub SSpnRS232(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ScriviIndirizzo("07", "ABRS232", ABRS232)
        ScriviIndirizzo("07", "SOURCE_RS232", SOURCE_RS232)
        ScriviTabella(griglia, "SPN_RS232")
    End Sub

    Public Sub SpnUrti(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        LeggiSPN(griglia, pol, sel, SPNURTI_NAMES, "SPN_URTI")
    End Sub

    Public Sub SSpnUrti(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ' Nothing marks the rows of the crash table (its grid has no CellValidating), so all go.
        ScriviTabella(griglia, "SPN_URTI", 0, 1, True)
    End Sub

    Public Sub spnADL(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        LeggiSPN(griglia, pol, sel, SPN_ADL, "SPN_ADL")
    End Sub

    Public Sub SspnADL(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn)
        ScriviTabella(griglia, "SPN_ADL")
    End Sub

    ''' <summary>
    ''' The analog values of the unit and the analog and digital inputs of the MDC: the source's
    ''' range, the output's range (analog) or the polarity (digital), and the SPN it feeds.
    ''' </summary>
    Public Sub SpnAIMDT(ByVal griglia As DataGridView, ByVal sorgente As DataGridViewComboBoxColumn, ByVal spn As DataGridViewComboBoxColumn)
        RiempiColonna(sorgente, AI_MELVARIA)
        LeggiTabella(griglia, AI_MELVARIA, "AI_MELVARIA")
    End Sub

    Public Sub SSpnAIMDT(ByVal griglia As DataGridView, ByVal sorgente As DataGridViewComboBoxColumn, ByVal spn As DataGridViewComboBoxColumn)
        ScriviTabella(griglia, "AI_MELVARIA")
    End Sub

    Public Sub SpnAI(ByVal griglia As DataGridView, ByVal sorgente As DataGridViewComboBoxColumn, ByVal spn As DataGridViewComboBoxColumn)
        RiempiColonna(sorgente, AI_MDC)
        LeggiTabella(griglia, AI_MDC, "AI_MDC", NODEMDC)
    End Sub

    Public Sub SSpnAI(ByVal griglia As DataGridView, ByVal sorgente As DataGridViewComboBoxColumn, ByVal spn As DataGridViewComboBoxColumn)
        ScriviTabella(griglia, "AI_MDC", NODEMDC)
    End Sub

    Public Sub SpnDI(ByVal griglia As DataGridView, ByVal sorgente As DataGridViewComboBoxColumn, ByVal pol As DataGridViewComboBoxColumn, ByVal spn As DataGridViewComboBoxColumn)
        RiempiColonna(sorgente, DI_MDC)
        RiempiColonna(pol, SPN_POLARITA)
        LeggiTabella(griglia, DI_MDC, "DI_MDC", NODEMDC)
    End Sub

    Public Sub SSpnDI(ByVal griglia As DataGridView, ByVal sorgente As DataGridViewComboBoxColumn, ByVal pol As DataGridViewComboBoxColumn, ByVal spn As DataGridViewComboBoxColumn)
        ScriviTabella(griglia, "DI_MDC", NODEMDC)
    End Sub

    ''' <summary>
    ''' The SPN that each signal of the unit, or of the MDC, feeds.
    ''' </summary>
    Public Sub SpnSetupMELVARIA(ByVal griglia As DataGridView, ByVal spn As DataGridViewComboBoxColumn)
        LeggiTabella(griglia, SEGNALI_MELVARIA, "SEGNALI_MELVARIA")
    End Sub

    Public Sub SSpnSetupMELVARIA(ByVal griglia As DataGridView, ByVal spn As DataGridViewComboBoxColumn)
        ScriviTabella(griglia, "SEGNALI_MELVARIA")
    End Sub

    Public Sub SpnSetupMDC(ByVal griglia As DataGridView, ByVal spn As DataGridViewComboBoxColumn)
        LeggiTabella(griglia, SEGNALI_MDC, "SEGNALI_MDC", NODEMDC)
    End Sub

    Public Sub SSpnSetupMDC(ByVal griglia As DataGridView, ByVal spn As DataGridViewComboBoxColumn)
        ScriviTabella(griglia, "SEGNALI_MDC", NODEMDC)
    End Sub

    ''' <summary>
    ''' The OBD settings, and one row a position of the SPN window's GET_PID_CODE: the PID,
    ''' whether the vehicle gives it (the unit's OBD_PRESENTI holds "1" at the PID's place) and the
    ''' CAN SPN it goes to. The grid is emptied first.
    ''' </summary>
    Public Sub SPN_OBD_GET(ByVal griglia As DataGridView, ByVal spn As DataGridViewComboBoxColumn)
        Try
            OBD_CONF = Val(LeggiIndirizzo("07", "OBD_CONF"))
            OBD_CUSTOM_ID = LeggiIndirizzo("0S", "OBD_CUSTOM_ID")
            OBD_ACT = Val(LeggiIndirizzo("07", "OBD_ACT"))
            OBD_SPNType = Val(LeggiIndirizzo("07", "OBD_SPNType"))
            OBD_SPNNum = Val(LeggiIndirizzo("07", "OBD_SPNNum"))
            OBD_SPNPol = Val(LeggiIndirizzo("07", "OBD_SPNPol"))
            OBD_SPNVal = LeggiIndirizzo("09", "OBD_SPNVal")
            OBD_SPNTimerOn = LeggiIndirizzo("08", "OBD_SPNTimerOn")
            Dim presenti As String = LeggiIndirizzo("0S", "OBD_PRESENTI")

            Dim finestra As SPN = CType(griglia.FindForm(), SPN)
            Dim codici() As Integer = Enumerable.Range(0, 143).Select(Function(i) CInt(finestra.GET_PID_CODE(i))).ToArray()
            ' "PID 13.2": the second row of PID 0x13.
            Dim nomi() As String = codici.Select(Function(c, i) "PID " & Hex(c).PadLeft(2, "0"c) & "." & (codici.Take(i).Count(Function(p) p = c) + 1)).ToArray()
            griglia.Rows.Clear()
            LeggiTabella(griglia, nomi, "OBD_SPN", 0, 3)
            For Each riga As DataGridViewRow In griglia.Rows
                riga.Cells(1).Value = If(Mid(presenti, codici(riga.Index), 1) = "1", "Sì", "No")
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the OBD settings and every row: the grid marks no edited rows.
    ''' </summary>
    Public Sub SPN_OBD_SET(ByVal griglia As DataGridView, ByVal spn As DataGridViewComboBoxColumn)
        Try
            ScriviIndirizzo("07", "OBD_CONF", OBD_CONF)
            ScriviIndirizzo("0S", "OBD_CUSTOM_ID", OBD_CUSTOM_ID)
            ScriviIndirizzo("07", "OBD_ACT", OBD_ACT)
            ScriviIndirizzo("07", "OBD_SPNType", OBD_SPNType)
            ScriviIndirizzo("07", "OBD_SPNNum", OBD_SPNNum)
            ScriviIndirizzo("07", "OBD_SPNPol", OBD_SPNPol)
            ScriviIndirizzo("09", "OBD_SPNVal", OBD_SPNVal)
            ScriviIndirizzo("08", "OBD_SPNTimerOn", OBD_SPNTimerOn)
            ScriviTabella(griglia, "OBD_SPN", 0, 3, True)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives colonna the names, unless the designer already gave it its list.
    ''' </summary>
    Public Sub RiempiColonna(ByVal colonna As DataGridViewComboBoxColumn, ByVal nomi() As String)
        If colonna.Items.Count = 0 Then colonna.Items.AddRange(nomi)
    End Sub

    Private Sub LeggiSPN(ByVal griglia As DataGridView, ByVal pol As DataGridViewComboBoxColumn, ByVal sel As DataGridViewComboBoxColumn, ByVal nomi() As String, ByVal chiave As String)
        RiempiColonna(pol, SPN_POLARITA)
        RiempiColonna(sel, SPN_SELEZIONE)
        LeggiTabella(griglia, nomi, chiave)
    End Sub

    ''' <summary>
    ''' Adds to griglia one row a name: the name, then the record that node nodo keeps for that row
    ''' at chiave's address plus the row's position (R0S), one "|"-separated field a column from
    ''' primaColonna on: check boxes 1 or 0, lists the item's position, the rest its text; a field
    ''' the record lacks is 0. Each row advances the window's bar; Main.StopLoad (the window's
    ''' Stop) ends the load.
    ''' </summary>
    Private Sub LeggiTabella(ByVal griglia As DataGridView, ByVal nomi() As String, ByVal chiave As String, Optional ByVal nodo As Integer = 0, Optional ByVal primaColonna As Integer = 1)
        Try
            Dim barra As ProgressBar = CType(griglia.FindForm(), SPN).PBSPN
            barra.Value = 0
            barra.Maximum = nomi.Length
            Dim inizio As Integer = New FirmwareAddress(VERSIONECONNESSA).getAddressOf(chiave)
            For r As Integer = 0 To nomi.Length - 1
                Application.DoEvents()
                If Main.StopLoad Then Exit For
                Dim record As String = RDW_Command(PrefissoNodo(nodo) & "R0S", inizio + r, "", False, True, "")
                Dim campi() As String = If(record = "", {}, record.Split("|"c))
                Dim valori(griglia.ColumnCount - 1) As Object
                valori(0) = nomi(r)
                For c As Integer = primaColonna To griglia.ColumnCount - 1
                    valori(c) = ValoreCella(griglia.Columns(c), If(c - primaColonna < campi.Length, campi(c - primaColonna), "0"))
                Next
                griglia.Rows.Add(valori)
                barra.Value += 1
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the records of griglia's edited rows (all of them with tutte or AllToSave) where
    ''' LeggiTabella reads them; a node then saves with L02.
    ''' </summary>
    Private Sub ScriviTabella(ByVal griglia As DataGridView, ByVal chiave As String, Optional ByVal nodo As Integer = 0, Optional ByVal primaColonna As Integer = 1, Optional ByVal tutte As Boolean = False)
        Try
            Dim barra As ProgressBar = CType(griglia.FindForm(), SPN).PBSPN
            barra.Value = 0
            barra.Maximum = griglia.Rows.Count
            Dim inizio As Integer = New FirmwareAddress(VERSIONECONNESSA).getAddressOf(chiave)
            For Each riga As DataGridViewRow In griglia.Rows
                If tutte OrElse AllToSave OrElse MODSPN(riga.Index) Then
                    Dim campi = riga.Cells.Cast(Of DataGridViewCell)().Skip(primaColonna).Select(AddressOf CampoCella)
                    RDW_Command(PrefissoNodo(nodo) & "W0S", inizio + riga.Index, String.Join("|", campi), False, True, "")
                End If
                barra.Value += 1
            Next
            If PrefissoNodo(nodo) <> "" Then RDW_Command(PrefissoNodo(nodo) & "L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Function ValoreCella(ByVal colonna As DataGridViewColumn, ByVal campo As String) As Object
        If TypeOf colonna Is DataGridViewCheckBoxColumn Then Return Val(campo) <> 0
        If TypeOf colonna Is DataGridViewComboBoxColumn Then
            Dim voci As DataGridViewComboBoxCell.ObjectCollection = CType(colonna, DataGridViewComboBoxColumn).Items
            Dim i As Integer = CInt(Val(campo))
            Return voci(If(i >= 0 And i < voci.Count, i, 0))
        End If
        Return campo
    End Function

    Private Function CampoCella(ByVal cella As DataGridViewCell) As String
        If TypeOf cella Is DataGridViewCheckBoxCell Then Return If(CBool(cella.Value), "1", "0")
        If TypeOf cella Is DataGridViewComboBoxCell Then Return CStr(CType(cella.OwningColumn, DataGridViewComboBoxColumn).Items.IndexOf(cella.Value))
        Return CStr(cella.Value)
    End Function

    ''' <summary>
    ''' "R0R n$" for a table of node nodo, relayed as LibraryMDC relays; "" for the unit's tables
    ''' and while the program is linked to the MDC itself.
    ''' </summary>
    Private Function PrefissoNodo(ByVal nodo As Integer) As String
        If nodo = 0 OrElse Main.ModalitaMDC OrElse Main.ONLYMDC Then Return ""
        Return "R0R " & CStr(nodo) & "$"
    End Function
#End Region

#Region "Griglie"
    ''' <summary>
    ''' For a bit grid's CellValueChanged: the 0 or 1 put in a check box cell becomes its Boolean,
    ''' the only value that Mono's check box cell draws (the saves take either).
    ''' </summary>
    Public Sub CellaBitInBooleano(ByVal griglia As DataGridView, ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        Dim cella As DataGridViewCell = griglia.Rows(e.RowIndex).Cells(e.ColumnIndex)
        If TypeOf cella Is DataGridViewCheckBoxCell AndAlso (TypeOf cella.Value Is Long Or TypeOf cella.Value Is Integer) Then cella.Value = CBool(cella.Value)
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

#Region "Setting"
    ''' <summary>
    ''' HTTP connection (MDTRConnessione): server, folder, credentials and ports, and the sending
    ''' options of the "Connessione HTTP" panel.
    ''' </summary>
    Public Host As String = ""
    Public Dir As String = ""
    Public User As String = ""
    Public Code As String = ""
    Public Psw As String = ""
    Public Port As String = ""
    Public PortaSocket As String = ""
    Public MaxPostSize As String = ""
    Public maxoldday As String = ""
    Public MAX_ATTEMP_FILE_DELETE As String = ""
    Public TRAFFIC_CONTROL_VALUE As String = ""
    Public CHIP As Boolean
    Public HREN As Boolean
    Public ShTrLo As Boolean
    Public RChProf As Boolean
    Public DUMMYACT As Boolean
    Public HTTPS As Boolean
    Public TRAFFIC_CONTROL_ENABLED As Boolean
    Public MOD_INVIO As Integer
    Public OLD_FILE_ACTION As Integer

    ''' <summary>
    ''' Accelerometer (RAccelerometro): the axis pointing down and the second axis, as positions
    ''' in the direction lists, and the delay and sensitivity.
    ''' </summary>
    Public GAccel As Integer
    Public YAccel As Integer
    Public RMDelay As String = ""
    Public RMSensibilita As String = ""

    ''' <summary>
    ''' GPS filter (LeggiFiltroGPS): the fix checks with their DOP limits, AnalisiVarGPS with one
    ''' bit a profile, and the speed limiter (LVSR).
    ''' </summary>
    Public Check2DFix As Boolean
    Public Check3DFix As Boolean
    Public CheckNSat As Boolean
    Public CheckOnly3DFix As Boolean
    Public LVSRPreventOffline As Boolean
    Public CheckNSatConf As String = ""
    Public Check2DPDOP As String = ""
    Public Check2DVDOP As String = ""
    Public Check2DHDOP As String = ""
    Public Check3DPDOP As String = ""
    Public Check3DVDOP As String = ""
    Public Check3DHDOP As String = ""
    Public AnalisiVarGPS As String = "0"
    Public GenLogLimit As String = ""
    Public DeltaAcc As String = ""
    Public GPSMinimumSpeed As String = ""
    Public LVSREnable As Integer
    Public LVSRValueTimeout As String = ""
    Public LVSROverspeedDelay As String = ""
    Public LVSROverspeedOffset As String = ""

    ''' <summary>
    ''' Profile activation ("Gestione ETS", RGestAttivazioneProfili and WGestAttivazioneProfili):
    ''' for work (WRK, WKE), engine on (QON) and logout, the states mask and the comparator's
    ''' source, SPN, polarity, threshold and delays, as the panel's texts and list positions.
    ''' </summary>
    Public MDTWKE As String = "0"
    Public MDTQON As String = "0"
    Public MDTLOGOUT As String = "0"
    Public SourceComparatore As String = "0"
    Public SourceSPNComparatore As String = "0"
    Public PolComparat As String = "0"
    Public SourceSogliaWKE As String = ""
    Public QONSourceComparatore As String = "0"
    Public QONSourceSPNComparatore As String = "0"
    Public QONPolComparat As String = "0"
    Public SourceSogliaQON As String = ""
    Public LOGOUTSourceComparatore As String = "0"
    Public LOGOUTSourceSPNComparatore As String = "0"
    Public LOGOUTPolComparat As String = "0"
    Public SourceSogliaLOGOUT As String = ""
    Public TIMER_WRK_ON As String = ""
    Public TIMER_WRK_OFF As String = ""
    Public TIMER_QON_ON As String = ""
    Public TIMER_QON_OFF As String = ""
    Public TIMER_LOGOUT_OFF As String = ""
    Public WRK_ABS_SEL As String = "0"
    Public QON_ABS_SEL As String = "0"
    Public LOGOUT_ABS_SEL As String = "0"
    Public CONTATORE_AUX_SEL As String = "0"
    Public LOAD_TIMER_CONT_COMP_ON As String = ""
    Public LOAD_TIMER_CONT_COMP_OFF As String = ""
    Public MELVARIASourceOreGiri As String = "0"
    ''' <summary>
    ''' The second SPN that each comparator can take its threshold from: on/off, type and SPN.
    ''' </summary>
    Public compSPNEnaWRK As Boolean
    Public compSPNEnaQON As Boolean
    Public compSPNEnaLogout As Boolean
    Public compSPNTypeWRK As Integer
    Public compSPNTypeQON As Integer
    Public compSPNTypeLogout As Integer
    Public compSPNSourceWRK As Integer
    Public compSPNSourceQON As Integer
    Public compSPNSourceLogout As Integer
    Public iWrkOpzMode As Integer
    Public iQonOpzMode As Integer
    Public iLogoutOpzMode As Integer

    ''' <summary>
    ''' Hour counters E, A and S (MDTRCountersSettings, MDTWCountersSettings; firmware 219 on):
    ''' the enable bits, the SPN condition and the activation delays.
    ''' </summary>
    Public CounterHoursE_AE As Integer
    Public CounterHoursE_Category As Integer
    Public CounterHoursE_Type As Integer
    Public CounterHoursE_Pol As Integer
    Public CounterHoursE_SPN As Integer
    Public CounterHoursE_ConditionAndOr As Integer
    Public CounterHoursE_Threshold As String = ""
    Public CounterHoursE_ActivationDelayOn As String = ""
    Public CounterHoursE_ActivationDelayOff As String = ""
    Public CounterHoursA_AE As Integer
    Public CounterHoursA_Category As Integer
    Public CounterHoursA_Type As Integer
    Public CounterHoursA_Pol As Integer
    Public CounterHoursA_SPN As Integer
    Public CounterHoursA_ConditionAndOr As Integer
    Public CounterHoursA_Threshold As String = ""
    Public CounterHoursA_ActivationDelayOn As String = ""
    Public CounterHoursA_ActivationDelayOff As String = ""
    Public CounterHoursS_AE As Integer
    Public CounterHoursS_Category As Integer
    Public CounterHoursS_Type As Integer
    Public CounterHoursS_Pol As Integer
    Public CounterHoursS_SPN As Integer
    Public CounterHoursS_ConditionAndOr As Integer
    Public CounterHoursS_Threshold As String = ""
    Public CounterHoursS_ActivationDelayOn As String = ""
    Public CounterHoursS_ActivationDelayOff As String = ""

    ''' <summary>
    ''' Work areas (ADL.loadParametri, ADL.saveParametri): the time without a GPS fix after which
    ''' NoFixValue is taken.
    ''' </summary>
    Public ADLFixTimeout As String = ""
    Public ADLNoFixValue As Integer

    Public Sub MDTRConnessione()
        Try
            Host = LeggiIndirizzo("0S", "Host")
            Dir = LeggiIndirizzo("0S", "Dir")
            User = LeggiIndirizzo("0S", "User")
            Code = LeggiIndirizzo("0S", "Code")
            Psw = LeggiIndirizzo("0S", "Psw")
            Port = LeggiIndirizzo("08", "Port")
            PortaSocket = LeggiIndirizzo("08", "PortaSocket")
            MaxPostSize = LeggiIndirizzo("04", "MaxPostSize")
            maxoldday = LeggiIndirizzo("08", "maxoldday")
            CHIP = LeggiFlag("CHIP")
            HREN = LeggiFlag("HREN")
            ShTrLo = LeggiFlag("ShTrLo")
            RChProf = LeggiFlag("RChProf")
            MOD_INVIO = Val(LeggiIndirizzo("07", "MOD_INVIO"))
            MAX_ATTEMP_FILE_DELETE = LeggiIndirizzo("07", "MAX_ATTEMP_FILE_DELETE")
            OLD_FILE_ACTION = Val(LeggiIndirizzo("07", "OLD_FILE_ACTION"))
            DUMMYACT = LeggiFlag("DUMMYACT")
            HTTPS = LeggiFlag("HTTPS")
            TRAFFIC_CONTROL_ENABLED = LeggiFlag("TRAFFIC_CONTROL_ENABLED")
            TRAFFIC_CONTROL_VALUE = LeggiIndirizzo("04", "TRAFFIC_CONTROL_VALUE")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub RAccelerometro()
        Try
            GAccel = Val(LeggiIndirizzo("07", "GAccel"))
            YAccel = Val(LeggiIndirizzo("07", "YAccel"))
            RMDelay = LeggiIndirizzo("08", "RMDelay")
            RMSensibilita = LeggiIndirizzo("08", "RMSensibilita")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub LeggiFiltroGPS()
        Try
            Check2DFix = LeggiFlag("Check2DFix")
            Check3DFix = LeggiFlag("Check3DFix")
            CheckNSat = LeggiFlag("CheckNSat")
            CheckOnly3DFix = LeggiFlag("CheckOnly3DFix")
            CheckNSatConf = LeggiIndirizzo("07", "CheckNSatConf")
            Check2DPDOP = LeggiIndirizzo("09", "Check2DPDOP")
            Check2DVDOP = LeggiIndirizzo("09", "Check2DVDOP")
            Check2DHDOP = LeggiIndirizzo("09", "Check2DHDOP")
            Check3DPDOP = LeggiIndirizzo("09", "Check3DPDOP")
            Check3DVDOP = LeggiIndirizzo("09", "Check3DVDOP")
            Check3DHDOP = LeggiIndirizzo("09", "Check3DHDOP")
            AnalisiVarGPS = Val(LeggiIndirizzo("07", "AnalisiVarGPS"))
            GenLogLimit = LeggiIndirizzo("08", "GenLogLimit")
            DeltaAcc = LeggiIndirizzo("08", "DeltaAcc")
            GPSMinimumSpeed = LeggiIndirizzo("07", "GPSMinimumSpeed")
            LVSRPreventOffline = LeggiFlag("LVSRPreventOffline")
            LVSREnable = Val(LeggiIndirizzo("07", "LVSREnable"))
            LVSRValueTimeout = LeggiIndirizzo("08", "LVSRValueTimeout")
            LVSROverspeedDelay = LeggiIndirizzo("08", "LVSROverspeedDelay")
            LVSROverspeedOffset = LeggiIndirizzo("07", "LVSROverspeedOffset")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub RGestAttivazioneProfili()
        Try
            MELVARIASourceOreGiri = Val(LeggiIndirizzo("07", "MELVARIASourceOreGiri"))
            MDTWKE = Val(LeggiIndirizzo("07", "MDTWKE"))
            MDTQON = Val(LeggiIndirizzo("07", "MDTQON"))
            MDTLOGOUT = Val(LeggiIndirizzo("07", "MDTLOGOUT"))
            SourceComparatore = Val(LeggiIndirizzo("07", "SourceComparatore"))
            SourceSPNComparatore = Val(LeggiIndirizzo("07", "SourceSPNComparatore"))
            PolComparat = Val(LeggiIndirizzo("07", "PolComparat"))
            SourceSogliaWKE = LeggiIndirizzo("04", "SourceSogliaWKE")
            QONSourceComparatore = Val(LeggiIndirizzo("07", "QONSourceComparatore"))
            QONSourceSPNComparatore = Val(LeggiIndirizzo("07", "QONSourceSPNComparatore"))
            QONPolComparat = Val(LeggiIndirizzo("07", "QONPolComparat"))
            SourceSogliaQON = LeggiIndirizzo("04", "SourceSogliaQON")
            LOGOUTSourceComparatore = Val(LeggiIndirizzo("07", "LOGOUTSourceComparatore"))
            LOGOUTSourceSPNComparatore = Val(LeggiIndirizzo("07", "LOGOUTSourceSPNComparatore"))
            LOGOUTPolComparat = Val(LeggiIndirizzo("07", "LOGOUTPolComparat"))
            SourceSogliaLOGOUT = LeggiIndirizzo("04", "SourceSogliaLOGOUT")
            TIMER_WRK_ON = LeggiIndirizzo("08", "TIMER_WRK_ON")
            TIMER_WRK_OFF = LeggiIndirizzo("08", "TIMER_WRK_OFF")
            TIMER_QON_ON = LeggiIndirizzo("08", "TIMER_QON_ON")
            TIMER_QON_OFF = LeggiIndirizzo("08", "TIMER_QON_OFF")
            TIMER_LOGOUT_OFF = LeggiIndirizzo("08", "TIMER_LOGOUT_OFF")
            WRK_ABS_SEL = Val(LeggiIndirizzo("07", "WRK_ABS_SEL"))
            QON_ABS_SEL = Val(LeggiIndirizzo("07", "QON_ABS_SEL"))
            LOGOUT_ABS_SEL = Val(LeggiIndirizzo("07", "LOGOUT_ABS_SEL"))
            CONTATORE_AUX_SEL = Val(LeggiIndirizzo("07", "CONTATORE_AUX_SEL"))
            LOAD_TIMER_CONT_COMP_ON = LeggiIndirizzo("08", "LOAD_TIMER_CONT_COMP_ON")
            LOAD_TIMER_CONT_COMP_OFF = LeggiIndirizzo("08", "LOAD_TIMER_CONT_COMP_OFF")
            compSPNEnaWRK = LeggiFlag("compSPNEnaWRK")
            compSPNEnaQON = LeggiFlag("compSPNEnaQON")
            compSPNEnaLogout = LeggiFlag("compSPNEnaLogout")
            compSPNTypeWRK = Val(LeggiIndirizzo("07", "compSPNTypeWRK"))
            compSPNTypeQON = Val(LeggiIndirizzo("07", "compSPNTypeQON"))
            compSPNTypeLogout = Val(LeggiIndirizzo("07", "compSPNTypeLogout"))
            compSPNSourceWRK = Val(LeggiIndirizzo("07", "compSPNSourceWRK"))
            compSPNSourceQON = Val(LeggiIndirizzo("07", "compSPNSourceQON"))
            compSPNSourceLogout = Val(LeggiIndirizzo("07", "compSPNSourceLogout"))
            iWrkOpzMode = Val(LeggiIndirizzo("07", "iWrkOpzMode"))
            iQonOpzMode = Val(LeggiIndirizzo("07", "iQonOpzMode"))
            iLogoutOpzMode = Val(LeggiIndirizzo("07", "iLogoutOpzMode"))
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what RGestAttivazioneProfili reads, then L02.
    ''' </summary>
    Public Sub WGestAttivazioneProfili()
        Try
            ScriviIndirizzo("07", "MELVARIASourceOreGiri", MELVARIASourceOreGiri)
            ScriviIndirizzo("07", "MDTWKE", MDTWKE)
            ScriviIndirizzo("07", "MDTQON", MDTQON)
            ScriviIndirizzo("07", "MDTLOGOUT", MDTLOGOUT)
            ScriviIndirizzo("07", "SourceComparatore", SourceComparatore)
            ScriviIndirizzo("07", "SourceSPNComparatore", SourceSPNComparatore)
            ScriviIndirizzo("07", "PolComparat", PolComparat)
            ScriviIndirizzo("04", "SourceSogliaWKE", SourceSogliaWKE)
            ScriviIndirizzo("07", "QONSourceComparatore", QONSourceComparatore)
            ScriviIndirizzo("07", "QONSourceSPNComparatore", QONSourceSPNComparatore)
            ScriviIndirizzo("07", "QONPolComparat", QONPolComparat)
            ScriviIndirizzo("04", "SourceSogliaQON", SourceSogliaQON)
            ScriviIndirizzo("07", "LOGOUTSourceComparatore", LOGOUTSourceComparatore)
            ScriviIndirizzo("07", "LOGOUTSourceSPNComparatore", LOGOUTSourceSPNComparatore)
            ScriviIndirizzo("07", "LOGOUTPolComparat", LOGOUTPolComparat)
            ScriviIndirizzo("04", "SourceSogliaLOGOUT", SourceSogliaLOGOUT)
            ScriviIndirizzo("08", "TIMER_WRK_ON", TIMER_WRK_ON)
            ScriviIndirizzo("08", "TIMER_WRK_OFF", TIMER_WRK_OFF)
            ScriviIndirizzo("08", "TIMER_QON_ON", TIMER_QON_ON)
            ScriviIndirizzo("08", "TIMER_QON_OFF", TIMER_QON_OFF)
            ScriviIndirizzo("08", "TIMER_LOGOUT_OFF", TIMER_LOGOUT_OFF)
            ScriviIndirizzo("07", "WRK_ABS_SEL", WRK_ABS_SEL)
            ScriviIndirizzo("07", "QON_ABS_SEL", QON_ABS_SEL)
            ScriviIndirizzo("07", "LOGOUT_ABS_SEL", LOGOUT_ABS_SEL)
            ScriviIndirizzo("07", "CONTATORE_AUX_SEL", CONTATORE_AUX_SEL)
            ScriviIndirizzo("08", "LOAD_TIMER_CONT_COMP_ON", LOAD_TIMER_CONT_COMP_ON)
            ScriviIndirizzo("08", "LOAD_TIMER_CONT_COMP_OFF", LOAD_TIMER_CONT_COMP_OFF)
            ScriviIndirizzo("07", "compSPNEnaWRK", compSPNEnaWRK)
            ScriviIndirizzo("07", "compSPNEnaQON", compSPNEnaQON)
            ScriviIndirizzo("07", "compSPNEnaLogout", compSPNEnaLogout)
            ScriviIndirizzo("07", "compSPNTypeWRK", compSPNTypeWRK)
            ScriviIndirizzo("07", "compSPNTypeQON", compSPNTypeQON)
            ScriviIndirizzo("07", "compSPNTypeLogout", compSPNTypeLogout)
            ScriviIndirizzo("07", "compSPNSourceWRK", compSPNSourceWRK)
            ScriviIndirizzo("07", "compSPNSourceQON", compSPNSourceQON)
            ScriviIndirizzo("07", "compSPNSourceLogout", compSPNSourceLogout)
            ScriviIndirizzo("07", "iWrkOpzMode", iWrkOpzMode)
            ScriviIndirizzo("07", "iQonOpzMode", iQonOpzMode)
            ScriviIndirizzo("07", "iLogoutOpzMode", iLogoutOpzMode)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub MDTRCountersSettings()
        Try
            LeggiContatoreOre("E", CounterHoursE_AE, CounterHoursE_Category, CounterHoursE_Type, CounterHoursE_Pol, CounterHoursE_SPN, CounterHoursE_ConditionAndOr, CounterHoursE_Threshold, CounterHoursE_ActivationDelayOn, CounterHoursE_ActivationDelayOff)
            LeggiContatoreOre("A", CounterHoursA_AE, CounterHoursA_Category, CounterHoursA_Type, CounterHoursA_Pol, CounterHoursA_SPN, CounterHoursA_ConditionAndOr, CounterHoursA_Threshold, CounterHoursA_ActivationDelayOn, CounterHoursA_ActivationDelayOff)
            LeggiContatoreOre("S", CounterHoursS_AE, CounterHoursS_Category, CounterHoursS_Type, CounterHoursS_Pol, CounterHoursS_SPN, CounterHoursS_ConditionAndOr, CounterHoursS_Threshold, CounterHoursS_ActivationDelayOn, CounterHoursS_ActivationDelayOff)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the three counters' settings, then L02.
    ''' </summary>
    Public Sub MDTWCountersSettings()
        Try
            ScriviContatoreOre("E", CounterHoursE_AE, CounterHoursE_Category, CounterHoursE_Type, CounterHoursE_Pol, CounterHoursE_SPN, CounterHoursE_ConditionAndOr, CounterHoursE_Threshold, CounterHoursE_ActivationDelayOn, CounterHoursE_ActivationDelayOff)
            ScriviContatoreOre("A", CounterHoursA_AE, CounterHoursA_Category, CounterHoursA_Type, CounterHoursA_Pol, CounterHoursA_SPN, CounterHoursA_ConditionAndOr, CounterHoursA_Threshold, CounterHoursA_ActivationDelayOn, CounterHoursA_ActivationDelayOff)
            ScriviContatoreOre("S", CounterHoursS_AE, CounterHoursS_Category, CounterHoursS_Type, CounterHoursS_Pol, CounterHoursS_SPN, CounterHoursS_ConditionAndOr, CounterHoursS_Threshold, CounterHoursS_ActivationDelayOn, CounterHoursS_ActivationDelayOff)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One counter's fields at FirmwareAddress's "CounterHours" + c + "_..." keys: the four-byte
    ''' fields through R04, the one-byte fields through R07.
    ''' </summary>
    Private Sub LeggiContatoreOre(ByVal c As String, ByRef ae As Integer, ByRef categoria As Integer, ByRef tipo As Integer, ByRef pol As Integer, ByRef spn As Integer, ByRef modo As Integer, ByRef soglia As String, ByRef ritardoOn As String, ByRef ritardoOff As String)
        Dim k As String = "CounterHours" & c & "_"
        ae = Val(LeggiIndirizzo("04", k & "AE"))
        categoria = Val(LeggiIndirizzo("07", k & "Category"))
        tipo = Val(LeggiIndirizzo("07", k & "ValueType"))
        pol = Val(LeggiIndirizzo("07", k & "Pol"))
        spn = Val(LeggiIndirizzo("07", k & "SPN"))
        modo = Val(LeggiIndirizzo("07", k & "ConditionAndOr"))
        soglia = LeggiIndirizzo("04", k & "Threshold")
        ritardoOn = LeggiIndirizzo("04", k & "ActivationDelayOn")
        ritardoOff = LeggiIndirizzo("04", k & "ActivationDelayOff")
    End Sub

    Private Sub ScriviContatoreOre(ByVal c As String, ByVal ae As Integer, ByVal categoria As Integer, ByVal tipo As Integer, ByVal pol As Integer, ByVal spn As Integer, ByVal modo As Integer, ByVal soglia As String, ByVal ritardoOn As String, ByVal ritardoOff As String)
        Dim k As String = "CounterHours" & c & "_"
        ScriviIndirizzo("04", k & "AE", ae)
        ScriviIndirizzo("07", k & "Category", categoria)
        ScriviIndirizzo("07", k & "ValueType", tipo)
        ScriviIndirizzo("07", k & "Pol", pol)
        ScriviIndirizzo("07", k & "SPN", spn)
        ScriviIndirizzo("07", k & "ConditionAndOr", modo)
        ScriviIndirizzo("04", k & "Threshold", soglia)
        ScriviIndirizzo("04", k & "ActivationDelayOn", ritardoOn)
        ScriviIndirizzo("04", k & "ActivationDelayOff", ritardoOff)
    End Sub

    ''' <summary>
    ''' The reply of "R" + area at the address that FirmwareAddress names chiave for the connected
    ''' version; decimals (area 09) come with the local separator.
    ''' </summary>
    Private Function LeggiIndirizzo(ByVal area As String, ByVal chiave As String) As String
        Return RDW_Command("R" & area, New FirmwareAddress(VERSIONECONNESSA).getAddressOf(chiave), "", False, area = "09", "")
    End Function

    ''' <summary>
    ''' A one-byte flag: any value but 0 is on.
    ''' </summary>
    Private Function LeggiFlag(ByVal chiave As String) As Boolean
        Return Val(LeggiIndirizzo("07", chiave)) <> 0
    End Function

    ''' <summary>
    ''' Writes valore with "W" + area at chiave's address; a flag goes as 1 or 0.
    ''' </summary>
    Private Sub ScriviIndirizzo(ByVal area As String, ByVal chiave As String, ByVal valore As Object)
        If TypeOf valore Is Boolean Then valore = Math.Abs(CInt(valore))
        RDW_Command("W" & area, New FirmwareAddress(VERSIONECONNESSA).getAddressOf(chiave), valore, False, area = "09", "")
    End Sub
#End Region

#Region "Connessioni"
    ''' <summary>
    ''' APN (MDTRApn, MDTWApn): the PIN and whether the unit enters it, USIM support, the automatic
    ''' change between the three APNs and the default one, the network type and LTE technology (list
    ''' positions), and name, user and password of APN 1 to 3 (index 0 to 2).
    ''' </summary>
    Public APNPinAutomatico As Boolean
    Public APNPin As String = ""
    Public USIM As Boolean
    Public CambioAPN As Boolean
    Public APNDefault As Integer
    Public NetworkType As Integer
    Public LTEType As Integer
    Public NomeApn() As String = {"", "", ""}
    Public UserApn() As String = {"", "", ""}
    Public PswApn() As String = {"", "", ""}

    ''' <summary>FTP connection (MDTRFTP, MDTWFTP): server, port, credentials and folders.</summary>
    Public ServerFTP As String = ""
    Public PortaFTP As String = ""
    Public UserFTP As String = ""
    Public PswFTP As String = ""
    Public DirFirmwareFTP As String = ""
    Public DirConfFTP As String = ""
    Public DirLogFTP As String = ""

    ''' <summary>
    ''' WiFi (MDTRWifi, MDTWWifi): port, search string and how a network is recognised (0 MAC,
    ''' 1 SSID); WifiReti the networks set and WifiRetiTrovate those the unit finds (MDTRRetiWifi),
    ''' networks joined by "|" and their fields by "~", as the grids' columns.
    ''' </summary>
    Public WifiPort As String = ""
    Public WifiSearchString As String = ""
    Public WifiAssociazioneRete As Integer
    Public WifiReti As String = ""
    Public WifiRetiTrovate As String = ""

    ''' <summary>
    ''' The unit's clock (MDTRRTC, MDTWRTC): date and time as shown, in the formats below, and 1
    ''' when the unit sets it from the GPS.
    ''' </summary>
    Public RTCData As String = ""
    Public RTCOra As String = ""
    Public RTCAggiornamentoGPS As Integer
    Public Const FORMATO_DATA_RTC As String = "d/M/yyyy"
    Public Const FORMATO_ORA_RTC As String = "H:m:s"

    ''' <summary>
    ''' Writes what MDTRConnessione reads, then L02.
    ''' </summary>
    Public Sub MDTWConnessione()
        Try
            ScriviIndirizzo("0S", "Host", Host)
            ScriviIndirizzo("0S", "Dir", Dir)
            ScriviIndirizzo("0S", "User", User)
            ScriviIndirizzo("0S", "Code", Code)
            ScriviIndirizzo("0S", "Psw", Psw)
            ScriviIndirizzo("08", "Port", Port)
            ScriviIndirizzo("08", "PortaSocket", PortaSocket)
            ScriviIndirizzo("04", "MaxPostSize", MaxPostSize)
            ScriviIndirizzo("08", "maxoldday", maxoldday)
            ScriviIndirizzo("07", "CHIP", CHIP)
            ScriviIndirizzo("07", "HREN", HREN)
            ScriviIndirizzo("07", "ShTrLo", ShTrLo)
            ScriviIndirizzo("07", "RChProf", RChProf)
            ScriviIndirizzo("07", "MOD_INVIO", MOD_INVIO)
            ScriviIndirizzo("07", "MAX_ATTEMP_FILE_DELETE", MAX_ATTEMP_FILE_DELETE)
            ScriviIndirizzo("07", "OLD_FILE_ACTION", OLD_FILE_ACTION)
            ScriviIndirizzo("07", "DUMMYACT", DUMMYACT)
            ScriviIndirizzo("07", "HTTPS", HTTPS)
            ScriviIndirizzo("07", "TRAFFIC_CONTROL_ENABLED", TRAFFIC_CONTROL_ENABLED)
            ScriviIndirizzo("04", "TRAFFIC_CONTROL_VALUE", TRAFFIC_CONTROL_VALUE)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub MDTRApn()
        Try
            APNPinAutomatico = LeggiFlag("APNPinAutomatico")
            APNPin = LeggiIndirizzo("0S", "APNPin")
            USIM = LeggiFlag("USIM")
            CambioAPN = LeggiFlag("CambioAPN")
            APNDefault = Val(LeggiIndirizzo("07", "APNDefault"))
            NetworkType = Val(LeggiIndirizzo("07", "NetworkType"))
            LTEType = Val(LeggiIndirizzo("07", "LTEType"))
            For i As Integer = 0 To 2
                NomeApn(i) = LeggiIndirizzo("0S", "NomeApn" & i + 1)
                UserApn(i) = LeggiIndirizzo("0S", "UserApn" & i + 1)
                PswApn(i) = LeggiIndirizzo("0S", "PswApn" & i + 1)
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what MDTRApn reads, then L02.
    ''' </summary>
    Public Sub MDTWApn()
        Try
            ScriviIndirizzo("07", "APNPinAutomatico", APNPinAutomatico)
            ScriviIndirizzo("0S", "APNPin", APNPin)
            ScriviIndirizzo("07", "USIM", USIM)
            ScriviIndirizzo("07", "CambioAPN", CambioAPN)
            ScriviIndirizzo("07", "APNDefault", APNDefault)
            ScriviIndirizzo("07", "NetworkType", NetworkType)
            ScriviIndirizzo("07", "LTEType", LTEType)
            For i As Integer = 0 To 2
                ScriviIndirizzo("0S", "NomeApn" & i + 1, NomeApn(i))
                ScriviIndirizzo("0S", "UserApn" & i + 1, UserApn(i))
                ScriviIndirizzo("0S", "PswApn" & i + 1, PswApn(i))
            Next
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub MDTRFTP()
        Try
            ServerFTP = LeggiIndirizzo("0S", "ServerFTP")
            PortaFTP = LeggiIndirizzo("08", "PortaFTP")
            UserFTP = LeggiIndirizzo("0S", "UserFTP")
            PswFTP = LeggiIndirizzo("0S", "PswFTP")
            DirFirmwareFTP = LeggiIndirizzo("0S", "DirFirmwareFTP")
            DirConfFTP = LeggiIndirizzo("0S", "DirConfFTP")
            DirLogFTP = LeggiIndirizzo("0S", "DirLogFTP")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what MDTRFTP reads, then L02.
    ''' </summary>
    Public Sub MDTWFTP()
        Try
            ScriviIndirizzo("0S", "ServerFTP", ServerFTP)
            ScriviIndirizzo("08", "PortaFTP", PortaFTP)
            ScriviIndirizzo("0S", "UserFTP", UserFTP)
            ScriviIndirizzo("0S", "PswFTP", PswFTP)
            ScriviIndirizzo("0S", "DirFirmwareFTP", DirFirmwareFTP)
            ScriviIndirizzo("0S", "DirConfFTP", DirConfFTP)
            ScriviIndirizzo("0S", "DirLogFTP", DirLogFTP)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub MDTRWifi()
        Try
            WifiPort = LeggiIndirizzo("0S", "WifiPort")
            WifiSearchString = LeggiIndirizzo("0S", "WifiSearchString")
            WifiAssociazioneRete = Val(LeggiIndirizzo("07", "WifiAssociazioneRete"))
            WifiReti = LeggiIndirizzo("0S", "WifiReti")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what MDTRWifi reads, then L02.
    ''' </summary>
    Public Sub MDTWWifi()
        Try
            ScriviIndirizzo("0S", "WifiPort", WifiPort)
            ScriviIndirizzo("0S", "WifiSearchString", WifiSearchString)
            ScriviIndirizzo("07", "WifiAssociazioneRete", WifiAssociazioneRete)
            ScriviIndirizzo("0S", "WifiReti", WifiReti)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The networks that the unit's WiFi module finds around it: MAC, SSID, authentication and
    ''' signal of each.
    ''' </summary>
    Public Sub MDTRRetiWifi()
        Try
            WifiRetiTrovate = LeggiIndirizzo("0S", "WifiRetiTrovate")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the unit's clock (R30: date and time packed as MDCRRTC decodes them) and whether the
    ''' GPS sets it.
    ''' </summary>
    Public Sub MDTRRTC()
        Try
            Dim T() As String = Split(RDW_Command("R30", "", "", False, False, ""), "|")
            Dim giorno As Long = CLng(T(0))
            Dim ora As Long = CLng(T(1))
            RTCData = nortaren_FormattaGiorno(CStr(giorno And 255), CStr(giorno \ 256 And 255), CStr(giorno \ 65536))
            RTCOra = FormattaOra(CStr(ora \ 65536 And 255), CStr(ora \ 256 And 255), CStr(ora And 255))
            RTCAggiornamentoGPS = Val(LeggiIndirizzo("07", "RTCAggiornamentoGPS"))
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the unit's clock to RTCData and RTCOra with W30, packed as MDCWRTC packs them, writes
    ''' RTCAggiornamentoGPS, then L02.
    ''' </summary>
    Public Sub MDTWRTC()
        Try
            Dim quando As Date = Date.ParseExact(RTCData & " " & RTCOra, FORMATO_DATA_RTC & " " & FORMATO_ORA_RTC, Globalization.CultureInfo.InvariantCulture)
            RDW_Command("W30", "", (quando.Year * 65536 + quando.Month * 256 + quando.Day) & "|" & (quando.Hour * 65536 + quando.Minute * 256 + quando.Second) & "|" & CInt(quando.DayOfWeek) & "|" & quando.DayOfYear, False, False, "")
            ScriviIndirizzo("07", "RTCAggiornamentoGPS", RTCAggiornamentoGPS)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' True when testo is a date or a time in formato (FORMATO_DATA_RTC, FORMATO_ORA_RTC).
    ''' </summary>
    Public Function ValidoRTC(ByVal testo As String, ByVal formato As String) As Boolean
        Return Date.TryParseExact(testo, formato, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Nothing)
    End Function
#End Region

#Region "Registri dei pannelli"
    ''' <summary>
    ''' Fills each box from the unit's registers of one area (07 bytes, 08 and 04 numbers, 09
    ''' decimals, 0S texts), the first at the address FirmwareAddress names chiave and each next
    ''' one passo further on: a CheckBox is ticked by a value other than 0, a ComboBox takes the
    ''' value as its position (the first where its list has none), another box shows the value. A
    ''' disabled box, a setting the connected firmware lacks, keeps what it shows.
    ''' </summary>
    Public Sub LeggiRegistri(ByVal area As String, ByVal chiave As String, ByVal passo As Integer, ByVal ParamArray caselle() As Control)
        Dim indirizzo As Integer = New FirmwareAddress(VERSIONECONNESSA).getAddressOf(chiave)
        For i As Integer = 0 To caselle.Length - 1
            If Not caselle(i).Enabled Then Continue For
            Dim valore As String = RDW_Command("R" & area, indirizzo + passo * i, "", False, area = "09", "")
            If TypeOf caselle(i) Is CheckBox Then
                CType(caselle(i), CheckBox).Checked = Val(valore) <> 0
            ElseIf TypeOf caselle(i) Is ComboBox Then
                Dim lista As ComboBox = caselle(i)
                lista.SelectedIndex = If(Val(valore) >= 0 And Val(valore) < lista.Items.Count, CInt(Val(valore)), 0)
            Else
                caselle(i).Text = valore
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes what LeggiRegistri reads: a CheckBox as 1 or 0, a ComboBox its position, another box
    ''' its text; disabled boxes are left out.
    ''' </summary>
    Public Sub ScriviRegistri(ByVal area As String, ByVal chiave As String, ByVal passo As Integer, ByVal ParamArray caselle() As Control)
        Dim indirizzo As Integer = New FirmwareAddress(VERSIONECONNESSA).getAddressOf(chiave)
        For i As Integer = 0 To caselle.Length - 1
            If Not caselle(i).Enabled Then Continue For
            Dim valore As Object = caselle(i).Text
            If TypeOf caselle(i) Is CheckBox Then valore = Math.Abs(CInt(CType(caselle(i), CheckBox).Checked))
            If TypeOf caselle(i) Is ComboBox Then valore = CType(caselle(i), ComboBox).SelectedIndex
            RDW_Command("W" & area, indirizzo + passo * i, valore, False, area = "09", "")
        Next
    End Sub
#End Region

#Region "Setting: profili, accelerometro, filtro GPS e contatori"
    ''' <summary>
    ''' The parameter groups of a profile, as the Setting window's BLeggiP.../BScriviP... name
    ''' them: heart rate and its sending, log acquisition and sending, event sending, updates of
    ''' the configuration file and of the firmware, unsent files, GPS.
    ''' </summary>
    Public GRUPPI_PROFILO() As String = {"PHR", "PIHR", "PAL", "PIL", "PIE", "PFC", "PAF", "PFNI", "PGPS"}

    ''' <summary>
    ''' One profile (RProfilo, WProfilo), an entry a group of GRUPPI_PROFILO: the mode and the
    ''' option (values, FTP/POST, GPS off after search or fix) as positions in their lists, the
    ''' eight times as a mask (bit 0 the first), the period and the GPS search time; and the
    ''' profile's privacy flag.
    ''' </summary>
    Public PModo(8) As Integer
    Public POpzione(8) As Integer
    Public POrari(8) As Integer
    Public PPeriodo(8) As String
    Public PRicerca(8) As String
    Public PPrivacy As Boolean

    ''' <summary>
    ''' The unit's pulse counters (RContatori, WContatori): digital input (position in the list)
    ''' and gain of revolution counters 1 and 2 and of the pulse counter.
    ''' </summary>
    Public IngressoContagiri1 As Integer
    Public IngressoContagiri2 As Integer
    Public IngressoImpulsi As Integer
    Public GainContagiri1 As String = ""
    Public GainContagiri2 As String = ""
    Public GainContaImpulsi As String = ""

    ''' <summary>
    ''' The unit's total counters by their FirmwareAddress keys, four bytes each (RContatoriTotali
    ''' and WContatoriTotali go through the keys it holds).
    ''' </summary>
    Public ContatoriTotali As New Dictionary(Of String, String)

    ''' <summary>
    ''' Reads gruppo of profilo, or with no group the privacy flag and every group.
    ''' </summary>
    Public Sub RProfilo(ByVal profilo As Integer, Optional ByVal gruppo As String = "")
        Try
            If gruppo = "" Then PPrivacy = LeggiFlag("Profilo" & profilo & "_Privacy")
            For g As Integer = 0 To GRUPPI_PROFILO.Length - 1
                If gruppo <> "" And gruppo <> GRUPPI_PROFILO(g) Then Continue For
                Dim k As String = "Profilo" & profilo & "_" & GRUPPI_PROFILO(g) & "_"
                PModo(g) = Val(LeggiIndirizzo("07", k & "Modo"))
                POpzione(g) = Val(LeggiIndirizzo("07", k & "Opzione"))
                POrari(g) = Val(LeggiIndirizzo("07", k & "Orari"))
                PPeriodo(g) = LeggiIndirizzo("08", k & "Periodo")
                PRicerca(g) = LeggiIndirizzo("08", k & "Ricerca")
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what RProfilo reads, then L02.
    ''' </summary>
    Public Sub WProfilo(ByVal profilo As Integer, Optional ByVal gruppo As String = "")
        Try
            If gruppo = "" Then ScriviIndirizzo("07", "Profilo" & profilo & "_Privacy", PPrivacy)
            For g As Integer = 0 To GRUPPI_PROFILO.Length - 1
                If gruppo <> "" And gruppo <> GRUPPI_PROFILO(g) Then Continue For
                Dim k As String = "Profilo" & profilo & "_" & GRUPPI_PROFILO(g) & "_"
                ScriviIndirizzo("07", k & "Modo", PModo(g))
                ScriviIndirizzo("07", k & "Opzione", POpzione(g))
                ScriviIndirizzo("07", k & "Orari", POrari(g))
                ScriviIndirizzo("08", k & "Periodo", PPeriodo(g))
                ScriviIndirizzo("08", k & "Ricerca", PRicerca(g))
            Next
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what RAccelerometro reads, then L02.
    ''' </summary>
    Public Sub WAccelerometro()
        Try
            ScriviIndirizzo("07", "GAccel", GAccel)
            ScriviIndirizzo("07", "YAccel", YAccel)
            ScriviIndirizzo("08", "RMDelay", RMDelay)
            ScriviIndirizzo("08", "RMSensibilita", RMSensibilita)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the accelerometer for an action (the codes of AccelComando in FirmwareAddress).
    ''' </summary>
    Public Sub ComandoAccelerometro(ByVal codice As Integer)
        ScriviIndirizzo("07", "AccelComando", codice)
    End Sub

    ''' <summary>
    ''' Writes what LeggiFiltroGPS reads, then L02; the fields that older firmware lacks (as the
    ''' Setting window's DisVersion and GPS filter read gate them) are left out.
    ''' </summary>
    Public Sub ScriviFiltroGPS()
        Try
            ScriviIndirizzo("07", "Check2DFix", Check2DFix)
            ScriviIndirizzo("07", "Check3DFix", Check3DFix)
            ScriviIndirizzo("07", "CheckNSat", CheckNSat)
            ScriviIndirizzo("07", "CheckOnly3DFix", CheckOnly3DFix)
            ScriviIndirizzo("07", "CheckNSatConf", CheckNSatConf)
            ScriviIndirizzo("09", "Check2DPDOP", Check2DPDOP)
            ScriviIndirizzo("09", "Check2DVDOP", Check2DVDOP)
            ScriviIndirizzo("09", "Check2DHDOP", Check2DHDOP)
            ScriviIndirizzo("09", "Check3DPDOP", Check3DPDOP)
            ScriviIndirizzo("09", "Check3DVDOP", Check3DVDOP)
            ScriviIndirizzo("09", "Check3DHDOP", Check3DHDOP)
            ScriviIndirizzo("07", "AnalisiVarGPS", AnalisiVarGPS)
            If FirmwareAlmeno(217) Then
                ScriviIndirizzo("08", "GenLogLimit", GenLogLimit)
                ScriviIndirizzo("08", "DeltaAcc", DeltaAcc)
            End If
            If FirmwareAlmeno(217, "H") Then ScriviIndirizzo("07", "GPSMinimumSpeed", GPSMinimumSpeed)
            If FirmwareAlmeno(218, "C") Then ScriviIndirizzo("07", "LVSRPreventOffline", LVSRPreventOffline)
            If FirmwareAlmeno(217, "J") Then
                ScriviIndirizzo("07", "LVSREnable", LVSREnable)
                ScriviIndirizzo("08", "LVSRValueTimeout", LVSRValueTimeout)
                ScriviIndirizzo("08", "LVSROverspeedDelay", LVSROverspeedDelay)
                ScriviIndirizzo("07", "LVSROverspeedOffset", LVSROverspeedOffset)
            End If
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub RContatori()
        Try
            MELVARIASourceOreGiri = Val(LeggiIndirizzo("07", "MELVARIASourceOreGiri"))
            IngressoContagiri1 = Val(LeggiIndirizzo("07", "IngressoContagiri1"))
            IngressoContagiri2 = Val(LeggiIndirizzo("07", "IngressoContagiri2"))
            IngressoImpulsi = Val(LeggiIndirizzo("07", "IngressoImpulsi"))
            GainContagiri1 = LeggiIndirizzo("09", "GainContagiri1")
            GainContagiri2 = LeggiIndirizzo("09", "GainContagiri2")
            GainContaImpulsi = LeggiIndirizzo("09", "GainContaImpulsi")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes what RContatori reads, then L02.
    ''' </summary>
    Public Sub WContatori()
        Try
            ScriviIndirizzo("07", "MELVARIASourceOreGiri", MELVARIASourceOreGiri)
            ScriviIndirizzo("07", "IngressoContagiri1", IngressoContagiri1)
            ScriviIndirizzo("07", "IngressoContagiri2", IngressoContagiri2)
            ScriviIndirizzo("07", "IngressoImpulsi", IngressoImpulsi)
            ScriviIndirizzo("09", "GainContagiri1", GainContagiri1)
            ScriviIndirizzo("09", "GainContagiri2", GainContagiri2)
            ScriviIndirizzo("09", "GainContaImpulsi", GainContaImpulsi)
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub RContatoriTotali()
        Try
            For Each chiave As String In ContatoriTotali.Keys.ToList()
                ContatoriTotali(chiave) = LeggiIndirizzo("04", chiave)
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the counters that ContatoriTotali holds, then L02; the data traffic ones only from
    ''' firmware 217.
    ''' </summary>
    Public Sub WContatoriTotali()
        Try
            For Each contatore As KeyValuePair(Of String, String) In ContatoriTotali
                If FirmwareAlmeno(217) Or Not contatore.Key.StartsWith("TRAFFIC") Then ScriviIndirizzo("04", contatore.Key, contatore.Value)
            Next
            RDW_Command("L02", "", "", False, False, "")
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' True when the connected firmware is numero with the letter lettera or a later one, or a
    ''' later number.
    ''' </summary>
    Private Function FirmwareAlmeno(ByVal numero As Integer, Optional ByVal lettera As String = "") As Boolean
        Return VERSIONECONNESSA > numero Or (VERSIONECONNESSA = numero And VERSIONECONNESSACHAR >= lettera)
    End Function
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

#Region "Registrazioni e memoria"
    ''' <summary>
    ''' The kinds of record the unit keeps, as R10 (read them), W10 (make a new one) and W11 (send
    ''' them now) number them.
    ''' </summary>
    Public Enum TipoRegistrazione
        HeartRate = 0
        Log = 1
        Eventi = 2
    End Enum

    ''' <summary>
    ''' The unit's configuration memory, R06 pages from MEMORIA_INIZIO up to MEMORIA_FINE (not
    ''' included): every page below the users' records, which start at page 512 (Utenti).
    ''' </summary>
    Public Const MEMORIA_INIZIO As Integer = 0
    Public Const MEMORIA_FINE As Integer = 512 * 256

    ''' <summary>
    ''' The bytes of the configuration memory that the memory functions leave as the unit has them
    ''' (the panel's note): the counters' values, the dummy system's activation and the crash
    ''' log's settings.
    ''' </summary>
    Public Function ByteProtetti() As HashSet(Of Integer)
        Dim indirizzi As New FirmwareAddress(VERSIONECONNESSA)
        Dim protetti As New HashSet(Of Integer)
        For Each contatore As String In {"MELVARIAKgiriT", "MELVARIAMgiriT", "MinutiTotaliW", "MELVARIAOreT", "IMPULSIXGAINTOT", "TRAFFIC_TODAY", "TRAFFIC_TOTAL", "AHTOTALI"}
            protetti.UnionWith(Enumerable.Range(indirizzi.getAddressOf(contatore), 4))
        Next
        protetti.Add(indirizzi.getAddressOf("DUMMYACT"))
        protetti.UnionWith(Enumerable.Range(CrashPanic.CRASH_START, CrashPanic.CRASH_END - CrashPanic.CRASH_START))
        Return protetti
    End Function

    ''' <summary>
    ''' The first line of an exported .cnf, and a blank one: this program's version, then the
    ''' unit's R00 (spaces for "|") and its bootloader version, as Main reads them offline.
    ''' </summary>
    Public Function IntestazioneEsportazione() As String
        Dim blVer As String = RDW_Command("R99")
        Dim versione As String = RDW_Command("R00")
        Return Main.int_trad.Get_String_From_Tag("ST230", "Versione Software") & ": " & Main.softwareVer & " build " & Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision.ToString & " " & Main.int_trad.Get_String_From_Tag("ST231", "Versione Firmware") & ":" & Replace(versione, "|", " ") & " " & Main.int_trad.Get_String_From_Tag("ST232", "Versione Bootloader") & ": " & blVer & vbCrLf & vbCrLf
    End Function

    ''' <summary>
    ''' True for a command line of a .cnf ("W07 600 1", "R0R 2$W08 10 5", "L02"), False for its
    ''' header and blank lines.
    ''' </summary>
    Public Function RigaComando(ByVal riga As String) As Boolean
        Return Text.RegularExpressions.Regex.IsMatch(riga.TrimStart("$"c), "^(R0R \d+\$)?[A-Z][0-9A-Z]{2}( |$)")
    End Function
#End Region

#Region "Aree di lavoro"
    ''' <summary>
    ''' The label of each work area in the unit's slot order (ADL.aree): the names of the ADL SPNs,
    ''' one an area.
    ''' </summary>
    Public Function getADLTypes() As String()
        Return SPN_ADL
    End Function

    ''' <summary>
    ''' Draws the points of area on the page of mappa (TLL\msdps.html): its script AddADL takes the
    ''' area's ID, the points as "lat,lon;lat,lon;..." and the colour (Nothing: the page's own for
    ''' that ID).
    ''' </summary>
    Public Sub loadPuntiADL(ByVal area As ADL.AreaDiLavoro, ByVal mappa As WebBrowser, ByVal colore As String)
        Dim punti As String = String.Join(";", area.Punti.Select(Function(p) p.lat_dbl.ToString(Globalization.CultureInfo.InvariantCulture) & "," & p.lon_dbl.ToString(Globalization.CultureInfo.InvariantCulture)))
        mappa.Document.InvokeScript("AddADL", New Object() {area.conf.ID, punti, colore})
    End Sub
#End Region

End Module
