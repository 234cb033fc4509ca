' Holds part of a settings form: the controls for the hour-counter grids and their E group, the
' form-wide state fields, construction, loading and closing, one shared grid handler and a stop
' button. Construction enables the counter settings button only when the connected version is 219
' or more. Loading translates the form, fills the SMS credential boxes from user settings, then
' calls HideAll. Closing by the window or by BGotoMain returns focus to Main. Seven bit grids
' share one value-changed handler, and the stop button only raises the StopLookingforSD flag for a
' running read.
Imports GR.Storage.Database.Table

Partial Public Class Setting
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents DGCounterHoursA As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn30 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn31 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn32 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn33 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn34 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn35 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn36 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GB_COUNTERHOURS_E As System.Windows.Forms.GroupBox
    Friend WithEvents CBWorkSettingsModeE As System.Windows.Forms.ComboBox
    Friend WithEvents Label191 As System.Windows.Forms.Label
    Friend WithEvents TBDelayOffE As System.Windows.Forms.TextBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents TBDelayOnE As System.Windows.Forms.TextBox
    Friend WithEvents TBCounterHoursEValue As System.Windows.Forms.TextBox
    Friend WithEvents CBCounterHoursESPN As System.Windows.Forms.ComboBox
    Friend WithEvents CBCounterHoursEType As System.Windows.Forms.ComboBox
    Friend WithEvents CBCounterHoursEPol As System.Windows.Forms.ComboBox
    Friend WithEvents CBCounterHoursECategory As System.Windows.Forms.ComboBox
    Friend WithEvents LBL_COUNTERHOURS_E_THRESHOLD As System.Windows.Forms.Label
    Friend WithEvents LBL_COUNTERHOURS_E_VALUE_TYPE As System.Windows.Forms.Label
    Friend WithEvents LBL_COUNTERHOURS_E_POL As System.Windows.Forms.Label
    Friend WithEvents LBL_COUNTERHOURS_E_SPN As System.Windows.Forms.Label
    Friend WithEvents LBL_COUNTERHOURS_E_CATEGORY As System.Windows.Forms.Label
    Friend WithEvents DGCounterHoursE As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewCheckBoxColumn23 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn24 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn25 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn26 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn27 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn28 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn29 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents BTNReadSettingsCounters As System.Windows.Forms.Button
    Friend WithEvents BTNSaveSettingsCounters As System.Windows.Forms.Button
    Friend WithEvents TooltipDisabledFunction As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Starts at -1, which no zero-based list index can equal.
    ''' </summary>
    Dim ProfiloSelezionato As Integer = -1

    Dim ScanCan As Boolean = False


    ''' <summary>
    ''' One ADL, one CrashPanic and one Carburante are built with each form instance and last as
    ''' long as it does.
    ''' </summary>
    Dim ADL As New ADL

    Dim CraPan As New CrashPanic
    Dim Carburante As New Carburante

    Dim currentADLIndex As Integer = -1

    Dim skippaEventi As Boolean = False

    ''' <summary>
    ''' All three start False on each new form.
    ''' </summary>
    Dim fw217D As Boolean = False
    Dim fw217E As Boolean = False
    Dim fwCarburante As Boolean = False

    ''' <summary>
    ''' Public and auto-implemented, so callers can set it on the form from outside; it defaults to
    ''' False.
    ''' </summary>
    Public Property EditModeAdl As Boolean

    Private isTooltipShown As Boolean = False


    Public Sub New()
        InitializeComponent()

        ' Checked once, at construction: with a connected version of 218 the button keeps its
        ' designer setting, while 219 or more enables it. The controls exist only after
        ' InitializeComponent, so this test must come after that call.
        If LibraryMELVARIA.VERSIONECONNESSA >= 219 Then
            BTNSettingsCounter.Enabled = True
        End If

    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub Setting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only translation is guarded: if it throws, the message is shown and loading still goes
        ' on to the credentials and HideAll.
        Try
            Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
            LoadLang()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The SMS gateway's credentials that saveSkebbyPreferences kept.
        TextBoxSkebbyUsername.Text = My.Settings.skun
        TextBoxSkebbyPassword.Text = My.Settings.skpw
        ' Runs last, once translation and the credentials are in place.
        HideAll()
    End Sub

    Private Sub Setting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Hands focus back to Main however the form closes.
        Main.Focus()
    End Sub

    Private Sub BGotoMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BGotoMain.Click
        Me.Close()
        Main.Focus()
    End Sub

    ''' <summary>
    ''' The bit grids are filled with 0 and 1, which CellaBitInBooleano turns into the Booleans
    ''' that Mono's check box cell draws.
    ''' </summary>
    Private Sub GrigliaBit_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGWStatiWRK.CellValueChanged, DGWStatiQON.CellValueChanged, DGWStatiLogOut.CellValueChanged, DGWFiltGPSProf.CellValueChanged, DGCounterHoursE.CellValueChanged, DGCounterHoursA.CellValueChanged, DGCounterHoursS.CellValueChanged
        ' One handler serves all seven grids in the Handles list; sender and e are passed on
        ' unchanged so CellaBitInBooleano can tell which grid and cell changed.
        CellaBitInBooleano(sender, e)
    End Sub

    ''' <summary>
    ''' Stops a read that loops until StopLookingforSD, as the SD panel's Stop does.
    ''' </summary>
    Private Sub BStopPG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BStopPG.Click
        ' Only the flag is set and this handler does not wait, so the read stops when its loop
        ' next tests the flag.
        StopLookingforSD = True
    End Sub

End Class
