' Turns a Visual Basic runtime error number into a message box and a small result code that tells
' the caller how to go on. The error numbers are checked in groups. Some cases return at once
' without a prompt, and the rest jump to the SECTIONC label, which shows the message and turns the
' button pressed into the result. Module fields keep state between calls: the last error code,
' which Cleanup shows, and an ignore flag that silences later disk-not-ready prompts. Cleanup ends
' the whole process, so no path through it returns.
Option Strict Off
Option Explicit On
Module CDCERROR
    'Indicate the current error condition
    Public CurrentErrorCode As Short

    'Error handling routine, most common dialog box error handling

    'Prealoaded TRAP variable:
    Public IgnoreMode As Short

    'for verification purposes in fSanity
    Public CheckText As Object
    Public Action As Short

    ''' <summary>
    ''' Returns 0 for OK or Retry, 1 for Ignore or a silently skipped error, and 2 for an illegal
    ''' name, Abort or Cancel.
    ''' </summary>
    Public Function CDCErrorHandle(ByRef errVal As Short) As Short
        CurrentErrorCode = errVal
        Dim errMsg As String
        Dim VBType As Short
        Dim temp As Short
        errMsg = ""
        ' A style of 48 shows an exclamation icon with OK only, and 50 adds the Abort/Retry/Ignore
        ' buttons, so SECTIONC then gets 3, 4 or 5.
        VBType = 48
        Const ggNAME As Short = 52
        Const ggINVALID As Short = 64
        Select Case errVal
            Case ggNAME, ggINVALID
                errMsg = "That Name is illegal, you may only use A-Z,0-9,_, and &."
                VBType = 48
                temp = MsgBox(errMsg, VBType, "Coin Collector's Assistant")
                CDCErrorHandle = 2
                Exit Function
        End Select
        Const ggDEVICE As Short = 57
        Const ggFULL As Short = 61
        Const ggUNAVAILABLE As Short = 68
        Select Case errVal
            Case ggDEVICE
                errMsg = "Internal disk error."
                VBType = 50
                GoTo SECTIONC
            Case ggFULL
                ' Cleanup ends the program here, so the GoTo after it is never reached.
                MsgBox("Disk Full - program will terminate, please provide at least .5MB of free disk space before running again.")
                Cleanup()
                GoTo SECTIONC
            Case ggUNAVAILABLE
                errMsg = "That device appears unavailable."
                VBType = 50
                GoTo SECTIONC
        End Select
        Const ggNODISK As Short = 71
        Const ggNOTREADY As Short = 75
        Select Case errVal
            Case ggNODISK, ggNOTREADY
                ' After Ignore is pressed once, IgnoreMode stays 1 and errors 71 and 75 return 1
                ' with no prompt, since nothing here resets it.
                If IgnoreMode = 1 Then
                    temp = 5
                    CDCErrorHandle = 1
                    Exit Function
                End If
                errMsg = "Insert a disk in the drive and close the door."
                VBType = 50
                GoTo SECTIONC
        End Select
        Const gINPUT As Short = 53
        Const gPASTEOF As Short = 76
        Select Case errVal
            Case gINPUT, gPASTEOF
                CDCErrorHandle = 1
                Exit Function
        End Select
        Const gNotaFile As Short = 54
        Const gNotaxlx As Short = 55
        Const gDeviceinUse As Short = 58
        Const gSharingbufferexceeded As Short = 62
        Select Case errVal
            Case gNotaFile, gNotaxlx, gDeviceinUse, gSharingbufferexceeded
                errMsg = "Unexpected file problem - consult troubleshooting section of User Manual or Help system."
                VBType = 50
                GoTo SECTIONC
        End Select
        Const ggSPOOLER As Short = 482
        If errVal = ggSPOOLER Then
            errMsg = "Printer error"
            VBType = 50
            GoTo SECTIONC
        End If
        ' Any error number not matched above reaches Cleanup and the program ends.
        CDCErrorHandle = 3 'Causes default handling to occur
        Cleanup()
SECTIONC:
        temp = MsgBox(errMsg, VBType, "Error")
        Const gIGNORE As Short = 5
        Const gRETRY As Short = 4
        Const gDEFAULT As Short = 1
        ' For example, error 75 with IgnoreMode 0 gives Retry (4) → 0, Ignore (5) → 1 plus
        ' IgnoreMode set, and Abort (3) → 2.
        Select Case temp
            Case gDEFAULT, gRETRY
                CDCErrorHandle = 0 'cause default handler
            Case gIGNORE
                CDCErrorHandle = 1
                IgnoreMode = 1
            Case 2, 3
                CurrentErrorCode = 0
                CDCErrorHandle = 2
            Case Else
                Cleanup()
        End Select
    End Function
    Public Sub Cleanup()
        ' The format "0000" pads the code, so error 61 shows as 0061.
        MsgBox("An unexpected error condition has occurred," & Format(CurrentErrorCode, "0000") & " program will terminate, please try again and if you still encounter difficulty consult the troubleshooting section of the Manual or Help system", MsgBoxStyle.Exclamation)
        End
    End Sub
End Module
