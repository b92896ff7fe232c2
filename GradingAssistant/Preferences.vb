Namespace Global.Preferences

    ''' <summary>
    ''' The preferences file: record 3 holds the user's record (layout, font size, colour and the
    ''' one-window choice). A new file gets an empty record 3.
    ''' </summary>
    Public Class Preferences
        Inherits RecordFile.RecordFile

        Public Structure UserRecord
            Public ULogics() As Boolean
            Public UFonts() As Short
            Public UColors() As Integer
            Public UWindowLimits(,) As Integer
        End Structure

        Public UserRec As UserRecord

        Public Sub DBInit()
            If OpenFile("Preferences.dat", 512) Then
                Dim Blank As UserRecord
                ReDim Blank.ULogics(15)
                ReDim Blank.UFonts(7)
                ReDim Blank.UColors(7)
                ReDim Blank.UWindowLimits(3, 7)
                AppendRecord(Blank)
            End If
        End Sub

        Public Sub DBFileGet(ByVal RecNum As Long)
            GetRecord(RecNum, UserRec)
        End Sub

        Public Sub DBFilePut(ByVal RecNum As Long, ByVal Rec As UserRecord)
            PutRecord(RecNum, Rec)
        End Sub

    End Class

End Namespace
