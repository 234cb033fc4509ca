Imports Device

Public Class MEATests
    ''' <summary>
    ''' Starts a TCP session with unita from Main, opens SettingMEA with Main's button, runs prova
    ''' on it, then closes the windows and the link.
    ''' </summary>
    Private Sub ConMEA(unita As Unita, prova As Action(Of SettingMEA))
        ' The Finally runs Scollega even when an assertion inside prova fails, so the next test
        ' starts with SocketUnita cleared and this unit's listeners stopped.
        Try
            Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
                AvviaDaMain(finestra, unita)
                finestra.ButtonSettingMEA.PerformClick()
                Using mea As SettingMEA = MELVARIA.My.MyProject.Forms.SettingMEA
                    prova(mea)
                End Using
            End Using
        Finally
            Scollega(unita)
        End Try
    End Sub

    <Fact>
    Public Sub IlLimitatoreScrittoViaRelayTornaInEntrambeLeCopie()
        Dim unita As Unita = NuovaUnita()
        ' With FileMemoria set, an L02 command saves the memory to this file, since Salva returns
        ' at once without it. The assertion that the file exists therefore checks that the write
        ' sequence ended with L02.
        unita.FileMemoria = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        ConMEA(unita, Sub(mea)
                          Assert.Contains("MEA 219A", mea.Text)
                          mea.ButtonMEASpeed.PerformClick()
                          mea.TextBoxMeaLimit.Text = "90"
                          mea.TextBoxMeaVOutMaxB.Text = "4500"
                          mea.RadioButtonSpeedFromMELVARIA.Checked = True
                          mea.ButtonScrviSpeedLimit.PerformClick()
                          Assert.Equal("90", unita.Leggi(NODEMEA, "07", "100"))
                          Assert.Equal("90", unita.Leggi(NODEMEA, "07", "2100"))
                          Assert.Equal("4500", unita.Leggi(NODEMEA, "09", "2232"))
                          Assert.Equal("1", unita.Leggi(NODEMEA, "07", "2102"))
                          Assert.Equal("0", unita.Leggi(0, "07", "100"))
                          Assert.True(IO.File.Exists(unita.FileMemoria))

                          ' Blanking the field and flipping the radio before the read means the
                          ' following assertions pass only if the read refills them from the
                          ' unit's memory.
                          mea.TextBoxMeaLimit.Text = ""
                          mea.NOT_RadioButtonSpeedFromMELVARIA.Checked = True
                          mea.ButtonLeggiSpeedLimit.PerformClick()
                          Assert.Equal("90", mea.TextBoxMeaLimit.Text)
                          Assert.Equal("4500", mea.TextBoxMeaVOutMaxB.Text)
                          Assert.True(mea.RadioButtonSpeedFromMELVARIA.Checked)
                      End Sub)
        IO.File.Delete(unita.FileMemoria)
    End Sub

    <Fact>
    Public Sub IPidScrittiAlMEADirettoTornanoInEntrambeLeCopie()
        Dim unita As Unita = NuovaUnita()
        ' With node 0's model set to "MEA", the R00 reply starts with "MEA". The test expects the
        ' program to enter MEA mode and write to node 0 directly, so NODEMEA keeps the default
        ' "0".
        unita.Modelli(0) = "MEA"
        ConMEA(unita, Sub(mea)
                          Assert.True(ModalitaMEA)
                          Assert.Contains("MEA 219A", mea.Text)
                          mea.BMEASpeedAdvanced.PerformClick()
                          mea.TextBoxPID_PLimit_Max.Text = "7"
                          mea.TextBoxPID_Errore_Max.Text = "99"
                          mea.ButtonScriviSpeedLimitAdv.PerformClick()
                          Assert.Equal("7", unita.Leggi(0, "09", "200"))
                          Assert.Equal("7", unita.Leggi(0, "09", "2200"))
                          Assert.Equal("99", unita.Leggi(0, "09", "2184"))
                          Assert.Equal("0", unita.Leggi(NODEMEA, "09", "200"))

                          mea.TextBoxPID_PLimit_Max.Text = ""
                          mea.ButtonLeggiSpeedLimAdv.PerformClick()
                          Assert.Equal("7", mea.TextBoxPID_PLimit_Max.Text)
                          Assert.Equal("99", mea.TextBoxPID_Errore_Max.Text)
                      End Sub)
    End Sub

    <Fact>
    Public Sub UnaSorgenteNonNumericaDiventaMEASenzaFermareLaLettura()
        Dim unita As Unita = NuovaUnita()
        ' The memory is preloaded before the session: "abc" at address 102 of area 07 is a
        ' non-numeric source. The read is expected to select the "not from MELVARIA" radio and
        ' still fill the limit (55) and the voltage (3000).
        unita.Scrivi(NODEMEA, "07", "100", "55")
        unita.Scrivi(NODEMEA, "07", "102", "abc")
        unita.Scrivi(NODEMEA, "09", "232", "3000")
        ConMEA(unita, Sub(mea)
                          mea.RadioButtonSpeedFromMELVARIA.Checked = True
                          mea.ButtonMEASpeed.PerformClick()
                          Assert.True(mea.NOT_RadioButtonSpeedFromMELVARIA.Checked)
                          Assert.Equal("55", mea.TextBoxMeaLimit.Text)
                          Assert.Equal("3000", mea.TextBoxMeaVOutMaxB.Text)
                      End Sub)
    End Sub
End Class
