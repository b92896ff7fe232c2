' Locators reads and appends chapter-marker records through RecordFile's fixed-length access.
' DB_LocatorInit must run first, once MainDir is set, so the file path, record length and header
' count exist before DBFileGet or AddRec use them.
Namespace Global.Locators

    ''' <summary>
    ''' The locator file: one record a chapter marker ("T" title or heading, "S" sub-entry, "P"
    ''' picture), read by the Table of Contents and written by Build Locator.
    ''' </summary>
    Public Class Locators
        Inherits RecordFile.RecordFile

        Public Structure LocatorRecord
            <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=2)> Public LocType As String
            <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Public LocText As String
            Dim LocChap As Short
            Dim LocChar As Integer
            Dim LocObj As Short
            <VBFixedString(16), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16)> Public LocLinkStr As String
            Dim LocColor As Short
            Dim LocFont As Short
            Dim LocFSize As Short
            Dim LocFBold As Short
            Dim LocIndex As Short
            <VBFixedString(254), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=254)> Public LocExtra As String

        End Structure

        Public LocatorRec As LocatorRecord

        Public Sub DB_LocatorInit()
            ' 418 is the byte total of LocatorRecord's fields: fixed strings 2+128+16+254 = 400,
            ' seven Shorts at 2 bytes = 14, and one Integer = 4.
            OpenFile("Locator.dat", 418)
        End Sub

        Public Sub DBFileGet(ByVal RecNum As Long)
            ' Overwrites LocatorRec in place, so callers read its fields after each call.
            GetRecord(RecNum, LocatorRec)
        End Sub

        Public Sub AddRec(ByVal Rec As LocatorRecord)
            ' The first append to a new file lands at record 3.
            AppendRecord(Rec)
        End Sub

    End Class

End Namespace
