''' <summary>
''' Reads and writes the unit's memory in 256-byte pages, each carried as 512 hex characters by
''' RDW_Command "R06" and "W06", and converts between numbers or text and hex, plus clamps and
''' checks date and time parts. loadPages cuts an address range out of whole pages. savePages
''' rebuilds the whole pages around a range before writing them; when SaveOnExpFile is set, it fills
''' the untouched bytes with "K" and computeImportPage later replaces them with the page's current
''' contents. Failures are logged through AggiornaLog, and the caller gets Nothing, a default or its
''' input back.
''' </summary>
Public Module Nortaren_utils

    Public Function loadPages(startAddr As Integer, stopAddr As Integer, Optional splitSize As Integer = -1) As String()
        Try
            Dim startPage As Integer = startAddr \ 256
            Dim stopPage As Integer = stopAddr \ 256
            Dim startRemainder As Integer = startAddr Mod 256
            Dim stopRemainder As Integer = stopAddr Mod 256
            Dim pages As String = ""
            For currentPage As Integer = startPage To stopPage
                Dim triedOnce As Boolean = False
                Dim pageData As String
Go_retry:
                pageData = LibraryMELVARIA.RDW_Command("R06", CStr(currentPage), "", False, False, "")
                ' A reply that is not exactly one page is retried once. A second bad reply
                ' abandons the whole range with Nothing.
                If pageData.Length() <> 512 Then
                    If triedOnce Then
                        Return Nothing
                    Else
                        triedOnce = True
                        GoTo Go_retry
                    End If
                End If

                pages += pageData
            Next

            'taglio
            pages = pages.Substring(startRemainder * 2)
            pages = pages.Substring(0, pages.Length - ((256 - stopRemainder) * 2))

            'split
            Dim spages As New List(Of String)
            ' With splitSize below 1 the range comes back as one string. Otherwise it comes in
            ' pieces of splitSize characters, and a tail shorter than that is not returned: 440
            ' characters split by 100 give 4 pieces.
            Do While pages.Length > 0
                If splitSize < 1 Then
                    spages.Add(pages)
                    Exit Do
                ElseIf pages.Length > (splitSize - 1) Then
                    spages.Add(pages.Substring(0, splitSize))
                    pages = pages.Substring(splitSize)
                Else
                    pages = ""
                End If
            Loop
            Return spages.ToArray
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' pages must hold (stopAddr - startAddr) * 2 hex characters. It is ByRef, and the page loop
    ''' consumes it, so the caller's string ends up holding only what is left over after the last
    ''' whole page.
    ''' </summary>
    Public Sub savePages(startAddr As Integer, stopAddr As Integer, ByRef pages As String)
        Try
            Dim startPage As Integer = startAddr \ 256
            ' A stop on a page boundary ends the previous page, as in loadPages.
            Dim stopPage As Integer = (stopAddr - 1) \ 256
            Dim startRemainder As Integer = startAddr Mod 256
            Dim stopRemainder As Integer = stopAddr Mod 256
            Dim originStartPagePre As String = ""
            Dim originStopPagePre As String = ""

            'splitpages
            Dim spages As New List(Of String)

            'recupera contenuto pagine
            Dim gavescritto As Boolean = LibraryMELVARIA.SaveOnExpFile
            LibraryMELVARIA.SaveOnExpFile = False

            If startRemainder > 0 Then
                originStartPagePre = LibraryMELVARIA.RDW_Command("R06", CStr(startPage), "", False, False, "")
            End If
            If stopRemainder > 0 Then
                originStopPagePre = LibraryMELVARIA.RDW_Command("R06", CStr(stopPage), "", False, False, "")
            End If

            LibraryMELVARIA.SaveOnExpFile = gavescritto

            'prepara i dati da scrivere
            If LibraryMELVARIA.SaveOnExpFile Then
                ' The "K" padding has the same length as the real bytes would have, so the page
                ' count still works out. Hex digits never contain K, which lets computeImportPage
                ' tell the filler apart.
                pages = New String("K", originStartPagePre.Substring(0, startRemainder * 2).Length) & pages & New String("K", originStopPagePre.Substring(stopRemainder * 2).Length)
            Else
                ' For example, with startAddr 300 and stopAddr 520, 88 characters of page 1 plus
                ' 440 new characters plus the last 496 of page 2 give 1024 characters, which is
                ' two pages. A remainder of 0 skips the read and adds nothing on that side.
                pages = originStartPagePre.Substring(0, startRemainder * 2) & pages & originStopPagePre.Substring(stopRemainder * 2)
            End If

            'split in pagine
            Dim counter As Integer = 0
            Do While pages.Length >= 512
                spages.Add(pages.Substring(0, 512))
                pages = pages.Substring(512)
            Loop

            ' If the page count does not match the page range, the exception is logged and nothing
            ' is written.
            If (spages.Count - 1) <> (stopPage - startPage) Then
                Throw New Exception("fail")
            End If

            'scrive
            counter = 0
            For currentPage As Integer = startPage To stopPage
                Dim test As String = LibraryMELVARIA.RDW_Command("W06", CStr(currentPage), spages(counter), False, False, "")
                counter += 1
            Next

        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only commands shaped "W06 &lt;page&gt; &lt;data&gt;" whose data contains K, in either case,
    ''' are changed. Every K takes the character at the same index of the page as read now with
    ''' "R06", so only the intended bytes differ when the command is replayed.
    ''' </summary>
    Public Function computeImportPage(comando As String) As String
        If Not comando.StartsWith("W06 ") Or comando.Split(" ").Length <= 2 Then Return comando
        Dim comando_split() As String = comando.Split(" ")
        If Not comando_split(2).Contains("K") Then Return comando
        Dim oldPage As String = LibraryMELVARIA.RDW_Command(comando_split(0).Replace("W", "R"), comando_split(1), "", False, False, "")
        For i As Integer = 0 To comando_split(2).Length - 1
            If comando_split(2)(i).ToString.ToUpper.Equals("K") Then
                Mid(comando_split(2), i + 1, 1) = oldPage(i)
            End If
        Next

        Return comando_split(0) & " " & comando_split(1) & " " & comando_split(2)
    End Function

    ''' <summary>
    ''' Reverses the order of the byte pairs and then pads with "0" or cuts to length. For example,
    ''' "01F4" gives "F401", and with length 8 gives "F4010000", the low byte first.
    ''' </summary>
    Public Function Nortaren_FHexFromHex(str As String, Optional ByVal length As Integer = -1) As String
        Dim rt As String = ""
        For i As Integer = 0 To (str.Length() / 2) - 1
            rt &= str.Substring(str.Length - 2 - (i * 2), 2)
        Next
        While rt.Length < length
            rt &= "0"
        End While
        If length > 0 Then
            If rt.Length > length Then
                rt = rt.Substring(0, length)
            End If
        End If
        Return rt
    End Function

    ''' <summary>
    ''' The text is taken as a number. "500" becomes "1F4", is padded to "01F4" so that the bytes
    ''' pair up, and ends as "F401".
    ''' </summary>
    Public Function Nortaren_FHex(str As String, Optional ByVal length As Integer = -1) As String
        str = Hex(str)
        If str.Length Mod 2 <> 0 Then
            str = "0" & str
        End If

        Return Nortaren_FHexFromHex(str, length)
    End Function


    ''' <summary>
    ''' Data is ByRef and is consumed, so the caller's string is left empty. Each character gives
    ''' two digits, a line break too.
    ''' </summary>
    Public Function Nortaren_StrToHex(ByRef Data As String, Optional ByVal length As Integer = -1) As String
        Dim str As String
        Dim Result As String = ""
        While Data.Length > 0
            str = Hex(Asc(Data.Substring(0, 1).ToString)).PadLeft(2, "0"c)
            Data = Data.Substring(1, Data.Length - 1)
            Result = Result & str
        End While
        ' Padding and cutting count hex characters, not source characters: "AB" with length 8
        ' gives "41420000".
        While Result.Length < length
            Result &= "0"
        End While
        If length > 0 Then
            If Result.Length > length Then
                Result = Result.Substring(0, length)
            End If
        End If

        Return Result
    End Function

    Public Function Nortaren_HexToStr(ByRef Data As String) As String
        Dim Result As String = ""
        Dim result_array As New List(Of Byte)
        ' i counts down, while the start index Data.Length - 2 - i*2 moves forward, so the pairs
        ' are read left to right: "4142" gives "AB". A leading zero byte returns "". Zero bytes
        ' further on stay in the result as characters, and ASCII decoding turns bytes above 127
        ' into "?".
        For i As Integer = Data.Length / 2 - 1 To 0 Step -1
            Dim newbyte As Byte = Convert.ToUInt32(Data.Substring(Data.Length - 2 - i * 2, 2), 16)
            result_array.Add(newbyte)
        Next
        If result_array.ToArray()(0) = 0 Then Return ""
        Result = System.Text.Encoding.ASCII.GetString(result_array.ToArray)
        Return Result
    End Function

    ''' <summary>
    ''' The ByRef parts are rewritten in place, padded and clamped. anno is a year after 2000, and
    ''' anything above 7998 becomes 2000. Day and month are each checked alone, so a day such as 31
    ''' in month 2 makes New Date fail into the catch.
    ''' </summary>
    Public Function FormattaData(ByRef giorno As String, ByRef mese As String, ByRef anno As String) As Date
        Dim result As Date
        Try
            If anno > 7998 Then anno = 0
            If giorno.Length = 1 Then giorno = "0" & giorno
            If mese.Length = 1 Then mese = "0" & mese
            If giorno < 1 Or giorno > 31 Then giorno = 1
            If mese < 1 Or mese > 12 Then mese = 1
            result = New Date(anno + 2000, mese, giorno)
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
            result = CDate("")
        End Try
        Return result
    End Function

    Public Function FormattaDataOra(ByRef giorno As String, ByRef mese As String, ByRef anno As String, ByRef ora As String, ByRef minuti As String, ByRef secondi As String, Optional isRTCdate As Boolean = False) As Date
        Dim result As Date
        Try
            If giorno.Length = 1 Then giorno = "0" & giorno
            If mese.Length = 1 Then mese = "0" & mese
            If ora.Length = 1 Then ora = "0" & ora
            If minuti.Length = 1 Then minuti = "0" & minuti
            If secondi.Length = 1 Then secondi = "0" & secondi

            If giorno < 1 Or giorno > 31 Then giorno = 1
            If mese < 1 Or mese > 12 Then mese = 1
            If ora < 0 Or ora > 23 Then ora = 0
            If minuti < 1 Or minuti > 59 Then minuti = 0
            If secondi < 1 Or secondi > 59 Then secondi = 0
            ' Parts from the RTC already hold the full year. Other callers pass years after 2000.
            If Not isRTCdate Then
                anno += 2000
            End If
            If anno > 9998 Then anno = 9998

            result = New Date(anno, mese, giorno, ora, minuti, secondi)
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
            result = CDate("")
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Builds the text "dd/mm/yyyy" without adding 2000 to the year. A part that is out of range is
    ''' replaced after padding, so giorno "45" ends as "1", not "01".
    ''' </summary>
    Public Function nortaren_FormattaGiorno(ByRef giorno As String, ByRef mese As String, ByRef anno As String)
        Dim result
        Try
            If anno > 9998 Then anno = 9998
            If giorno.Length = 1 Then giorno = "0" & giorno
            If mese.Length = 1 Then mese = "0" & mese
            If giorno < 1 Or giorno > 31 Then giorno = 1
            If mese < 1 Or mese > 12 Then mese = 1

            result = giorno & "/" & mese & "/" & anno
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
            result = ""
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Only the time matters here. The date is fixed at 1 January 2000.
    ''' </summary>
    Public Function nortaren_FormattaOra(ByRef ora As String, ByRef minuti As String, ByRef secondi As String) As Date
        Dim result As Date
        Try
            If ora.Length = 1 Then ora = "0" & ora
            If minuti.Length = 1 Then minuti = "0" & minuti
            If secondi.Length = 1 Then secondi = "0" & secondi
            If ora < 0 Or ora > 23 Then ora = 0
            If minuti < 0 Or minuti > 59 Then minuti = 0
            If secondi < 0 Or secondi > 59 Then secondi = 0

            result = New Date(2000, 1, 1, ora, minuti, secondi)
        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
            result = CDate("")
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Accepts exactly "HH:mm" with two digits in each part. Comparing a part that is not numeric
    ''' to a number throws, and that lands in the catch as "00:00" too.
    ''' </summary>
    Public Function checkTimeFormat(time As String) As String
        Try
            Dim _time() As String = Split(time, ":")
            If _time.Count <> 2 Then Return "00:00"
            If _time(0).Length <> 2 Or _time(0) > 23 Or _time(0) < 0 Or Not IsNumeric(_time(0)) Then Return "00:00"
            If _time(1).Length <> 2 Or _time(1) > 59 Or _time(1) < 0 Or Not IsNumeric(_time(1)) Then Return "00:00"
        Catch ex As Exception
            Return "00:00"
        End Try
        Return time
    End Function

    ''' <summary>
    ''' The padding only helps the length checks. The original text is returned, so "1/2/2024"
    ''' passes unchanged. The year part is never checked.
    ''' </summary>
    Public Function checkDateFormat(data As String) As String
        Try
            Dim _data() As String = Split(data, "/")
            If _data.Count <> 3 Then Return "01/01/2000"
            If _data(0).Length = 1 Then _data(0) = "0" & _data(0)
            If _data(1).Length = 1 Then _data(1) = "0" & _data(1)
            If _data(0).Length <> 2 Or _data(0) > 31 Or _data(0) < 1 Or Not IsNumeric(_data(0)) Then Return "01/01/2000"
            If _data(1).Length <> 2 Or _data(1) > 12 Or _data(1) < 1 Or Not IsNumeric(_data(1)) Then Return "01/01/2000"

        Catch ex As Exception
            Return "01/01/2000"
        End Try
        Return data
    End Function
    ''' <summary>
    ''' Text that is not numeric becomes "0". Numeric text is returned as it is.
    ''' </summary>
    Public Function ensureNumber(input As String) As String
        If Not IsNumeric(input) Then Return 0
        Return input
    End Function
End Module
