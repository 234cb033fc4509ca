' Stand-in for the Skebby SMS gateway and its client, which cannot be reached here: the two calls
' the program makes, answered from local files in Cartella. "conti.txt" holds the accounts, one a
' line: username<tab>password<tab>credit in euro ("." decimals); "inviati.txt" gets one line a sent
' message. A reply has "status": "success" with the credit figures, or "failed" with "code" and
' "message".
Imports System.Globalization

Public Module Skebby
    Public Cartella As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Skebby")

    ''' <summary>Price of one message of each class, in euro; a "test_" type is checked, not sent.</summary>
    Private ReadOnly Prezzi As New Dictionary(Of String, Decimal) From {{"classic", 0.08D}, {"classic_plus", 0.09D}, {"basic", 0.05D}}

    Public Function skebbyGatewayGetCredit(username As String, password As String, charset As String) As Dictionary(Of String, String)
        Dim credito As Decimal
        Dim errore As Dictionary(Of String, String) = Accedi(username, password, credito)
        If errore IsNot Nothing Then Return errore
        Return Saldo(credito)
    End Function

    ''' <summary>
    ''' charset and user_reference are ignored in this stub, and nothing goes over the network,
    ''' unlike the Skebby client, which sends both to the gateway with the message in an HTTP
    ''' request.
    ''' </summary>
    Public Function skebbyGatewaySendSMS(username As String, password As String, recipients As String(), text As String, sms_type As String, sender_number As String, sender_string As String, user_reference As String, charset As String) As Dictionary(Of String, String)
        Dim credito As Decimal
        Dim errore As Dictionary(Of String, String) = Accedi(username, password, credito)
        If errore IsNot Nothing Then Return errore
        If recipients Is Nothing OrElse recipients.Length = 0 OrElse recipients.Any(Function(r) Not System.Text.RegularExpressions.Regex.IsMatch(If(r, ""), "^\d{6,15}$")) Then Return Fallito("11", "Invalid recipient")
        If String.IsNullOrEmpty(text) Then Return Fallito("12", "Empty message")
        Dim classe As String = If(sms_type, "").Replace("test_", "")
        If Not Prezzi.ContainsKey(classe) Then Return Fallito("13", "Invalid message type")
        Dim costo As Decimal = Prezzi(classe) * recipients.Length
        If costo > credito Then Return Fallito("14", "Insufficient credit")

        If Not sms_type.StartsWith("test_") Then
            credito -= costo
            Dim conti As List(Of String) = IO.File.ReadAllLines(FileConti).ToList()
            Dim riga As Integer = conti.FindIndex(Function(c) c.Split(ControlChars.Tab)(0) = username)
            conti(riga) = username & vbTab & password & vbTab & credito.ToString(CultureInfo.InvariantCulture)
            IO.File.WriteAllLines(FileConti, conti)
            Dim mittente As String = If(String.IsNullOrEmpty(sender_number), sender_string, sender_number)
            For Each destinatario As String In recipients
                IO.File.AppendAllText(IO.Path.Combine(Cartella, "inviati.txt"), String.Join(vbTab, Now.ToString("yyyy-MM-dd HH:mm:ss"), username, sms_type, mittente, destinatario, text.Replace(vbCr, " ").Replace(vbLf, " ")) & vbLf)
            Next
        End If
        Dim risposta As Dictionary(Of String, String) = Saldo(credito)
        risposta("remaining_sms") = Math.Floor(credito / Prezzi(classe)).ToString()
        Return risposta
    End Function

    Private ReadOnly Property FileConti As String
        Get
            Return IO.Path.Combine(Cartella, "conti.txt")
        End Get
    End Property

    ''' <summary>Nothing, with the account's credit, when username and password match an account.</summary>
    Private Function Accedi(username As String, password As String, ByRef credito As Decimal) As Dictionary(Of String, String)
        If String.IsNullOrEmpty(username) OrElse String.IsNullOrEmpty(password) Then Return Fallito("10", "Missing username or password")
        If IO.File.Exists(FileConti) Then
            For Each riga As String In IO.File.ReadAllLines(FileConti)
                Dim campi() As String = riga.Split(ControlChars.Tab)
                If campi.Length = 3 AndAlso campi(0) = username AndAlso campi(1) = password Then
                    credito = Decimal.Parse(campi(2), CultureInfo.InvariantCulture)
                    Return Nothing
                End If
            Next
        End If
        Return Fallito("20", "Authentication failed")
    End Function

    Private Function Saldo(credito As Decimal) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"status", "success"},
            {"credit_left", credito.ToString("0.00", CultureInfo.InvariantCulture)},
            {"classic_sms", Math.Floor(credito / Prezzi("classic")).ToString()},
            {"basic_sms", Math.Floor(credito / Prezzi("basic")).ToString()}}
    End Function

    Private Function Fallito(codice As String, messaggio As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {{"status", "failed"}, {"code", codice}, {"message", messaggio}}
    End Function
End Module
