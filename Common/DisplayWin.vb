Namespace DisplayWin

    ''' <summary>
    ''' Base form of every child window of the main window: what it shows (Contents), its explorer
    ''' bar group, the data folder, and whether it is being shown again (ReOpen).
    ''' </summary>
    Public Class DisplayWin
        Inherits System.Windows.Forms.Form

        Public MainDir As String
        Public Contents As String
        Public Group As String
        Public ReOpen As Boolean

        ''' <summary>True when this window already shows the given item.</summary>
        Public Function CheckContents(ByVal Text As String) As Boolean
            Return Contents = Text
        End Function

        Public Function CheckReOpen() As Boolean
            Return ReOpen
        End Function

    End Class

End Namespace
