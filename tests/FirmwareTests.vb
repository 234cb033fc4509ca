Imports Device

Public Class FirmwareTests
    ''' <summary>
    ''' A 1000-byte image: blocks 0 to 3, the last one padded with zeroes. Its bytes stay under
    ''' 128, as the high bytes of a vector table's words do.
    ''' </summary>
    Private ReadOnly file As String = IO.Path.GetTempFileName()

    Public Sub New()
        ' xUnit builds a new instance for each test, so each test gets its own temporary image.
        ' Byte i is (7i+3) mod 128: byte 0 is 3, and byte 18 is 129 mod 128 = 1.
        IO.File.WriteAllBytes(file, Enumerable.Range(0, 1000).Select(Function(i) CByte((i * 7 + 3) Mod 128)).ToArray())
    End Sub

    ''' <summary>What the unit must hold: the file padded to whole blocks, bytes 28 to 32 zero.</summary>
    Private Function Atteso() As Byte()
        Dim dati() As Byte = IO.File.ReadAllBytes(file)
        ' ReDim Preserve grows the array to 1024 bytes, the four whole blocks, and the 24 added
        ' bytes are zero.
        ReDim Preserve dati(1023)
        ' Destinations 0 and 2 expect these bytes zeroed on the unit, though the file has nonzero
        ' values there (byte 28 is 199 mod 128 = 71).
        For i As Integer = 28 To 32
            dati(i) = 0
        Next
        Return dati
    End Function

    ''' <summary>The texts of the message boxes that Avvia showed, in order.</summary>
    Private mostrati As List(Of String)

    ''' <summary>
    ''' Chooses the target and the file (this image unless another is given) in the window and
    ''' presses Avvia, as the user does, closing the messages it shows.
    ''' </summary>
    Private Function Aggiorna(unita As Unita, destinazione As Integer, Optional firmware As String = Nothing) As FirmwareUpdater
        MELVARIA.My.MyProject.Forms.Main.int_trad = New GR_muidbinterface.Interfaccia_dbTraduzioni
        Collega(unita)
        Dim finestra As FirmwareUpdater = MELVARIA.My.MyProject.Forms.FirmwareUpdater
        finestra.Show()
        finestra.CBDestinazione.SelectedIndex = destinazione
        finestra.TBFile.Text = If(firmware, file)
        ' Each message box that BAvvia opens is answered with its first button while the click
        ' runs, and mostrati keeps their texts in order for the assertions.
        mostrati = Messaggi(Sub() finestra.BAvvia.PerformClick())
        Return finestra
    End Function

    <Fact>
    Public Sub IlBottoneDiMainApreLaFinestraEFermaIlPoll()
        Dim unita As Unita = NuovaUnita()
        Using principale As Main = MELVARIA.My.MyProject.Forms.Main
            AvviaDaMain(principale, unita)
            Try
                ' After Start the poll timer runs; the firmware window stops it while open, and
                ' closing the window restarts it.
                Assert.True(principale.Timer.Enabled)
                principale.BGestioneFirmware.PerformClick()
                Assert.True(MELVARIA.My.MyProject.Forms.FirmwareUpdater.Visible)
                Assert.False(principale.Timer.Enabled)
                MELVARIA.My.MyProject.Forms.FirmwareUpdater.Close()
                Assert.True(principale.Timer.Enabled)
            Finally
                principale.Timer.Stop()
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UnaSessioneNelBootloaderAbilitaSoloIlFirmware()
        Dim unita As Unita = NuovaUnita()
        ' This call goes straight to the stub, without TCP. The test then expects node 0 in the
        ' bootloader, where R00 adds " BT" and Rispondi answers only R00, R98, R99, F91 and F92.
        unita.Rispondi("R98")
        Using principale As Main = MELVARIA.My.MyProject.Forms.Main
            AvviaDaMain(principale, unita)
            Try
                Assert.Contains("BT", principale.Text)
                Assert.True(principale.BGestioneFirmware.Enabled)
                Assert.False(principale.BMDTSetting.Enabled)
                Assert.False(principale.Timer.Enabled)
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub IlProgrammaArrivaInteroEInOrdine()
        Dim unita As Unita = NuovaUnita()
        Using finestra As FirmwareUpdater = Aggiorna(unita, 0)
            Try
                ' Blocchi(0) lists the block commands node 0 received, in order: blocks 1 to 3
                ' first and block 0 last, after which node 0 is out of the bootloader.
                Assert.Equal({"F91 1", "F91 2", "F91 3", "F91 0"}, unita.Blocchi(0))
                Assert.Equal(Atteso(), unita.Immagini(0))
                Assert.False(unita.NelBootloader.Contains(0))
                ' Both byte counters end equal, the total being "768" for this 1000-byte file.
                Assert.Equal("768", finestra.TBBTotali.Text)
                Assert.Equal(finestra.TBBTotali.Text, finestra.TBBInviati.Text)
                Assert.Equal({"Firmware pronto per essere caricato!!!", "Aggiornamento firmware completato"}, mostrati)
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub IlBootloaderPortaLaSommaDiControllo()
        Dim unita As Unita = NuovaUnita()
        Using finestra As FirmwareUpdater = Aggiorna(unita, 1)
            Try
                ' Destination 1 sends its blocks to node 0 with F92 rather than F91.
                Assert.Equal("F92 1", unita.Blocchi(0)(0))
                Dim immagine() As Byte = unita.Immagini(0)
                Dim somma As Long = 0
                ' These are nine little-endian words at offsets 0 to 32; the first, from bytes 3,
                ' 10, 17 and 24, is &H18110A03. Their sum must wrap to zero modulo 2^32, and the
                ' word at 28 must be nonzero, unlike the zeroed bytes that Atteso expects.
                For i As Integer = 0 To 32 Step 4
                    somma += BitConverter.ToUInt32(immagine, i)
                Next
                Assert.NotEqual(0UI, BitConverter.ToUInt32(immagine, 28))
                Assert.Equal(0L, somma Mod 4294967296L)
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub UnBloccoRifiutatoAllMDCVieneRinviato()
        Dim unita As Unita = NuovaUnita()
        ' With BloccoRifiutato 1 and Rifiuti 2, the expected log shows block 1 sent three times,
        ' then blocks 2, 3 and 0, and the image still arrives whole.
        unita.BloccoRifiutato = 1
        unita.Rifiuti = 2
        Using finestra As FirmwareUpdater = Aggiorna(unita, 2)
            Try
                Assert.Equal({"F91 1", "F91 1", "F91 1", "F91 2", "F91 3", "F91 0"}, unita.Blocchi(2))
                Assert.Equal(Atteso(), unita.Immagini(2))
                ' Destination 2 reaches node 2, whose model is MDC, and node 0 gets no block at
                ' all.
                Assert.False(unita.Blocchi.ContainsKey(0))
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DopoCinqueRipetizioniLMDCSiFerma()
        Dim unita As Unita = NuovaUnita()
        unita.BloccoRifiutato = 2
        unita.Rifiuti = Integer.MaxValue
        Using finestra As FirmwareUpdater = Aggiorna(unita, 2)
            Try
                ' Block 2 is never accepted. It goes out six times, the first send and five
                ' repeats, block 0 is never sent, and node 2 stays in the bootloader.
                Assert.Equal({"F91 1", "F91 2", "F91 2", "F91 2", "F91 2", "F91 2", "F91 2"}, unita.Blocchi(2))
                Assert.True(unita.NelBootloader.Contains(2))
                Assert.Equal("Aggiornamento firmware non riuscito", mostrati.Last())
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SenzaUnFileLeggibileNonSiMandaNulla()
        Dim unita As Unita = NuovaUnita()
        ' With an empty file name, no block goes out, node 0 is not put in the bootloader, and the
        ' only message is the read error.
        Using finestra As FirmwareUpdater = Aggiorna(unita, 0, "")
            Try
                Assert.Empty(unita.Blocchi)
                Assert.False(unita.NelBootloader.Contains(0))
                Assert.Equal({"Impossibile leggere il file del firmware: "}, mostrati)
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub
End Class
