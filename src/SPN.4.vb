' Resets the SPN form's configuration grids to default values and loads single setup pages, with
' the tab control routing each page change to the matching load handler. The load handlers largely
' share one sequence. They hide the other panels, reset PBSPN, disable the controls and stop
' Main.Timer. Then the library or ReadMsgReceiver fills the page, after which they restart the
' timer, re-enable the controls, reveal the page and call performaLayouts. The handlers share the
' saveEnabled flag, the MODSPN row flags and the OBD_ values that the OBD page copies into its
' controls. GET_PID_CODE is a standalone table from a position to a code.
Imports System.Threading

Partial Public Class SPN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets only the grids whose group box or grid is visible at the moment, so hidden pages keep
    ''' their edited values. The six SPN grids (MDC, CAN1, ADL, CAN2, Speciali, RS232) share one
    ''' column layout and differ only in the combos they take defaults from. Cells 1 to 9 and 17
    ''' onward become False and cell 10 takes the first polarity item. Cells 11 and 12 become 5,
    ''' cells 13 and 14 become 10, cell 15 takes the first selection item and cell 16 becomes 5.
    ''' Cell 0 is never written in those grids.
    ''' </summary>
    Private Sub BResetCampi_Click(sender As System.Object, e As System.EventArgs) Handles BResetCampi.Click
        ' An exception in any block ends in the Catch, which logs it. The grids after it
        ' keep their values and ClearModSPN is not called. Per-row lookups such as
        ' STSetupAIMDT06.Items(i) need at least as many combo items as the grid has rows.
        Try
            ''''''''''''''''''''''MDC
            If (GBSPNMDC.Visible) Then
                ' The upper bound is read once when the loop starts, and a grid with no rows skips
                ' the block.
                For i = 0 To DGWMDCSPN.Rows.Count - 1
                    DGWMDCSPN.Rows(i).Cells.Item(1).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(2).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(3).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(4).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(5).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(6).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(7).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(8).Value = False
                    DGWMDCSPN.Rows(i).Cells.Item(9).Value = False
                    ' Items(0) needs the polarity column's list to hold at least one entry. Taking
                    ' the value from that list keeps the cell value among the entries the combo
                    ' cell can show.
                    DGWMDCSPN.Rows(i).Cells.Item(10).Value = SPN_MDC_POL.Items(0)
                    DGWMDCSPN.Rows(i).Cells.Item(11).Value = 5
                    DGWMDCSPN.Rows(i).Cells.Item(12).Value = 5
                    DGWMDCSPN.Rows(i).Cells.Item(13).Value = 10
                    DGWMDCSPN.Rows(i).Cells.Item(14).Value = 10
                    DGWMDCSPN.Rows(i).Cells.Item(15).Value = SPN_MDC_SEL.Items(0)
                    DGWMDCSPN.Rows(i).Cells.Item(16).Value = 5
                    ' Every column past 16 is treated as a flag column, whatever their number.
                    ' With 20 cells, j runs 17, 18, 19; with exactly 17 cells the loop body never
                    ' runs.
                    For j = 17 To DGWMDCSPN.Rows(i).Cells.Count - 1
                        DGWMDCSPN.Rows(i).Cells.Item(j).Value = False
                    Next
                Next
            End If

            ' Same layout and defaults as the MDC grid, with SPN_CAN1_POL and SPN_CAN1_SEL
            ' supplying cells 10 and 15.
            If (GBSPNCAN1.Visible) Then
                For i = 0 To DGWCANSPN1.Rows.Count - 1
                    DGWCANSPN1.Rows(i).Cells.Item(1).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(2).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(3).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(4).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(5).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(6).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(7).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(8).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(9).Value = False
                    DGWCANSPN1.Rows(i).Cells.Item(10).Value = SPN_CAN1_POL.Items(0)
                    DGWCANSPN1.Rows(i).Cells.Item(11).Value = 5
                    DGWCANSPN1.Rows(i).Cells.Item(12).Value = 5
                    DGWCANSPN1.Rows(i).Cells.Item(13).Value = 10
                    DGWCANSPN1.Rows(i).Cells.Item(14).Value = 10
                    DGWCANSPN1.Rows(i).Cells.Item(15).Value = SPN_CAN1_SEL.Items(0)
                    DGWCANSPN1.Rows(i).Cells.Item(16).Value = 5
                    For j = 17 To DGWCANSPN1.Rows(i).Cells.Count - 1
                        DGWCANSPN1.Rows(i).Cells.Item(j).Value = False
                    Next
                Next
            End If

            If (GBSPNADL.Visible) Then
                For i = 0 To DGWSPNADL.Rows.Count - 1
                    DGWSPNADL.Rows(i).Cells.Item(1).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(2).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(3).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(4).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(5).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(6).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(7).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(8).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(9).Value = False
                    DGWSPNADL.Rows(i).Cells.Item(10).Value = SPN_ADL_POL.Items(0)
                    DGWSPNADL.Rows(i).Cells.Item(11).Value = 5
                    DGWSPNADL.Rows(i).Cells.Item(12).Value = 5
                    DGWSPNADL.Rows(i).Cells.Item(13).Value = 10
                    DGWSPNADL.Rows(i).Cells.Item(14).Value = 10
                    DGWSPNADL.Rows(i).Cells.Item(15).Value = SPN_ADL_SEL.Items(0)
                    DGWSPNADL.Rows(i).Cells.Item(16).Value = 5
                    For j = 17 To DGWSPNADL.Rows(i).Cells.Count - 1
                        DGWSPNADL.Rows(i).Cells.Item(j).Value = False
                    Next
                Next
            End If

            If (GBSPNCAN2.Visible) Then
                For i = 0 To DGWCANSPN2.Rows.Count - 1
                    DGWCANSPN2.Rows(i).Cells.Item(1).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(2).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(3).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(4).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(5).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(6).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(7).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(8).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(9).Value = False
                    DGWCANSPN2.Rows(i).Cells.Item(10).Value = SPN_CAN2_POL.Items(0)
                    DGWCANSPN2.Rows(i).Cells.Item(11).Value = 5
                    DGWCANSPN2.Rows(i).Cells.Item(12).Value = 5
                    DGWCANSPN2.Rows(i).Cells.Item(13).Value = 10
                    DGWCANSPN2.Rows(i).Cells.Item(14).Value = 10
                    DGWCANSPN2.Rows(i).Cells.Item(15).Value = SPN_CAN2_SEL.Items(0)
                    DGWCANSPN2.Rows(i).Cells.Item(16).Value = 5
                    For j = 17 To DGWCANSPN2.Rows(i).Cells.Count - 1
                        DGWCANSPN2.Rows(i).Cells.Item(j).Value = False
                    Next
                Next
            End If

            If (GBSPNSpeciali.Visible) Then
                For i = 0 To DGWSPNSpeciali.Rows.Count - 1
                    DGWSPNSpeciali.Rows(i).Cells.Item(1).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(2).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(3).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(4).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(5).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(6).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(7).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(8).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(9).Value = False
                    DGWSPNSpeciali.Rows(i).Cells.Item(10).Value = DGWSPNSPol.Items(0)
                    DGWSPNSpeciali.Rows(i).Cells.Item(11).Value = 5
                    DGWSPNSpeciali.Rows(i).Cells.Item(12).Value = 5
                    DGWSPNSpeciali.Rows(i).Cells.Item(13).Value = 10
                    DGWSPNSpeciali.Rows(i).Cells.Item(14).Value = 10
                    DGWSPNSpeciali.Rows(i).Cells.Item(15).Value = DGWSPNSSel.Items(0)
                    DGWSPNSpeciali.Rows(i).Cells.Item(16).Value = 5
                    For j = 17 To DGWSPNSpeciali.Rows(i).Cells.Count - 1
                        DGWSPNSpeciali.Rows(i).Cells.Item(j).Value = False
                    Next
                Next
            End If

            ' Same pattern again, with DGWRS232POL and DGWRS232SL supplying cells 10 and 15.
            If (GBRS232.Visible) Then
                For i = 0 To DGWRS232.Rows.Count - 1
                    DGWRS232.Rows(i).Cells.Item(1).Value = False
                    DGWRS232.Rows(i).Cells.Item(2).Value = False
                    DGWRS232.Rows(i).Cells.Item(3).Value = False
                    DGWRS232.Rows(i).Cells.Item(4).Value = False
                    DGWRS232.Rows(i).Cells.Item(5).Value = False
                    DGWRS232.Rows(i).Cells.Item(6).Value = False
                    DGWRS232.Rows(i).Cells.Item(7).Value = False
                    DGWRS232.Rows(i).Cells.Item(8).Value = False
                    DGWRS232.Rows(i).Cells.Item(9).Value = False
                    DGWRS232.Rows(i).Cells.Item(10).Value = DGWRS232POL.Items(0)
                    DGWRS232.Rows(i).Cells.Item(11).Value = 5
                    DGWRS232.Rows(i).Cells.Item(12).Value = 5
                    DGWRS232.Rows(i).Cells.Item(13).Value = 10
                    DGWRS232.Rows(i).Cells.Item(14).Value = 10
                    DGWRS232.Rows(i).Cells.Item(15).Value = DGWRS232SL.Items(0)
                    DGWRS232.Rows(i).Cells.Item(16).Value = 5
                    For j = 17 To DGWRS232.Rows(i).Cells.Count - 1
                        DGWRS232.Rows(i).Cells.Item(j).Value = False
                    Next
                Next
            End If

            ' The OBD viewer resets only cell 3 of each row. Every row gets the same entry, index
            ' 50 of DGWOBDST4, so that list needs at least 51 items.
            If (GBOBDViewer.Visible) Then
                For i = 0 To DGWOBDViewer.Rows.Count - 1
                    DGWOBDViewer.Rows(i).Cells.Item(3).Value = DGWOBDST4.Items(50)
                Next
            End If


            ' Here visibility is tested on the grid itself rather than on a group box. Cells 1 to
            ' 4 go to 0, and cell 5 is paired with the list entry at the row's own position, so
            ' row 3 takes item 3 of STSetupAIMDT06.
            If (DGWSetupAIMDT.Visible) Then 'AIMDT
                For i = 0 To DGWSetupAIMDT.Rows.Count - 1
                    DGWSetupAIMDT.Rows(i).Cells.Item(1).Value = 0
                    DGWSetupAIMDT.Rows(i).Cells.Item(2).Value = 0
                    DGWSetupAIMDT.Rows(i).Cells.Item(3).Value = 0
                    DGWSetupAIMDT.Rows(i).Cells.Item(4).Value = 0
                    DGWSetupAIMDT.Rows(i).Cells.Item(5).Value = STSetupAIMDT06.Items(i)
                Next
            End If

            ' Same zero-and-per-row pattern as the AIMDT grid, with cell 5 drawn from AI_SPN_MDC.
            If (DGWSPNConfAI.Visible) Then 'AIMDC
                For i = 0 To DGWSPNConfAI.Rows.Count - 1
                    DGWSPNConfAI.Rows(i).Cells.Item(1).Value = 0
                    DGWSPNConfAI.Rows(i).Cells.Item(2).Value = 0
                    DGWSPNConfAI.Rows(i).Cells.Item(3).Value = 0
                    DGWSPNConfAI.Rows(i).Cells.Item(4).Value = 0
                    DGWSPNConfAI.Rows(i).Cells.Item(5).Value = AI_SPN_MDC.Items(i)
                Next
            End If

            If (DGWSPNConfDI.Visible) Then 'DIMDC
                For i = 0 To DGWSPNConfDI.Rows.Count - 1
                    ' The source and the SPN take the item at the row's own index, the polarity its
                    ' first item.
                    DGWSPNConfDI.Rows(i).Cells.Item(0).Value = SRC_DI.Items(i)
                    DGWSPNConfDI.Rows(i).Cells.Item(1).Value = POL_DI_MDC.Items(0)
                    DGWSPNConfDI.Rows(i).Cells.Item(2).Value = DI_SPN_MDC.Items(i)
                Next
            End If

            ' Only column 1 is restored, from the entry at the row's index; every other column of
            ' this grid is left as it is.
            If (DGWSPNSetupMELVARIA.Visible) Then 'SetupMELVARIA
                For i = 0 To DGWSPNSetupMELVARIA.Rows.Count - 1
                    DGWSPNSetupMELVARIA.Rows(i).Cells.Item(1).Value = DGWSetupMDTSPNPuntato.Items(i)
                Next
            End If

            If (DGWSSMDC.Visible) Then 'setup segnali mdc
                For i = 0 To DGWSSMDC.Rows.Count - 1
                    DGWSSMDC.Rows(i).Cells.Item(1).Value = DGWSSMDC_ST2.Items(i)
                Next
            End If

            ' This reset zeroes cells 0 to 4 and takes cell 6 from the item at the row's index.
            ' ButtonResetCanGen_Click instead writes 255 into cell 2, 1 into cell 4 and the first
            ' CanGenSPNPuntato item into every row's cell 6, so the two resets leave different
            ' rows.
            If DataGridViewCanGen.Visible Then 'setup Can Recepit
                For i = 0 To DataGridViewCanGen.Rows.Count - 1
                    DataGridViewCanGen.Rows(i).Cells.Item(0).Value = 0
                    DataGridViewCanGen.Rows(i).Cells.Item(1).Value = 0
                    DataGridViewCanGen.Rows(i).Cells.Item(2).Value = 0
                    DataGridViewCanGen.Rows(i).Cells.Item(3).Value = 0
                    DataGridViewCanGen.Rows(i).Cells.Item(4).Value = 0
                    DataGridViewCanGen.Rows(i).Cells.Item(5).Value = CanGenChannel.Items(0)
                    DataGridViewCanGen.Rows(i).Cells.Item(6).Value = CanGenSPNPuntato.Items(i)
                Next
            End If

            ' Reached only when every visible grid was reset without an exception, so
            ' ClearModSPN(False) never follows a partial reset.
            LibraryMELVARIA.ClearModSPN(False)
            ''''''''''''''''''''''FinisceMDC
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub BSPNSetupMDC_Click(sender As System.Object, e As System.EventArgs) Handles BSPNSetupMDC.Click
        Try
            HideAll()
            ' Emptying the grid first means no rows from an earlier visit remain when SpnSetupMDC
            ' fills DGWSSMDC.
            DGWSSMDC.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            ' The timer stays stopped while the library fills the grid. If the load throws, the
            ' Catch logs it and also runs Timer.Start and EnableAll. performaLayouts still
            ' runs because it sits outside the Try.
            Main.Timer.Stop()
            ' DGWSSMDC_ST2 is also the list BResetCampi_Click reads by row index to restore column
            ' 1 of this grid.
            LibraryMELVARIA.SpnSetupMDC(DGWSSMDC, DGWSSMDC_ST2)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
            ' The save and refresh buttons and the page group are shown only on the success path.
            ' The Catch restores the timer, the controls and the progress group but does not make
            ' GBSetupSegnaliMDC visible.
            BSPNAggiorna.Visible = True
            BSPNSalva.Visible = True
            GBSetupSegnaliMDC.Visible = True
        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try
        performaLayouts()
    End Sub

    Private Sub DGWSSMDC_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DGWSSMDC.CellValidating
        ' CellValidating fires whenever the user leaves a cell, so the row is flagged even when
        ' its value did not change. MODSPN must hold an entry for every row index of DGWSSMDC.
        MODSPN(DGWSSMDC.CurrentRow.Index) = True
    End Sub

    Private Sub BSetupAIMDT_Click(sender As System.Object, e As System.EventArgs) Handles BSetupAIMDT.Click
        Try
            HideAll()
            DGWSetupAIMDT.Rows.Clear()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            ' Same stop, load and restart sequence as the MDC setup page.
            Main.Timer.Stop()
            ' STSetupAIMDT06 is also the list BResetCampi_Click reads by row index for cell 5 of
            ' this grid.
            LibraryMELVARIA.SpnAIMDT(DGWSetupAIMDT, STSetupAIMDT01, STSetupAIMDT06)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
            BSPNAggiorna.Visible = True
            BSPNSalva.Visible = True
            GBSetupAIMDT.Visible = True

        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try
        performaLayouts()
    End Sub

    ''' <summary>
    ''' Maps a position index to a code through a fixed table. With no As clause the result is typed
    ''' Object and holds an Integer. Inputs from 0 to 142 always match a case, and anything else,
    ''' negative numbers included, falls through to the -1 at the end. The codes rise with the
    ''' position but are not one-to-one: some cover several positions, and 17, 32, 64 and 96 are
    ''' never returned.
    ''' </summary>
    Public Function GET_PID_CODE(position As Integer)
        Try
            Select Case position
                ' Positions 0 and 1 share code 1, so a code cannot always be turned back into a
                ' single position.
                Case 0 To 1
                    Return 1
                Case 2
                    Return 2
                Case 3 To 4
                    Return 3
                Case 5
                    Return 4
                Case 6
                    Return 5
                Case 7
                    Return 6
                Case 8
                    Return 7
                Case 9
                    Return 8
                Case 10
                    Return 9
                Case 11
                    Return 10
                Case 12
                    Return 11
                Case 13
                    Return 12
                Case 14
                    Return 13
                Case 15
                    Return 14
                Case 16
                    Return 15
                Case 17
                    Return 16
                ' Position 17 gives 16 and position 18 gives 18, so no position yields 17.
                Case 18
                    Return 18
                Case 19 To 26
                    Return 19
                Case 27 To 28
                    Return 20
                Case 29 To 30
                    Return 21
                Case 31 To 32
                    Return 22
                Case 33 To 34
                    Return 23
                Case 35 To 36
                    Return 24
                Case 37 To 38
                    Return 25
                Case 39 To 40
                    Return 26
                Case 41 To 42
                    Return 27
                Case 43
                    Return 28
                ' Eight positions, 44 to 51, all give 29.
                Case 44 To 51
                    Return 29
                Case 52
                    Return 30
                Case 53
                    Return 31
                ' Position 53 gives 31 and position 54 gives 33, so 32 is never produced.
                Case 54
                    Return 33
                Case 55
                    Return 34
                Case 56
                    Return 35
                Case 57 To 58
                    Return 36
                Case 59 To 60
                    Return 37
                Case 61 To 62
                    Return 38
                Case 63 To 64
                    Return 39
                Case 65 To 66
                    Return 40
                ' Positions 67 and 68 return 41; positions 69 and 70 return 42.
                Case 67 To 68
                    Return 41
                Case 69 To 70
                    Return 42
                Case 71 To 72
                    Return 43
                Case 73
                    Return 44
                Case 74
                    Return 45
                Case 75
                    Return 46
                Case 76
                    Return 47
                Case 77
                    Return 48
                Case 78
                    Return 49
                Case 79
                    Return 50
                Case 80
                    Return 51
                Case 81 To 82
                    Return 52
                Case 83 To 84
                    Return 53
                Case 85 To 86
                    Return 54
                Case 87 To 88
                    Return 55
                Case 89 To 90
                    Return 56
                Case 91 To 92
                    Return 57
                Case 93 To 94
                    Return 58
                Case 95 To 96
                    Return 59
                Case 97
                    Return 60
                Case 98
                    Return 61
                Case 99
                    Return 62
                Case 100
                    Return 63
                Case 101
                    ' Position 100 gives 63 and position 101 gives 65; no position yields 64.
                    Return 65
                Case 102
                    Return 66
                Case 103
                    Return 67
                Case 104
                    Return 68
                Case 105
                    Return 69
                Case 106
                    Return 70
                Case 107
                    Return 71
                Case 108
                    Return 72
                Case 109
                    Return 73
                Case 110
                    Return 74
                Case 111
                    Return 75
                Case 112
                    Return 76
                Case 113
                    Return 77
                Case 114
                    Return 78
                ' Four positions, 115 to 118, share code 79.
                Case 115 To 118
                    Return 79
                Case 119
                    Return 80
                Case 120
                    Return 81
                Case 121
                    Return 82
                Case 122
                    Return 83
                Case 123
                    Return 84
                Case 124
                    Return 85
                Case 125
                    Return 86
                Case 126
                    Return 87
                Case 127
                    Return 88
                Case 128
                    Return 89
                Case 129
                    Return 90
                Case 130
                    Return 91
                Case 131
                    Return 92
                Case 132
                    Return 93
                Case 133
                    Return 94
                Case 134
                    Return 95
                Case 135
                    ' Position 134 gives 95 and position 135 gives 97, skipping 96.
                    Return 97
                Case 136
                    Return 98
                Case 137
                    Return 99
                Case 138 To 142
                    Return 100
            End Select
        Catch ex As Exception

        End Try
        ' Reached for any position outside 0 to 142, so callers must test for -1 before using the
        ' result as a code.
        Return -1
    End Function


    ''' <summary>
    ''' Loads the OBD page. The OBD_ values copied into the controls are read only after SPN_OBD_GET
    ''' returns, so they show what is current once the load finishes.
    ''' </summary>
    Public Sub BOBDView_Click(sender As System.Object, e As System.EventArgs) Handles BOBDView.Click
        Try
            HideAll()
            GBPB.Visible = True
            PBSPN.Value = 0
            DisableAll()
            Main.Timer.Stop()
            LibraryMELVARIA.SPN_OBD_GET(DGWOBDViewer, DGWOBDST4)
            ' SelectedIndex must lie between -1 and the item count minus one. A stored index
            ' outside that range throws, and the Catch then runs without making GBOBDViewer
            ' visible.
            CBObdprotocolsetting.SelectedIndex = OBD_CONF
            TBOBDCustomID.Text = OBD_CUSTOM_ID

            ' Clearing first keeps exactly one row, so repeated visits do not stack rows.
            DataGridViewOBDAct.Rows.Clear()
            ' Unpacks the low five bits of OBD_ACT into the five cells, bit 0 first; >> binds
            ' tighter than And. For OBD_ACT = 13 (binary 01101) the row reads 1, 0, 1, 1, 0, and
            ' bits above 4 are ignored.
            DataGridViewOBDAct.Rows.Add(OBD_ACT >> 0 And &H1, OBD_ACT >> 1 And &H1, OBD_ACT >> 2 And &H1, OBD_ACT >> 3 And &H1, OBD_ACT >> 4 And &H1)

            TextBoxValoreSPN_OBD.Text = OBD_SPNVal
            ComboBoxPolaritaSPN_OBD.SelectedIndex = OBD_SPNPol
            ' The type is selected before the number. When the index actually changes,
            ' ComboBoxSPNType_OBD_SelectedIndexChanged has therefore already run
            ' adjSpnComboboxTypes before ComboBoxSPNNumber_OBD gets its index on the next line.
            ComboBoxSPNType_OBD.SelectedIndex = OBD_SPNType
            ComboBoxSPNNumber_OBD.SelectedIndex = OBD_SPNNum
            TextBoxRitardoAttivazioneSPN_OBD.Text = OBD_SPNTimerOn
            Main.Timer.Start()
            EnableAll()
            BSPNAggiorna.Enabled = True
            ' Save availability follows saveEnabled rather than being forced on. The tab handler
            ' reassigns that flag only after this method returns.
            BSPNSalva.Enabled = saveEnabled
            GBPB.Visible = False
            GBOBDViewer.Visible = True
        Catch ex As Exception
            AggiornaLog(ex)
            Main.Timer.Start()
            EnableAll()
            GBPB.Visible = False
        End Try
        performaLayouts()
    End Sub

    Private Sub DataGridViewOBDAct_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridViewOBDAct.CellValueChanged
        ' Every edit of a bit cell is handed on with its original sender and event arguments.
        CellaBitInBooleano(sender, e)
    End Sub

    ''' <summary>
    ''' Routes a tab change to the load handler of the new page. Select Case True takes the first
    ''' case whose test is True, and a tab that matches none loads nothing but still recomputes the
    ''' save flag. The handlers receive Nothing for their EventArgs, and the ADL and CAN receive
    ''' handlers also get Nothing as sender.
    ''' </summary>
    Private Sub TabControlSPN_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControlSPN.SelectedIndexChanged
        Try
            Select Case True
                Case TabControlSPN.SelectedTab.Equals(TabPageSPNCAN1)
                    BSPNCAN1_Click(BSPNCAN1, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSPNCAN2)
                    BMDCSPNCAN_Click(BSPNCAN2, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSPNMDT)
                    BSPNMDC_Click(BSPNMDCMDT, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSPNRS232)
                    BSPNRS232_Click(BSPNRS232, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSPNUrti)
                    BSPNUrti_Click(BSPNUrti, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSetupAIMDT)
                    BSetupAIMDT_Click(BSetupAIMDT, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSetupAIMDC)
                    BMDCConfAI_Click(BSetupAIMDC, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSetupDIMDC)
                    BMDCConfDI_Click(BSPNConfDI, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSetupsegnaliMELVARIA)
                    BSPNMDT_Click(BSPNSetupMELVARIA, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSetupsegnaliMDC)
                    BSPNSetupMDC_Click(BSPNSetupMDC, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSetupOBD)
                    BOBDView_Click(BOBDView, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageSPNADL)
                    BRSPNADL_Click(Nothing, Nothing)
                Case TabControlSPN.SelectedTab.Equals(TabPageCanReceive)
                    ButtonReadCanGen_Click(Nothing, Nothing)
            End Select
            ' Recomputed after the load, so the handler just called saw the previous saveEnabled.
            ' BOBDView_Click copies that previous value into BSPNSalva.Enabled, and the next line
            ' then overwrites it.
            saveEnabled = Not Main.StopLoad
            BSPNSalva.Enabled = saveEnabled
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Private Sub ComboBoxSPNType_OBD_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBoxSPNType_OBD.SelectedIndexChanged
        ' Runs both on user changes and on the SelectedIndex assignment made in BOBDView_Click.
        Setting.adjSpnComboboxTypes(ComboBoxSPNType_OBD, ComboBoxSPNNumber_OBD)
    End Sub

    Private Sub ButtonHexConvert_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHexConvert.Click
        ' Copies the numeric Value across unchanged. The value must lie within the target
        ' control's Minimum and Maximum or the assignment throws, and no Try surrounds it.
        NumericUpDownDec.Value = NumericUpDownHex.Value
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonDecConvert.Click
        ' Reverse direction of ButtonHexConvert_Click, under the same range rule.
        NumericUpDownHex.Value = NumericUpDownDec.Value
    End Sub

    ''' <summary>
    ''' Resets every row whether or not the grid is visible, and every row gets the same cell 6
    ''' entry. Both CanGenChannel and CanGenSPNPuntato must hold at least one item.
    ''' </summary>
    Private Sub ButtonResetCanGen_Click(sender As System.Object, e As System.EventArgs) Handles ButtonResetCanGen.Click
        For Each row As DataGridViewRow In DataGridViewCanGen.Rows
            row.Cells(0).Value = 0
            row.Cells(1).Value = 0
            row.Cells(2).Value = 255
            row.Cells(3).Value = 0
            row.Cells(4).Value = 1
            row.Cells(5).Value = CanGenChannel.Items(0)
            row.Cells(6).Value = CanGenSPNPuntato.Items(0)
        Next
    End Sub

    ''' <summary>
    ''' Loads the CAN receive page through ReadMsgReceiver with the timer stopped, and only hides
    ''' GBPB, never showing it first. With no Try here, an exception from ReadMsgReceiver leaves
    ''' before Main.Timer.Start and EnableAll run. When the call came from
    ''' TabControlSPN_SelectedIndexChanged, that handler's Catch logs it.
    ''' </summary>
    Private Sub ButtonReadCanGen_Click(sender As System.Object, e As System.EventArgs) Handles ButtonReadCanGen.Click
        HideAll()
        GroupBoxCanGen.Visible = True
        PBSPN.Value = 0
        DisableAll()
        Main.Timer.Stop()
        ReadMsgReceiver()
        Main.Timer.Start()
        EnableAll()
        GBPB.Visible = False
        BSPNAggiorna.Visible = True
        BSPNSalva.Visible = True
        GroupBoxCanGen.Visible = True
        performaLayouts()
    End Sub

End Class
