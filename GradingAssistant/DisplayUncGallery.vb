Namespace Global.DisplayUncGallery

    ''' <summary>The Uncirculated Grading gallery: the gallery window over GraderDir's "u" set.</summary>
    Public Class DisplayUncGallery
        Inherits DisplayGallery.DisplayGallery

        Public GraderDir As String

        Public Sub New()
            SetName = "u"
        End Sub

        Protected Overrides Function SetPath() As String
            Return GraderDir & "binp\" & SetName
        End Function

    End Class

End Namespace
