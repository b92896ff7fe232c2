Namespace Global.BookMarks

    ''' <summary>The bookmark file: one PostitRecord a bookmark, from record 3.</summary>
    Friend Class BookMarks
        Inherits RecordFile.RecordFile

        Public PostitRec As Grading_Assistant.PostitRecord

        Public Sub DB_BookInit()
            OpenFile("BookMarks.dat", 1560)
        End Sub

        Public Sub DBFileGet(ByVal RecNum As Long)
            GetRecord(RecNum, PostitRec)
        End Sub

    End Class

End Namespace
