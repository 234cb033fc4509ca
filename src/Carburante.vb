''' <summary>
''' Keeps the operator and vehicle lists used for fuelling, plus a tablet connection timeout, and
''' moves them to and from fixed addresses through RDW_Command, loadPages and savePages. loadData
''' reads the timeout and both record counters, then fetches each fixed-size record area. It parses
''' every record from hex text into the two lists, replacing their contents. saveData does the
''' reverse: it encodes each entry as a 20-byte record, writes both areas, then the counters, the
''' timeout and a final "L02" command. Both methods report failure only by logging the exception and
''' returning False.
''' </summary>
Public Class Carburante
    ''' <summary>
    ''' One operator record: a 64-bit UID stored as two 4-byte halves and a 4-byte WebID; operators
    ''' carry no fuel limit.
    ''' </summary>
    Public Class operatoreCarburante
        Public Property WebID As UInteger
        Public Property UID As ULong
    End Class
    Public Class veicoloCarburante
        Public Property MaxFuel As UInteger
        Public Property WebID As UInteger
        Public Property UID As ULong
    End Class
    Public Property Operatori As List(Of operatoreCarburante)
    Public Property Veicoli As List(Of veicoloCarburante)
    Public Property TabletTimeout As UInteger

    Private Const TABLET_CONN_TIMEOUT As UInteger = &H2C347 'L'indirizzo dove salvare il tempo di connessione
    Private Const OPERATORI_MAX_COUNT As UInteger = 1000 'Numero massimo di operatori
    Private Const OPERATORI_COUNT As UInteger = &H2C348
    ''' <summary>
    ''' The operator area ends where the vehicle area starts: &amp;H31170 - &amp;H2C350 = 20000
    ''' bytes, exactly OPERATORI_MAX_COUNT records of OPERATORE_SIZE bytes.
    ''' </summary>
    Private Const OPERATORI_START As UInteger = &H2C350
    ''' <summary>
    ''' Records are 20 bytes, but the fields cover only bytes 0-15; the last 4 bytes are padded by
    ''' saveData and ignored by loadData.
    ''' </summary>
    Private Const OPERATORE_SIZE As UInteger = 20
    Private Const OPERATORE_UID_L_OFFSET As UInteger = 0 'UID - LSB
    Private Const OPERATORE_UID_L_LENGTH As UInteger = 4
    Private Const OPERATORE_UID_M_OFFSET As UInteger = 4 'UID - MSB
    Private Const OPERATORE_UID_M_LENGTH As UInteger = 4
    Private Const OPERATORE_WEBID_OFFSET As UInteger = 12 'WebID (su database) - Solo 4 bytes. Non è probabile che gli operatori possano superare il limite di 4 miliardi!!
    Private Const OPERATORE_WEBID_LENGTH As UInteger = 4

    Private Const VEICOLI_MAX_COUNT As UInteger = 1000 'Numero massimo di veicoli
    Private Const VEICOLI_COUNT As UInteger = &H2C34C 'Quanti veicoli sono conosciuti
    Private Const VEICOLI_START As UInteger = &H31170
    Private Const VEICOLO_SIZE As UInteger = 20
    Private Const VEICOLO_UID_L_OFFSET As UInteger = 0 'UID - LSB
    Private Const VEICOLO_UID_L_LENGTH As UInteger = 4
    Private Const VEICOLO_UID_M_OFFSET As UInteger = 4 'UID - MSB
    Private Const VEICOLO_UID_M_LENGTH As UInteger = 4
    Private Const VEICOLO_MAXFUEL_OFFSET As UInteger = 8 'MaxFuel - Il limite di carburante assegnato al veicolo
    Private Const VEICOLO_MAXFUEL_LENGTH As UInteger = 4
    Private Const VEICOLO_WEBID_OFFSET As UInteger = 12 'WebID - Il punto in cui mi sono fermato, dicendomi che se qualcuno supera i 4 miliardi e rotti di targhe che gli ricompri il tablet ;)
    Private Const VEICOLO_WEBID_LENGTH As UInteger = 4

    ''' <summary>
    ''' Returns True after both lists are rebuilt. On any exception it logs and returns False, and
    ''' the lists may then hold only the records parsed before the failure.
    ''' </summary>
    Public Function loadData() As Boolean
        Try
            '- Carico i contatori ed i dati
            TabletTimeout = RDW_Command("R07", TABLET_CONN_TIMEOUT, "", False, False, "")
            Dim operatoriCount As String = RDW_Command("R08", OPERATORI_COUNT, "", False, False, "")
            operatoriCount = ensureNumber(operatoriCount)
            ' A counter above the maximum is reset to 0 and written back, so nothing is loaded for
            ' that list; a stored 1001 yields an empty list and a persisted 0.
            If operatoriCount > OPERATORI_MAX_COUNT Then
                operatoriCount = 0
                RDW_Command("W08", OPERATORI_COUNT, operatoriCount, False, False, "")
            End If
            Dim veicoliCount As String = RDW_Command("R08", VEICOLI_COUNT, "", False, False, "")
            veicoliCount = ensureNumber(veicoliCount)
            If veicoliCount > VEICOLI_MAX_COUNT Then
                veicoliCount = 0
                RDW_Command("W08", VEICOLI_COUNT, veicoliCount, False, False, "")
            End If
            ' The end address is the start plus 20 bytes per record, so 3 operators read &H2C350
            ' to &H2C350 + 60. Each returned string is parsed below as one record in hex text.
            Dim dataPortoO() As String = loadPages(OPERATORI_START, OPERATORI_START + OPERATORE_SIZE * operatoriCount, 40)
            Dim dataPortoV() As String = loadPages(VEICOLI_START, VEICOLI_START + VEICOLO_SIZE * veicoliCount, 40)

            Dim pUIDL As String
            Dim pUIDM As String
            Dim pWebID As String
            Dim liUIDL As ULong
            Dim liUIDM As ULong
            Dim liFullUID As ULong
            Dim liWebID As ULong

            If Operatori Is Nothing Then
                Operatori = New List(Of operatoreCarburante)
            Else
                Operatori.Clear()
            End If

            For Each dataPageO In dataPortoO
                ' Each byte is two hex characters, so byte offsets and lengths are doubled; the
                ' WebID at byte 12 starts at character 24 and spans 8.
                pUIDL = dataPageO.Substring(OPERATORE_UID_L_OFFSET * 2, OPERATORE_UID_L_LENGTH * 2)
                pUIDM = dataPageO.Substring(OPERATORE_UID_M_OFFSET * 2, OPERATORE_UID_M_LENGTH * 2)
                pWebID = dataPageO.Substring(OPERATORE_WEBID_OFFSET * 2, OPERATORE_WEBID_LENGTH * 2)
                liUIDL = Convert.ToUInt64(Nortaren_FHexFromHex(pUIDL, -1), 16)
                liUIDM = Convert.ToUInt64(Nortaren_FHexFromHex(pUIDM, -1), 16)
                ' The high half is shifted into the upper 32 bits, so low 2 and high 1 give UID
                ' &H100000002.
                liFullUID = liUIDL Or (liUIDM << 32)
                liWebID = Convert.ToUInt64(Nortaren_FHexFromHex(pWebID, -1), 16)
                Operatori.Add(New operatoreCarburante With {.UID = liFullUID, .WebID = liWebID})
            Next

            If Veicoli Is Nothing Then
                Veicoli = New List(Of veicoloCarburante)
            Else
                Veicoli.Clear()
            End If

            Dim pMaxFuel2 As UInteger

            For Each dataPageV In dataPortoV
                ' The operator offsets give the same UID and WebID positions as the VEICOLO_
                ' constants, since both layouts use 0, 4 and 12.
                pUIDL = dataPageV.Substring(OPERATORE_UID_L_OFFSET * 2, OPERATORE_UID_L_LENGTH * 2)
                pUIDM = dataPageV.Substring(OPERATORE_UID_M_OFFSET * 2, OPERATORE_UID_M_LENGTH * 2)
                Dim pMaxFuel = dataPageV.Substring(VEICOLO_MAXFUEL_OFFSET * 2, VEICOLO_MAXFUEL_LENGTH * 2)
                pWebID = dataPageV.Substring(OPERATORE_WEBID_OFFSET * 2, OPERATORE_WEBID_LENGTH * 2)
                liUIDL = Convert.ToUInt64(Nortaren_FHexFromHex(pUIDL, -1), 16)
                liUIDM = Convert.ToUInt64(Nortaren_FHexFromHex(pUIDM, -1), 16)
                liFullUID = liUIDL Or (liUIDM << 32)
                pMaxFuel2 = Convert.ToUInt32(Nortaren_FHexFromHex(pMaxFuel, -1), 16)
                liWebID = Convert.ToUInt64(Nortaren_FHexFromHex(pWebID, -1), 16)
                Veicoli.Add(New veicoloCarburante With {.UID = liFullUID, .MaxFuel = pMaxFuel2, .WebID = liWebID})
            Next

            Return True

        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Writes whole lists, not changes: both areas, then both counters, then the timeout, then
    ''' "L02". An exception at any step is logged and returns False, leaving earlier writes in
    ''' place.
    ''' </summary>
    Public Function saveData() As Boolean
        Try

            Dim dataToSave As String = ""
            Dim dataToSaveV As String = ""
            Dim bufferUIDL As ULong
            Dim bufferUIDM As ULong
            Dim eHexUIDL As String
            Dim eHexUIDM As String
            Dim eHexWebID As String
            Dim dataFull As String
            Dim dataFull2 As String
            ' If Operatori or Veicoli is Nothing, this loop throws, which ends in the Catch and
            ' returns False.
            For Each bp2 As operatoreCarburante In _Operatori
                ' Splits the UID the opposite way to loadData; each half is written as 8 hex
                ' characters.
                bufferUIDL = bp2.UID And &HFFFFFFFFUL
                bufferUIDM = (bp2.UID >> 32) And &HFFFFFFFFUL
                eHexUIDL = Nortaren_FHex(bufferUIDL, 8)
                eHexUIDM = Nortaren_FHex(bufferUIDM, 8)
                eHexWebID = Nortaren_FHex(bp2.WebID, 8)
                ' Bytes 8-11 of an operator record are filled with Nortaren_FHex("0", 8); loadData
                ' never reads that slot for operators.
                dataFull = eHexUIDL & eHexUIDM & Nortaren_FHex("0", 8) & eHexWebID
                ' Pads each record to 40 hex characters (20 bytes) with "F", which fills bytes
                ' 16-19.
                dataToSave &= dataFull.PadRight(OPERATORE_SIZE * 2, "F")
            Next

            For Each bp3 As veicoloCarburante In _Veicoli
                bufferUIDL = bp3.UID And &HFFFFFFFFUL
                bufferUIDM = (bp3.UID >> 32) And &HFFFFFFFFUL
                eHexUIDL = Nortaren_FHex(bufferUIDL, 8)
                eHexUIDM = Nortaren_FHex(bufferUIDM, 8)
                Dim eHexMaxFuel = Nortaren_FHex(bp3.MaxFuel, 8)
                eHexWebID = Nortaren_FHex(bp3.WebID, 8)
                dataFull2 = eHexUIDL & eHexUIDM & eHexMaxFuel & eHexWebID
                ' OPERATORE_SIZE equals VEICOLO_SIZE, so vehicle records are padded to the same 40
                ' characters.
                dataToSaveV &= dataFull2.PadRight(OPERATORE_SIZE * 2, "F")
            Next

            '-Salvo i dati
            savePages(OPERATORI_START, OPERATORI_START + (dataToSave.Length / 2), dataToSave)
            savePages(VEICOLI_START, VEICOLI_START + (dataToSaveV.Length / 2), dataToSaveV)
            '- Aggiorno le statistiche
            RDW_Command("W08", OPERATORI_COUNT, _Operatori.Count, False, False, "")
            RDW_Command("W08", VEICOLI_COUNT, _Veicoli.Count, False, False, "")
            ' Values up to 255 are kept; anything larger becomes 30 before being written.
            If TabletTimeout < 0 Or TabletTimeout > 255 Then
                TabletTimeout = 30
            End If
            RDW_Command("W07", TABLET_CONN_TIMEOUT, TabletTimeout, False, False, "")
            '- Lock the configuration
            RDW_Command("L02", "", "", False, False, "")
            Return True
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        Return False
    End Function

End Class
