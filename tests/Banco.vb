Imports Device

''' <summary>
''' The test bench: the unit stand-in in this process and the program's link to it.
''' </summary>
Module Banco
    Function NuovaUnita() As Unita
        Dim unita As New Unita(0)
        unita.Avvia()
        Return unita
    End Function

    ''' <summary>Opens the program's TCP link to unita, as Start does for a remote connection.</summary>
    Sub Collega(unita As Unita)
        LibraryMELVARIA.SocketUnita = New Net.Sockets.TcpClient("127.0.0.1", unita.Porta)
    End Sub

    ''' <summary>Shows the main window and starts it on unita over TCP, as a user does.</summary>
    Sub Avvia(finestra As Main, unita As Unita)
        finestra.Show()
        finestra.CBConnSock.Checked = True
        finestra.TBIPSocket.Text = "127.0.0.1"
        finestra.TBPortSocket.Text = CStr(unita.Porta)
        finestra.BStart.PerformClick()
    End Sub

    Sub Scollega(unita As Unita)
        If LibraryMELVARIA.SocketUnita IsNot Nothing Then LibraryMELVARIA.SocketUnita.Close()
        LibraryMELVARIA.SocketUnita = Nothing
        unita.Ferma()
    End Sub
End Module
