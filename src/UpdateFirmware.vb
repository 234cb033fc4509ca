''' <summary>
''' Turns a firmware file into 256-byte blocks of hex text and sends them to the device one block
''' per command. LeggiFirmware must run first: it fills the shared FirmwareFinale array, sets
''' totbyte to the index of the last block and, for bootloader or BTMDC updates, writes a checksum
''' into bytes 28-31. CaricaFirmware then uses the FirmwareUpdater flags to pick targets, sends R98
''' to each, either directly or wrapped as R0R &lt;node&gt;$, and sends blocks 1 to totbyte in order
''' and block 0 last. It retries failed blocks and returns "OK" or "KO", showing progress on
''' FirmwareUpdater's controls.
''' </summary>
Module UpdateFirmware
  Dim Firmwarecompattato(0) As String
  ''' <summary>
  ''' Each used entry holds one 256-byte block as 512 hex characters; 2001 entries cap the file at
  ''' 512,256 bytes, and a larger file makes LeggiFirmware fail in its Catch.
  ''' </summary>
  Public FirmwareFinale(2000) As String
  ''' <summary>
  ''' Index of the last filled FirmwareFinale block, not a byte count; CaricaFirmware overwrites it
  ''' with 1 at the end of a full pass.
  ''' </summary>
  Dim totbyte As Integer
  Dim DaStampare As String

  ''' <summary>
  ''' Reads Filename into FirmwareFinale. True once its blocks are ready, when it gets to its
  ''' "Firmware pronto" message; False when the file could not be read (the error is logged).
  ''' </summary>
  Function LeggiFirmware(Filename As String) As Boolean
    Try

      Dim fs As System.IO.FileStream = New System.IO.FileStream(Filename, IO.FileMode.Open)
      Dim f As System.IO.BinaryReader = New System.IO.BinaryReader(fs)
      Dim Firmware() As Byte
      Dim Checksum As Long = 0

      ' Reads the whole file; a file shorter than 36 bytes makes the checksum code below throw,
      ' which the Catch logs, and the function then returns False.
      Firmware = f.ReadBytes(fs.Length)
      fs.Close()

      ' Clears bytes 28 to 32, so the checksum slot at 28-31 adds nothing to the sum below.
      For i As Integer = 0 To 4
        Firmware(28 + i) = 0
      Next

      ' Adds nine little-endian 32-bit words at offsets 0, 4, ..., 32 (bytes 0-35), then negates
      ' the total.
      For i As Integer = 0 To 32 Step 4
        Checksum = Checksum + Firmware(i)
        Checksum = Checksum + Firmware(i + 1) * 256
        Checksum = Checksum + Firmware(i + 2) * 65536
        Checksum = Checksum + Firmware(i + 3) * 16777216
      Next
      Checksum = -Checksum

      ' Stores the negated sum little-endian in bytes 28-31, so the nine words summed again give 0
      ' modulo 2^32; e.g. if the other words total 1, Checksum is -1 and bytes 28-31 become FF FF
      ' FF FF.
      If (FirmwareUpdater.AggiornaBootloader Or FirmwareUpdater.AggiornaBTMDC) Then
        'Scrivo il cks solo se aggiorno il bootloader
        Firmware(31) = CType((Checksum And &HFF000000L) / (256 ^ 3), Integer)
        Firmware(30) = CType((Checksum And &HFF0000) / (256 ^ 2), Integer)
        Firmware(29) = CType((Checksum And &HFF00) / (256 ^ 1), Integer)
        Firmware(28) = CType(Checksum And &HFF, Integer)
      End If

      Dim Temporaneo As String
      ' Starts at -1 because the first byte (i = 0) opens block 0.
      totbyte = -1
      For i As Integer = 0 To FirmwareFinale.Length - 1
        FirmwareFinale(i) = ""
      Next
      For i As Integer = 0 To Firmware.Count - 1
        ' A new block starts every 256 bytes; e.g. a 600-byte file fills blocks 0, 1 and 2 and
        ' leaves totbyte at 2.
        If i Mod 256 = 0 Then totbyte += 1

        Temporaneo = Hex(Firmware(i))
        ' Hex drops the leading zero, so it is added back to keep two characters per byte.
        If Temporaneo.Length = 1 Then Temporaneo = "0" & Temporaneo
        FirmwareFinale(totbyte) = FirmwareFinale(totbyte) & Temporaneo
      Next

      ' Pads the last block with "0" up to 512 characters; in the 600-byte example block 2 holds
      ' 88 bytes (176 characters) and gets 336 zeros.
      If Not FirmwareFinale(totbyte).Length = 512 Then
        While FirmwareFinale(totbyte).Length < 512
          FirmwareFinale(totbyte) = FirmwareFinale(totbyte) + "0"
        End While
      End If
      LeggiFirmware = True
      MessageBox.Show(Main.int_trad.Get_String_From_Tag("ST276", "Firmware pronto per essere caricato!!!"))
    Catch ex As Exception
      LibraryMELVARIA.AggiornaLog(ex)
    End Try
  End Function

  ''' <summary>
  ''' Sends the blocks that LeggiFirmware prepared to each target whose FirmwareUpdater flag is set;
  ''' a non-zero lol makes the first iteration start at that block instead of 1, and any exception
  ''' is logged and gives "KO".
  ''' </summary>
  Public Function CaricaFirmware(Optional ByVal lol As Integer = 0) As Object
    Try
      Dim TestoRitorno As String = ""

      'Metto il dispositivo in riprogrammazione (non risponde ad altri comandi diversi da quelli dell'aggiornamento dell'FW)
      If FirmwareUpdater.AggiornaProgrammaPrincipale Then TestoRitorno = LibraryMELVARIA.RDW_Command("R98", "", "", False, False, "")
      If FirmwareUpdater.AggiornaBootloader Then TestoRitorno = LibraryMELVARIA.RDW_Command("R98", "", "", False, False, "")
      If FirmwareUpdater.AggiornaMDC Then
        ' In MDC mode the command goes out directly, with ModalitaMDC cleared for that call only
        ' and then set to True; otherwise it is wrapped as R0R <NODEMDC>$R98. The MEA and ETSUP
        ' branches follow the same pattern with their own flags.
        If (Main.ModalitaMDC Or Main.ONLYMDC) Then
          Main.ModalitaMDC = False
          TestoRitorno = LibraryMELVARIA.RDW_Command("R98", "", "", False, False, "")
          Main.ModalitaMDC = True
        Else
          TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEMDC & "$R98", "", "", False, False, "")
        End If
      End If
      If FirmwareUpdater.AggiornaBTMDC Then
        If (Main.ModalitaMDC Or Main.ONLYMDC) Then
          Main.ModalitaMDC = False
          TestoRitorno = LibraryMELVARIA.RDW_Command("R98", "", "", False, False, "")
          Main.ModalitaMDC = True
        Else
          TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEMDC & "$R98", "", "", False, False, "")
        End If


      End If
      If FirmwareUpdater.AggiornaETSDN Then TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEETSDN & "$R98", "", "", False, False, "")
      If FirmwareUpdater.AggiornaMEA Then
        If (LibraryMELVARIA.ModalitaMEA Or LibraryMELVARIA.ONLYMEA) Then
          LibraryMELVARIA.ModalitaMEA = False
          TestoRitorno = LibraryMELVARIA.RDW_Command("R98", "", "", False, False, "")
          LibraryMELVARIA.ModalitaMEA = True
        Else
          TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEMEA & "$R98", "", "", False, False, "")
        End If

      End If
      If FirmwareUpdater.AggiornaETSUP Then
        If (LibraryMELVARIA.ModalitaETS) Then
          LibraryMELVARIA.ModalitaETS = False
          TestoRitorno = LibraryMELVARIA.RDW_Command("R98", "", "", False, False, "")
          LibraryMELVARIA.ModalitaETS = True
        Else
          TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEETSUP & "$R98", "", "", False, False, "")
        End If
      End If

      'Carico qui le parole da inviare, una alla volta.
      FirmwareUpdater.PBFU.Visible = True
      FirmwareUpdater.PBFU.Value = 0
      ' Maximum counts all totbyte + 1 blocks, but only blocks 1 to totbyte step the bar forward;
      ' block 0 does not.
      FirmwareUpdater.PBFU.Maximum = totbyte + 1
      FirmwareUpdater.TBBTotali.Text = CStr(totbyte * 256)

      Dim err As Integer = 0
      ' The For bound is fixed when the loop starts, and with totbyte 0 (a single block) the body
      ' never runs and "OK" is returned.
      For i As Integer = 1 To totbyte
        ' Applies only once; e.g. lol = 5 makes 5 the first block sent, and because lol is then
        ' cleared, Next goes on with 6, 7 and so on.
        If lol <> 0 Then
          i = lol
          lol = 0
        End If
        If i <> 0 Then FirmwareUpdater.TBBInviati.Text = CStr(i * 256)
        If i <> 0 Then FirmwareUpdater.PBFU.Value += 1

        TestoRitorno = ""
        ' Every enabled target gets the block, but TestoRitorno keeps only the reply of the last
        ' target in this order, and only that reply decides a retry.
        If FirmwareUpdater.AggiornaProgrammaPrincipale Then TestoRitorno = LibraryMELVARIA.RDW_Command("F91", FirmwareFinale(i), i, True, False, "")
        If FirmwareUpdater.AggiornaBootloader Then TestoRitorno = LibraryMELVARIA.RDW_Command("F92", FirmwareFinale(i), i, True, False, "")
        If FirmwareUpdater.AggiornaMDC Then
          If (Main.ModalitaMDC Or Main.ONLYMDC) Then
            Main.ModalitaMDC = False
            TestoRitorno = LibraryMELVARIA.RDW_Command("F91", FirmwareFinale(i), i, True, False, "")
            Main.ModalitaMDC = True
          Else
            TestoRitorno = LibraryMELVARIA.RDW_Command("R0R 2$F91", FirmwareFinale(i), i, True, False, "")

          End If
        End If
        If FirmwareUpdater.AggiornaBTMDC Then
          If (Main.ModalitaMDC Or Main.ONLYMDC) Then
            Main.ModalitaMDC = False
            TestoRitorno = LibraryMELVARIA.RDW_Command("F92", FirmwareFinale(i), i, True, False, "")
            Main.ModalitaMDC = True
          Else
            TestoRitorno = LibraryMELVARIA.RDW_Command("R0R 2$F92", FirmwareFinale(i), i, True, False, "")

          End If


        End If

        If FirmwareUpdater.AggiornaETSDN Then TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEETSDN & "$F91", FirmwareFinale(i), i, True, False, "")

        If FirmwareUpdater.AggiornaMEA Then

          If (LibraryMELVARIA.ModalitaMEA Or LibraryMELVARIA.ONLYMEA) Then
            LibraryMELVARIA.ModalitaMEA = False
            TestoRitorno = LibraryMELVARIA.RDW_Command("F91", FirmwareFinale(i), i, True, False, "")
            LibraryMELVARIA.ModalitaMEA = True
          Else
            TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEMEA & "$F91", FirmwareFinale(i), i, True, False, "")
          End If

        End If
        If FirmwareUpdater.AggiornaETSUP Then
          If (LibraryMELVARIA.ModalitaETS) Then
            LibraryMELVARIA.ModalitaETS = False
            TestoRitorno = LibraryMELVARIA.RDW_Command("F91", FirmwareFinale(i), i, True, False, "")
            LibraryMELVARIA.ModalitaETS = True
          Else
            TestoRitorno = LibraryMELVARIA.RDW_Command("R0R " & LibraryMELVARIA.NODEETSUP & "$F91", FirmwareFinale(i), i, True, False, "")
          End If
        End If

        ' A "?" or "KO" reply re-sends the same block: i is lowered so that Next brings it back,
        ' and the progress step is taken back. The -1 guard skips that for block 0, which never
        ' stepped the bar.
        If TestoRitorno = "?" Or TestoRitorno = "KO" Then
          ' Up to five retries happen without asking, and err goes back to 0 after any good reply.
          If err < 5 Then
            i = i - 1
            If i <> -1 Then FirmwareUpdater.PBFU.Value -= 1
            err = err + 1
            Continue For
          End If

          ' For MDC updates the fifth consecutive failure ends the update without asking the user.
          If FirmwareUpdater.AggiornaMDC = True Then
            Return "KO"
          Else
            ' For other targets the user chooses; Retry leaves err at 5, so the next failure asks
            ' again straight away.
            Select Case MsgBox(Main.int_trad.Get_String_From_Tag("ST283", "Errore nell'aggiornamento del firmware all'allocazione: ") & i * 256, MsgBoxStyle.RetryCancel)
              Case MsgBoxResult.Cancel
                MsgBox(Main.int_trad.Get_String_From_Tag("ST284", "Aggiornamento firmware compromesso! Si prega di aggiornarlo nuovamente"))
                Return "KO"
              Case MsgBoxResult.Retry
                i = i - 1
                If i <> -1 Then FirmwareUpdater.PBFU.Value -= 1
                Continue For
            End Select
          End If
        Else
          err = 0
        End If
        ' Block 0 is sent last: reaching totbyte sets i to -1 so that Next yields 0, and once
        ' block 0 succeeds the loop exits here; e.g. totbyte 2 sends blocks 1, 2, then 0.
        If i = 0 Then Exit For
        If i = totbyte Then
          i = -1
          totbyte = 1
        End If
      Next

      Return "OK"

    Catch ex As Exception
      LibraryMELVARIA.AggiornaLog(ex)
      Return "KO"
    End Try
  End Function
End Module
