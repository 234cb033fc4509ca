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
    End Sub
#End Region

End Module
