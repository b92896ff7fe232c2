Namespace GradeText

    ''' <summary>
    ''' The grade-text record file: for each coin type a block of 30 records, the first holding the
    ''' type as "Parent: Type" in GRType, record n of the block the text for grade name n.
    ''' </summary>
    Public Class GradeText
        Inherits RecordFile.RecordFile

        Public Structure GradeTextRecord
            <VBFixedString(48)> Public GRType As String
            <VBFixedString(1024)> Public GRText As String
            Public GRGrade As Short
            <VBFixedString(32)> Public GRExtra As String
            Public GRHeight As Short
            Public GRWidth As Short
        End Structure

        Public GradeTextRec As GradeTextRecord

        Public Sub DB_GradeTextInit()
            OpenFile("GradeText.dat", 1110)
        End Sub

        Public Sub DBFileGet(ByVal RecNum As Long)
            GetRecord(RecNum, GradeTextRec)
        End Sub

        Public Sub DBFilePut(ByVal RecNum As Long, ByVal Rec As GradeTextRecord)
            PutRecord(RecNum, Rec)
        End Sub

        Public Sub AddRec(ByVal Rec As GradeTextRecord)
            AppendRecord(Rec)
        End Sub

    End Class

End Namespace
