Namespace Global.WordSearch

    ''' <summary>
    ''' A word file (MainDir + FileName + FileExt, one a first letter): record 1 is the master
    ''' record, whose LetterMast(n) is the first record of the words whose second letter is the nth
    ''' letter (0 for none); the words follow from record 3, sorted, with a count a chapter.
    ''' </summary>
    Public Class WordSearch
        Inherits RecordFile.RecordFile

        Public Structure WordRecord
            <VBFixedString(32), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public WordStr As String
            ''' <summary>
            ''' Element 0 holds how many entries the user created, so real entries run from index 1 to
            ''' that count.
            ''' </summary>
            Public WordCount() As Short  'element[0] = number of elements created by user (count starts at one)
        End Structure
        Public Structure WordMasterRecord
            Public LetterMast() As Object
        End Structure

        Public FileName As String
        Public FileExt As String
        Public WordRec As WordRecord
        Public WordMasterRec As WordMasterRecord

        Public Sub DB_WordInit()
            If OpenFile(FileName & FileExt, Grading_Assistant.gblWordRecLength) Then
                Dim Master As WordMasterRecord
                ReDim Master.LetterMast(26)
                For i As Integer = 0 To 26
                    Master.LetterMast(i) = 0
                Next i
                DBFilePutMaster(Master)
            End If
        End Sub

        Public Sub DBFileGetMaster()
            GetRecord(1, WordMasterRec)
        End Sub

        Public Sub DBFilePutMaster(ByVal Master As WordMasterRecord)
            PutRecord(1, Master)
        End Sub

        Public Sub DBFileGet(ByVal RecNum As Long)
            GetRecord(RecNum, WordRec)
        End Sub

        Public Sub DBFilePut(ByVal Rec As WordRecord, ByVal RecNum As Long)
            PutRecord(RecNum, Rec)
        End Sub

    End Class

End Namespace
