Namespace RecordFile

    ''' <summary>
    ''' Base of the program's record files: VB random-access files of fixed-length records. Records
    ''' 0 to 2 are header (record 0 holds DBInfo), data records start at 3, and DBNumRecords is one
    ''' past the last record, so an empty file holds 3. Record n is VB record n + 1 on disk.
    ''' </summary>
    Public Class RecordFile

        Public Structure DBInfoRecord
            Public DBNumRecords As Integer
        End Structure

        Public MainDir As String
        Public DBInfo As DBInfoRecord
        Private FilePath As String
        Private RecordLength As Integer

        ''' <summary>
        ''' Opens MainDir + FileName, creating it with an empty header when missing, and reads the
        ''' header. Returns True when the file was created.
        ''' </summary>
        Protected Function OpenFile(ByVal FileName As String, ByVal RecLength As Integer) As Boolean
            FilePath = MainDir & FileName
            RecordLength = RecLength
            If System.IO.File.Exists(FilePath) Then
                GetRecord(0, DBInfo)
                Return False
            End If
            DBInfo.DBNumRecords = 3
            PutRecord(0, DBInfo)
            Return True
        End Function

        Protected Sub GetRecord(Of T As Structure)(ByVal RecNum As Long, ByRef Value As T)
            Dim Box As ValueType = Value
            Dim FileNum As Integer = FreeFile()
            FileOpen(FileNum, FilePath, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, RecordLength)
            Try
                FileGet(FileNum, Box, RecNum + 1)
            Finally
                FileClose(FileNum)
            End Try
            Value = CType(Box, T)
        End Sub

        Protected Sub PutRecord(Of T As Structure)(ByVal RecNum As Long, ByVal Value As T)
            Dim FileNum As Integer = FreeFile()
            FileOpen(FileNum, FilePath, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, RecordLength)
            Try
                FilePut(FileNum, CType(Value, ValueType), RecNum + 1)
            Finally
                FileClose(FileNum)
            End Try
        End Sub

        ''' <summary>Counts one more record and saves the header.</summary>
        Public Sub IncNumRecords()
            DBInfo.DBNumRecords += 1
            PutRecord(0, DBInfo)
        End Sub

        ''' <summary>Writes a record after the last one and counts it.</summary>
        Protected Sub AppendRecord(Of T As Structure)(ByVal Value As T)
            PutRecord(DBInfo.DBNumRecords, Value)
            IncNumRecords()
        End Sub

    End Class

End Namespace
