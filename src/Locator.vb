''' <summary>
''' Lets the user load work areas into a checked list and draws the checked areas on a web-browser
''' map. The skip flag stops the ItemCheck handler from reacting while the list is being filled and
''' while it sets a check state itself. Redrawing relies on list position i matching position i in
''' ADL.aree, because the list is filled in that order.
''' </summary>
Public Class Locator
    Private ADL As ADL = New ADL
    Private skip As Boolean = False  'serve per saltare la preselezionata al carimento dell'ADLFillComboBox

    Private Sub Locator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Traduzione Automatica
            Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
            LoadLang()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub BRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRefresh.Click
        WBMap.Refresh(WebBrowserRefreshOption.Completely)
        If CheckedListBoxADL2Show.Items.Count > 0 Then
            ' Pauses via Wait after the full reload so that elabMappe does not run its page script
            ' before the map page is back.
            Wait(1000)
            elabMappe()
        End If
    End Sub

    Private Sub ButtonLoadADL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadADL.Click
        Try
            Me.Enabled = False
            PanelWait.Visible = True
            skip = True
            ' The timer is stopped while loading and always restarted after the Try, even when
            ' loading fails.
            Main.Timer.Stop()
            ADL.loadParametri()
            ' popolamento ADLFillComboBox con target correnti
            CheckedListBoxADL2Show.Items.Clear()
            Dim tipi As String() = getADLTypes()
            For i As Integer = 0 To ADL.aree.Count - 1
                ' If tipi has fewer entries than ADL.aree, the index error is caught and logged,
                ' and the list stays partly filled.
                CheckedListBoxADL2Show.Items.Add(tipi(i))
            Next
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        Main.Timer.Start()
        skip = False
        Me.Enabled = True
        PanelWait.Visible = False
    End Sub

    Private Sub CheckedListBoxADL2Show_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBoxADL2Show.ItemCheck
        If skip Or e.Index < 0 Then
            Return
        End If

        Try
            skip = True
            ' ItemCheck fires before the new state is applied, so setting it here lets elabMappe
            ' read the new value from CheckedIndices. Setting skip first keeps this call from
            ' re-entering the handler.
            CheckedListBoxADL2Show.SetItemChecked(e.Index, CBool(e.NewValue))
            skip = False
            elabMappe()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    ''' <summary>aggiorna la mappa con le regioni</summary>
    Public Sub elabMappe()
        ' LoadMap is called once, and then each checked area is drawn.
        WBMap.Document.InvokeScript("LoadMap")
        For i As Integer = 0 To CheckedListBoxADL2Show.Items.Count - 1
            If CheckedListBoxADL2Show.CheckedIndices.Contains(i) Then
                Dim a As ADL.AreaDiLavoro = ADL.aree.Item(i)
                loadPuntiADL(a, WBMap, Nothing)
            End If
        Next
    End Sub
End Class
