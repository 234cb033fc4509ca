' Main window of a tool that links to a unit over a serial port, a TCP socket or a modem data
' call, or works offline on a .cnf file that stands for it. Start and the data call open a link,
' then AvviaSessione reads the unit's R00 identity. That sets the shared firmware version
' (VERSIONECONNESSA) and model flags (ONLYMDC, ONLYMEA, ModalitaETS), enables the windows allowed,
' and starts Timer. Each Timer tick stops the timer, reads the status record and sensors
' (LeggiStato) and the shown peripheral tab (LeggiPeriferica), then restarts while BStop is
' visible. The version picks register addresses, and the model flags decide whether a node is
' asked directly or through R0R. ApriFileOffline sets the same version and flags from a file
' header. The R01 record's SPN list feeds currentRealtimeSPN, whose indexes match the grid rows
' and name the ZedGraph curves.
Imports System.IO.Ports
Imports System.Threading.Thread
Imports System.Math
Imports System.Drawing.Drawing2D

Imports System.Net.Sockets
Imports System.Management

Imports GR_muidbinterface

Imports System.Web
Imports ZedGraph

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filled in Main_Load from the application's version; NuovoFileOffline also writes it into a
    ''' new file's header.
    ''' </summary>
    Public Shared softwareVer As String


    ''' <summary>
    ''' Inclusive range of the digits of the R00 version field that AvviaSessione accepts for a full
    ''' unit: "v215b" gives 215, which is accepted, while 209 or 221 is not. MAX_FWver is also the
    ''' version an offline file gets when its header names none.
    ''' </summary>
    Public Const MIN_FWver As Integer = 210
    Public Const MAX_FWver As Integer = 220


    Public ass_tag As Assegnatore_TAG_GR
    ''' <summary>
    ''' Created in Main_Load; the window's messages pass through its Get_String_From_Tag with a tag
    ''' and an Italian text.
    ''' </summary>
    Public int_trad As Interfaccia_dbTraduzioni
    ''' <summary>
    ''' Both are passed to Load_Traduzioni in Main_Load, which sets them to 0 and False first.
    ''' </summary>
    Public language As Integer
    Public ShowTags As Boolean

    Public GBMDTSetupRTC_Visible As Boolean


    Dim Alt As Boolean
    Dim Ctr As Boolean
    Dim O As Boolean
    Dim P As Boolean
    Dim B As Boolean

    Dim A As Boolean
    Dim T As Boolean
    Dim EV As Boolean
    Dim U As Boolean
    Dim L As Boolean


    ''' <summary>
    ''' Index chosen in ComboBoxRealtimeSPNType; LeggiStato sends it as the address of R01, so it
    ''' picks the SPN source whose list ends the status record.
    ''' </summary>
    Dim selectedRTSPN_src As Integer


    Dim Disconnessione As Integer

    ''' <summary>
    ''' The raw R00 reply, fields separated by "|": model, version, serial.
    ''' </summary>
    Dim Dispositivo As String
    ''' <summary>
    ''' The CercaUnita task that BStart_Click waits on while pumping messages.
    ''' </summary>
    Dim tcon As System.Threading.Tasks.Task(Of String)

    ''' <summary>
    ''' Tick counters for the TX/RX lights. A value of 20 marks a fresh exchange, and
    ''' TCicloSistema_Tick counts both down to 0.
    ''' </summary>
    Public trx As Integer
    Public ttx As Integer
    Public RichiestaLettura As Boolean
    Public StringaLetta As String
    ''' <summary>
    ''' True once the modem answered OK to ATE0V1; ChiudiCollegamento clears it, so the next call
    ''' initialises the modem again.
    ''' </summary>
    Public ModemInizializzato As Boolean
    Public StopLoad

    ''' <summary>
    ''' Third R00 field, or "" when the reply has fewer fields.
    ''' </summary>
    Private SerialNumber As String

    ''' <summary>
    ''' Cube drawn in PperPos: m_faces rows index m_vertices, and m_brushes(i) fills face i. m_x and
    ''' m_y are the roll and pitch angles in degrees passed to the rotations.
    ''' </summary>
    Protected m_vertices() As Point3D
    Protected m_faces(,) As Integer
    Protected m_colors() As System.Drawing.Color
    Protected m_brushes() As System.Drawing.Brush
    Protected m_x As Integer
    Protected m_y As Integer
    Protected m_z As Integer

    ''' <summary>
    ''' Last roll and pitch drawn; LeggiStato repaints the cube only when one of them changes.
    ''' </summary>
    Protected RollOld As Integer
    Protected PitchOld As Integer

    ''' <summary>
    ''' Both are set together from the model field containing "MDC". When ONLYMDC is set,
    ''' LeggiCaselle asks the MDC node directly instead of through R0R.
    ''' </summary>
    Public ModalitaMDC As Boolean
    Public ONLYMDC As Boolean

    ''' <summary>
    ''' Elapsed-time counters shown in LTempoTrascorso; AvviaSessione zeroes them.
    ''' </summary>
    Dim Minuti As Integer
    Dim Secondi As Integer
    Dim Ore As Integer
    Dim MSO As String

    ''' <summary>
    ''' Index into coloriSfondo; ButtonSfondo_Click moves it in both directions with wrap-around.
    ''' </summary>
    Dim sfondoCounter As Integer

    ''' <summary>
    ''' Element i is shown in row i of DataGridViewRealtimeSPN. Both are cleared together when the
    ''' source changes and grow together in AggiornaRealtimeSPN, so the indexes stay in step.
    ''' </summary>
    Public currentRealtimeSPN As System.Collections.Generic.List(Of RealtimeSPN)

    Dim trspncb As CheckBox
    ''' <summary>
    ''' Clock for the chart's x axis in seconds; started on entering the tab and restarted by the
    ''' chart reset.
    ''' </summary>
    Dim spnChartTimer As Stopwatch
    ''' <summary>
    ''' Counts curves added since the last reset and picks each new curve's colour from coloriCurve.
    ''' </summary>
    Dim colorNumb As Integer

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TBStatoSim As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TBSockStato As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CBGPRSACT As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PBGPRS As System.Windows.Forms.ProgressBar
    Friend WithEvents CBSIM As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TBIP As System.Windows.Forms.TextBox
    Friend WithEvents TBStatoModem As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBStatoReteGSM As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBStatoReteGPRS As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxHealthStatus As System.Windows.Forms.GroupBox
    Friend WithEvents LabelHealthStatusUnsupported As System.Windows.Forms.Label
    Friend WithEvents LabelHealthStatusGood As System.Windows.Forms.Label
    Friend WithEvents LabelHealthStatusRepeatedWarning As System.Windows.Forms.Label
    Friend WithEvents LabelHealthStatusWarning As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents LabelHealthStatusRepeatedAlarm As System.Windows.Forms.Label
    Friend WithEvents LabelHealthStatusAlarm As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxGyroPresente As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The grid's column order is the field order of each tab-separated line that
    ''' BLeggiFromServer_Click loads; the IP and TEL columns are read on double-click.
    ''' </summary>
    Friend WithEvents DGWSOCKMDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKASSET As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKCODMEZZO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSockDESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKCDC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKIP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKTEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' While this tab is shown, each poll reads the MEA_STATO registers into the five MEA text
    ''' boxes below.
    ''' </summary>
    Friend WithEvents TabPageMEA As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxMeaPresente As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TBMeaCurrentPulse As System.Windows.Forms.TextBox
    Friend WithEvents TBMEACurrentSpeed As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSettingMEA As System.Windows.Forms.Button
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TBMeaIOErr As System.Windows.Forms.TextBox
    Friend WithEvents TBMeaDataErrro As System.Windows.Forms.TextBox
    Friend WithEvents TBMeaKmhSpeed As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxHMIPresente As System.Windows.Forms.CheckBox
    Friend WithEvents TBSENSCOR As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label

#Region "Avvio"
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the translation is guarded: a failure there is shown and the rest of the load still
        ' runs.
        Try
            int_trad = New Interfaccia_dbTraduzioni
            language = 0
            ShowTags = False
            int_trad.Load_Traduzioni(Me, language, ShowTags)
            LoadLang()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        softwareVer = My.Application.Info.Version.ToString
        ' Created before any poll or tab change, since AggiornaRealtimeSPN and
        ' TPControlMain_SelectedIndexChanged use them.
        currentRealtimeSPN = New System.Collections.Generic.List(Of RealtimeSPN)
        spnChartTimer = New Stopwatch

        ' The cube in PperPos: eight corners, six faces of four corners each, one colour a face.
        m_vertices = New Point3D() {New Point3D(-1, 1, -1), New Point3D(1, 1, -1), New Point3D(1, -1, -1), New Point3D(-1, -1, -1),
                                    New Point3D(-1, 1, 1), New Point3D(1, 1, 1), New Point3D(1, -1, 1), New Point3D(-1, -1, 1)}
        ' Each row lists a face's four corners in order around it, so FillPolygon draws a
        ' quadrilateral. Row i takes colour m_colors(i).
        m_faces = New Integer(,) {{0, 1, 2, 3}, {1, 5, 6, 2}, {5, 4, 7, 6}, {4, 0, 3, 7}, {0, 4, 5, 1}, {3, 2, 6, 7}}
        m_colors = New Color() {Color.SteelBlue, Color.LightSteelBlue, Color.SteelBlue, Color.LightSteelBlue, Color.DarkOrange, Color.Gray}
        ' Brushes are made once here and reused on every paint.
        ReDim m_brushes(m_colors.Length - 1)
        For i As Integer = 0 To m_colors.Length - 1
            m_brushes(i) = New SolidBrush(m_colors(i))
        Next

        PicTX.BackgroundImage = My.Resources.pallina_nera
        PicRX.BackgroundImage = My.Resources.pallina_nera
    End Sub

    ''' <summary>
    ''' Disposes the designer's components with the form, the timers among them, which would
    ''' otherwise go on ticking on a disposed window.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' The timers stop before the link closes, so no tick runs against a port that is closing.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Timer.Stop()
        TimerCollegamento.Stop()
        TCicloSistema.Stop()
        ChiudiCollegamento()
        Me.Close()
    End Sub
#End Region

#Region "Collegamento"
    Private Sub BStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStart.Click
        ' Disabled at once so the pumped messages below can't start a second search. It is
        ' re-enabled only on failure, since on success AvviaSessione hides it.
        BStart.Enabled = False
        Try
            If CBConnSock.Checked Then
                SocketUnita = New Net.Sockets.TcpClient
                ' CInt throws on a port box that isn't a number; the Catch then closes the link
                ' and shows the error.
                SocketUnita.Connect(TBIPSocket.Text, CInt(TBPortSocket.Text))
            Else
                ' The search runs beside the window, which keeps answering meanwhile.
                tcon = System.Threading.Tasks.Task.Run(Function() CercaUnita())
                ' DoEvents keeps the window repainting while CercaUnita probes the ports, and the
                ' Sleep keeps the loop from spinning.
                While Not tcon.IsCompleted
                    Application.DoEvents()
                    Sleep(10)
                End While
                ' "" from CercaUnita means no port gave a reply.
                If tcon.Result = "" Then
                    MsgBox(int_trad.Get_String_From_Tag("ST300", "Nessun dispositivo trovato"))
                    BStart.Enabled = True
                    Exit Sub
                End If
                SerialPortUart.PortName = tcon.Result
                SerialPortUart.ReadTimeout = 1500
                SerialPortUart.Open()
            End If
            ' Throws when R00 gets no answer, so the Catch below closes whatever was opened.
            AvviaSessione()
        Catch ex As Exception
            AggiornaLog(ex)
            MsgBox(ex.Message)
            ChiudiCollegamento()
            BStart.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' The first serial port where something answers R00 within a short time, or "".
    ''' </summary>
    Private Function CercaUnita() As String
        ' Runs on a worker thread and touches no window control. Ports are tried in the order
        ' GetPortNames gives, at SerialPortUart's baud rate.
        For Each porta As String In SerialPort.GetPortNames()
            Try
                Using prova As New SerialPort(porta, SerialPortUart.BaudRate)
                    prova.Open()
                    ' Old bytes are dropped so they can't pass for an answer.
                    prova.DiscardInBuffer()
                    prova.Write("R00" & vbCr)
                    ' Any non-empty reply ending in CR within 500 ms wins, whatever its text;
                    ' Using closes the port before the return or the next port.
                    If LeggiFino(prova.BaseStream, vbCr, 500) <> "" Then Return porta
                End Using
            Catch ex As Exception
                ' Not this port.
            End Try
        Next
        Return ""
    End Function

    ''' <summary>
    ''' With the link open: reads what answered (R00, R99), sets the session and shows it.
    ''' </summary>
    Private Sub AvviaSessione()
        ' Example: a reply "ABC-CAN|v215b|0042" gives model "ABC-CAN", VERSIONECONNESSA 215,
        ' VERSIONECONNESSACHAR "vb" and serial "0042". LavoraCan is True, and unita is True since
        ' no MDC, MEA or ETS appears.
        Dispositivo = RDW_Command("R00")
        ' Thrown so the caller's Catch closes the link.
        If Dispositivo = "" Then Throw New Exception(int_trad.Get_String_From_Tag("ST301", "Il dispositivo non risponde"))
        Dim campi() As String = Split(Dispositivo, "|")
        Dim versione As String = If(campi.Length > 1, campi(1), "")
        ' Val of the digits alone; a field with no digits gives 0, which no full unit accepts.
        VERSIONECONNESSA = Val(System.Text.RegularExpressions.Regex.Replace(versione, "[^\d]", ""))
        VERSIONECONNESSACHAR = System.Text.RegularExpressions.Regex.Replace(versione, "[^A-Za-z]", "")
        SerialNumber = If(campi.Length > 2, campi(2), "")
        ' A model containing "BT" means the bootloader answered: no version warning, and only the
        ' firmware window is enabled.
        Dim bootloader As Boolean = campi(0).Contains("BT")

        ONLYMDC = campi(0).Contains("MDC")
        ModalitaMDC = ONLYMDC
        ONLYMEA = campi(0).Contains("MEA")
        ModalitaMEA = ONLYMEA
        ModalitaETS = campi(0).Contains("ETS")
        ' A MELVARIACan works on the CAN bus, which Setting's CAN scan records.
        LavoraCan = campi(0).ToUpper().Contains("CAN")
        ' A full unit is none of the three node models; only full units get the status record and
        ' the version check.
        Dim unita As Boolean = Not (ONLYMDC Or ONLYMEA Or ModalitaETS)

        Me.Text = "MELVARIA - " & Replace(Dispositivo, "|", " ") & " BL " & Replace(RDW_Command("R99"), "|", " ")

        ' Node models always count as supported; a full unit must fall within
        ' MIN_FWver..MAX_FWver.
        Dim supportata As Boolean = Not unita OrElse (VERSIONECONNESSA >= MIN_FWver And VERSIONECONNESSA <= MAX_FWver)
        If Not bootloader And Not supportata Then
            MsgBox(int_trad.Get_String_From_Tag("ST302", "Versione firmware non supportata:") & " " & versione)
        End If
        ' The firmware window stays enabled even in the bootloader or with unsupported firmware,
        ' so new firmware can still be loaded.
        Dim finestre As Boolean = Not bootloader And supportata
        BMDTSetting.Enabled = finestre And unita
        BSPN.Enabled = finestre And (unita Or ONLYMDC)
        BGestioneUtenti.Enabled = finestre And unita
        BGestioneRegistri.Enabled = finestre And unita
        BSettingMDC.Enabled = finestre And (unita Or ONLYMDC)
        ButtonSettingMEA.Enabled = finestre And (unita Or ONLYMEA)
        BGestioneFirmware.Enabled = True

        Ore = 0
        Minuti = 0
        Secondi = 0
        LTempoTrascorso.Text = "00:00:00"
        Lportacomchiusa.Visible = False
        GBConnessioneSock.Visible = False
        GBLavoraOffline.Visible = False
        GBSelStato.Visible = True
        BStart.Visible = False
        BStop.Visible = True
        BStop.Enabled = True
        ' No poll is started when the windows are disabled, for example in the bootloader.
        If finestre Then Timer.Start()
    End Sub

    ''' <summary>
    ''' Also called by CBLavoraOffline_CheckedChanged with no link open, so every step here must run
    ''' whether or not a link exists.
    ''' </summary>
    Private Sub BStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStop.Click
        Timer.Stop()
        ChiudiCollegamento()
        GBSelStato.Visible = False
        GBConnessioneSock.Visible = CBConnSock.Checked
        BStop.Visible = False
        BStart.Visible = True
        BStart.Enabled = True
        ' Every window button is disabled, firmware included; going offline, ApriFileOffline then
        ' enables buttons by the file's model.
        For Each finestra As Button In {BMDTSetting, BSPN, BGestioneUtenti, BGestioneRegistri, BSettingMDC, ButtonSettingMEA, BGestioneFirmware}
            finestra.Enabled = False
        Next
        Me.Text = "MELVARIA"
    End Sub

    Private Sub CBConnSock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBConnSock.CheckedChanged
        GBConnessioneSock.Visible = CBConnSock.Checked
        If CBConnSock.Checked Then
            GBSelStato.Visible = False
            GBLavoraOffline.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Can be called with nothing open: each kind of link is checked before it is closed.
    ''' </summary>
    Private Sub ChiudiCollegamento()
        Try
            If SerialPortUart.IsOpen Then SerialPortUart.Close()
            If SocketUnita IsNot Nothing Then SocketUnita.Close()
            ' Set to Nothing so Collegato stops counting the socket.
            SocketUnita = Nothing
            If SerialPortModem.IsOpen Then
                ' Only a data call is hung up; a modem port that is merely open is just closed.
                If LavoraChiamataDati Then
                    ' Back to command mode (one second of silence each side of "+++"), then hang up.
                    Sleep(1100)
                    SerialPortModem.Write("+++")
                    Sleep(1100)
                    ComandoModem("ATH", 2000)
                    LStatoChiamata.Text = ""
                End If
                SerialPortModem.Close()
            End If
            ' Cleared on every close, so the next call dials again after initialising the modem.
            LavoraChiamataDati = False
            ModemInizializzato = False
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub TimerCollegamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCollegamento.Tick
        ' Counts only while a session is shown. Example rollover: at 00:59:59 the seconds reach 60
        ' and wrap to 0, the minutes reach 60 and wrap, and the label shows 01:00:00.
        If Not BStop.Visible Then Exit Sub
        Secondi += 1
        If Secondi = 60 Then
            Secondi = 0
            Minuti += 1
        End If
        If Minuti = 60 Then
            Minuti = 0
            Ore += 1
        End If
        LTempoTrascorso.Text = Formatta00(Ore) & ":" & Formatta00(Minuti) & ":" & Formatta00(Secondi)
        ' Shows the port-closed label as soon as Collegato finds no live link.
        Lportacomchiusa.Visible = Not Collegato()
    End Sub

    ''' <summary>
    ''' RDW_Command sets ttx and trx when a line goes out and a reply comes in: the lights stay
    ''' green for that many ticks, then go back to black.
    ''' </summary>
    Private Sub TCicloSistema_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCicloSistema.Tick
        ' A light turns green on the tick that sees 20 and black on the tick that sees 1, so after
        ' a set to 20 it stays green for 19 ticks.
        If ttx = 20 Then PicTX.BackgroundImage = My.Resources.pallina_verde
        If ttx = 1 Then PicTX.BackgroundImage = My.Resources.pallina_nera
        If ttx > 0 Then ttx -= 1
        If trx = 20 Then PicRX.BackgroundImage = My.Resources.pallina_verde
        If trx = 1 Then PicRX.BackgroundImage = My.Resources.pallina_nera
        If trx > 0 Then trx -= 1
    End Sub
#End Region

#Region "Finestre MEA"
    Private Sub ButtonSettingMEA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSettingMEA.Click
        Try
            SettingMEA.Show()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
#End Region

#Region "Lavora offline"
    Private Sub CBLavoraOffline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBLavoraOffline.CheckedChanged
        ' Stored first: Timer_Tick checks it and stops polling while offline.
        LavoraOffline = CBLavoraOffline.Checked
        ' As Stop: what was open closes and the windows wait, here for a file that stands for the unit.
        BStop_Click(sender, e)
        BStart.Enabled = Not LavoraOffline
        GBLavoraOffline.Visible = LavoraOffline
        If LavoraOffline Then
            GBConnessioneSock.Visible = False
            ' With "last configuration" ticked, entering offline loads the remembered file at
            ' once.
            CBLastConfig_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub CBLastConfig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBLastConfig.CheckedChanged
        ' The file buttons only work while the remembered file isn't in use.
        BCaricaFileImporta.Enabled = Not CBLastConfig.Checked
        BGeneraNuovoCNF.Enabled = Not CBLastConfig.Checked
        If Not (CBLastConfig.Checked And LavoraOffline) Then Exit Sub
        Try
            If IO.File.Exists(My.Settings.UltimoFileOffline) Then
                ApriFileOffline(My.Settings.UltimoFileOffline)
            Else
                ' No file used yet: the buttons choose one.
                CBLastConfig.Checked = False
            End If
        Catch ex As Exception
            AggiornaLog(ex)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BCaricaFileImporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCaricaFileImporta.Click
        Try
            OFDImporta.InitialDirectory = Application.StartupPath
            OFDImporta.SupportMultiDottedExtensions = False
            OFDImporta.Filter = "cnf (*.cnf)|*.cnf"
            ' Only a confirmed choice is opened; Cancel changes nothing.
            If OFDImporta.ShowDialog = Windows.Forms.DialogResult.OK Then ApriFileOffline(OFDImporta.FileName)
        Catch ex As Exception
            AggiornaLog(ex)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BGeneraNuovoCNF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGeneraNuovoCNF.Click
        Try
            SFDEsporta.InitialDirectory = Application.StartupPath
            SFDEsporta.Filter = "cnf (*.cnf)|*.cnf"
            SFDEsporta.DefaultExt = "cnf"
            If SFDEsporta.ShowDialog = Windows.Forms.DialogResult.OK Then NuovoFileOffline(SFDEsporta.FileName)
        Catch ex As Exception
            AggiornaLog(ex)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes at percorso a .cnf with the export's header line, for the newest firmware this
    ''' program supports and no serial or bootloader, and no commands; then works on it.
    ''' </summary>
    Friend Sub NuovoFileOffline(ByVal percorso As String)
        ' ApriFileOffline reads this header back: the text after the firmware label, split at
        ' spaces, gives the model word written here and then MAX_FWver. The file therefore opens
        ' as a full unit at the newest supported version.
        Dim intestazione As String = int_trad.Get_String_From_Tag("ST230", "Versione Software") & ": " & softwareVer & " build " & Me.GetType().Assembly.GetName().Version.Revision.ToString & " " & int_trad.Get_String_From_Tag("ST231", "Versione Firmware") & ":MELVARIA " & MAX_FWver & "  " & int_trad.Get_String_From_Tag("ST232", "Versione Bootloader") & ": " & vbCrLf & vbCrLf
        IO.File.WriteAllText(percorso, intestazione, System.Text.Encoding.ASCII)
        ApriFileOffline(percorso)
    End Sub

    ''' <summary>
    ''' Makes the .cnf at percorso stand for the unit: firmware version and model from its header
    ''' (the newest supported version when it has none), the warning when the header is missing or
    ''' a line is no command, then the windows that work offline.
    ''' </summary>
    Friend Sub ApriFileOffline(ByVal percorso As String)
        Dim righe() As String = IO.File.ReadAllLines(percorso)
        Dim etichetta As String = int_trad.Get_String_From_Tag("ST231", "Versione Firmware") & ":"
        ' The header is recognised only when the first line contains the firmware label, in the
        ' current language.
        Dim intestata As Boolean = righe.Length > 0 AndAlso righe(0).Contains(etichetta)
        ' After the label comes R00 with spaces for "|": model, version, serial.
        Dim firmware() As String = If(intestata, Split(righe(0).Substring(righe(0).IndexOf(etichetta) + etichetta.Length), " "), {""})
        ' Without a header, firmware is {""}: no model flags are set, and the version is
        ' MAX_FWver.
        Dim versione As String = If(firmware.Length > 1, firmware(1), CStr(MAX_FWver))
        VERSIONECONNESSA = Val(System.Text.RegularExpressions.Regex.Replace(versione, "[^\d]", ""))
        VERSIONECONNESSACHAR = System.Text.RegularExpressions.Regex.Replace(versione, "[^A-Za-z]", "")
        ' After the header, each line must be empty or start with an optional "R0R n$" followed by
        ' an uppercase letter and two digits or uppercase letters, then a space or the end. "R0R
        ' 3$W07 12" passes; "w07 12" does not.
        Dim comandi As Boolean = righe.Skip(If(intestata, 1, 0)).All(Function(r) r = "" OrElse System.Text.RegularExpressions.Regex.IsMatch(r, "^(R0R \d+\$)?[A-Z][0-9A-Z]{2}( |$)"))
        ' The two warnings show when the header is missing or any line fails the pattern.
        LW1.Visible = Not (intestata And comandi)
        LW2.Visible = LW1.Visible

        ' The model says, as at Start, whether the file's lines go to a node through R0R.
        ONLYMDC = firmware(0).Contains("MDC")
        ModalitaMDC = ONLYMDC
        ONLYMEA = firmware(0).Contains("MEA")
        ModalitaMEA = ONLYMEA
        ModalitaETS = firmware(0).Contains("ETS")
        Dim unita As Boolean = Not (ONLYMDC Or ONLYMEA Or ModalitaETS)
        ' Offline, buttons depend only on the file's model, since there is no bootloader or
        ' version check to apply.
        BMDTSetting.Enabled = unita
        BSPN.Enabled = unita Or ONLYMDC
        BGestioneUtenti.Enabled = unita
        BSettingMDC.Enabled = unita Or ONLYMDC
        ButtonSettingMEA.Enabled = unita Or ONLYMEA

        ' Remembered in the settings so CBLastConfig can open it again next time.
        FileOffline = percorso
        My.Settings.UltimoFileOffline = percorso
        TBFileImportato.Text = percorso
    End Sub
#End Region

#Region "Stato"
    ''' <summary>
    ''' The poll, while a link is open and neither offline nor exporting (its reads would go into the
    ''' export file): the unit's status record (R01) and sensors, then the registers of the
    ''' peripheral whose tab is shown. The timer waits meanwhile. Offline
    ''' there is no unit to poll: the windows start Main's Timer again after their work, and it
    ''' stops at its next tick.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Stopped first, so the wait before the next poll counts from the end of this one rather
        ' than its start.
        Timer.Stop()
        If LavoraOffline Or SaveOnExpFile Or Not Collegato() Then Exit Sub
        Try
            ' Node models have no R01 record, so the health labels fall back to Unsupported.
            If ONLYMDC Or ONLYMEA Or ModalitaETS Then
                MostraSalute(-1)
            Else
                LeggiStato()
            End If
            LeggiPeriferica()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' Restarts only while a session is shown; after Stop the poll stays off.
        If BStop.Visible Then Timer.Start()
    End Sub

    Private Function Collegato() As Boolean
        ' And and AndAlso bind tighter than Or: the link is live when the UART is open, or the
        ' socket exists and is connected, or a data call is up on an open modem port.
        Return SerialPortUart.IsOpen Or SocketUnita IsNot Nothing AndAlso SocketUnita.Connected Or LavoraChiamataDati And SerialPortModem.IsOpen
    End Function

    ''' <summary>
    ''' R01 gives one record in the unit's log layout (GestioneRegistri.MNG_LOG): user|code|
    ''' password|time ddMMyyHHmmss|latitude|longitude|GPS power,fix|profile|logged UID-name-read
    ''' UID|signal|ADL|IP|netcode,BSC,LAC|GPRS|GSM|GPRS service|direction|MDC|SD|charge|SIM|
    ''' accelerometer|modem|code;level;value|... Its address is the SPN source of the Realtime SPN
    ''' tab, whose SPN the list holds.
    ''' </summary>
    Private Sub LeggiStato()
        Dim orologio As Stopwatch = Stopwatch.StartNew()
        ' The limit of 24 pieces keeps the last field, the SPN list, whole despite its own "|":
        ' "...|100;0;12|200;2;5" leaves "100;0;12|200;2;5" in campo(23).
        Dim campo() As String = Split(RDW_Command("R01", selectedRTSPN_src), "|", 24)
        ' Round-trip time of the R01 request alone.
        LPing.Text = orologio.ElapsedMilliseconds & " ms"
        ' A shorter reply is no full record: the health label shows Unsupported and no other box
        ' is touched.
        If campo.Length < 24 Then
            MostraSalute(-1)
            Exit Sub
        End If
        ' The first twelve digits ddMMyyHHmmss become "dd/MM/yy HH:mm:ss"; a field that doesn't
        ' start with twelve digits is shown unchanged.
        LLastTrace.Text = System.Text.RegularExpressions.Regex.Replace(campo(3), "^(\d\d)(\d\d)(\d\d)(\d\d)(\d\d)(\d\d).*", "$1/$2/$3 $4:$5:$6")
        TBLat.Text = Coordinata(campo(4))
        TBLon.Text = Coordinata(campo(5))
        ' The trailing "," guarantees gps(1) exists: a field "1" gives {"1", ""}, so power is on
        ' and fix is off.
        Dim gps() As String = Split(campo(6) & ",", ",")
        CBGPSPWR.Checked = Val(gps(0)) <> 0
        CBGPSFIX.Checked = Val(gps(1)) <> 0
        TBProfilo.Text = campo(7)
        ' The "--" guarantees three parts, so an empty field leaves both boxes empty instead of
        ' throwing.
        Dim utente() As String = Split(campo(8) & "--", "-")
        TBNomeUID.Text = utente(1)
        TBUIDCONNESSO.Text = utente(2)
        ' Clamped to the bar's range, so an out-of-range signal shows as empty or full instead of
        ' throwing.
        PBGPRS.Value = Max(PBGPRS.Minimum, Min(PBGPRS.Maximum, CInt(Val(campo(9)))))
        TBIP.Text = campo(11)
        ' Same guard: at least three parts, so a missing BSC or LAC shows as "".
        Dim cella() As String = Split(campo(12) & ",,", ",")
        TBNetCode.Text = cella(0)
        TBBSC.Text = cella(1)
        TBLAC.Text = cella(2)
        CBGPRSACT.Checked = Val(campo(13)) <> 0
        TBStatoReteGSM.Text = NomeStato(STATI_GSM, campo(14))
        TBStatoReteGPRS.Text = NomeStato(STATI_GPRS, campo(15))
        TBDirezione.Text = campo(16)
        CBMDC.Checked = Val(campo(17)) <> 0
        TBStatoSD.Text = If(Val(campo(18)) <> 0, "OK", "KO")
        TBStatoInCarica.Text = NomeStato(STATI_CARICA, campo(19))
        TBStatoSim.Text = NomeStato(STATI_SIM, campo(20))
        ' Any non-zero SIM code ticks the box, while the text above shows the code's name.
        CBSIM.Checked = Val(campo(20)) <> 0
        CBACC.Checked = Val(campo(21)) <> 0
        TBStatoModem.Text = NomeStato(STATI_MODEM, campo(22))
        AggiornaRealtimeSPN(campo(23))

        ' Each key names one decimal register (area 09), whose address FirmwareAddress finds for
        ' the connected version.
        Dim sensori As New Dictionary(Of String, TextBox) From {{"G_VBint", TBTensioneInterna}, {"G_VBext", TBTensioneEsterna}, {"G_VAux", TBAI05vMELVARIA}, {"G[X]", TBAIX}, {"G[Y]", TBAIY}, {"G[Z]", TBAIZ}}
        For Each sensore In sensori
            LeggiCaselle(0, "09", sensore.Key, 0, sensore.Value)
        Next
        ' Eight presence flags at consecutive byte addresses starting from PERIFERICHE, in the
        ' order of the boxes.
        LeggiCaselle(0, "07", "PERIFERICHE", 1, CBMDCL, CBETSUP, CBBatteryGuard, CBMTW, CheckBoxFramPresente, CheckBoxGyroPresente, CheckBoxHMIPresente, CheckBoxMeaPresente)
        FRAM_PRESENTE = CheckBoxFramPresente.Checked
        ' Val reads only "." as the decimal point, so the local separator shown in the boxes is
        ' replaced first.
        Dim gx As Double = Val(TBAIX.Text.Replace(GetSeparator(), "."))
        Dim gy As Double = Val(TBAIY.Text.Replace(GetSeparator(), "."))
        Dim gz As Double = Val(TBAIZ.Text.Replace(GetSeparator(), "."))
        ' Roll is atan2(gy, gz) and pitch is atan2(-gx, √(gy²+gz²)), in degrees. Example: gx 0, gy
        ' 1, gz 0 gives roll 90 and pitch 0; gravity along z alone gives 0 and 0.
        Dim roll As Integer = CInt(Atan2(gy, gz) * 180 / PI)
        Dim pitch As Integer = CInt(Atan2(-gx, Sqrt(gy * gy + gz * gz)) * 180 / PI)
        TBRoll.Text = roll
        TBPitch.Text = pitch
        ' Repaints only on a change, so an unchanged position costs no drawing.
        If roll <> RollOld Or pitch <> PitchOld Then
            RollOld = roll
            PitchOld = pitch
            m_x = roll
            m_y = pitch
            PperPos.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' The name at the code's place in a list of states, or the code itself where the list has none.
    ''' </summary>
    Private Function NomeStato(ByVal nomi() As String, ByVal codice As String) As String
        ' Example: code "2" with five names gives nomi(2); "7", "-1" or "x" is returned as it
        ' came.
        Return If(IsNumeric(codice) AndAlso Val(codice) >= 0 AndAlso Val(codice) < nomi.Length, nomi(CInt(Val(codice))), codice)
    End Function

    ''' <summary>
    ''' A record's "ddmm.mmmm,H" in decimal degrees with "." (negative unless H is N or E); a field
    ''' too short to hold one gives 0.
    ''' </summary>
    Private Function Coordinata(ByVal testo As String) As String
        ' The last nine characters are seven of minutes "mm.mmmm", a comma and the hemisphere.
        ' Example: "4530.1234,N" gives 45 + 30.1234/60 = 45.502057, and "01230.0000,W" gives -(12
        ' + 0.5) = -12.5.
        If testo.Length < 10 Then Return "0"
        Dim gradi As Double = Val(testo.Substring(0, testo.Length - 9)) + Val(testo.Substring(testo.Length - 9, 7)) / 60
        If Not (testo.Contains("N") Or testo.Contains("E")) Then gradi = -gradi
        ' Invariant culture keeps "." as the separator whatever the system's locale.
        Return Round(gradi, 6).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' One of the six health labels: Good to Allarme ripetuto by the highest alarm level 0 to 4,
    ''' Unsupported for any other (-1 where there is no status record).
    ''' </summary>
    Private Sub MostraSalute(ByVal livello As Integer)
        ' Exactly one label is visible afterwards. Example: level 2 shows RepeatedWarning, while
        ' -1 or 5 shows Unsupported.
        Dim etichette() As System.Windows.Forms.Label = {LabelHealthStatusGood, LabelHealthStatusWarning, LabelHealthStatusRepeatedWarning, LabelHealthStatusAlarm, LabelHealthStatusRepeatedAlarm}
        For i As Integer = 0 To etichette.Length - 1
            etichette(i).Visible = (i = livello)
        Next
        LabelHealthStatusUnsupported.Visible = livello < 0 Or livello >= etichette.Length
    End Sub

    ''' <summary>
    ''' The boxes of the peripheral tab shown, from that node's registers named in FirmwareAddress.
    ''' </summary>
    Private Sub LeggiPeriferica()
        ' Only the shown tab is read, so hidden tabs add no traffic to the poll. The step given
        ' for each area is 1, 4 or 20.
        Select Case TPControlMain.SelectedTab.Name
            Case TabPageMDCIO.Name
                LeggiCaselle(NODEMDC, "07", "MDC_IO", 1, CBDI1, CBDI2, CBDI3, CBDI4, CBDI5, CBDI6, CBDI7, CBDI8, RL1MDC, RL2MDC, RL3MDC, RL4MDC, CBJ1939, CBFSC, CheckBox1, CBRM, CBCH)
                LeggiCaselle(NODEMDC, "09", "MDC_AI", 4, CBAI1, CBAI2, CBAI3, CBAI4, CBAI5, CBAI6, CBAI7, CBAI8, TBVin)
                LeggiCaselle(NODEMDC, "08", "MDC_RPM", 4, TBRpmMDC)
            Case TabPageMDCLIO.Name
                LeggiCaselle(NODEETSDN, "07", "ETS_IO", 1, CBETSIP1, CBETSIP2, CBETSIN1, CBETSIN2, CBETSRL1, CBETSRL2, CBETSRL3)
                LeggiCaselle(NODEETSDN, "09", "ETS_AI", 4, TBETSVin, TBETSIP3)
            Case TabPageLettoreNFC.Name
                LeggiCaselle(NODEETSUP, "0S", "ETS_UID", 20, TBUID)
            Case TabPageMEA.Name
                LeggiCaselle(NODEMEA, "08", "MEA_STATO", 4, TBMEACurrentSpeed, TBMeaCurrentPulse, TBMeaKmhSpeed, TBMeaDataErrro, TBMeaIOErr)
            Case TabPageMTWStato.Name
                LeggiCaselle(0, "0S", "MTW_STATO", 20, TBWifiStatoModem, TBWifiStatoRete, TBDHCP, TBIndirizzoIP, TBSubnetmask, TBGateway, TBMacAddress, LSSIDRete, LUptime, TBTotalNetworkFound, TBTotalNetworkAnalyzed)
                ' Ticked when the count just read is above 0.
                CBSomeNetworkFound.Checked = Val(TBTotalNetworkFound.Text) > 0
        End Select
    End Sub

    ''' <summary>
    ''' Fills each box from node nodo's registers of one area (07 bytes, 08 numbers, 09 decimals,
    ''' 0S texts), the first at chiave's address and each next one passo further on: a CheckBox is
    ''' ticked by a value other than 0, another box shows the value. The unit and the node
    ''' connected are asked directly, the others through "R0R".
    ''' </summary>
    Private Sub LeggiCaselle(ByVal nodo As Integer, ByVal area As String, ByVal chiave As String, ByVal passo As Integer, ByVal ParamArray caselle() As Control)
        ' Node 0 is the unit itself. Example: on a full unit, MDC registers go as "R0R
        ' <NODEMDC>$R07"; with ONLYMDC set, they go as a plain "R07".
        Dim diretto As Boolean = nodo = 0 Or (nodo = NODEMDC And ONLYMDC) Or (nodo = NODEMEA And ONLYMEA) Or ((nodo = NODEETSUP Or nodo = NODEETSDN) And ModalitaETS)
        ' Addresses follow the version connected, or the offline file's version.
        Dim indirizzo As Integer = New FirmwareAddress(VERSIONECONNESSA).getAddressOf(chiave)
        For i As Integer = 0 To caselle.Length - 1
            ' Box i is at the key's address plus passo × i: with address 100 and step 4, the boxes
            ' read 100, 104, 108 and so on.
            Dim valore As String = RDW_Command(If(diretto, "", "R0R " & nodo & "$") & "R" & area, indirizzo + passo * i, "", False, area = "09")
            If TypeOf caselle(i) Is CheckBox Then
                CType(caselle(i), CheckBox).Checked = Val(valore) <> 0
            Else
                caselle(i).Text = valore
            End If
        Next
    End Sub

    ''' <summary>
    ''' The cube turned by roll (m_x) and pitch (m_y), its faces drawn from the farthest.
    ''' </summary>
    Private Sub PperPos_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PperPos.Paint
        ' A paint can arrive before Main_Load has built the cube.
        If m_vertices Is Nothing Then Exit Sub
        Dim punti(m_vertices.Length - 1) As Point3D
        For i As Integer = 0 To m_vertices.Length - 1
            ' Each corner is turned about X by roll, then about Y by pitch, then projected into
            ' the box's size.
            punti(i) = m_vertices(i).RotateX(m_x).RotateY(m_y).RotateZ(m_z).Project(PperPos.Width, PperPos.Height, 128, 4)
        Next
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        ' Faces are sorted by the sum of their corners' Z, largest first, so nearer faces are
        ' painted over farther ones.
        For Each faccia As Integer In Enumerable.Range(0, m_faces.GetLength(0)).OrderByDescending(Function(f) Enumerable.Range(0, 4).Sum(Function(k) punti(m_faces(f, k)).Z))
            Dim angoli() As PointF = Enumerable.Range(0, 4).Select(Function(k) New PointF(punti(m_faces(faccia, k)).X, punti(m_faces(faccia, k)).Y)).ToArray()
            e.Graphics.FillPolygon(m_brushes(faccia), angoli)
            e.Graphics.DrawPolygon(Pens.Black, angoli)
        Next
    End Sub
#End Region

#Region "Realtime SPN"
    ''' <summary>
    ''' The chart's background colours (sfondoCounter), and one colour a new curve in turn
    ''' (colorNumb).
    ''' </summary>
    Private ReadOnly coloriSfondo() As Color = {Color.White, Color.Black, Color.LightYellow, Color.LightCyan, Color.Gainsboro}
    ''' <summary>
    ''' Curves take these colours in turn through Mod: the eighth curve after a reset is red again.
    ''' </summary>
    Private ReadOnly coloriCurve() As Color = {Color.Red, Color.Blue, Color.Green, Color.Orange, Color.Magenta, Color.Brown, Color.DarkCyan}
    ''' <summary>
    ''' Width of every curve, kept at 1 or more by ButtonSpessore_Click.
    ''' </summary>
    Private spessoreLinea As Single = 1

    ''' <summary>
    ''' The poll reads the tab shown (LeggiPeriferica); entering the Realtime SPN tab prepares the
    ''' chart.
    ''' </summary>
    Private Sub TPControlMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPControlMain.SelectedIndexChanged
        ' Only entering the Realtime SPN tab prepares the chart.
        If TPControlMain.SelectedTab IsNot TPRealSPN Then Exit Sub
        Dim pannello As GraphPane = ZedGraphRTSPN.GraphPane
        pannello.Title.Text = TPRealSPN.Text
        pannello.XAxis.Title.Text = "s"
        pannello.YAxis.Title.Text = Column3.HeaderText
        pannello.Chart.Fill = New Fill(coloriSfondo(sfondoCounter))
        ' The first entry selects the current source, which raises
        ' ComboBoxRealtimeSPNType_SelectedIndexChanged and so clears the list, the grid and the
        ' curves.
        If ComboBoxRealtimeSPNType.SelectedIndex < 0 Then ComboBoxRealtimeSPNType.SelectedIndex = selectedRTSPN_src
        ' Start leaves a running Stopwatch running, so the x axis keeps counting across tab
        ' changes.
        spnChartTimer.Start()
        ZedGraphRTSPN.AxisChange()
        ZedGraphRTSPN.Invalidate()
    End Sub

    Private Sub ComboBoxRealtimeSPNType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRealtimeSPNType.SelectedIndexChanged
        ' The list, grid and curves are emptied together, so their indexes again refer to the same
        ' SPN for the new source.
        selectedRTSPN_src = ComboBoxRealtimeSPNType.SelectedIndex
        currentRealtimeSPN.Clear()
        DataGridViewRealtimeSPN.Rows.Clear()
        ButtonResetZedGraph_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Each "code;level;value" of the record updates its SPN in currentRealtimeSPN and its grid row
    ''' (added the first time), and adds a point to the curve of each row ticked in "Genera
    ''' grafico", keeping at most NUD_RTSPN_maxPoints. The highest level picks the health label.
    ''' </summary>
    Private Sub AggiornaRealtimeSPN(ByVal elenco As String)
        ' Example: "100;0;12.5|200;3;7" updates two SPN, and the highest level, 3, shows the Alarm
        ' label. An empty list leaves the maximum at 0, which shows Good.
        Dim massimo As Integer = 0
        For Each voce As String In Split(elenco, "|")
            Dim parti() As String = Split(voce, ";")
            ' Items with fewer than three parts are skipped; a level that isn't a number counts as
            ' 0.
            If parti.Length < 3 Then Continue For
            Dim spn As New RealtimeSPN With {.code = parti(0), .alarmSt = CInt(Val(parti(1))), .value = parti(2)}
            massimo = Max(massimo, spn.alarmSt)
            ' A code not seen before is appended to both the list and the grid, which keeps list
            ' index and row index equal.
            Dim riga As Integer = currentRealtimeSPN.FindIndex(Function(s) s.code = spn.code)
            If riga < 0 Then
                currentRealtimeSPN.Add(spn)
                riga = DataGridViewRealtimeSPN.Rows.Add(spn.code)
            Else
                currentRealtimeSPN(riga) = spn
            End If
            DataGridViewRealtimeSPN.Rows(riga).Cells(1).Value = NomeStato(LIVELLI_ALLARME, parti(1))
            DataGridViewRealtimeSPN.Rows(riga).Cells(2).Value = spn.value
        Next
        MostraSalute(massimo)

        For i As Integer = 0 To currentRealtimeSPN.Count - 1
            ' Column 3 is the tick box; EditedFormattedValue also counts a tick not yet committed.
            If Not CBool(DataGridViewRealtimeSPN.Rows(i).Cells(3).EditedFormattedValue) Then Continue For
            ' Curves are found by their label, the SPN code, so each SPN keeps one curve until the
            ' next reset.
            Dim curva As LineItem = ZedGraphRTSPN.GraphPane.CurveList(currentRealtimeSPN(i).code)
            If curva Is Nothing Then
                curva = ZedGraphRTSPN.GraphPane.AddCurve(currentRealtimeSPN(i).code, New PointPairList, coloriCurve(colorNumb Mod coloriCurve.Length), SymbolType.Circle)
                colorNumb += 1
                curva.Line.Width = spessoreLinea
                curva.Symbol.IsVisible = CheckBoxPallino.Checked
            End If
            ' x is the seconds since the chart clock started, y is Val of the value, and a value
            ' that isn't a number plots as 0.
            curva.AddPoint(spnChartTimer.Elapsed.TotalSeconds, Val(currentRealtimeSPN(i).value))
            ' The oldest points are dropped until the count fits: with a maximum of 100 and 101
            ' points, the first point goes.
            While curva.Points.Count > NUD_RTSPN_maxPoints.Value
                CType(curva.Points, IPointListEdit).RemoveAt(0)
            End While
        Next
        ZedGraphRTSPN.AxisChange()
        ZedGraphRTSPN.Invalidate()
    End Sub

    Private Sub ButtonResetZedGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetZedGraph.Click
        ' After a reset, colours start again from red and time starts again from 0.
        ZedGraphRTSPN.GraphPane.CurveList.Clear()
        colorNumb = 0
        spnChartTimer.Restart()
        ZedGraphRTSPN.AxisChange()
        ZedGraphRTSPN.Invalidate()
    End Sub

    Private Sub ButtonSfondo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrevSfondo.Click, ButtonNextSfondo.Click
        ' Previous adds Length−1, which is −1 modulo Length without going negative: from 0 it
        ' gives (0+4) Mod 5 = 4.
        sfondoCounter = (sfondoCounter + If(sender Is ButtonNextSfondo, 1, coloriSfondo.Length - 1)) Mod coloriSfondo.Length
        ZedGraphRTSPN.GraphPane.Chart.Fill = New Fill(coloriSfondo(sfondoCounter))
        ZedGraphRTSPN.Invalidate()
    End Sub

    Private Sub ButtonSpessore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSmilza.Click, ButtonIngrossa.Click
        ' Each click adds or removes 1 but never goes below 1; the width goes to existing curves
        ' here and to new ones in AggiornaRealtimeSPN.
        spessoreLinea = Max(1, spessoreLinea + If(sender Is ButtonIngrossa, 1, -1))
        For Each curva As LineItem In ZedGraphRTSPN.GraphPane.CurveList
            curva.Line.Width = spessoreLinea
        Next
        ZedGraphRTSPN.Invalidate()
    End Sub

    Private Sub CheckBoxPallino_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPallino.CheckedChanged
        For Each curva As LineItem In ZedGraphRTSPN.GraphPane.CurveList
            curva.Symbol.IsVisible = CheckBoxPallino.Checked
        Next
        ZedGraphRTSPN.Invalidate()
    End Sub
#End Region

#Region "Finestre Firmware"
    ''' <summary>
    ''' Opens the firmware update. After R98 the unit answers nothing else, so the poll stays stopped
    ''' while the window is open, and starts again when it closes if it was running.
    ''' </summary>
    Private Sub BGestioneFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGestioneFirmware.Click
        ' Timer.Enabled is read before the Stop, so the poll restarts on close only if it was
        ' running.
        If Timer.Enabled Then AddHandler FirmwareUpdater.FormClosed, Sub() Timer.Start()
        Timer.Stop()
        FirmwareUpdater.Show()
    End Sub
#End Region

#Region "Finestre Utenti"
    Private Sub BGestioneUtenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGestioneUtenti.Click
        Utenti.Show()
        Utenti.BringToFront()
    End Sub
#End Region

#Region "Finestre MDC"
    Private Sub BSettingMDC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSettingMDC.Click
        SettingMDC.Show()
        SettingMDC.BringToFront()
    End Sub
#End Region

#Region "Connessione remota"
    ''' <summary>
    ''' Fills DGWSocket from the list of remote units at My.Settings.IndirizzoListaUnita: plain text,
    ''' one unit a line, the fields in the grid's column order separated by tabs.
    ''' </summary>
    Private Sub BLeggiFromServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLeggiFromServer.Click
        ' Lines are split at LF, a trailing CR is trimmed, and empty lines are dropped, so files
        ' with LF or CRLF endings both load.
        Try
            Dim lista As String
            Using client As New Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
                lista = client.DownloadString(My.Settings.IndirizzoListaUnita)
            End Using
            DGWSocket.Rows.Clear()
            For Each riga As String In lista.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                ' The tab-split fields fill the row's cells in column order.
                DGWSocket.Rows.Add(riga.TrimEnd(ControlChars.Cr).Split(ControlChars.Tab))
            Next
        Catch ex As Exception
            AggiornaLog(ex)
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BSocketSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSocketSetting.Click
        ' InputBox gives "" on Cancel, so the stored address stays as it was.
        Dim indirizzo As String = InputBox(int_trad.Get_String_From_Tag("ST510", "Indirizzo web della lista delle unità remote"), BSocketSetting.Text, My.Settings.IndirizzoListaUnita)
        If indirizzo = "" Then Exit Sub
        My.Settings.IndirizzoListaUnita = indirizzo
        My.Settings.Save()
    End Sub

    Private Sub DGWSocket_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGWSocket.CellDoubleClick
        ' Row index -1 is the header row.
        If e.RowIndex < 0 Then Exit Sub
        ' One row fills both the socket address and the number to call.
        TBIPSocket.Text = CStr(DGWSocket.Rows(e.RowIndex).Cells(DGWSOCKIP.Index).Value)
        TBNumero.Text = CStr(DGWSocket.Rows(e.RowIndex).Cells(DGWSOCKTEL.Index).Value)
    End Sub

    Private Sub CBCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBCom.Click
        ' The list is refreshed on each click while the chosen text is kept.
        Dim scelta As String = CBCom.Text
        CBCom.Items.Clear()
        CBCom.Items.AddRange(SerialPort.GetPortNames())
        CBCom.Text = scelta
    End Sub

    ''' <summary>
    ''' The data call: opens SerialPortModem on CBCom, initialises the modem, dials TBNumero and, once
    ''' connected, works through the modem as after Start. LStatoChiamata tells how it goes.
    ''' </summary>
    Private Sub BChiamaMDXVolante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BChiamaMDXVolante.Click
        Dim numero As String = TBNumero.Text.Trim()
        ' An empty number stops here before the modem is touched.
        If numero = "" Then
            LStatoChiamata.Text = int_trad.Get_String_From_Tag("ST511", "Inserire il numero da chiamare")
            Exit Sub
        End If
        ' Disabled for the whole call, so the pumped messages can't start a second dial; it is
        ' enabled again on either outcome.
        BChiamaMDXVolante.Enabled = False
        Try
            If Not SerialPortModem.IsOpen Then
                SerialPortModem.PortName = CBCom.Text
                SerialPortModem.Open()
            End If
            If Not ModemInizializzato Then
                StatoChiamata(int_trad.Get_String_From_Tag("ST512", "Inizializzazione modem..."))
                ' ATE0 turns off echo and V1 asks for word replies; only an exact "OK" counts as
                ' initialised.
                ModemInizializzato = ComandoModem("ATE0V1", 2000) = "OK"
                If Not ModemInizializzato Then Throw New Exception(int_trad.Get_String_From_Tag("ST513", "Il modem non risponde"))
            End If
            StatoChiamata(int_trad.Get_String_From_Tag("ST514", "Chiamata") & " " & numero & "...")
            ' The dial runs beside the window, which keeps answering meanwhile.
            Dim chiamata As Task(Of String) = Task.Run(Function() ComandoModem("ATD" & numero, 60000))
            While Not chiamata.IsCompleted
                Application.DoEvents()
                Sleep(10)
            End While
            ' Anything but CONNECT, such as NO CARRIER or BUSY, ends the attempt with that text;
            ' no reply at all gives the translated message.
            If Not chiamata.Result.StartsWith("CONNECT") Then
                Throw New Exception(If(chiamata.Result = "", int_trad.Get_String_From_Tag("ST515", "Nessuna risposta"), chiamata.Result))
            End If
            StatoChiamata(chiamata.Result)
            ' Set before AvviaSessione so Collegato counts the modem link and a failure below is
            ' hung up by ChiudiCollegamento.
            LavoraChiamataDati = True
            AvviaSessione()
        Catch ex As Exception
            AggiornaLog(ex)
            ChiudiCollegamento()
            LStatoChiamata.Text = ex.Message
        End Try
        BChiamaMDXVolante.Enabled = True
    End Sub

    Private Sub StatoChiamata(ByVal testo As String)
        LStatoChiamata.Text = testo
        ' Refresh paints the label now, as the UI thread stays busy until the call ends.
        LStatoChiamata.Refresh()
    End Sub

    ''' <summary>
    ''' Sends an AT command to the modem and gives its result line (OK, ERROR, CONNECT..., NO
    ''' CARRIER...), skipping the echo of the command, or "" when none comes within attesa ms.
    ''' </summary>
    Private Function ComandoModem(ByVal comando As String, ByVal attesa As Integer) As String
        ' Old input is dropped so an earlier reply can't pass for this command's result.
        SerialPortModem.DiscardInBuffer()
        SerialPortModem.Write(comando & vbCr)
        Dim orologio As Stopwatch = Stopwatch.StartNew()
        Do While orologio.ElapsedMilliseconds < attesa
            ' Each read gets only the time left, so the whole wait never goes past attesa.
            ' Example: for "ATD123", an echoed "ATD123" and blank lines are skipped and "CONNECT
            ' 9600" is returned.
            Dim riga As String = LeggiFino(SerialPortModem.BaseStream, vbCrLf, attesa - CInt(orologio.ElapsedMilliseconds)).Trim()
            If riga <> "" And riga <> comando Then Return riga
        Loop
        Return ""
    End Function
#End Region

#Region "Finestre SPN"
    Private Sub BSPN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSPN.Click
        SPN.Show()
        SPN.Focus()
    End Sub
#End Region

#Region "Finestre Registri"
    Private Sub BGestioneRegistri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGestioneRegistri.Click
        GestioneRegistri.Show()
        GestioneRegistri.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the map page in Locator and marks the unit's position as the status poll last gave it.
    ''' </summary>
    Private Sub BLocalizza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLocalizza.Click
        Try
            Locator.Show()
            Locator.Focus()
            ' The map page is expected under the program's folder, in TLL.
            Locator.WBMap.Navigate(Application.StartupPath & "\TLL\msdps.html")
            ' Pause so the page, which loads after Navigate returns, can take script calls.
            Wait(1000)
            ' The coordinates go to the page's AddDirect script as decimal texts with ".", as
            ' Coordinata wrote them.
            Locator.WBMap.Document.InvokeScript("AddDirect", New Object() {TBLat.Text, TBLon.Text})
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub
#End Region

#Region "Finestre Setting"
    Private Sub BMDTSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDTSetting.Click
        Setting.Show()
        Setting.Focus()
    End Sub
#End Region

End Class
