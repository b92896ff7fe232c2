Namespace ErrorMsg

    ''' <summary>
    ''' Tells the user what failed. Number picks the message; Level 1 marks a failure of the
    ''' window itself, 0 one of the chosen item.
    ''' </summary>
    Public Class ErrorMsg

        Private Messages() As String = { _
            "Unable to open the selected item. Close the Grading Assistant and start it again.", _
            "Unable to display the selected information. Check that the data folder is complete.", _
            "Unable to arrange the grading pictures for this window size.", _
            "Unable to print. Check that a printer is set up and try again.", _
            "Unable to save your preferences.", _
            "Unable to display the selected locator."}

        Public Sub DisplayMsg(ByVal Number As Short, ByVal Level As Short)
            If Level = 1 Then
                MsgBox(Messages(Number), MsgBoxStyle.Critical, "Grading Assistant")
            Else
                MsgBox(Messages(Number), MsgBoxStyle.Exclamation, "Grading Assistant")
            End If
        End Sub

    End Class

End Namespace
