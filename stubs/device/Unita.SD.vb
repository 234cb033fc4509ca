' The unit's SD card, for the stand-in: a folder (CartellaSD) whose files stand for the card's.
' O61 lists a folder, R61 reads a file in pieces (a file's lines travel as "#"-separated
' records), F61 formats the card.
Partial Public Class Unita
    ''' <summary>The folder that stands for the SD card.</summary>
    Public CartellaSD As String = "sd"

    ''' <summary>
    ''' "type~name~size~date|" for each entry of the folder percorso ("\"-separated, "" for the
    ''' card), ".." first below the card, ended by "~EOF~". A path that names no folder lists the
    ''' entries of its parent whose names begin with its last part (BACKUP\20240305: that day's
    ''' files in BACKUP).
    ''' </summary>
    Private Function ElencoSD(percorso As String) As String
        Dim cartella As String = PercorsoSD(percorso)
        Dim inizio As String = ""
        Dim elenco As New Text.StringBuilder
        If percorso.Trim("\"c) <> "" And Not IO.Directory.Exists(cartella) Then
            inizio = IO.Path.GetFileName(cartella)
            cartella = IO.Path.GetDirectoryName(cartella)
        ElseIf percorso.Trim("\"c) <> "" Then
            elenco.Append("dir~..~0~|")
        End If
        If IO.Directory.Exists(cartella) Then
            For Each d As String In IO.Directory.GetDirectories(cartella, inizio & "*").OrderBy(Function(x) x)
                elenco.Append("dir~" & IO.Path.GetFileName(d) & "~0~" & IO.Directory.GetLastWriteTime(d).ToString("dd/MM/yyyy HH:mm") & "|")
            Next
            For Each f As String In IO.Directory.GetFiles(cartella, inizio & "*").OrderBy(Function(x) x)
                elenco.Append("file~" & IO.Path.GetFileName(f) & "~" & New IO.FileInfo(f).Length & "~" & IO.File.GetLastWriteTime(f).ToString("dd/MM/yyyy HH:mm") & "|")
            Next
        End If
        Return elenco.ToString() & "~EOF~"
    End Function

    ''' <summary>
    ''' Piece "n blocks" of the file percorso: blocks of 500 characters, lines joined by "#"; the
    ''' last piece ends with "#EndOfFile", and so does the reply for a file that is not there.
    ''' </summary>
    Private Function PezzoSD(percorso As String, pezzo As String) As String
        Dim file As String = PercorsoSD(percorso)
        If Not IO.File.Exists(file) Then Return "EndOfFile" & vbCr
        Dim numeri() As String = pezzo.Split(" "c)
        Dim lunghezza As Integer = 500 * If(numeri.Length > 1, CInt(numeri(1)), 1)
        Dim inizio As Integer = CInt(numeri(0)) * lunghezza
        Dim testo As String = IO.File.ReadAllText(file).Replace(vbCrLf, "#").Replace(vbLf, "#").Replace(vbCr, "#")
        If inizio + lunghezza >= testo.Length Then Return testo.Substring(Math.Min(inizio, testo.Length)) & "#EndOfFile" & vbCr
        Return testo.Substring(inizio, lunghezza) & vbCr
    End Function

    ''' <summary>F61 formats the card: every file and folder of CartellaSD goes.</summary>
    Private Function FormattaSD() As String
        If IO.Directory.Exists(CartellaSD) Then
            For Each d As String In IO.Directory.GetDirectories(CartellaSD)
                IO.Directory.Delete(d, True)
            Next
            For Each f As String In IO.Directory.GetFiles(CartellaSD)
                IO.File.Delete(f)
            Next
        End If
        Return "OK"
    End Function

    Private Function PercorsoSD(percorso As String) As String
        Return IO.Path.Combine(CartellaSD, percorso.Replace("\"c, IO.Path.DirectorySeparatorChar).Trim(IO.Path.DirectorySeparatorChar))
    End Function
End Class
