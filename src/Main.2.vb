' Extends the Main form with RealtimeSPN, a structure holding two strings, code and value, plus an
' integer alarmSt.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Structure RealtimeSPN
        Dim code As String
        Dim alarmSt As Integer
        Dim value As String
    End Structure

#Region "CLASSI AGGIUNTIVE"

#End Region

End Class
