
' Tests of Main's translated captions and of the log writer. The assembly attribute turns off
' xUnit's parallel runs, because tests in these classes share the My.Forms windows, static link
' and offline state, and files.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainTests
    <Fact>
    Public Sub LoadTraduceLaFinestraDallaTabella()
        Dim tabella As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Traduzioni.txt")
        IO.File.WriteAllText(tabella, "BTMA13" & vbTab & "0" & vbTab & "Avvia" & vbLf)
        Try
            Using finestra As New Main
                finestra.Show()
                Assert.Equal("Avvia", finestra.BStart.Text)
                Assert.Equal("Stop", finestra.BStop.Text)
            End Using
        Finally
            IO.File.Delete(tabella)
        End Try
    End Sub

    <Fact>
    Public Sub AggiornaLogScriveEdNonLancia()
        Dim file As String = System.Windows.Forms.Application.StartupPath & "\MELVARIA.log"
        LibraryMELVARIA.AggiornaLog(New Exception("prova di log"))
        Assert.Contains("prova di log", IO.File.ReadAllText(file))
        LibraryMELVARIA.AggiornaLog(Nothing)
    End Sub
End Class
