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

    ''' <summary>Starts a session with unita from finestra as a user does: remote connection, IP, port, Start.</summary>
    Sub AvviaDaMain(finestra As Main, unita As Unita)
        finestra.Show()
        finestra.CBConnSock.Checked = True
        finestra.TBIPSocket.Text = "127.0.0.1"
        finestra.TBPortSocket.Text = CStr(unita.Porta)
        finestra.BStart.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs azione, answering each message box that it opens with its first button (OK, Yes), and
    ''' gives their texts (Mono's message box keeps its text in msgbox_text).
    ''' </summary>
    Function Messaggi(azione As Action) As List(Of String)
        Dim testi As New List(Of String)
        Using orologio As New Timer With {.Interval = 50}
            AddHandler orologio.Tick, Sub()
                                          For Each dialogo As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" And f.Visible).ToList()
                                              testi.Add(CStr(dialogo.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialogo)))
                                              dialogo.Controls.OfType(Of Button)().First().PerformClick()
                                          Next
                                      End Sub
            orologio.Start()
            azione()
        End Using
        Return testi
    End Function

    ''' <summary>Raises the grid's CellDoubleClick on a cell of that row.</summary>
    Sub DoppioClic(griglia As DataGridView, riga As Integer)
        Dim evento As Reflection.MethodInfo = GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        evento.Invoke(griglia, New Object() {New DataGridViewCellEventArgs(0, riga)})
    End Sub

    Sub Scollega(unita As Unita)
        If LibraryMELVARIA.SocketUnita IsNot Nothing Then LibraryMELVARIA.SocketUnita.Close()
        LibraryMELVARIA.SocketUnita = Nothing
        unita.Ferma()
    End Sub
End Module
