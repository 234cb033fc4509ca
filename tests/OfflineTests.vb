''' <summary>
''' Tests of offline work, where Main answers RDW_Command from a configuration file instead of a
''' unit. Each test builds a temporary file, opens it through MainOffline or the last-configuration
''' box, and checks what RDW_Command returns, the firmware globals, and which buttons and warning
''' labels show. Its Finally clears LavoraOffline and deletes the file, so the next test starts
''' online.
''' </summary>
Public Class OfflineTests
    ''' <summary>
    ''' This header declares firmware 217E, which the first test expects back as VERSIONECONNESSA
    ''' 217 and VERSIONECONNESSACHAR "E".
    ''' </summary>
    Private Const Intestazione As String = "Versione Software: 1.0.0.0 build 0 Versione Firmware:MELVARIA 217E 00001234 Versione Bootloader: 1.02" & vbCrLf & vbCrLf

    Private Function FileCnf(testo As String) As String
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, testo)
        Return file
    End Function

    ''' <summary>Main shown with "Lavora Offline" ticked and the file buttons free.</summary>
    Private Function MainOffline() As Main
        Dim finestra As Main = MELVARIA.My.MyProject.Forms.Main
        finestra.Show()
        ' "Last configuration" is unticked before "offline" is ticked, so no saved file is
        ' reopened and the test can open its own file with the file buttons enabled.
        finestra.CBLastConfig.Checked = False
        finestra.CBLavoraOffline.Checked = True
        Return finestra
    End Function

    <Fact>
    Public Sub UnaLetturaRispondeDallUltimaScritturaDelFile()
        ' Address 4 is written three times. The later "W04 4 15" replaces 12 for node 0, while the
        ' relayed "R0R 2$W04 4 99" is kept for node 2 alone. Neither the relay line nor "L02"
        ' counts as a stray line, because LW1 stays hidden.
        Dim file As String = FileCnf(Intestazione & "W04 4 12" & vbCrLf & "R0R 2$W04 4 99" & vbCrLf & "W04 4 15" & vbCrLf & "L02" & vbCrLf)
        Using finestra As Main = MainOffline()
            Try
                finestra.ApriFileOffline(file)
                Assert.Equal("15", RDW_Command("R04", 4))
                Assert.Equal("99", RDW_Command("R0R 2$R04", 4))
                ' An address the file never writes reads as "" rather than a unit default.
                Assert.Equal("", RDW_Command("R04", 8))
                Assert.Equal(217, VERSIONECONNESSA)
                Assert.Equal("E", VERSIONECONNESSACHAR)
                Assert.False(finestra.LW1.Visible)
                Assert.True(finestra.BMDTSetting.Enabled And finestra.BSettingMDC.Enabled)
                Assert.False(finestra.BGestioneRegistri.Enabled)
                ' No link and no poll: Start is off, and a Timer that a window starts stops.
                Assert.False(finestra.BStart.Enabled)
                Assert.Null(SocketUnita)
                ' The poll timer is started by hand to check that offline the window stops it
                ' again within two seconds. DoEvents lets its Tick run on this thread.
                finestra.Timer.Start()
                Dim orologio As Stopwatch = Stopwatch.StartNew()
                While finestra.Timer.Enabled And orologio.ElapsedMilliseconds < 2000
                    Application.DoEvents()
                End While
                Assert.False(finestra.Timer.Enabled)

                ' Unticking offline gives Start back and disables the setting buttons, and the
                ' file stops answering: with no socket, the read of address 4 returns "".
                finestra.CBLavoraOffline.Checked = False
                Assert.True(finestra.BStart.Enabled)
                Assert.False(finestra.BMDTSetting.Enabled)
                Assert.Equal("", RDW_Command("R04", 4))
            Finally
                LavoraOffline = False
                IO.File.Delete(file)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub InUnNuovoFileUnaScritturaSiRilegge()
        Dim file As String = IO.Path.GetTempFileName()
        Using finestra As Main = MainOffline()
            Try
                ' A new file takes Main.MAX_FWver as its firmware. The write to address 4 is
                ' expected to be kept as a single line holding only the last value, 8, after the
                ' header and a blank line.
                finestra.NuovoFileOffline(file)
                Assert.False(finestra.LW1.Visible)
                Assert.Equal(Main.MAX_FWver, VERSIONECONNESSA)
                Assert.Equal("7", RDW_Command("W04", 4, "7"))
                Assert.Equal("7", RDW_Command("R04", 4))
                RDW_Command("W04", 4, "8")
                Assert.Equal("8", RDW_Command("R04", 4))
                Dim righe() As String = IO.File.ReadAllLines(file)
                Assert.Contains("Versione Firmware:MELVARIA " & Main.MAX_FWver, righe(0))
                Assert.Equal({"", "W04 4 8"}, righe.Skip(1))
            Finally
                LavoraOffline = False
                IO.File.Delete(file)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UnFileSenzaIntestazioneOConAltreRigheMostraLAvviso()
        ' One file lacks the header and the other has a line that is not a command. Both show LW1;
        ' the headerless one also shows LW2 and falls back to MAX_FWver, while its writes still
        ' read back.
        Dim senza As String = FileCnf("W04 4 12" & vbCrLf)
        Dim altre As String = FileCnf(Intestazione & "W04 4 12" & vbCrLf & "appunti" & vbCrLf)
        Using finestra As Main = MainOffline()
            Try
                finestra.ApriFileOffline(senza)
                Assert.True(finestra.LW1.Visible And finestra.LW2.Visible)
                Assert.Equal(Main.MAX_FWver, VERSIONECONNESSA)
                Assert.Equal("12", RDW_Command("R04", 4))
                finestra.ApriFileOffline(altre)
                Assert.True(finestra.LW1.Visible)
            Finally
                LavoraOffline = False
                IO.File.Delete(senza)
                IO.File.Delete(altre)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UsaUltimaConfigurazioneRiapreIlFileUsato()
        Dim file As String = FileCnf(Intestazione & "W04 4 12" & vbCrLf)
        ' This saved setting names the file that ticking offline reopens while "last
        ' configuration" is ticked. The file is expected to load at once, with its load button
        ' locked.
        MELVARIA.My.Settings.UltimoFileOffline = file
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            Try
                finestra.Show()
                finestra.CBLavoraOffline.Checked = True
                Assert.Equal(file, finestra.TBFileImportato.Text)
                Assert.False(finestra.BCaricaFileImporta.Enabled)
                Assert.Equal("12", RDW_Command("R04", 4))
                finestra.CBLastConfig.Checked = False
                Assert.True(finestra.BCaricaFileImporta.Enabled And finestra.BGeneraNuovoCNF.Enabled)
                ' With no file left to reopen the box clears itself and the buttons stay free.
                IO.File.Delete(file)
                finestra.CBLastConfig.Checked = True
                Assert.False(finestra.CBLastConfig.Checked)
                Assert.True(finestra.BCaricaFileImporta.Enabled)
            Finally
                LavoraOffline = False
                ' Clearing the setting keeps later tests from trying to reopen the deleted file.
                MELVARIA.My.Settings.UltimoFileOffline = ""
                IO.File.Delete(file)
            End Try
        End Using
    End Sub
End Class
