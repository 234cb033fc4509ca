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
        SPN_ADL = NomiSPN("SPNADL", Codici("AD", 22))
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
