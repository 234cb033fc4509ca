Imports Device

Public Class CollegamentoTests
    <Fact>
    Public Sub ScritturaPoiLetturaRidannoIlValore()
        Dim unita As Unita = NuovaUnita()
        Collega(unita)
        Try
            Assert.Equal("77", RDW_Command("W04", 4, "77"))
            Assert.Equal("77", RDW_Command("R04", 4))
        Finally
            Scollega(unita)
        End Try
    End Sub

    <Fact>
    Public Sub IlRelayRaggiungeSoloIlNodo()
        Dim unita As Unita = NuovaUnita()
        Collega(unita)
        Try
            RDW_Command("R0R 2$W04", 8, "5")
            Assert.Equal("5", unita.Leggi(2, "04", "8"))
            Assert.Equal("0", unita.Leggi(0, "04", "8"))
            Assert.Equal("5", RDW_Command("R0R 2$R04", 8))
        Finally
            Scollega(unita)
        End Try
    End Sub

    <Fact>
    Public Sub InEsportazioneLaRigaVaNelFileENonAllUnita()
        Dim unita As Unita = NuovaUnita()
        Collega(unita)
        Dim file As String = IO.Path.GetTempFileName()
        Try
            filexponame = file
            SaveOnExpFile = True
            Assert.Equal("12", RDW_Command("W04", 4, "12"))
            SaveOnExpFile = False
            Assert.Equal("W04 4 12" & vbCrLf, IO.File.ReadAllText(file))
            Assert.Equal("0", RDW_Command("R04", 4))
        Finally
            SaveOnExpFile = False
            IO.File.Delete(file)
            Scollega(unita)
        End Try
    End Sub

    <Fact>
    Public Sub UnaRispostaCheNonArrivaDaVuoto()
        Dim muto As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        muto.Start()
        SocketUnita = New Net.Sockets.TcpClient("127.0.0.1", CType(muto.LocalEndpoint, Net.IPEndPoint).Port)
        Try
            Assert.Equal("", RDW_Command("R00"))
        Finally
            SocketUnita.Close()
            SocketUnita = Nothing
            muto.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub StartSiCollegaInTcpEMostraLaVersione()
        Dim unita As Unita = NuovaUnita()
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            Avvia(finestra, unita)
            Try
                Assert.True(finestra.BStop.Visible)
                Assert.Contains("219A", finestra.Text)
                Assert.Equal(219, VERSIONECONNESSA)
                Assert.Equal("A", VERSIONECONNESSACHAR)
                finestra.BStop.PerformClick()
                Assert.False(finestra.GBSelStato.Visible)
                Assert.Null(SocketUnita)
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub
End Class
