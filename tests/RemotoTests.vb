Imports Device

Public Class RemotoTests
    <Fact>
    Public Sub LaListaDalWebRiempieLaGrigliaEIlDoppioClicCopiaIpETelefono()
        Dim unita As Unita = NuovaUnita()
        MELVARIA.My.MySettings.Default.IndirizzoListaUnita = "http://127.0.0.1:" & unita.PortaWeb & "/"
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            finestra.Show()
            finestra.CBConnSock.Checked = True
            Try
                finestra.BLeggiFromServer.PerformClick()
                Assert.Equal(1, finestra.DGWSocket.Rows.Count)
                Assert.Equal(unita.Seriale, finestra.DGWSocket.Rows(0).Cells(0).Value)
                DoppioClic(finestra.DGWSocket, 0)
                Assert.Equal("127.0.0.1", finestra.TBIPSocket.Text)
                Assert.Equal(unita.Telefono, finestra.TBNumero.Text)
            Finally
                unita.Ferma()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UnaChiamataSenzaNumeroERifiutata()
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            finestra.Show()
            finestra.CBConnSock.Checked = True
            finestra.TBNumero.Text = " "
            finestra.BChiamaMDXVolante.PerformClick()
            Assert.Equal("Inserire il numero da chiamare", finestra.LStatoChiamata.Text)
            Assert.False(finestra.SerialPortModem.IsOpen)
        End Using
    End Sub

    ''' <summary>
    ''' The modem's line is a pseudo-terminal that socat links to the stand-in's modem port; the test
    ''' process opens it through ptyshim.so in LD_PRELOAD (README's test command).
    ''' </summary>
    <Fact>
    Public Sub LaChiamataDatiLeggeR00DalModemERiagganciaAlloStop()
        Dim unita As Unita = NuovaUnita()
        Dim linea As String = IO.Path.Combine(IO.Path.GetTempPath(), "melvaria-modem-" & Process.GetCurrentProcess().Id)
        Dim socat As Process = Process.Start("socat", "pty,link=" & linea & ",raw,echo=0 tcp:127.0.0.1:" & unita.PortaModem)
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            Try
                For i As Integer = 1 To 50
                    If IO.File.Exists(linea) Then Exit For
                    Threading.Thread.Sleep(100)
                Next
                finestra.Show()
                finestra.CBConnSock.Checked = True
                finestra.CBCom.Text = linea
                finestra.TBNumero.Text = unita.Telefono
                finestra.BChiamaMDXVolante.PerformClick()
                Assert.True(LavoraChiamataDati, finestra.LStatoChiamata.Text)
                Assert.Contains("219A", finestra.Text)
                finestra.BStop.PerformClick()
                Assert.False(LavoraChiamataDati)
                Assert.False(finestra.SerialPortModem.IsOpen)
                ' Hung up: the modem takes AT commands again, and another number does not answer.
                finestra.TBNumero.Text = "999"
                finestra.BChiamaMDXVolante.PerformClick()
                Assert.Equal("NO CARRIER", finestra.LStatoChiamata.Text)
                Assert.False(finestra.SerialPortModem.IsOpen)
            Finally
                socat.Kill()
                IO.File.Delete(linea)
                unita.Ferma()
            End Try
        End Using
    End Sub
End Class
