''' <summary>
''' A Windows form that edits two data sets held in a connected device, exchanging every request and
''' reply as text through RDW_Command. For users, CaricaUtenti reads a count and then one
''' fixed-layout hex record per page from BASEPAGEUTENTI up, decoding each into a grid row.
''' SalvaUtenti packs the rows back into records of the same layout, writes them to consecutive
''' pages, then writes the count and sends "L02". For outputs, the profile buttons set PROFILOSEL
''' before CaricaProfilo reads that profile, and SalvaProfilo writes the grid back to the same
''' profile. The button handlers bracket each exchange with DisableAll/EnableAll and keep Main.Timer
''' stopped while it runs.
''' </summary>
Public Class Utenti

  ''' <summary>
  ''' Declared with no type, so it holds an Object; the profile buttons set it to 0 through 7, and
  ''' it is the profile argument of both R73 and W73.
  ''' </summary>
  Public PROFILOSEL = 0            'Inizializzazione del profilo selezionato a default

  ''' <summary>
  ''' First page of the user records, in both load and save: the user in row i sits at page 512 + i,
  ''' so row 3 is page 515.
  ''' </summary>
  Private BASEPAGEUTENTI As Int32 = 512
 
  ''PRELEVA DAL DISPOSITIVO IL PROFILO SELEZIONATO E LO CARICA NEL DATAGRIDVIEW
  Public Sub CaricaProfilo()
    ' Asks for profile PROFILOSEL with R73 and splits the reply on "*". Each of the first OUTNUM
    ' entries is "flags|enable" for one output, and the entry at TIMECHECKPOS is the time-check
    ' flag. A short or malformed reply throws into the Catch, which leaves any rows already added
    ' in place.
    Try
      Dim Val As Int64 = 0            'Variabile a 64 bit dove vengono caricati i flag prelevati dal dispositivo
      ''preparo la datagrid view
      DGWOUT.Rows.Clear()
      Dim str As String = RDW_Command("R73", PROFILOSEL, "")     'Domanda alla periferica il contenuto del profilo selezionato
      Dim stProfArray() As String = Split(str, "*")   'Divido le stringhe in corrispondenza del segno "*"
      Dim appo() As String                              'Variabile apposita sullo split   
      ' The older layout has 10 outputs, with the time-check flag in entry 10.
      Dim TIMECHECKPOS As Integer = 10
      Dim OUTNUM As Integer = 10
      ' And binds tighter than Or, so this reads as version > 217 Or (version = 217 And letter >=
      ' "J"), with the letter compared as text: 217 "K" and 218 take the new layout, while 217 "C"
      ' and 216 keep the old one.
      If VERSIONECONNESSA > 217 Or VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "J" Then
        OUTNUM = OUT_NAME.Length
        TIMECHECKPOS = 12
      End If
      ' The new layout has one row per OUT_NAME entry and moves the time-check flag to entry 12.
      For i As Integer = 0 To OUTNUM - 1  'Ciclo sulle uscite
        appo = Split(stProfArray(i), "|")         'Espando in appo le due variabili n1|b
        ' Only bits 0 to 11 are shown and any higher bits are dropped: the entry "5|1" gives Val =
        ' 5, so the row reads enable True and then 1, 0, 1, followed by nine zeros.
        Val = CLng(appo(0))                       'Preleviamo dall'appo la conversione a long e inseriamo il valore per effettuare lo shift sui bit
        DGWOUT.Rows.Add(OUT_NAME(i), CBool(appo(1)) _
                        , Val >> 0 And &H1 _
                        , Val >> 1 And &H1 _
                        , Val >> 2 And &H1 _
                        , Val >> 3 And &H1 _
                        , Val >> 4 And &H1 _
                        , Val >> 5 And &H1 _
                        , Val >> 6 And &H1 _
                        , Val >> 7 And &H1 _
                        , Val >> 8 And &H1 _
                        , Val >> 9 And &H1 _
                        , Val >> 10 And &H1 _
                        , Val >> 11 And &H1)
        ' AND &H1 per prendere solo un bit
      Next
      ' A string is assigned to a Boolean property here and relies on implicit conversion; a reply
      ' with fewer entries throws here after the rows have been added.
      CBTIMECHECK.Checked = stProfArray(TIMECHECKPOS)
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
  End Sub

  ''DATO IL DATAGRIDVIEW CON LA CONFIGURAZIONE DEL PROFILO VA A SCRIVERLO NEL DISPOSITIVO
  Public Sub SalvaProfilo()
    ' Reverses CaricaProfilo: each grid row is folded back into a 12-bit flag word and sent with
    ' its own W73, and a single "L02" follows only when every write has succeeded.
    Try
      Dim val As Int32 = 0
      Dim bv As Int32 = 0
      Dim chk As Int32 = 0
      ' These two values must match CaricaProfilo's, or rows would be written for outputs the
      ' device layout does not have.
      Dim TIMECHECKPOS As Integer = 10      'Note: "cella dove viene memorizzata la variabile di abilitazione dell'orario"
      Dim OUTNUM As Integer = 10            'Note: La variabile "OUTNUM" serve a modificare il numero dei profili visibili
      If VERSIONECONNESSA > 217 Or VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "J" Then
        OUTNUM = OUT_NAME.Length
        TIMECHECKPOS = 12

      End If
      For i As Integer = 0 To OUTNUM - 1   'Itero sulle uscite
        ' CInt(True) is -1 in Visual Basic, so Math.Abs turns a checked cell into 1 whether the
        ' cell holds a Boolean or a 0/1 number.
        bv = Math.Abs(CInt(DGWOUT.Rows(i).Cells(1).Value))
        val = Math.Abs(CInt(DGWOUT.Rows(i).Cells(2).Value))                          'Ogni valore lo processeremo come un flag, abilitazione
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(3).Value)) << 1)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(4).Value)) << 2)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(5).Value)) << 3)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(6).Value)) << 4)  'Ed al di sopra spostiamo a sinistra di un bit al quale aggiungiamo in OR bit per bit
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(7).Value)) << 5)  'per creare un numero binario con tali caratteristiche
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(8).Value)) << 6)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(9).Value)) << 7)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(10).Value)) << 8)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(11).Value)) << 9)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(12).Value)) << 10)
        val = val Or (Math.Abs(CInt(DGWOUT.Rows(i).Cells(13).Value)) << 11)
        ' The same time-check value is resent with every output's command.
        chk = Math.Abs(CInt(CBTIMECHECK.Checked))
        ' The argument is "output flags|enable|timecheck": output 2 with enable checked, bits 0
        ' and 2 set and the time check off sends "2 5|1|0".
        RDW_Command("W73", PROFILOSEL, i & " " & val & "|" & bv & "|" & chk)  'Eseguo il comando la variabile di aggiornamento del profilo + IDPROFILO + IDOUT PERDITA + VARIABILI DI STATO
      Next

      RDW_Command("L02")
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
  End Sub

  ''INSERISCI NEL DATAGRIDVIEW IL MAGAZZINO CONTENUTO NEL DISPOSITIVO
  Public Sub CaricaUtenti(ByVal DWG As DataGridView, ByVal CBPROF As DataGridViewComboBoxColumn)
    ' Reads the user count and the manual-stamping flag, then one record per user, each at page
    ' BASEPAGEUTENTI + i. Any failure stops the load at that record, keeps the rows already shown
    ' and only logs the error.
    Try
      Dim length As UInteger
      Dim datai As String
      Dim datas As String
      Dim nome As String
      Dim appo As String, appo1 As String
      Dim acpn As String, arcpn As String, appn As String, appt As String
      Dim val As Integer, va1 As Integer, va2 As Integer
      Dim DO1 As String, DO2 As String, SO1 As String, BARCODE As String
      Dim TIMSTR As String, TIMSTP As String, DATSTR As String, DATSTP As String
      Dim DATVOLO As String, NUMVOL As String, TIMBR As String
      Dim A As String
      Dim appoggioM As String
      Dim res As Int32
      DWG.Rows.Clear()
      ' A count above 500 is treated as 0, so the grid stays empty instead of reading pages past
      ' the user area.
      length = RDW_Command("R08", 39004)
      If length > 500 Then
        length = 0
      End If
      appoggioM = RDW_Command("R07", 600)     'Carica il valore se va generata la timbratura manuale
      ' OrElse skips the text comparisons for non-numeric replies, and anything other than "0" or
      ' "1" is shown as unchecked.
      If Not IsNumeric(appoggioM) OrElse (appoggioM <> "0" And appoggioM <> "1") Then 'Se non è valida scrive la variabile di indicazione a 0, "reset"
        appoggioM = 0
      End If
      CheckBoxGeneraTimbrature.Checked = appoggioM
      PB.Maximum = length
      PB.Minimum = 0
      PB.Value = 0
      ' DoEvents repaints the form during the long read; the label shows how many rows were
      ' already added.
      For i As Int32 = 0 To length - 1
        Application.DoEvents()
        LRegRigheTotali.Text = Main.int_trad.Get_String_From_Tag("ST101", "Caricamento utenti in corso:") & " " & PB.Value
        ' The record is text with 2 hex characters per byte, sliced below by 1-based Mid offsets
        ' matching the ones SalvaUtenti writes.
        appo = RDW_Command("R06", BASEPAGEUTENTI + i)
        A = Mid(appo, 1, 8)           'UID
        BARCODE = Mid(appo, 9, 50)    'Nome utente
        DO1 = Mid(appo, 59, 2)        'Giorni abilitati
        SO1 = Mid(appo, 61, 2)        'CNFUTE
        DO2 = Mid(appo, 63, 2)        'PROFUTENTE
        TIMSTR = Mid(appo, 65, 8)     'TIMSTR
        TIMSTP = Mid(appo, 73, 8)     'TIMSTP
        DATSTR = Mid(appo, 81, 8)     'DATSTR
        DATSTP = Mid(appo, 89, 8)     'DATSTP
        DATVOLO = Mid(appo, 97, 8)    'DATVOLO
        NUMVOL = Mid(appo, 105, 8)    'NUMVOL
        TIMBR = Mid(appo, 503, 8)     'Timbratura

        ' FHexFromHex reverses the byte order, "11223344" becoming "44332211", so multi-byte
        ' fields are stored lowest byte first.
        datai = FHexFromHex(A).ToUpper
        ' NUMVOL comes first here, and SalvaUtenti writes the first 8 characters of this column
        ' back to offset 105, so the pair survives a round trip.
        datas = FHexFromHex(NUMVOL).ToUpper & FHexFromHex(DATVOLO).ToUpper
        nome = Nortaren_HexToStr(BARCODE)

        ' Convert.ToInt32 with base 16 throws on non-hex text, which ends the whole load at this
        ' record.
        val = Convert.ToInt32(FHexFromHex(DO2), 16)       'Profilo associato all'utente
        ' Dates are packed as year * 65536 + month * 256 + day, the year counted from 2000,
        ' matching SalvaUtenti.
        acpn = Convert.ToInt32(FHexFromHex(DATSTR), 16)   'DATASTART
        arcpn = Convert.ToInt32(FHexFromHex(DATSTP), 16)  'DATASTOP
        ' Times are packed as hour * 65536 + minute * 256 + second.
        appn = Convert.ToInt32(FHexFromHex(TIMSTR), 16)   'TIMESTART
        appt = Convert.ToInt32(FHexFromHex(TIMSTP), 16)   'TIMESTOP
        ' Bits 0 to 4 of va1 fill columns 3 to 7; bits 1 to 6 of va2 fill columns 13 to 18, and
        ' bit 0 goes last in column 19, mirroring CO2C in SalvaUtenti.
        va1 = Convert.ToInt32(FHexFromHex(SO1), 16)       'Dato del valore "CNF"
        va2 = Convert.ToInt32(FHexFromHex(DO1), 16)       'Abilitazioni dei giorni della settimana
        res = Convert.ToInt32(FHexFromHex(TIMBR), 16)
        ' For a String, = Nothing is also true for "", so an empty UID is shown as eight zeros.
        If datai = Nothing Then
          datai = "00000000"
        End If
        ' Profile numbers above 8 are shown as item 3 of CBPROF.
        If val > 8 Then
          val = 3
        End If
        ' DATA START
        appoggioM = acpn And &HFF
        ' / divides in floating point and And rounds the result to Long; day and second bytes stay
        ' at or below 59, below the half that would round a byte up. Example: 1576991 (0x180C1F) /
        ' 256 is about 6156.12, giving 6156 And 255 = 12, the month.
        appo = acpn / &H100 And &HFF
        appo1 = acpn / &H10000 And &HFF
        ' The arguments are day, month and year: 0x180C1F gives 31, 12 and 24.
        acpn = nortaren_FormattaGiorno(appoggioM, appo, appo1)

        ' DATA STOP
        appo1 = arcpn And &HFF
        ' The variables change roles here, but the call still passes day, month and year in that
        ' order.
        appo = arcpn / &H100 And &HFF
        appoggioM = arcpn / &H10000 And &HFF    'Anno
        arcpn = nortaren_FormattaGiorno(appo1, appo, appoggioM)

        ' TIME START
        appoggioM = appn / &H10000 And &HFF     'Ora
        appo = appn / &H100 And &HFF
        appo1 = appn And &HFF
        appn = FormattaOra(appoggioM, appo, appo1)

        ' TIME STOP
        appo1 = appt / &H10000 And &HFF
        appo = appt / &H100 And &HFF
        appoggioM = appt And &HFF
        appt = FormattaOra(appo1, appo, appoggioM)

        ' AGGIUNTA DATI A DATAGRID
        DWG.Rows.Add(datai, datas, nome, Math.Abs(CInt(Intobit(va1, 0))), _
                     Math.Abs(CInt(Intobit(va1, 1))), Math.Abs(CInt(Intobit(va1, 2))), Math.Abs(CInt(Intobit(va1, 3))), Math.Abs(CInt(Intobit(va1, 4))), _
                     CBPROF.Items(val), acpn, arcpn, appn, appt, Math.Abs(CInt(Intobit(va2, 1))), Math.Abs(CInt(Intobit(va2, 2))), _
                     Math.Abs(CInt(Intobit(va2, 3))), Math.Abs(CInt(Intobit(va2, 4))), Math.Abs(CInt(Intobit(va2, 5))), Math.Abs(CInt(Intobit(va2, 6))), Math.Abs(CInt(Intobit(va2, 0))))

        PB.Value += 1
      Next
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
  End Sub

  ''INSERISCI IN MEMORIA IL MAGAZZINO CONTENUTO NEL DATAGRIDVIEW
  Public Sub SalvaUtenti(ByVal DWG As DataGridView, ByVal CBPROF As DataGridViewComboBoxColumn)
    ' Writes every grid row except the last as a 512-character record at page BASEPAGEUTENTI +
    ' row, then the manual-stamping flag, the count and "L02". Here datai holds the name column,
    ' unlike CaricaUtenti.
    Try
      Dim count As Integer = 0
      Dim appo As String
      Dim pr As Int32
      Dim datai As String
      Dim datas As String
      Dim CO2 As Int32 = 0
      ' Maximum is the row count, but the loop below stops one row short of it.
      PB.Maximum = DWG.Rows.Count
      PB.Minimum = 0
      PB.Value = 0
      LRegRigheTotali.Text = ""
      ' Rows.Count - 2 leaves out the last row, which is the new-row line when the grid allows
      ' adding rows.
      For i As Integer = 0 To DWG.Rows.Count - 2
        Application.DoEvents()
        appo = DWG.Rows(i).Cells(0).Value
        ' In VB, an empty or Nothing cell equals "", so blank cells get these defaults; an unnamed
        ' row 4 is saved as "Utente4".
        If appo = "" Then
          appo = "00000000"
        End If
        datas = DWG.Rows(i).Cells(1).Value
        If datas = "" Then
          datas = "0000000000000000"
        End If
        datai = DWG.Rows(i).Cells(2).Value
        If datai = "" Then
          datai = "Utente" & i
        End If
        ' CNF bits come from cells 3 to 7 with weights 1 to 16: cells 3 and 5 checked give 1 + 4 =
        ' 5.
        pr = Math.Abs(CInt(DWG.Rows(i).Cells(3).Value)) + (Math.Abs(CInt(DWG.Rows(i).Cells(4).Value)) * 2) + (Math.Abs(CInt(DWG.Rows(i).Cells(5).Value)) * 4) + (Math.Abs(CInt(DWG.Rows(i).Cells(6).Value)) * 8) + (Math.Abs(CInt(DWG.Rows(i).Cells(7).Value)) * &H10)
        If DWG.Rows(i).Cells(8).Value = Nothing Then
          CO2 = 1
        Else
          ' The profile is stored as its position in the column's item list, and IndexOf gives -1
          ' for a value not in the list.
          CO2 = CBPROF.Items.IndexOf(DWG.Rows(i).Cells(8).Value)
        End If
        Dim dataABTStart() As String
        ' Split gives day, month and year: "31/12/24" packs to 24 * 65536 + 12 * 256 + 31 =
        ' 1576991. Any other shape falls back to today, with the year minus 2000.
        dataABTStart = Split(DWG.Rows(i).Cells(9).Value, "/")
        If dataABTStart.Count <> 3 Then
          ReDim dataABTStart(3)
          dataABTStart(0) = Microsoft.VisualBasic.Now.Day
          dataABTStart(1) = Microsoft.VisualBasic.Now.Month
          dataABTStart(2) = Microsoft.VisualBasic.Now.Year - 2000
        End If
        Dim datastart As Long = dataABTStart(2) * 65536 + dataABTStart(1) * 256 + dataABTStart(0)
        dataABTStart = Split(DWG.Rows(i).Cells(10).Value, "/")
        If dataABTStart.Count <> 3 Then
          ReDim dataABTStart(3)
          dataABTStart(0) = Microsoft.VisualBasic.Now.Day
          dataABTStart(1) = Microsoft.VisualBasic.Now.Month
          dataABTStart(2) = Microsoft.VisualBasic.Now.Year - 2000
        End If
        Dim datastop As Long = dataABTStart(2) * 65536 + dataABTStart(1) * 256 + dataABTStart(0)
        ' An unreadable start time defaults to 00:00:00, and an unreadable stop time defaults to
        ' 23:59:59, which packs to 1522491 (0x173B3B).
        dataABTStart = Split(DWG.Rows(i).Cells(11).Value, ":")
        If dataABTStart.Count <> 3 Then
          ReDim dataABTStart(3)
          dataABTStart(0) = 0
          dataABTStart(1) = 0
          dataABTStart(2) = 0
        End If
        Dim timestart As Long = dataABTStart(0) * 65536 + dataABTStart(1) * 256 + dataABTStart(2)
        dataABTStart = Split(DWG.Rows(i).Cells(12).Value, ":")
        If dataABTStart.Count <> 3 Then
          ReDim dataABTStart(3)
          dataABTStart(0) = 23
          dataABTStart(1) = 59
          dataABTStart(2) = 59
        End If
        Dim timestop As Long = dataABTStart(0) * 65536 + dataABTStart(1) * 256 + dataABTStart(2)
        ' Day flags use cell 19 as bit 0 and cells 13 to 18 as bits 1 to 6.
        Dim CO2C As Integer = Math.Abs(CInt(DWG.Rows(i).Cells(19).Value)) +
                              Math.Abs(CInt(DWG.Rows(i).Cells(13).Value)) * 2 +
                              Math.Abs(CInt(DWG.Rows(i).Cells(14).Value)) * 4 +
                              Math.Abs(CInt(DWG.Rows(i).Cells(15).Value)) * 8 +
                              Math.Abs(CInt(DWG.Rows(i).Cells(16).Value)) * 16 +
                              Math.Abs(CInt(DWG.Rows(i).Cells(17).Value)) * 32 +
                              Math.Abs(CInt(DWG.Rows(i).Cells(18).Value)) * 64
        ' 256 passes of "00" build a 512-character zero record, so every byte not set below,
        ' including the field CaricaUtenti reads at offset 503, is written as zero.
        Dim A As String = ""
        Dim TASTO As Integer = 0

        Do
          A += "00"
          TASTO += 1
        Loop While TASTO <= 255

        ' Reversing the UID undoes CaricaUtenti's reversal, so an unchanged row is written back
        ' with the same bytes.
        Dim B As String = FHexFromHex(appo)
        ' Each name character becomes its hex code, and Mid below keeps at most 50 hex characters,
        ' so names are cut to 25 characters and shorter ones end in zeros.
        Dim C = nortaren_StrToHex(datai)
        Dim D = FHex(CO2C)
        Dim E = FHex(pr)
        Dim F = FHex(CO2)  'PROFILO ASSOCIATO
        ' FHex emits only the bytes it needs: 1522491 gives "3B3B17", and Mid fills 6 of the 8
        ' characters, leaving the high byte "00" from the template.
        Dim G = FHex(timestart)   'TIMESTART
        Dim H = FHex(timestop)    'TIMESTOP
        Dim I0 = FHex(datastart)
        Dim L = FHex(datastop)
        ' The column needs 16 characters; a shorter value throws, and the Catch ends the save
        ' before W07, W08 and L02 are sent.
        Dim I1 = FHexFromHex(datas.Substring(0, 8))
        Dim L1 = FHexFromHex(datas.Substring(8, 8))
        Mid(A, 1, 8) = B
        Mid(A, 9, 50) = C     'BARCODE
        Mid(A, 59, 2) = D     'Giorni abilitati
        Mid(A, 61, 2) = E     'CNFUTENTE
        Mid(A, 63, 2) = F     'PROFILO
        Mid(A, 65, 8) = G    'Ora iniziale
        Mid(A, 73, 8) = H   'Ora finale
        Mid(A, 81, 8) = I0    'Giorno iniziale
        Mid(A, 89, 8) = L    'Giorno finale
        ' The second half goes to offset 97 and the first to 105, the inverse of how CaricaUtenti
        ' joined NUMVOL and DATVOLO.
        Mid(A, 97, 8) = L1
        Mid(A, 105, 8) = I1
        ' count rises with every row, so records are written back to back from page 512 however
        ' many rows there were before.
        RDW_Command("W06", BASEPAGEUTENTI + count, A)
        PB.Value = count
        LRegRigheTotali.Text = Main.int_trad.Get_String_From_Tag("ST102", "Salvataggio utenti in corso:") & " " & count
        count += 1
      Next
      ' Same address CaricaUtenti reads with R07.
      RDW_Command("W07", 600, Math.Abs(CInt(CheckBoxGeneraTimbrature.Checked)))
      ' The count written here is the one CaricaUtenti reads back with R08, so only the first
      ' count pages are loaded.
      count = RDW_Command("W08", 39004, count)    'Scrittura dell'indice "seriale" alla pagina
      RDW_Command("L02")
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Appends Hex(Asc(c)) for each character, with no leading zero, so characters below code 16 give
  ''' one digit. Data is ByRef and is consumed, so the caller's variable is left empty.
  ''' </summary>
  Public Function StrToHex(ByRef Data As String) As String
    Dim XX As String
    Dim ww As String = ""
    While Data.Length > 0
      XX = Hex(Asc(Data.Substring(0, 1).ToString))
      Data = Data.Substring(1, Data.Length - 1)
      ww = ww & XX
    End While
    Return ww
  End Function

  ''' <summary>
  ''' Same conversion, but ByVal; a positive length pads with "0" or cuts to that size: "AB" with
  ''' length 6 gives "414200".
  ''' </summary>
  Public Function nortaren_StrToHex(ByVal Data As String, Optional ByVal length As Integer = -1) As String ' 'Converti stringa in esadecimale
    Dim XX As String
    Dim ww As String = ""
    While Data.Length > 0
      XX = Hex(Asc(Data.Substring(0, 1).ToString))
      Data = Data.Substring(1, Data.Length - 1)
      ww = ww & XX
    End While
    While ww.Length < length
      ww += "0"
    End While
    If length > 0 AndAlso ww.Length > length Then ww = ww.Substring(0, length)
    Return ww
  End Function

  ''' <summary>
  ''' Copies 2-character pairs from the right end, reversing byte order: "A1B2C3" gives "C3B2A1" and
  ''' "" gives "". Input is expected to have an even length.
  ''' </summary>
  Public Function FHexFromHex(ByVal str As String) As Object
    Dim XX As String = ""
    For I As Integer = 0 To str.Length / 2 - 1
      XX = XX & str.Substring(str.Length - 2 - I * 2, 2)
    Next I
    Return XX
  End Function

  Public Function FHex(ByVal str As String) As Object
    Dim XX As String = ""
    ' The String parameter is converted back to a number for Hex; an odd digit count gets a
    ' leading zero before the pairs are reversed: 300 gives "12C", then "012C", then "2C01".
    str = Hex(str)
    If str.Length Mod 2 <> 0 Then
      str = "0" & str
    End If
    For I As Integer = 0 To str.Length / 2 - 1
      XX = XX & str.Substring(str.Length - 2 - I * 2, 2)
    Next I
    Return XX
  End Function


  ''' <summary>
  ''' Hides both panels; each caller shows the one it needs afterwards.
  ''' </summary>
  Public Sub HideAll()
    Try
      GBGestioneUtenti.Visible = False
      GBProfili.Visible = False
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Disables the listed command buttons during a device exchange, so clicks that DoEvents lets
  ''' through cannot start another exchange.
  ''' </summary>
  Public Sub DisableAll()
    Try
      BLeggiTransponder.Enabled = False
      BLeggiBarcode.Enabled = False
      BAggiorna.Enabled = False
      BEliminaUtente.Enabled = False
      BGestioneUtenti.Enabled = False
      BProf0.Enabled = False
      BProf1.Enabled = False
      BProf2.Enabled = False
      BProf3.Enabled = False
      BProf4.Enabled = False
      BProf5.Enabled = False
      BProf6.Enabled = False
      BProf7.Enabled = False
      BProfili.Enabled = False
      BProfiliAggiorna.Enabled = False
      BProfiliSalva.Enabled = False
      BSalva.Enabled = False
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Re-enables the same buttons DisableAll turns off.
  ''' </summary>
  Public Sub EnableAll()
    Try
      BLeggiTransponder.Enabled = True
      BLeggiBarcode.Enabled = True
      BAggiorna.Enabled = True
      BEliminaUtente.Enabled = True
      BGestioneUtenti.Enabled = True
      BProf0.Enabled = True
      BProf1.Enabled = True
      BProf2.Enabled = True
      BProf3.Enabled = True
      BProf4.Enabled = True
      BProf5.Enabled = True
      BProf6.Enabled = True
      BProf7.Enabled = True
      BProfili.Enabled = True
      BProfiliAggiorna.Enabled = True
      BProfiliSalva.Enabled = True
      BSalva.Enabled = True
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
  End Sub

  Private Sub BGestioneUtenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGestioneUtenti.Click
    ' Shows the progress panel while the users load, then the user panel. CaricaUtenti logs its
    ' own errors, so the panel is shown and the buttons re-enabled even after a failed load.
    Try
      DisableAll()
      HideAll()
      DGWGestioneUtenti.Rows.Clear()
      GBGestioneUtenti.Visible = False
      GBPB.Visible = True
      Main.Timer.Stop()
      CaricaUtenti(DGWGestioneUtenti, ProfUtente)
      GBPB.Visible = False
      GBGestioneUtenti.Visible = True
      EnableAll()
      Main.Timer.Start()
    Catch ex As Exception
      AggiornaLog(ex)
    End Try

  End Sub

  Private Sub BSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSalva.Click
    ' Asks for confirmation, then hides the user panel behind the progress panel for the whole
    ' save.
    Try
      If MsgBox(Main.int_trad.Get_String_From_Tag("ST103", "Sicuro di voler aggiornare i dati?"), vbYesNo) = vbNo Then
        Exit Sub
      End If
      DisableAll()
      GBPB.Visible = True
      GBGestioneUtenti.Visible = False
      GBPB.Enabled = False
      Main.Timer.Stop()
      SalvaUtenti(DGWGestioneUtenti, ProfUtente)
      Main.Timer.Start()
      GBPB.Enabled = True
      GBPB.Visible = False
      GBGestioneUtenti.Visible = True
      EnableAll()
    Catch ex As Exception
      AggiornaLog(ex)
    End Try


  End Sub

  Private Sub BAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAggiorna.Click
    ' Reloads the user grid in place, without switching panels.
    Try
      DisableAll()
      DGWGestioneUtenti.Rows.Clear()
      Main.Timer.Stop()
      CaricaUtenti(DGWGestioneUtenti, ProfUtente)
      Main.Timer.Start()
      EnableAll()
    Catch ex As Exception
      AggiornaLog(ex)
    End Try

  End Sub
 
  ''AGGIORNA IL DATAGRID IN BASE AL CODICE LETTO DAL TRANSPONDER
  Private Sub BLeggiTransponder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLeggiTransponder.Click
    ' R71 with argument 0 fills the UID column of the current row. The timer restart and EnableAll
    ' sit outside the Try, so they run even when there is no current row.
    Try
      DisableAll()
      Main.Timer.Stop()
      DGWGestioneUtenti.CurrentRow.Cells(0).Value = RDW_Command("R71", 0)
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
    Main.Timer.Start()
    EnableAll()
  End Sub

  ''AGGIORNA IL DATAGRID IN BASE AL CODICE LETTO DAL LETTORE BARCODE
  Private Sub BLeggiBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLeggiBarcode.Click
    ' Same flow as the transponder read, but with argument 2; the result also goes into the UID
    ' column.
    Try
      DisableAll()
      Main.Timer.Stop()
      DGWGestioneUtenti.CurrentRow.Cells(0).Value = RDW_Command("R71", 2)
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
    Main.Timer.Start()
    EnableAll()
  End Sub

  Private Sub BEliminaUtente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BEliminaUtente.Click
    Try
      ' Removes the row and rewrites the whole list, so later users move down one page and the
      ' lower count written by SalvaUtenti hides the old last record.
      If MsgBox(Main.int_trad.Get_String_From_Tag("ST104", "Sicuri di voler eleminiare l'utente selezionato?") & " " & vbCr & Main.int_trad.Get_String_From_Tag("ST105", "Nome Utente:") & " " & DGWGestioneUtenti.CurrentRow.Cells(2).Value, vbYesNo) = vbNo Then
        Exit Sub
      End If
      DisableAll()
      GBPB.Enabled = False
      DGWGestioneUtenti.Rows.RemoveAt(DGWGestioneUtenti.CurrentRow.Index)
      Main.Timer.Stop()
      SalvaUtenti(DGWGestioneUtenti, ProfUtente)
      GBPB.Enabled = True
      Main.Timer.Start()
      EnableAll()
    Catch ex As Exception
      AggiornaLog(ex)
      GBPB.Enabled = True
      Main.Timer.Start()
      EnableAll()
    End Try

  End Sub

  ''' <summary>
  ''' Closes this form and returns focus to Main.
  ''' </summary>
  Private Sub BChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BChiudi.Click
    Try
      Me.Close()
      Main.Focus()
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Unlike the other handlers, the timer restart and EnableAll run after the Catch, so they also
  ''' follow a logged failure.
  ''' </summary>
  Private Sub BProfiliSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProfiliSalva.Click
    DisableAll()
    Main.Timer.Stop()
    Try
      SalvaProfilo()
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
    Main.Timer.Start()
    EnableAll()
  End Sub

  Private Sub BProfiliAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProfiliAggiorna.Click
    ' Reloads the profile already in PROFILOSEL, discarding unsaved grid edits.
    DisableAll()
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
  End Sub

  Private Sub BProf0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf0.Click
    ' Profile 0 is the default one: its time-check box is hidden, yet SalvaProfilo still sends the
    ' box's current value.
    DisableAll()
    PROFILOSEL = 0
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = False
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST106", "Profilo Default")
  End Sub

  Private Sub BProf1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf1.Click
    ' Profiles 1 to 7 share this pattern, differing only in the value given to PROFILOSEL.
    DisableAll()
    PROFILOSEL = 1
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = True
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST107", "Profilo") & " " & PROFILOSEL
  End Sub

  Private Sub BProf2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf2.Click
    DisableAll()
    PROFILOSEL = 2
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = True
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST107", "Profilo") & " " & PROFILOSEL
  End Sub

  Private Sub BProf3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf3.Click
    DisableAll()
    PROFILOSEL = 3
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = True
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST107", "Profilo") & " " & PROFILOSEL
  End Sub

  Private Sub BProf4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf4.Click
    DisableAll()
    PROFILOSEL = 4
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = True
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST107", "Profilo") & " " & PROFILOSEL
  End Sub

  Private Sub BProf5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf5.Click
    DisableAll()
    PROFILOSEL = 5
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = True
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST107", "Profilo") & " " & PROFILOSEL
  End Sub

  Private Sub BProf6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf6.Click
    DisableAll()
    PROFILOSEL = 6
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = True
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST107", "Profilo") & " " & PROFILOSEL
  End Sub

  Private Sub BProf7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProf7.Click
    DisableAll()
    PROFILOSEL = 7
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    EnableAll()
    CBTIMECHECK.Visible = True
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST107", "Profilo") & " " & PROFILOSEL
  End Sub

  Private Sub BProfili_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BProfili.Click
    ' Opens the profile panel on profile 0, like BProf0.
    DisableAll()
    HideAll()
    PROFILOSEL = 0
    Main.Timer.Stop()
    CaricaProfilo()
    Main.Timer.Start()
    GBProfili.Visible = True
    EnableAll()
    CBTIMECHECK.Visible = False
    GBProfilo.Text = Main.int_trad.Get_String_From_Tag("ST108", "Default")
  End Sub

  Private Sub BResetCampi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BResetCampi.Click
    ' Fills the grid with all-zero rows, one per output as in CaricaProfilo, without contacting
    ' the device; SalvaProfilo must run to store them, and the time-check box is left as it is.
    DGWOUT.Rows.Clear()
    Dim val As Int32
    Dim str(2) As String
    Dim OUTNUM As Integer = 10            'Note: La variabile "OUTNUM" serve a modificare il numero dei profili visibili
    If VERSIONECONNESSA > 217 Or VERSIONECONNESSA = 217 And VERSIONECONNESSACHAR >= "J" Then OUTNUM = OUT_NAME.Length
    For i As Integer = 0 To OUTNUM - 1
      str(0) = 0
      str(1) = 0
      val = CInt(str(0))

      DGWOUT.Rows.Add(OUT_NAME(i), CBool(str(1)) _
                      , val >> 0 And &H1 _
                      , val >> 1 And &H1 _
                      , val >> 2 And &H1 _
                      , val >> 3 And &H1 _
                      , val >> 4 And &H1 _
                      , val >> 5 And &H1 _
                      , val >> 6 And &H1 _
                      , val >> 7 And &H1 _
                      , val >> 8 And &H1 _
                      , val >> 9 And &H1 _
                      , val >> 10 And &H1 _
                      , val >> 11 And &H1)
    Next
  End Sub

  Private Sub Utenti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' A failure while loading translations is shown in a message box, and LoadLang still runs.
    Try
      Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
    Catch ex As Exception
      MessageBox.Show(ex.Message)
    End Try
    LoadLang()
  End Sub

  Private Sub BLeggiIbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLeggiIbutton.Click
    ' R71 with argument 1 fills column 1, the one SalvaUtenti splits into NUMVOL and DATVOLO, so
    ' the reply must have 16 characters.
    Try
      DisableAll()
      Main.Timer.Stop()
      DGWGestioneUtenti.CurrentRow.Cells(1).Value = RDW_Command("R71", 1)
    Catch ex As Exception
      AggiornaLog(ex)
    End Try
    Main.Timer.Start()
    EnableAll()
  End Sub

  ''' <summary>
  ''' The users' and the outputs' check box columns are filled with 0 and 1: CellaBitInBooleano
  ''' turns them into the Booleans that Mono's check box cell draws (the saves take either).
  ''' </summary>
  Private Sub Griglie_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGWGestioneUtenti.CellValueChanged, DGWOUT.CellValueChanged
    CellaBitInBooleano(sender, e)
  End Sub
End Class
