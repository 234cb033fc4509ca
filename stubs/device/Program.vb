' The unit stand-in's program (stubs/device): Device <port> [--model M] [--version V] [--serial S]
'     [--memory file] [--refuse block] [--refusals n] [--phone N] [--sd folder]
' The list of remote units is served on HTTP port+1, the modem listens on port+2.
Module Program
    Sub Main(args As String())
        Dim opzioni As New Dictionary(Of String, String)
        For i As Integer = 1 To args.Length - 2 Step 2
            opzioni(args(i)) = args(i + 1)
        Next
        Dim unita As New Unita(CInt(args(0)), If(opzioni.ContainsKey("--memory"), opzioni("--memory"), "memoria.txt"))
        If opzioni.ContainsKey("--sd") Then unita.CartellaSD = opzioni("--sd")
        If opzioni.ContainsKey("--model") Then unita.Modelli(0) = opzioni("--model")
        If opzioni.ContainsKey("--version") Then unita.Versione = opzioni("--version")
        If opzioni.ContainsKey("--serial") Then unita.Seriale = opzioni("--serial")
        If opzioni.ContainsKey("--refuse") Then unita.BloccoRifiutato = CInt(opzioni("--refuse"))
        If opzioni.ContainsKey("--refusals") Then unita.Rifiuti = CInt(opzioni("--refusals"))

        If opzioni.ContainsKey("--phone") Then unita.Telefono = opzioni("--phone")
        unita.PortaWeb = CInt(args(0)) + 1
        unita.PortaModem = CInt(args(0)) + 2
        unita.Avvia()
        Console.WriteLine("Unit stand-in on 127.0.0.1:" & args(0) & ", list on http://127.0.0.1:" & unita.PortaWeb & "/, modem on port " & unita.PortaModem)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
