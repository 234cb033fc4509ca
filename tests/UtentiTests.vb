Imports Device

Public Class UtentiTests
    ''' <summary>
    ''' The page of one user: UID 1A2B3C4D, iButton 0011223344556677, "Mario", Abilita Data,
    ''' PROFILO2, 31/12/24 to 01/01/25, 08:30:00 to 17:45:30, Monday and Sunday.
    ''' </summary>
    Private Shared ReadOnly Pagina As String = ("4D3C2B1A" & "4D6172696F").PadRight(58, "0"c) & "030402" &
        "001E0800" & "1E2D1100" & "1F0C1800" & "01011900" & "77665544" & "33221100" & New String("0"c, 400)

    ''' <summary>
    ''' Main linked to unita by Start, Utenti opened by Main's button, then the test on it.
    ''' </summary>
    Private Shared Sub ConUtenti(unita As Unita, prova As Action(Of Utenti))
        ' Utenti is reached as a user would reach it, through Main's button; the Finally disposes
        ' it before unlinking, so the next test gets a new default instance.
        Using principale As Main = MELVARIA.My.MyProject.Forms.Main
            AvviaDaMain(principale, unita)
            principale.BGestioneUtenti.PerformClick()
            Dim finestra As Utenti = MELVARIA.My.MyProject.Forms.Utenti
            Try
                Assert.True(finestra.Visible)
                prova(finestra)
            Finally
                finestra.Dispose()
                Scollega(unita)
            End Try
        End Using
    End Sub

    Private Shared Function Celle(riga As DataGridViewRow, prima As Integer, quante As Integer) As Object()
        ' Returns the values of quante adjacent cells starting at column prima, as an array the
        ' asserts compare with a literal.
        Return Enumerable.Range(prima, quante).Select(Function(c) riga.Cells(c).Value).ToArray()
    End Function

    <Fact>
    Public Sub IlBottoneUtentiLeggeGliUtentiDallUnita()
        Dim unita As Unita = NuovaUnita()
        ' 08/39004 holds the user count and 06/512 the first page; Utenti's own BGestioneUtenti
        ' reads them into the grid.
        unita.Scrivi(0, "08", "39004", "1")
        unita.Scrivi(0, "06", "512", Pagina)
        ConUtenti(unita, Sub(finestra)
                             finestra.BGestioneUtenti.PerformClick()
                             Dim riga As DataGridViewRow = finestra.DGWGestioneUtenti.Rows(0)
                             Assert.Equal({"1A2B3C4D", "0011223344556677", "Mario"}, Celle(riga, 0, 3))
                             Assert.Equal({False, False, True, False, False}, Celle(riga, 3, 5))
                             ' The dates come out as two-digit day/month/year text and the times
                             ' as hours:minutes:seconds, in columns 9 to 12 after the profile name
                             ' in column 8.
                             Assert.Equal({"PROFILO2", "31/12/24", "01/01/25", "08:30:00", "17:45:30"}, Celle(riga, 8, 5))
                             Assert.Equal({True, False, False, False, False, False, True}, Celle(riga, 13, 7))
                         End Sub)
    End Sub

    <Fact>
    Public Sub UnNumeroOltre500NonCaricaNessunUtente()
        Dim unita As Unita = NuovaUnita()
        ' 65535 is above 500, so no user is read and the grid keeps only its new row.
        unita.Scrivi(0, "08", "39004", "65535")
        unita.Scrivi(0, "06", "512", Pagina)
        ConUtenti(unita, Sub(finestra)
                             finestra.BGestioneUtenti.PerformClick()
                             Assert.Equal(1, finestra.DGWGestioneUtenti.Rows.Count)
                             Assert.True(finestra.DGWGestioneUtenti.Rows(0).IsNewRow)
                         End Sub)
    End Sub

    <Fact>
    Public Sub SalvaUtentiScriveLaPaginaEIlNumero()
        Dim unita As Unita = NuovaUnita()
        ConUtenti(unita, Sub(finestra)
                             Dim griglia As DataGridView = finestra.DGWGestioneUtenti
                             ' The row repeats Pagina's fields, so saving must rebuild exactly the
                             ' same 512 characters and a count of 1.
                             griglia.Rows.Add("1A2B3C4D", "0011223344556677", "Mario", False, False, True, False, False, "PROFILO2",
                                              "31/12/24", "01/01/25", "08:30:00", "17:45:30", True, False, False, False, False, False, True)
                             finestra.SalvaUtenti(griglia, finestra.ProfUtente)
                             Assert.Equal("1", unita.Leggi(0, "08", "39004"))
                             Assert.Equal(Pagina, unita.Leggi(0, "06", "512"))
                         End Sub)
    End Sub

    <Fact>
    Public Sub UnaRigaVuotaSiSalvaConIValoriPredefiniti()
        Dim unita As Unita = NuovaUnita()
        ConUtenti(unita, Sub(finestra)
                             Dim griglia As DataGridView = finestra.DGWGestioneUtenti
                             ' A row left blank is saved with defaults: a zero UID, a default name
                             ' in place of the empty one, the fields from character 58 as
                             ' asserted, and a zero iButton at characters 96 to 111.
                             griglia.Rows.Add()
                             finestra.SalvaUtenti(griglia, finestra.ProfUtente)
                             Dim pagina As String = unita.Leggi(0, "06", "512")
                             Assert.Equal("00000000" & "5574656E746530", pagina.Substring(0, 22))
                             Assert.Equal("0000" & "01" & "00000000" & "3B3B1700", pagina.Substring(58, 22))
                             Assert.Equal(New String("0"c, 16), pagina.Substring(96, 16))
                         End Sub)
    End Sub

    <Fact>
    Public Sub OgniLettoreRiempieLaSuaColonna()
        Dim unita As Unita = NuovaUnita()
        ' Area 71 holds the last code of each reader: register 0 the transponder, 1 the iButton, 2
        ' the barcode. The transponder and barcode both fill column 0 of the current row, and the
        ' iButton fills column 1.
        unita.Scrivi(0, "71", "0", "DEADBEEF")
        unita.Scrivi(0, "71", "1", "0102030405060708")
        unita.Scrivi(0, "71", "2", "12345678")
        ConUtenti(unita, Sub(finestra)
                             finestra.BGestioneUtenti.PerformClick()
                             Dim griglia As DataGridView = finestra.DGWGestioneUtenti
                             griglia.Rows.Add()
                             griglia.CurrentCell = griglia.Rows(0).Cells(0)
                             finestra.BLeggiTransponder.PerformClick()
                             Assert.Equal("DEADBEEF", griglia.Rows(0).Cells(0).Value)
                             finestra.BLeggiIbutton.PerformClick()
                             Assert.Equal("0102030405060708", griglia.Rows(0).Cells(1).Value)
                             finestra.BLeggiBarcode.PerformClick()
                             Assert.Equal("12345678", griglia.Rows(0).Cells(0).Value)
                         End Sub)
    End Sub

    <Fact>
    Public Sub UnLettoreSenzaCodiceSvuotaLaCellaERiabilitaIBottoni()
        Dim unita As Unita = NuovaUnita()
        ConUtenti(unita, Sub(finestra)
                             finestra.BGestioneUtenti.PerformClick()
                             Dim griglia As DataGridView = finestra.DGWGestioneUtenti
                             ' With area 71 empty the read brings no code, so the existing UID is
                             ' blanked and the read and save buttons are enabled again.
                             griglia.Rows.Add("1A2B3C4D")
                             griglia.CurrentCell = griglia.Rows(0).Cells(0)
                             finestra.BLeggiTransponder.PerformClick()
                             Assert.Equal("", griglia.Rows(0).Cells(0).Value)
                             Assert.True(finestra.BLeggiTransponder.Enabled)
                             Assert.True(finestra.BSalva.Enabled)
                         End Sub)
    End Sub

    ''' <summary>
    ''' Elimina Utente, answered Yes, drops the chosen user and saves the rest; on the empty new row
    ''' it removes nothing and gives the buttons back.
    ''' </summary>
    <Fact>
    Public Sub EliminaUtenteTogliLaRigaESalvaIRimasti()
        Dim unita As Unita = NuovaUnita()
        ConUtenti(unita, Sub(finestra)
                             finestra.BGestioneUtenti.PerformClick()
                             Dim griglia As DataGridView = finestra.DGWGestioneUtenti
                             griglia.Rows.Add("11111111")
                             griglia.Rows.Add("1A2B3C4D")
                             griglia.CurrentCell = griglia.Rows(0).Cells(0)
                             ' Messaggi wraps the click so the confirmation gets an answer.
                             ' Deleting row 0 leaves only "1A2B3C4D", saved as count 1 with its
                             ' bytes reversed at the start of the page.
                             Messaggi(Sub() finestra.BEliminaUtente.PerformClick())
                             Assert.Equal("1", unita.Leggi(0, "08", "39004"))
                             Assert.Equal("4D3C2B1A", unita.Leggi(0, "06", "512").Substring(0, 8))

                             ' On the new row nothing is deleted: the grid keeps one user plus the
                             ' new row, and BSalva is enabled again.
                             griglia.CurrentCell = griglia.Rows(griglia.NewRowIndex).Cells(0)
                             Messaggi(Sub() finestra.BEliminaUtente.PerformClick())
                             Assert.Equal(2, griglia.Rows.Count)
                             Assert.True(finestra.BSalva.Enabled)
                         End Sub)
    End Sub

    <Fact>
    Public Sub IlProfiloSiLeggeDallUnita()
        Dim unita As Unita = NuovaUnita()
        ConUtenti(unita, Sub(finestra)
                             ' The W73 record for profile 3 reads as row 1, output mask 2064,
                             ' enable flag and time-check flag. 2064 = 2048 + 16 sets bits 11 and
                             ' 4, which tick positions 11 and 4 counted from column 2 of OUT2.
                             RDW_Command("W73", 3, "1 2064|1|1")
                             finestra.BProfili.PerformClick()
                             finestra.BProf3.PerformClick()
                             Assert.Equal(12, finestra.DGWOUT.Rows.Count)
                             Dim riga As DataGridViewRow = finestra.DGWOUT.Rows(1)
                             Assert.Equal({"OUT2", True}, Celle(riga, 0, 2))
                             Assert.Equal({False, False, False, False, True, False, False, False, False, False, False, True}, Celle(riga, 2, 12))
                             Assert.True(finestra.CBTIMECHECK.Checked)
                             Assert.True(finestra.CBTIMECHECK.Visible)
                             ' Clicking BProfili again leaves the profile view and hides the
                             ' time-check box.
                             finestra.BProfili.PerformClick()
                             Assert.False(finestra.CBTIMECHECK.Visible)
                         End Sub)
    End Sub

    <Fact>
    Public Sub IlProfiloSiScriveNellUnita()
        Dim unita As Unita = NuovaUnita()
        ConUtenti(unita, Sub(finestra)
                             ' Ticking enable, cell 2 and cell 13 of row 0 gives mask 1 + 2048 =
                             ' 2049. Read back through R73, the record lists twelve "mask|enable"
                             ' outputs joined by "*", the eleven untouched ones as "0|0", with the
                             ' time-check flag 1 last.
                             finestra.BProfili.PerformClick()
                             finestra.BProf5.PerformClick()
                             Dim riga As DataGridViewRow = finestra.DGWOUT.Rows(0)
                             riga.Cells(1).Value = True
                             riga.Cells(2).Value = True
                             riga.Cells(13).Value = True
                             finestra.CBTIMECHECK.Checked = True
                             finestra.BProfiliSalva.PerformClick()
                             Assert.Equal("2049|1*" & String.Join("*", Enumerable.Repeat("0|0", 11)) & "*1", RDW_Command("R73", 5))
                         End Sub)
    End Sub

    <Fact>
    Public Sub PrimaDel217JIlProfiloHaDieciUsciteEIlControlloOrarioInDecima()
        Dim unita As Unita = NuovaUnita()
        ' Firmware 217H shows ten outputs. "9 1|0|1" puts mask 1 on row 9, ticking its cell 2 and
        ' CBTIMECHECK, and the save writes ten "*" separators.
        unita.Versione = "217H"
        ConUtenti(unita, Sub(finestra)
                             RDW_Command("W73", 0, "9 1|0|1")
                             finestra.BProfili.PerformClick()
                             Assert.Equal(10, finestra.DGWOUT.Rows.Count)
                             Assert.Equal(True, finestra.DGWOUT.Rows(9).Cells(2).Value)
                             Assert.True(finestra.CBTIMECHECK.Checked)
                             finestra.BProfiliSalva.PerformClick()
                             Assert.Equal(10, RDW_Command("R73", 0).Split("*"c).Length - 1)
                         End Sub)
    End Sub

    <Fact>
    Public Sub ResetCampiAzzeraTutteLeUscite()
        Dim unita As Unita = NuovaUnita()
        ConUtenti(unita, Sub(finestra)
                             ' Row 4 (OUT5) is loaded with mask 7 and enabled; BResetCampi clears
                             ' its enable and first mask cells while the twelve rows stay.
                             RDW_Command("W73", 0, "4 7|1|0")
                             finestra.BProfili.PerformClick()
                             finestra.BResetCampi.PerformClick()
                             Assert.Equal(12, finestra.DGWOUT.Rows.Count)
                             Assert.Equal({"OUT5", False, False, False, False}, Celle(finestra.DGWOUT.Rows(4), 0, 5))
                         End Sub)
    End Sub
End Class
