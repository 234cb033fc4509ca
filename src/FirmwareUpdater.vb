Public Class FirmwareUpdater

    ''' <summary>
    ''' The target of the update, one for each choice of CBDestinazione: Avvia sets them and
    ''' UpdateFirmware reads them.
    ''' </summary>
    Public AggiornaProgrammaPrincipale, AggiornaBootloader, AggiornaMDC, AggiornaBTMDC, AggiornaETSDN, AggiornaMEA, AggiornaETSUP As Boolean

    Private Sub FirmwareUpdater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Main.int_trad.Load_Traduzioni(Me, Main.language, Main.ShowTags)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        CBDestinazione.SelectedIndex = 0
    End Sub

    Private Sub BSfoglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSfoglia.Click
        If OFDFirmware.ShowDialog() = DialogResult.OK Then TBFile.Text = OFDFirmware.FileName
    End Sub

    Private Sub BAvvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAvvia.Click
        AggiornaProgrammaPrincipale = CBDestinazione.SelectedIndex = 0
        AggiornaBootloader = CBDestinazione.SelectedIndex = 1
        AggiornaMDC = CBDestinazione.SelectedIndex = 2
        AggiornaBTMDC = CBDestinazione.SelectedIndex = 3
        AggiornaETSDN = CBDestinazione.SelectedIndex = 4
        AggiornaMEA = CBDestinazione.SelectedIndex = 5
        AggiornaETSUP = CBDestinazione.SelectedIndex = 6
        ' Nothing is sent unless the file was read through.
        If Not LeggiFirmware(TBFile.Text) Then
            MsgBox(Main.int_trad.Get_String_From_Tag("ST303", "Impossibile leggere il file del firmware:") & " " & TBFile.Text)
            Exit Sub
        End If
        MsgBox(If(CaricaFirmware() = "OK", Main.int_trad.Get_String_From_Tag("ST304", "Aggiornamento firmware completato"), Main.int_trad.Get_String_From_Tag("ST305", "Aggiornamento firmware non riuscito")))
    End Sub

    ''' <summary>
    ''' CaricaFirmware runs on the window's own thread: each counter is drawn again as soon as it
    ''' changes, so that the window shows the progress while the blocks go out.
    ''' </summary>
    Private Sub TBBInviati_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBBInviati.TextChanged, TBBTotali.TextChanged
        CType(sender, Control).Refresh()
    End Sub
End Class
