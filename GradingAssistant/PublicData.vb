''' <summary>
''' Holds fixed-layout record structures for reading and writing binary data files, together with
''' shared constants, error texts and global state. Each structure fixes its string widths with
''' VBFixedString, which FileGet and FilePut honour, and with MarshalAs ByValTStr for unmanaged
''' marshaling. As a result, every record has a constant byte length and can be reached by record
''' number. Only the message array is initialised here, so other code must assign paths, file
''' numbers and selections before they are read.
''' </summary>
Module PublicData
    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public, so all five are visible. Written
    ''' with FilePut, they total 2+2+80+2+32 = 118 bytes.
    ''' </summary>
    Public Structure TextMasterRecord
        Dim Topic As Short
        Dim Chapter As Short
        <VBFixedString(80), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> Public TopicStr As String
        Dim TopicRec As Short 'first text record
        <VBFixedString(32), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public Extra As String
    End Structure

    ''' <summary>
    ''' The 84- and 32-byte strings plus six 2-byte Shorts give 84+12+32 = 128 bytes per record.
    ''' Changing any width or the field order moves every offset in files already written.
    ''' </summary>
    Public Structure TextRecord
        <VBFixedString(84), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=84)> Public TS As String
        Dim TType As Short
        Dim TSize As Short
        Dim TColor As Short
        Dim TDMode As Short
        Dim Topic As Short
        Dim Header As Short
        <VBFixedString(32), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)> Public TExtra As String
    End Structure


    Public Const gblWordRecLength As Short = 256
    Public Const gblSmallTopicHeight As Short = 64
    Public Const gblTallTopicHeight As Short = 200
    ''' <summary>
    ''' Entries are reached by array position 0 to 3, so inserting or reordering them shifts which
    ''' text a fixed index returns.
    ''' </summary>
    Public gblMsgError() As String = _
        {"Unable to access selected information, exit and restart the Survival Manual If problem persists, run the Repair function from the installation CD or contact Technical Support!", _
        "Unable to display selected picture!, try another and if problem persists contact Technical Support!", _
        "Error calculating expected value", _
        "Unable to save bookmark, restart Survival Manual and try again, if error persists contact technical support."}
    ''' <summary>
    ''' The length comment checks out: two Shorts take 4 bytes and the note takes 508, for 512 in
    ''' total.
    ''' </summary>
    Public Structure CBItemExtRecord1    'length is 512
        Dim Type As Short   '2 for a note, 1 for a name
        Dim Cont As Short   '1 if field contains information
        <VBFixedString(508), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=508)> Public Note As String
    End Structure

    ''' <summary>
    ''' PostitChar is a VB.NET Long, which is 64-bit, so the record totals 128+1024+64+64+2+8+16+254
    ''' = 1560 bytes. Changing it to Integer would shift every later field by 4 bytes.
    ''' </summary>
    Public Structure PostitRecord
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Public PostitText As String
        <VBFixedString(1024), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=1024)> Public PostitNote As String
        <VBFixedString(64), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=64)> Public PostitContents As String
        <VBFixedString(64), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=64)> Public PostitGroup As String
        Dim PostitChap As Short
        Dim PostitChar As Long
        <VBFixedString(16), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16)> Public PostitLinkStr As String
        <VBFixedString(254), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=254)> Public PostitExtra As String
    End Structure


    ' Document data structures
    Public Structure BookTextRecord
        ''' <summary>
        ''' Ten single-byte attributes keep each record at 80+10+16 = 106 bytes. As a result,
        ''' chapter, topic and link values stored here must fit in 0 to 255.
        ''' </summary>
        <VBFixedString(80), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> Public TextStr As String
        Dim TextColor As Byte
        Dim TextSize As Byte
        Dim TextDMode As Byte
        Dim TextFont As Byte
        Dim TextLinkChap As Byte
        Dim TextLinkWord As Byte
        Dim TextHL As Byte
        Dim TextChap As Byte 'added 7-6-2006 - determined when document is being created.
        Dim TextTopic As Byte 'added 7-6-2006 - determined when document is being created.
        Dim TextExA As Byte
        <VBFixedString(16), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=16)> Public TextExt As String
    End Structure
    ''' <summary>
    ''' FilePut stores a Boolean in 2 bytes, making the record 2+128+288 = 418 bytes.
    ''' </summary>
    Public Structure IndexRecord
        Public IndexStat As Boolean
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=128)> Public IndexString As String
        <VBFixedString(288), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=288)> Public IndexExtra As String
    End Structure

    ''' <summary>
    ''' Nothing until assigned or ReDim'd, so indexing it earlier throws a NullReferenceException.
    ''' </summary>
    Public gblChapterNames() As String
    Public gblMainDir As String
    Public gblMainDirText As String
    Public gblMainDirPics As String
    Public gblLocatorOn As Boolean
    ''' <summary>
    ''' FreeFile never returns 0, so the default value of file-number fields like this one refers to
    ''' no open file until code assigns it.
    ''' </summary>
    Public gblUserFileNum As Integer
    Public PrintPic As System.Drawing.Bitmap  'file variable for printing pictures
    Public PrintText As String                'file variable for printing text
    Public gblNumPages As Integer
    Public TextFontColor As System.Drawing.Color
    Public TextFontSize As Short
    Public TextFontColorNumber As Short
    Public gblLocatorFileNum As Integer
    Public IndexLoaded As Integer
    Public NumSearchWords As Short
    ''' <summary>
    ''' The bound in a VB array declaration is the highest index, so this declares nine slots, 0
    ''' through 8.
    ''' </summary>
    Public SearchWords(8) As String
    Public gblStartType As String
    Public gblSelectedChapter As String
    Public gblSelectedChapterVal As Short
    Public gblCurrentChapter As Integer
    Public gblCurrentScroll As Integer
    Public ActiveBookMarks As Integer
    Public gblPostitFileNum As Integer
    Public gblOneChapterOnly As Boolean
End Module
