' Two plain property holders for WolframAlpha pod results with no logic of their own.
' DefaultPodEntity has every field of PlainTextPodEntity plus an Img string, and neither class
' derives from the other.
Namespace WolframAlpha

    Public Class DefaultPodEntity

#Region "Public Properties"

        Public Property Img As String
        Public Property ParentId As String
        Public Property ParentPosition As Short
        Public Property ParentTitle As String
        Public Property PlainText As String
        Public Property Title As String

#End Region

    End Class

    Public Class PlainTextPodEntity

#Region "Public Properties"

        Public Property ParentId As String
        Public Property ParentPosition As Short
        Public Property ParentTitle As String
        Public Property PlainText As String
        Public Property Title As String

#End Region

    End Class

End Namespace
