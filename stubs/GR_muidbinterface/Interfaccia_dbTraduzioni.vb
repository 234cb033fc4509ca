' Stand-in for the maker's translation library GR_muidbinterface, which cannot be had.
' The table is the plain text file Traduzioni.txt beside the program, one line per text:
' TAG<tab>language<tab>text. Without the file every control keeps its designer text.
Namespace GR_muidbinterface

    Public Class Interfaccia_dbTraduzioni
        Private ReadOnly tabella As New Dictionary(Of String, String)
        Private lingua As Integer

        Public Sub New()
            Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Traduzioni.txt")
            If Not IO.File.Exists(file) Then Return
            For Each riga As String In IO.File.ReadAllLines(file)
                Dim campi() As String = riga.Split(ControlChars.Tab)
                If campi.Length >= 3 Then tabella(campi(0) & "|" & campi(1)) = campi(2)
            Next
        End Sub

        ''' <summary>
        ''' Gives each control, menu item and tab of form the text its Tag has in the table, skipping
        ''' the tags "DONTLOAD". With showTags the tag is shown before the text.
        ''' </summary>
        Public Sub Load_Traduzioni(form As Control, language As Integer, showTags As Boolean)
            lingua = language
            Traduci(form, showTags)
        End Sub

        Public Function Get_String_From_Tag(tag As String, predefinito As String) As String
            Dim testo As String = Nothing
            If tabella.TryGetValue(tag & "|" & lingua, testo) Then Return testo
            Return predefinito
        End Function

        Private Sub Traduci(controllo As Control, showTags As Boolean)
            Assegna(controllo.Tag, showTags, Function() controllo.Text, Sub(t) controllo.Text = t)
            If TypeOf controllo Is ToolStrip Then
                For Each voce As ToolStripItem In CType(controllo, ToolStrip).Items
                    TraduciVoce(voce, showTags)
                Next
            End If
            For Each figlio As Control In controllo.Controls
                Traduci(figlio, showTags)
            Next
        End Sub

        Private Sub TraduciVoce(voce As ToolStripItem, showTags As Boolean)
            Assegna(voce.Tag, showTags, Function() voce.Text, Sub(t) voce.Text = t)
            If TypeOf voce Is ToolStripDropDownItem Then
                For Each figlio As ToolStripItem In CType(voce, ToolStripDropDownItem).DropDownItems
                    TraduciVoce(figlio, showTags)
                Next
            End If
        End Sub

        Private Sub Assegna(tag As Object, showTags As Boolean, leggi As Func(Of String), scrivi As Action(Of String))
            If Not TypeOf tag Is String OrElse tag = "" OrElse tag = "DONTLOAD" Then Return
            Dim testo As String = Get_String_From_Tag(tag, leggi())
            scrivi(If(showTags, "[" & tag & "] " & testo, testo))
        End Sub
    End Class

    ''' <summary>
    ''' Only declared by the program.
    ''' </summary>
    Public Class Assegnatore_TAG_GR
    End Class
End Namespace
