' Loads and saves six CAN generator slots between the device and DataGridViewCanGen through
' LibraryMELVARIA.RDW_Command, with each field at 27000 + 50 * slot + a fixed field offset.
' ReadMsgReceiver reads the seven fields of each slot, swaps non-numeric or out-of-range replies
' for fixed defaults and adds one grid row per slot. The write handler maps the grid back the
' other way, using the same defaults for missing rows or bad cells, then sends L02 and re-runs the
' read button handler. Channel and scope cells hold items of CanGenChannel and CanGenSPNPuntato,
' which the device stores as list indexes. Both paths step PBSPN from 0 to 6, one step per slot.
Partial Public Class SPN
    Inherits System.Windows.Forms.Form

#Region "CanGen"

    ''' <summary>
    ''' Fills the grid with one row per slot read from the device; any exception is logged, and the
    ''' rows added before it stay in the grid.
    ''' </summary>
    Private Sub ReadMsgReceiver()
        Try
            PBSPN.Value = 0
            Dim NODE As String = ""
            Dim TestoComando As String

            ' Clearing first makes each read replace the grid contents rather than append to them.
            DataGridViewCanGen.Rows.Clear()

            'Visualizzo e carico la barra di progresso
            PBSPN.Style = ProgressBarStyle.Continuous
            ' Six steps, one per slot; the loop adds 1 after each slot.
            PBSPN.Maximum = 6

            Dim TestoComandoJBUS As String
            Dim StartByte As Integer

            StartByte = 27000

            ' Slot x starts 50 addresses after slot x-1; e.g. x = 2 reads its fields at 27100,
            ' 27104, 27105, 27106, 27107, 27111 and 27115.
            For x As Integer = 0 To 5

                ' SPN
                TestoComandoJBUS = ("R08")
                Dim SPN As String = LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 0, "", False, False, "")

                'Scope check
                TestoComando = ("R07")
                Dim Scope As String = LibraryMELVARIA.RDW_Command(NODE & TestoComando, StartByte + (50 * x) + 4, "", False, False, "")

                'Scala Gain Moltiplicator
                TestoComando = ("R07")
                Dim GainM As String = LibraryMELVARIA.RDW_Command(NODE & TestoComando, StartByte + (50 * x) + 5, "", False, False, "")

                'Scala Byte Moltiplicator
                TestoComando = ("R07")
                Dim BM As String = LibraryMELVARIA.RDW_Command(NODE & TestoComando, StartByte + (50 * x) + 6, "", False, False, "")

                'Finestra di campionamento
                TestoComando = ("R09")
                Dim FinestraC As String = LibraryMELVARIA.RDW_Command(NODE & TestoComando, StartByte + (50 * x) + 7, "", False, False, "")

                'Offset
                TestoComando = ("R0A")
                Dim OffSet As String = LibraryMELVARIA.RDW_Command(NODE & TestoComando, StartByte + (50 * x) + 11, "", False, False, "")

                'Canale
                TestoComando = ("R07")
                Dim Canale As String = LibraryMELVARIA.RDW_Command(NODE & TestoComando, StartByte + (50 * x) + 15, "", False, False, "")

                'Controllo se i valori sono numerici
                SPN = Hex(IIf(IsNumeric(SPN), SPN, 0) And 536870911)
                ' Scope and Canale become list indexes, and a value outside the combo's item range
                ' falls back to 0, so both lists need at least one item or Items.Item below throws
                ' and the read stops in the Catch.
                Scope = IIf(IsNumeric(Scope) AndAlso Scope >= 0 AndAlso Scope < CanGenSPNPuntato.Items.Count, Scope, 0)
                ' A gain outside 0..63 is stored as 0.
                GainM = IIf(IsNumeric(GainM) AndAlso GainM >= 0 AndAlso GainM <= 63, GainM, 0)
                ' A non-numeric byte multiplier defaults to 255, and And 255 keeps a numeric one
                ' within a byte; e.g. 300 becomes 44.
                BM = IIf(IsNumeric(BM), BM, 255) And 255
                FinestraC = IIf(IsNumeric(FinestraC), FinestraC, 1)
                OffSet = IIf(IsNumeric(OffSet), OffSet, 0)
                Canale = IIf(IsNumeric(Canale) AndAlso Canale >= 0 AndAlso Canale < CanGenChannel.Items.Count, Canale, 0)

                ' Column order is SPN, gain, byte multiplier, offset, sampling window, channel
                ' item, scope item; the write handler reads cells 0 to 6 by these same positions.
                DataGridViewCanGen.Rows.Add(SPN, GainM, BM, OffSet, FinestraC, CanGenChannel.Items.Item(Canale), CanGenSPNPuntato.Items.Item(Scope))

                PBSPN.Value += 1
            Next

        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stops Main.Timer and disables the form while writing; the code after the Try undoes this
    ''' whether or not a write fails.
    ''' </summary>
    Private Sub ButtonWriteCanGen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWriteCanGen.Click
        Try
            DisableAll()
            Main.Timer.Stop()
            HideAll()
            GBPB.Visible = True

            PBSPN.Value = 0
            'Visualizzo e carico la barra di progresso
            Dim NODE As String = ""
            PBSPN.Style = ProgressBarStyle.Continuous
            PBSPN.Maximum = 6
            Dim TestoComandoJBUS As String
            Dim StartByte As Integer

            StartByte = 27000

            ' Each slot starts from the defaults the read path uses for bad replies, and a slot
            ' with no grid row is written with them.
            For x As Integer = 0 To 5
                Dim SPN As Integer = 0
                Dim Scope As Integer = 0
                Dim GainM As Integer = 0
                Dim BM As Integer = 255
                Dim FinestraC As Double = 1
                Dim OffSet As Integer = 0
                Dim Canale As Integer = 0

                If DataGridViewCanGen.Rows.Count > x Then
                    Dim SPNValue As Object = DataGridViewCanGen.Rows.Item(x).Cells(0).Value
                    ' An empty SPN cell counts as 0; other text is parsed as hex and masked to 29
                    ' bits, so text that is not hex throws a FormatException, which the Catch
                    ' logs, and the remaining slots and the L02 command are skipped.
                    If IsNothing(SPNValue) OrElse SPNValue.ToString.Length = 0 Then SPNValue = 0
                    SPNValue = Convert.ToInt32(CStr(SPNValue), 16) And 536870911
                    ' IndexOf gives -1 for a cell value not in the list, which the range check two
                    ' lines down turns into 0.
                    Dim ScopeIndex As Integer = CanGenSPNPuntato.Items.IndexOf(DataGridViewCanGen.Rows.Item(x).Cells(6).Value)
                    If IsNothing(ScopeIndex) OrElse Not IsNumeric(ScopeIndex) Then ScopeIndex = 0
                    ScopeIndex = IIf(ScopeIndex >= 0 AndAlso ScopeIndex < CanGenSPNPuntato.Items.Count, ScopeIndex, 0)
                    Dim GainMValue As Object = DataGridViewCanGen.Rows.Item(x).Cells(1).Value
                    If IsNothing(GainMValue) OrElse Not IsNumeric(GainMValue) Then GainMValue = 0
                    GainMValue = IIf(GainMValue >= 0 AndAlso GainMValue <= 63, GainMValue, 0)
                    Dim BMValue As Object = DataGridViewCanGen.Rows.Item(x).Cells(2).Value
                    If IsNothing(BMValue) OrElse Not IsNumeric(BMValue) Then BMValue = 255
                    BMValue = BMValue And 255
                    Dim FinestraCValue As Object = DataGridViewCanGen.Rows.Item(x).Cells(4).Value
                    If IsNothing(FinestraCValue) OrElse Not IsNumeric(FinestraCValue) Then FinestraCValue = 1
                    Dim OffSetValue As Object = DataGridViewCanGen.Rows.Item(x).Cells(3).Value
                    If IsNothing(OffSetValue) OrElse Not IsNumeric(OffSetValue) Then OffSetValue = 0
                    Dim CanaleIndex As Integer = CanGenChannel.Items.IndexOf(DataGridViewCanGen.Rows.Item(x).Cells(5).Value)
                    If IsNothing(CanaleIndex) OrElse Not IsNumeric(CanaleIndex) Then CanaleIndex = 0
                    CanaleIndex = IIf(CanaleIndex >= 0 AndAlso CanaleIndex < CanGenChannel.Items.Count, CanaleIndex, 0)

                    SPN = SPNValue
                    Scope = ScopeIndex
                    GainM = GainMValue
                    BM = BMValue
                    ' The assignment converts the string to Double using the current culture, so
                    ' "." is first swapped for whatever FunzioniVarie.GetSeparator returns; e.g.
                    ' "1.5" becomes "1,5" when it returns a comma.
                    FinestraC = FinestraCValue.ToString.Replace(".", FunzioniVarie.GetSeparator())
                    OffSet = OffSetValue
                    Canale = CanaleIndex
                End If
                'Scrivo SPN
                TestoComandoJBUS = "W08"
                LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 0, SPN, False, False, "")

                'Scrivo Scope Check
                TestoComandoJBUS = "W07"
                LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 4, Scope, False, False, "")

                'Scrivo Scale Gain Moltiplicator
                TestoComandoJBUS = "W07"
                LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 5, GainM, False, False, "")

                'Scrivo Scale Byte Moltiplicator
                TestoComandoJBUS = "W07"
                LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 6, BM, False, False, "")

                'Scrivo Finestra di Campionamento
                TestoComandoJBUS = "W09"
                LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 7, FinestraC, False, True, "")

                'Scrivo Offset
                TestoComandoJBUS = "W0A"
                LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 11, OffSet, False, False, "")

                'Scrivo Canale
                TestoComandoJBUS = "W07"
                LibraryMELVARIA.RDW_Command(NODE & TestoComandoJBUS, StartByte + (50 * x) + 15, Canale, False, False, "")

                PBSPN.Value += 1
            Next

            ' Sent once after all six slots, and only when no write threw.
            LibraryMELVARIA.RDW_Command(NODE & "L02", "", "", False, False, "")

        Catch ex As Exception
            LibraryMELVARIA.AggiornaLog(ex)
        End Try

        ' Sits outside the Try so the form is restored even after a failed write.
        GBPB.Visible = False
        GroupBoxCanGen.Visible = True
        Main.Timer.Start()
        EnableAll()

        ' Re-runs the read button handler once the form is enabled again.
        ButtonReadCanGen_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The checkbox shows only while index 1 is selected, and no selection (-1) hides it;
    ''' CBConfCan2 below does the same for its own checkbox.
    ''' </summary>
    Private Sub CBConfCan1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBConfCan1.SelectedIndexChanged
        CheckBoxJ1939EnSPN441_1.Visible = CBConfCan1.SelectedIndex = 1
    End Sub

    Private Sub CBConfCan2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBConfCan2.SelectedIndexChanged
        CheckBoxJ1939EnSPN441_2.Visible = CBConfCan2.SelectedIndex = 1
    End Sub

#End Region

End Class
