Imports Device
Imports ZedGraph

Public Class StatoTests
    ''' <summary>Pumps the window's messages, so that its poll runs, until condizione holds or ms pass.</summary>
    Private Shared Function Attendi(condizione As Func(Of Boolean), Optional ms As Integer = 5000) As Boolean
        ' Or evaluates both sides, so the timeout is tested on every pass, and the Sleep keeps the
        ' loop from spinning. The final call still reports a condition that became true during the
        ' last pump.
        Dim orologio As Stopwatch = Stopwatch.StartNew()
        Do Until condizione() Or orologio.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condizione()
    End Function

    ''' <summary>Starts the main window on unita, runs prova, then closes both.</summary>
    Private Shared Sub SuUnita(unita As Unita, prova As Action(Of Main))
        ' Scollega runs in Finally before the Using disposes the default Main instance, even when
        ' prova fails.
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            AvviaDaMain(finestra, unita)
            Try
                prova(finestra)
            Finally
                Scollega(unita)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub IlPollMostraLoStatoDellUnitaESegueICambi()
        Dim unita As Unita = NuovaUnita()
        ' In area 01, register 14 is shown as the GSM state (1 "Registrato", 5 "Roaming"),
        ' register 4 as the latitude, and 99 in register 9 fills PBGPRS to its Maximum. The
        ' latitude "4530.1234,N" is degrees then minutes: 45 + 30.1234 / 60 = 45.502057.
        unita.Scrivi(0, "01", "14", "1")
        unita.Scrivi(0, "01", "4", "4530.1234,N")
        unita.Scrivi(0, "01", "9", "99")
        unita.Scrivi(0, "09", CStr(New FirmwareAddress(219).getAddressOf("G_VBext")), "12.5")
        ' The PERIFERICHE register at offset 4, set to 1, ticks the FRAM box and sets the shared
        ' FRAM_PRESENTE flag.
        unita.Scrivi(0, "07", CStr(New FirmwareAddress(219).getAddressOf("PERIFERICHE") + 4), "1")
        SuUnita(unita, Sub(finestra)
                           Assert.True(Attendi(Function() finestra.TBStatoReteGSM.Text = "Registrato"))
                           Assert.Equal("45.502057", finestra.TBLat.Text)
                           Assert.Equal(finestra.PBGPRS.Maximum, finestra.PBGPRS.Value)
                           Assert.Equal("12" & GetSeparator() & "5", finestra.TBTensioneEsterna.Text)
                           Assert.True(finestra.LabelHealthStatusGood.Visible)
                           Assert.True(finestra.CheckBoxFramPresente.Checked And FRAM_PRESENTE)

                           unita.Scrivi(0, "01", "14", "5")
                           Assert.True(Attendi(Function() finestra.TBStatoReteGSM.Text = "Roaming"))

                           ' Offline, the poll leaves the window as it is.
                           LavoraOffline = True
                           Try
                               unita.Scrivi(0, "01", "14", "1")
                               ' The change must not appear within one second, so Attendi
                               ' returning False is the expected outcome; the flag is cleared in
                               ' Finally.
                               Assert.False(Attendi(Function() finestra.TBStatoReteGSM.Text = "Registrato", 1000))
                           Finally
                               LavoraOffline = False
                           End Try
                       End Sub)
    End Sub

    <Fact>
    Public Sub LaSchedaPerifericaLeggeIlNodoPerRelayODirettamente()
        ' The MDC_IO address is the same for both runs; only the node written and the model
        ' change.
        Dim indirizzo As String = CStr(New FirmwareAddress(219).getAddressOf("MDC_IO"))
        Dim unita As Unita = NuovaUnita()
        ' On the default unit the test writes the inputs on node 2, not node 0, and the tab still
        ' shows DI1 ticked.
        unita.Scrivi(2, "07", indirizzo, "1")
        SuUnita(unita, Sub(finestra)
                           finestra.TPControlMain.SelectedTab = finestra.TabPageMDCIO
                           Assert.True(Attendi(Function() finestra.CBDI1.Checked))
                       End Sub)

        ' Connected to an MDC itself: its registers are read directly, and there is no status record.
        unita = NuovaUnita()
        unita.Modelli(0) = "MDC"
        unita.Scrivi(0, "07", indirizzo, "1")
        SuUnita(unita, Sub(finestra)
                           finestra.TPControlMain.SelectedTab = finestra.TabPageMDCIO
                           Assert.True(Attendi(Function() finestra.CBDI1.Checked))
                           Assert.True(finestra.LabelHealthStatusUnsupported.Visible)
                       End Sub)
    End Sub

    <Fact>
    Public Sub LaGrigliaSPNPrendeLeTerneEIlGraficoLeRigheSpuntate()
        Dim unita As Unita = NuovaUnita()
        ' Records are separated by | and hold SPN;state;value. SPN0 serves the default source and
        ' SPN2 the source selected at index 2 later; row 101 with state 3 shows "Allarme" and
        ' raises the alarm health label.
        unita.Scrivi(0, "01", "SPN0", "100;0;12|101;3;40")
        unita.Scrivi(0, "01", "SPN2", "7;0;1")
        SuUnita(unita, Sub(finestra)
                           finestra.TPControlMain.SelectedTab = finestra.TPRealSPN
                           Dim griglia As DataGridView = finestra.DataGridViewRealtimeSPN
                           Dim pannello As GraphPane = finestra.ZedGraphRTSPN.GraphPane
                           Assert.True(Attendi(Function() griglia.Rows.Count = 2))
                           Assert.Equal({"101", "Allarme", "40"}, {griglia.Rows(1).Cells(0).Value, griglia.Rows(1).Cells(1).Value, griglia.Rows(1).Cells(2).Value})
                           Assert.True(finestra.LabelHealthStatusAlarm.Visible)

                           ' Only the ticked row is drawn, keeping the latest NUD_RTSPN_maxPoints points.
                           finestra.NUD_RTSPN_maxPoints.Value = 2
                           ' Ticking SPN 100 adds one curve keyed "100". With two points kept, the
                           ' first X keeps moving while the count stays 2, and the last Y is the
                           ' value 12.
                           griglia.Rows(0).Cells(3).Value = True
                           Assert.True(Attendi(Function() pannello.CurveList.Count = 1 AndAlso pannello.CurveList(0).Points.Count = 2))
                           Dim primo As Double = pannello.CurveList("100").Points(0).X
                           Assert.True(Attendi(Function() pannello.CurveList("100").Points(0).X <> primo))
                           Assert.Equal(1, pannello.CurveList.Count)
                           Assert.Equal(2, pannello.CurveList("100").Points.Count)
                           Assert.Equal(12.0, pannello.CurveList("100").Points(1).Y)

                           ' Another source empties grid and chart, and the poll asks for that source.
                           finestra.ComboBoxRealtimeSPNType.SelectedIndex = 2
                           ' Changing source clears the curves at once; the grid then refills from
                           ' SPN2 with the single row 7.
                           Assert.Equal(0, pannello.CurveList.Count)
                           Assert.True(Attendi(Function() griglia.Rows.Count = 1 AndAlso CStr(griglia.Rows(0).Cells(0).Value) = "7"))
                       End Sub)
    End Sub

    <Fact>
    Public Sub IBottoniDelGraficoCambianoIlPannello()
        ' No unit is linked, because the chart buttons act on the pane alone; Main is simply
        ' shown.
        Using finestra As Main = MELVARIA.My.MyProject.Forms.Main
            finestra.Show()
            finestra.GBSelStato.Visible = True
            finestra.TPControlMain.SelectedTab = finestra.TPRealSPN
            Dim pannello As GraphPane = finestra.ZedGraphRTSPN.GraphPane
            Dim curva As LineItem = pannello.AddCurve("1", New PointPairList From {{1, 2}}, Drawing.Color.Red, SymbolType.Circle)

            ' Backgrounds step through a fixed order: Next from White gives Black, and two Prev
            ' steps give White, then Gainsboro.
            Assert.Equal(Drawing.Color.White, pannello.Chart.Fill.Color)
            finestra.ButtonNextSfondo.PerformClick()
            Assert.Equal(Drawing.Color.Black, pannello.Chart.Fill.Color)
            finestra.ButtonPrevSfondo.PerformClick()
            finestra.ButtonPrevSfondo.PerformClick()
            Assert.Equal(Drawing.Color.Gainsboro, pannello.Chart.Fill.Color)

            ' The width goes from 1 to 2, and two thinning clicks leave it at 1.
            finestra.ButtonIngrossa.PerformClick()
            Assert.Equal(2.0F, curva.Line.Width)
            finestra.ButtonSmilza.PerformClick()
            finestra.ButtonSmilza.PerformClick()
            Assert.Equal(1.0F, curva.Line.Width)

            finestra.CheckBoxPallino.Checked = False
            Assert.False(curva.Symbol.IsVisible)

            ' The reset removes every curve, including the one added by hand here.
            finestra.ButtonResetZedGraph.PerformClick()
            Assert.Equal(0, pannello.CurveList.Count)
        End Using
    End Sub
End Class
