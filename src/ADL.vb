''' <summary>
''' Holds the 22 work areas of the device and converts each one between objects and a fixed 300-byte
''' hex record. loadParametri reads all records in one call to loadPages, plus two separate values
''' through RDW_Command, and decodes each record with getADL_fromHex into the shared aree list.
''' saveParametri walks aree in the same order, encodes each area with getHex_fromADL and writes the
''' joined string back with savePages, followed by the two values and an L02 command. getHex_fromADL
''' and getADL_fromHex must keep the same byte offsets, so a change to one needs the matching change
''' in the other. The Punti setter caps how many points an area keeps and keeps conf.PuntiCount
''' equal to the stored point count.
''' </summary>
Public Class ADL
    Private Const ADL_START As Integer = &H11170
    Private Const ADL_END As Integer = &H12B38
    ''' <summary>
    ''' Bytes per area record, so each record is ADL_SIZE * 2 = 600 hex characters.
    ''' </summary>
    Private Const ADL_SIZE As Integer = 300

    ''' <summary>
    ''' Both load and save walk exactly this many areas, and save indexes aree(0) to aree(21)
    ''' directly.
    ''' </summary>
    Public Const ADL_COUNT As Integer = 22
    ''' <summary>
    ''' Filled in slot order by loadParametri, and that order is the order the records are written
    ''' back.
    ''' </summary>
    Public aree As New List(Of AreaDiLavoro)
    Public Class AreaDiLavoro
        ''' <summary>
        ''' The point limit is replaced by the constructor argument, so the default of 10 only holds
        ''' until New runs.
        ''' </summary>
        Private _ppunti() As ADL_Point
        Private maxPoints As Integer = 10
        Public conf As ADLCONF
        Public DataStart As Date
        Public DataStop As Date
        Public TimeStart As Date
        Public TimeStop As Date
        Public WeekActive() As Boolean
        Private _spn1Type As Integer
        Private _spn1Num As Integer
        Private _spn2Type As Integer
        Private _spn2Num As Integer
        Private _elabADL1 As Integer
        Private _elabADL2 As Integer

        Public Property SPN1TYPE() As Integer
            Get
                Return _spn1Type
            End Get
            Set(ByVal value As Integer)
                ' Any type outside 0..10 is stored as 0 rather than rejected; for example 12
                ' becomes 0.
                If value < 0 Or value > 10 Then value = 0
                _spn1Type = value
            End Set
        End Property

        Public Property SPN1NUM() As Integer
            Get
                Return _spn1Num
            End Get
            Set(ByVal value As Integer)
                ' Any number outside 0..60 is stored as 0; for example 61 becomes 0.
                If value < 0 Or value > 60 Then value = 0
                _spn1Num = value
            End Set
        End Property


        ''' <summary>
        ''' The flag is kept as the integer 1 or 0, and the getter turns it back into a Boolean
        ''' where any non-zero value reads as True.
        ''' </summary>
        Public Property ELABSPN1() As Boolean
            Get
                Return _elabADL1
            End Get
            Set(ByVal value As Boolean)
                _elabADL1 = IIf(value, 1, 0)
            End Set
        End Property

        Public Property SPN2TYPE() As Integer
            Get
                Return _spn2Type
            End Get
            Set(ByVal value As Integer)
                If value < 0 Or value > 10 Then value = 0
                _spn2Type = value
            End Set
        End Property

        Public Property SPN2NUM() As Integer
            Get
                Return _spn2Num
            End Get
            Set(ByVal value As Integer)
                If value < 0 Or value > 60 Then value = 0
                _spn2Num = value
            End Set
        End Property

        Public Property ELABSPN2() As Boolean
            Get
                Return _elabADL2
            End Get
            Set(ByVal value As Boolean)
                _elabADL2 = IIf(value, 1, 0)
            End Set
        End Property

        ''' <summary>
        ''' The argument is converted with CInt and becomes the cap that the Punti setter enforces.
        ''' </summary>
        Public Sub New(ByVal punti As Object)
            maxPoints = CInt(punti)
        End Sub
        Public Property Punti() As ADL_Point()
            Get
                Return _ppunti
            End Get
            Set(ByVal value As ADL_Point())
                ' When too many points are given, only the first maxPoints are kept; for example
                ' 25 points on a 10-point area keep indices 0 to 9.
                If value.Length > maxPoints Then
                    ' The message box appears only when the shared userAction flag is set, so
                    ' loading from the device truncates without any prompt.
                    If userAction Then
                        MsgBox(Main.int_trad.Get_String_From_Tag("TAG57", "Troppi punti aggiunti per la ADL corrente!"))
                    End If
                    Dim temp As New List(Of ADL_Point)
                    For i As Integer = 0 To maxPoints - 1
                        temp.Add(value(i))
                    Next
                    _ppunti = temp.ToArray
                Else
                    _ppunti = value
                End If
                ' After every assignment the count in conf is overwritten with the stored length,
                ' and conf is created here if it is still Nothing.
                If IsNothing(conf) Then conf = New ADLCONF
                conf.PuntiCount = _ppunti.Length
            End Set
        End Property
    End Class


    ''' <summary>
    ''' The four flags map to bits 7, 6, 5 and 4 of the record's configuration byte, ID is encoded
    ''' as a 4-byte field and PuntiCount as a 1-byte field.
    ''' </summary>
    Public Class ADLCONF

        Public ADLActive As Boolean
        Public DATACheck As Boolean
        Public TIMECheck As Boolean
        Public WEEKCheck As Boolean
        Public ID As Integer
        Public PuntiCount As Integer

    End Class

    ''' <summary>
    ''' Each coordinate is stored as an integer in units of 1/10000, so the record holds the exact
    ''' value and the double form is derived from it.
    ''' </summary>
    Public Class ADL_Point
        Private latI As Integer
        Private lonI As Integer
#Region "Latitude"

        Public Property lat_dbl() As Double
            Get
                Return latI / 10000
            End Get
            Set(ByVal value As Double)
                ' Scales and rounds to the nearest 1/10000; for example 45.4642 is stored as
                ' 454642 and reads back as 45.4642.
                latI = CInt(Math.Round(value * 10000, 0))
            End Set
        End Property


        Public Property lat_int() As Integer
            Get
                Return latI
            End Get
            Set(ByVal value As Integer)
                latI = value
            End Set
        End Property
#End Region

#Region "longitude"

        Public Property lon_dbl() As Double
            Get
                Return lonI / 10000
            End Get
            Set(ByVal value As Double)
                lonI = CInt(Math.Round(value * 10000, 0))

            End Set
        End Property

        Public Property lon_int() As Integer
            Get
                Return lonI
            End Get
            Set(ByVal value As Integer)
                lonI = value
            End Set
        End Property
#End Region
    End Class
    ''' <summary>
    ''' Shared across all instances; it only decides whether the Punti setter shows its truncation
    ''' message.
    ''' </summary>
    Public Shared userAction As Boolean = False
    Public Sub loadParametri()

        Try

            aree.Clear()
            ' Returns one hex string per area record; the loop below expects at least ADL_COUNT
            ' entries.
            Dim adl() As String = loadPages(ADL_START, ADL_END, ADL_SIZE * 2)

            ADLFixTimeout = RDW_Command("R08", 496, "", False, False, "")
            Dim AdlF As Byte = RDW_Command("R07", 506, "", False, False, "")
            ' The byte is written out in binary and parsed back as a signed byte, so the high bit
            ' makes it negative; for example 200 becomes -56.
            ADLNoFixValue = Convert.ToSByte(Convert.ToString(AdlF, 2), 2)
            ' --- Load all the ADL
            For i As Integer = 0 To ADL_COUNT - 1
                ' Slots 0 to 9 allow 10 points, slots 10 to 13 allow 20, and slots 14 to 21 allow
                ' 30.
                Dim maxPoint As Integer = 10
                If i > 9 Then maxPoint = 20
                If i > 13 Then maxPoint = 30
                Try
                    aree.Add(getADL_fromHex(adl(i), maxPoint))
                Catch ex As Exception
                    AggiornaLog(ex)
                    ' A record that fails to decode is logged and replaced by an empty area with
                    ' no points and seven unset weekdays, so the following slots keep their
                    ' positions.
                    aree.Add(New AreaDiLavoro(maxPoint) With {.Punti = New ADL_Point() {}, .WeekActive = New Boolean(6) {}})
                End Try
            Next
        Catch ex As Exception
            ' Any other failure leaves aree empty rather than partly filled.
            aree.Clear()
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' If aree holds fewer than ADL_COUNT entries, indexing throws inside the loop and the outer
    ''' handler logs it before savePages is reached.
    ''' </summary>
    Public Sub saveParametri()
        Try

            Dim ss As String = ""
            Try
                ' Errors from the progress bar are ignored so that a missing form does not stop
                ' the save.
                Setting.PB.Style = ProgressBarStyle.Marquee
            Catch : End Try

            For i As Integer = 0 To ADL_COUNT - 1
                ss &= getHex_fromADL(aree(i))
            Next
            ' The records are concatenated in slot order into a single string covering the whole
            ' ADL_START to ADL_END range.
            savePages(ADL_START, ADL_END, ss)


            RDW_Command("W08", 496, ADLFixTimeout, False, False, "")
            RDW_Command("W07", 506, ADLNoFixValue, False, False, "")
            ' Sent only after both values above have been written.
            RDW_Command("L02", "", "", False, False, "")
            Try
                Setting.PB.Style = ProgressBarStyle.Continuous
            Catch : End Try
        Catch ex As Exception
            AggiornaLog(ex)
        End Try

    End Sub

#Region "ADL conversion"
    Public Function getHex_fromADL(ByVal adl As AreaDiLavoro) As String
        Dim ss As String = ""
        Try

            ' CInt(True) is -1 in Visual Basic, so Math.Abs and And 1 turn each flag into 0 or 1
            ' before it is shifted into bits 4 to 7; for example active with the date check only
            ' gives &HC0.
            Dim conf As String = Nortaren_FHex(((Math.Abs(CInt(adl.conf.WEEKCheck)) And 1) << 4) Or
                                              ((Math.Abs(CInt(adl.conf.TIMECheck)) And 1) << 5) Or
                                              ((Math.Abs(CInt(adl.conf.DATACheck)) And 1) << 6) Or
                                              ((Math.Abs(CInt(adl.conf.ADLActive)) And 1) << 7), 2)
            Dim id_str As String = Nortaren_FHex(adl.conf.ID, 8)
            Dim PuntiCount As String = Nortaren_FHex(adl.conf.PuntiCount, 2)
            ' Dates are packed as year offset * 65536 + month * 256 + day, and years before 2000
            ' are clamped to 0; for example 15 March 2024 becomes 24*65536+3*256+15 = &H18030F.
            Dim arrdater() As String = {adl.DataStop.Day, adl.DataStop.Month, adl.DataStop.Year - 2000}
            If CDbl(arrdater(2)) < 0 Then arrdater(2) = 0
            Dim DataStop_str As String = Nortaren_FHex(CDbl(arrdater(2)) * 65536 + CDbl(arrdater(1)) * 256 + CDbl(arrdater(0)), 8)
            arrdater = {adl.DataStart.Day, adl.DataStart.Month, adl.DataStart.Year - 2000}
            If CDbl(arrdater(2)) < 0 Then arrdater(2) = 0
            Dim DataStart_str As String = Nortaren_FHex(CDbl(arrdater(2)) * &H10000 + CDbl(arrdater(1)) * &H100 + CDbl(arrdater(0)), 8)
            arrdater = {adl.TimeStop.Hour, adl.TimeStop.Minute}
            ' Times are packed as hour * 65536 + minute * 256, with 0 in the lowest byte; for
            ' example 08:30 becomes &H081E00.
            Dim TimeStop As String = Nortaren_FHex(CDbl(arrdater(0)) * &H10000 + CDbl(arrdater(1)) * &H100, 8)
            arrdater = {adl.TimeStart.Hour, adl.TimeStart.Minute}
            Dim TimeStart As String = Nortaren_FHex(CDbl(arrdater(0)) * &H10000 + CDbl(arrdater(1)) * &H100, 8)
            Dim weekActivecfg As Integer = &H0
            ' WeekActive(i) sets bit i, so days 0 and 6 alone give &H41. The array must hold at
            ' least seven entries.
            For i As Integer = 0 To 6
                If adl.WeekActive(i) Then
                    weekActivecfg = weekActivecfg Or (1 << i)
                End If

            Next
            Dim WeekActiveStr As String = Nortaren_FHex(weekActivecfg, 2)
            Dim ATNF1 As String = Nortaren_FHex(Math.Abs(CInt(adl.ELABSPN1)), 2)
            Dim type1 As String = Nortaren_FHex(adl.SPN1TYPE, 2)
            Dim num1 As String = Nortaren_FHex(adl.SPN1NUM, 2)
            Dim ATNF2 As String = Nortaren_FHex(Math.Abs(CInt(adl.ELABSPN2)), 2)
            Dim type2 As String = Nortaren_FHex(adl.SPN2TYPE, 2)
            Dim num2 As String = Nortaren_FHex(adl.SPN2NUM, 2)
            Dim Punti As String = ""
            ' Each point takes 8 bytes, written as a 4-byte latitude followed by a 4-byte
            ' longitude, both as scaled integers.
            For i As Integer = 0 To adl.Punti.Count - 1
                Dim latStr As String = Nortaren_FHex(adl.Punti(i).lat_int, 8)
                Dim lonStr As String = Nortaren_FHex(adl.Punti(i).lon_int, 8)
                Punti &= latStr & lonStr
            Next
            ' Record byte layout: ID 0-3, start date 4-7, stop date 8-11, start time 12-15, stop
            ' time 16-19, weekdays 20, point count 21, configuration 22, fixed FF 23, the first
            ' ELAB, type and number 24-26, the second set 27-29, and points from 30.
            ss = id_str & DataStart_str & DataStop_str & TimeStart & TimeStop & WeekActiveStr & PuntiCount & conf &
                "FF" & ATNF1 & type1 & num1 & ATNF2 & type2 & num2 & Punti
            ' Pads with zeros up to the full 600 characters; 30 points end at byte 270, so the
            ' largest area still fits.
            While ss.Length < ADL_SIZE * 2
                ss &= "0"
            End While
        Catch ex As Exception
            AggiornaLog(ex)
            ' On any error the area contributes an empty string to the concatenation in
            ' saveParametri.
            ss = ""
        End Try
        Return ss

    End Function

    Public Function getADL_fromHex(ByVal adl As String, ByVal maxPoint As Integer) As AreaDiLavoro
        Dim res As New AreaDiLavoro(maxPoint)
        ' Every field is passed through Nortaren_FHexFromHex before it is parsed as hexadecimal,
        ' mirroring the Nortaren_FHex calls used when encoding.
        Dim id_str As String = Nortaren_FHexFromHex(adl.Substring(0, 8), -1)
        Dim DataStart_str As String = Nortaren_FHexFromHex(adl.Substring(8, 8), -1)
        Dim DataStop_str As String = Nortaren_FHexFromHex(adl.Substring(16, 8), -1)
        Dim TimeStart_str As String = Nortaren_FHexFromHex(adl.Substring(24, 8), -1)
        Dim TimeStop_str As String = Nortaren_FHexFromHex(adl.Substring(32, 8), -1)
        Dim WeekActive_str As String = Nortaren_FHexFromHex(adl.Substring(40, 2), -1)
        ' The offsets are byte positions times two, because each byte takes two hex characters;
        ' they match the layout written by getHex_fromADL.
        Dim PuntiCount_str As String = Nortaren_FHexFromHex(adl.Substring(21 * 2, 2), -1)
        Dim atnf1_str As String = Nortaren_FHexFromHex(adl.Substring(24 * 2, 2), -1)
        Dim type1 As String = Nortaren_FHexFromHex(adl.Substring(25 * 2, 2), -1)
        Dim num1 As String = Nortaren_FHexFromHex(adl.Substring(26 * 2, 2), -1)
        Dim atnf2_str As String = Nortaren_FHexFromHex(adl.Substring(27 * 2, 2), -1)
        Dim type2 As String = Nortaren_FHexFromHex(adl.Substring(28 * 2, 2), -1)
        Dim num2 As String = Nortaren_FHexFromHex(adl.Substring(29 * 2, 2), -1)
        Dim conf_str As String = Nortaren_FHexFromHex(adl.Substring(22 * 2, 2), -1)
        Dim punti_str As String = adl.Substring(30 * 2)
        Dim id As Integer = Convert.ToInt32(id_str, 16)
        Dim DataStart As Integer = Convert.ToInt32(DataStart_str, 16)
        Dim DataStop As Integer = Convert.ToInt32(DataStop_str, 16)
        Dim TimeStart As Integer = Convert.ToInt32(TimeStart_str, 16)
        Dim TimeStop As Integer = Convert.ToInt32(TimeStop_str, 16)
        Dim weekActive As Integer = Convert.ToInt32(WeekActive_str, 16)
        Dim puntiCount As Integer = Convert.ToInt32(PuntiCount_str, 16)
        Dim ATNF1 As Integer = Convert.ToInt32(atnf1_str, 16)
        Dim type_1 As Integer = Convert.ToInt32(type1, 16)
        Dim num_1 As Integer = Convert.ToInt32(num1, 16)
        Dim ATNF2 As Integer = Convert.ToInt32(atnf2_str, 16)
        Dim type_2 As Integer = Convert.ToInt32(type2, 16)
        Dim num_2 As Integer = Convert.ToInt32(num2, 16)
        Dim confBits As Integer = Convert.ToInt32(conf_str, 16)
        If IsNothing(res.conf) Then res.conf = New ADLCONF
        res.conf.ADLActive = (confBits >> 7 And &H1) <> 0
        res.conf.DATACheck = (confBits >> 6 And &H1) <> 0
        res.conf.TIMECheck = (confBits >> 5 And &H1) <> 0
        res.conf.WEEKCheck = (confBits >> 4 And &H1) <> 0

        res.conf.ID = id
        res.conf.PuntiCount = puntiCount
        ' A count above 30 is treated as invalid and replaced by 0, so no points are read for that
        ' area.
        If res.conf.PuntiCount > 30 Then res.conf.PuntiCount = 0
        With res
            ' Day comes from the low byte, month from the next byte, and the year offset from the
            ' upper 16 bits, reversing the packing used when encoding.
            .DataStart = FormattaData(DataStart And &HFF, (DataStart \ &H100) And &HFF, (DataStart \ &H10000) And &HFFFF)
            .DataStop = FormattaData(DataStop And &HFF, (DataStop \ &H100) And &HFF, (DataStop \ &H10000) And &HFFFF)
            ' Hour and minute are taken from bytes 2 and 1, and the seconds value from byte 0.
            .TimeStart = nortaren_FormattaOra((TimeStart \ &H10000) And &HFF, (TimeStart \ &H100) And &HFF, TimeStart And &HFF)
            .TimeStop = nortaren_FormattaOra((TimeStop \ &H10000) And &HFF, (TimeStop \ &H100) And &HFF, TimeStop And &HFF)
            Dim weekArr As New List(Of Boolean)
            For i As Integer = 0 To 6
                Try
                    weekArr.Add(((weekActive >> i) And 1) <> 0)
                Catch : weekArr.Add(False) : End Try


            Next
            .WeekActive = weekArr.ToArray
            .SPN1TYPE = type_1
            .SPN1NUM = num_1
            .SPN2TYPE = type_2
            .SPN2NUM = num_2
            ' Any non-zero stored byte turns the flag on.
            .ELABSPN1 = (ATNF1 > 0)
            .ELABSPN2 = (ATNF2 > 0)

            Dim ppunti As New List(Of ADL_Point)
            For i As Integer = 0 To res.conf.PuntiCount - 1
                Try
                    ' Point i starts at byte 8*i of the points area: latitude in bytes 8i to 8i+3
                    ' and longitude in bytes 8i+4 to 8i+7.
                    Dim latStr As String = Nortaren_FHexFromHex(punti_str.Substring((0 + (8 * i)) * 2, 8), -1)
                    Dim lonStr As String = Nortaren_FHexFromHex(punti_str.Substring((4 + (8 * i)) * 2, 8), -1)
                    Dim latInt As String = Convert.ToInt32(latStr, 16)
                    Dim lonInt As String = Convert.ToInt32(lonStr, 16)
                    ppunti.Add(New ADL_Point With {.lat_int = latInt, .lon_int = lonInt})
                Catch ex As Exception
                    AggiornaLog(ex)
                End Try
            Next
            ' The setter caps the list at the area's maxPoint and resets conf.PuntiCount to the
            ' number of points actually read.
            .Punti = ppunti.ToArray
        End With
        Return res
    End Function

#End Region
End Class
