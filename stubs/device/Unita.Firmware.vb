' The firmware update of the unit stand-in (see Unita.vb). R98 puts a node in its bootloader, where
' it answers only R00 (with "BT" in the model), R98, R99 and the blocks: "F91 hex index" for the
' program, "F92 hex index" for the bootloader, 256 bytes a block. Each block is acknowledged with
' "OK" and kept in the order it comes; block 0, which comes last, ends the update and the node
' leaves the bootloader. A block outside the bootloader, or the one chosen to be refused, gets "?".

Partial Public Class Unita
    ''' <summary>The nodes that are in their bootloader.</summary>
    Public ReadOnly NelBootloader As New HashSet(Of Integer)
    ''' <summary>The blocks of each node's last update in the order they came: "F91 index".</summary>
    Public ReadOnly Blocchi As New Dictionary(Of Integer, List(Of String))
    ''' <summary>The image each node took in its last update, block i at byte i * 256.</summary>
    Public ReadOnly Immagini As New Dictionary(Of Integer, Byte())
    ''' <summary>The block index refused with "?" (-1 none), and how many times more.</summary>
    Public BloccoRifiutato As Integer = -1
    Public Rifiuti As Integer = 1

    Private ReadOnly ricevuti As New Dictionary(Of Integer, SortedDictionary(Of Integer, String))

    Private Function EntraNelBootloader(nodo As Integer) As String
        NelBootloader.Add(nodo)
        Blocchi(nodo) = New List(Of String)
        ricevuti(nodo) = New SortedDictionary(Of Integer, String)
        Return "OK" & vbCr
    End Function

    Private Function RiceviBlocco(nodo As Integer, comando As String, dati As String, indice As String) As String
        If Not NelBootloader.Contains(nodo) Then Return "?" & vbCr
        Dim i As Integer = CInt(indice)
        Blocchi(nodo).Add(comando & " " & i)
        If i = BloccoRifiutato AndAlso Rifiuti > 0 Then
            Rifiuti -= 1
            Return "?" & vbCr
        End If
        ricevuti(nodo)(i) = dati
        If i = 0 Then
            Dim immagine((ricevuti(nodo).Keys.Max() + 1) * 256 - 1) As Byte
            For Each parte In ricevuti(nodo)
                For b As Integer = 0 To parte.Value.Length \ 2 - 1
                    immagine(parte.Key * 256 + b) = Convert.ToByte(parte.Value.Substring(b * 2, 2), 16)
                Next
            Next
            Immagini(nodo) = immagine
            NelBootloader.Remove(nodo)
        End If
        Return "OK" & vbCr
    End Function
End Class
