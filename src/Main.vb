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
    ''' Shared, so one value serves every Main instance in the application domain. It stays Nothing
    ''' until code assigns it.
    ''' </summary>
    Public Shared softwareVer As String


    ''' <summary>
    ''' Public Const values are copied into every assembly that references them when that assembly
    ''' is compiled, so a changed bound here takes effect elsewhere only after those assemblies are
    ''' rebuilt.
    ''' </summary>
    Public Const MIN_FWver As Integer = 210
    ''' <summary>
    ''' Both bounds are whole numbers on one integer scale. With 210 and 220, an inclusive check
    ''' between them accepts 11 values and an exclusive one accepts 9.
    ''' </summary>
    Public Const MAX_FWver As Integer = 220


    ''' <summary>
    ''' Both references start as Nothing. These declarations do not create instances of the imported
    ''' types.
    ''' </summary>
    Public ass_tag As Assegnatore_TAG_GR
    Public int_trad As Interfaccia_dbTraduzioni
    Public language As Integer
    Public ShowTags As Boolean

    Public GBMDTSetupRTC_Visible As Boolean


    ''' <summary>
    ''' All of these flags start as False when the form is created.
    ''' </summary>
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


    Dim selectedRTSPN_src As Integer


    Dim Disconnessione As Integer

    Dim Dispositivo As String
    ''' <summary>
    ''' Stays Nothing until a task is assigned. Reading Result blocks the calling thread until the
    ''' task ends and rethrows any failure wrapped in AggregateException. Doing that on the UI
    ''' thread stalls the timers and the message loop.
    ''' </summary>
    Dim tcon As System.Threading.Tasks.Task(Of String)

    Public trx As Integer
    Public ttx As Integer
    Public RichiestaLettura As Boolean
    Public StringaLetta As String
    Public ModemInizializzato As Boolean
    ''' <summary>
    ''' Declared with no As clause, so the field is Object and starts as Nothing. Every use of it is
    ''' late-bound, which compiles only with Option Strict Off.
    ''' </summary>
    Public StopLoad

    ''' <summary>
    ''' Starts as Nothing, not as an empty string. String.IsNullOrEmpty covers both cases before the
    ''' value is used.
    ''' </summary>
    Private SerialNumber As String

    Protected m_vertices() As Point3D
    Protected m_faces(,) As Integer
    Protected m_colors() As System.Drawing.Color
    ''' <summary>
    ''' Each Brush holds a GDI+ handle and is IDisposable. Whoever replaces or clears this array
    ''' must dispose the old brushes; the Color entries need no such cleanup.
    ''' </summary>
    Protected m_brushes() As System.Drawing.Brush
    Protected m_x As Integer
    Protected m_y As Integer
    Protected m_z As Integer

    Protected RollOld As Integer
    Protected PitchOld As Integer

    Public ModalitaMDC As Boolean
    Public ONLYMDC As Boolean

    Dim Minuti As Integer
    Dim Secondi As Integer
    Dim Ore As Integer
    Dim MSO As String

    Dim sfondoCounter As Integer

    ''' <summary>
    ''' Stays Nothing until a list is created, so Add or Count before that throws
    ''' NullReferenceException. List(Of T) has no internal locking, so readers and writers on
    ''' different threads need their own synchronisation.
    ''' </summary>
    Public currentRealtimeSPN As System.Collections.Generic.List(Of RealtimeSPN)

    Dim trspncb As CheckBox
    ''' <summary>
    ''' Stopwatch measures elapsed time from a monotonic counter, so timestamps taken from it are
    ''' unaffected by changes to the system clock. The field is Nothing until created, and the
    ''' stopwatch reads zero until Start is called.
    ''' </summary>
    Dim spnChartTimer As Stopwatch
    Dim colorNumb As Integer

    ''' <summary>
    ''' This is the designer container for non-control components. Disposing the form must dispose
    ''' this container, which in turn disposes every component added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TBStatoSim As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TBSockStato As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CBGPRSACT As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The same range rule applies here: a Value above Maximum or below Minimum throws instead of
    ''' being clipped.
    ''' </summary>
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
    Friend WithEvents DGWSOCKMDT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKASSET As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKCODMEZZO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSockDESC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKCDC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKIP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGWSOCKTEL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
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
        currentRealtimeSPN = New System.Collections.Generic.List(Of RealtimeSPN)
        spnChartTimer = New Stopwatch

        ' The cube in PperPos: eight corners, six faces of four corners each, one colour a face.
        m_vertices = New Point3D() {New Point3D(-1, 1, -1), New Point3D(1, 1, -1), New Point3D(1, -1, -1), New Point3D(-1, -1, -1),
                                    New Point3D(-1, 1, 1), New Point3D(1, 1, 1), New Point3D(1, -1, 1), New Point3D(-1, -1, 1)}
        m_faces = New Integer(,) {{0, 1, 2, 3}, {1, 5, 6, 2}, {5, 4, 7, 6}, {4, 0, 3, 7}, {0, 4, 5, 1}, {3, 2, 6, 7}}
        m_colors = New Color() {Color.SteelBlue, Color.LightSteelBlue, Color.SteelBlue, Color.LightSteelBlue, Color.DarkOrange, Color.Gray}
        ReDim m_brushes(m_colors.Length - 1)
        For i As Integer = 0 To m_colors.Length - 1
            m_brushes(i) = New SolidBrush(m_colors(i))
        Next

        PicTX.BackgroundImage = My.Resources.pallina_nera
        PicRX.BackgroundImage = My.Resources.pallina_nera
    End Sub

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
        BStart.Enabled = False
        Try
            If CBConnSock.Checked Then
                SocketUnita = New Net.Sockets.TcpClient
                SocketUnita.Connect(TBIPSocket.Text, CInt(TBPortSocket.Text))
            Else
                ' The search runs beside the window, which keeps answering meanwhile.
                tcon = System.Threading.Tasks.Task.Run(Function() CercaUnita())
                While Not tcon.IsCompleted
                    Application.DoEvents()
                    Sleep(10)
                End While
                If tcon.Result = "" Then
                    MsgBox(int_trad.Get_String_From_Tag("ST300", "Nessun dispositivo trovato"))
                    BStart.Enabled = True
                    Exit Sub
                End If
                SerialPortUart.PortName = tcon.Result
                SerialPortUart.ReadTimeout = 1500
                SerialPortUart.Open()
            End If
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
        For Each porta As String In SerialPort.GetPortNames()
            Try
                Using prova As New SerialPort(porta, SerialPortUart.BaudRate)
                    prova.Open()
                    prova.DiscardInBuffer()
                    prova.Write("R00" & vbCr)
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
        Dispositivo = RDW_Command("R00")
        If Dispositivo = "" Then Throw New Exception(int_trad.Get_String_From_Tag("ST301", "Il dispositivo non risponde"))
        Dim campi() As String = Split(Dispositivo, "|")
        Dim versione As String = If(campi.Length > 1, campi(1), "")
        VERSIONECONNESSA = Val(System.Text.RegularExpressions.Regex.Replace(versione, "[^\d]", ""))
        VERSIONECONNESSACHAR = System.Text.RegularExpressions.Regex.Replace(versione, "[^A-Za-z]", "")
        SerialNumber = If(campi.Length > 2, campi(2), "")
        Dim bootloader As Boolean = campi(0).Contains("BT")

        ONLYMDC = campi(0).Contains("MDC")
        ModalitaMDC = ONLYMDC
        ONLYMEA = campi(0).Contains("MEA")
        ModalitaMEA = ONLYMEA
        ModalitaETS = campi(0).Contains("ETS")
        Dim unita As Boolean = Not (ONLYMDC Or ONLYMEA Or ModalitaETS)

        Me.Text = "MELVARIA - " & Replace(Dispositivo, "|", " ") & " BL " & Replace(RDW_Command("R99"), "|", " ")

        Dim supportata As Boolean = Not unita OrElse (VERSIONECONNESSA >= MIN_FWver And VERSIONECONNESSA <= MAX_FWver)
        If Not bootloader And Not supportata Then
            MsgBox(int_trad.Get_String_From_Tag("ST302", "Versione firmware non supportata:") & " " & versione)
        End If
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
        If finestre Then Timer.Start()
    End Sub

    Private Sub BStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStop.Click
        Timer.Stop()
        ChiudiCollegamento()
        GBSelStato.Visible = False
        GBConnessioneSock.Visible = CBConnSock.Checked
        BStop.Visible = False
        BStart.Visible = True
        BStart.Enabled = True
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

    Private Sub ChiudiCollegamento()
        Try
            If SerialPortUart.IsOpen Then SerialPortUart.Close()
            If SocketUnita IsNot Nothing Then SocketUnita.Close()
            SocketUnita = Nothing
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub TimerCollegamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCollegamento.Tick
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
        Lportacomchiusa.Visible = Not (SerialPortUart.IsOpen Or SocketUnita IsNot Nothing AndAlso SocketUnita.Connected Or LavoraChiamataDati And SerialPortModem.IsOpen)
    End Sub

    ''' <summary>
    ''' RDW_Command sets ttx and trx when a line goes out and a reply comes in: the lights stay
    ''' green for that many ticks, then go back to black.
    ''' </summary>
    Private Sub TCicloSistema_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCicloSistema.Tick
        If ttx = 20 Then PicTX.BackgroundImage = My.Resources.pallina_verde
        If ttx = 1 Then PicTX.BackgroundImage = My.Resources.pallina_nera
        If ttx > 0 Then ttx -= 1
        If trx = 20 Then PicRX.BackgroundImage = My.Resources.pallina_verde
        If trx = 1 Then PicRX.BackgroundImage = My.Resources.pallina_nera
        If trx > 0 Then trx -= 1
    End Sub
#End Region

#Region "Finestre Setting"
    Private Sub BMDTSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BMDTSetting.Click
        Setting.Show()
        Setting.Focus()
    End Sub
#End Region

End Class
