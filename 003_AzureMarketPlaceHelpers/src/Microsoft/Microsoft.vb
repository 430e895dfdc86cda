Namespace Microsoft
    ''' <summary>
    ''' Record with one string property; Language and Translation below share this shape but stay
    ''' separate, non-interchangeable types.
    ''' </summary>
    Public Class [DetectedLanguage]

        '''<summary>
        ''' There are no comments for Property Code in the schema.
        '''</summary>
        Public Property [Code] As String

    End Class

    Public Class [Language]

        '''<summary>
        ''' There are no comments for Property Code in the schema.
        '''</summary>
        Public Property [Code] As String

    End Class

    Public Class [Translation]

        '''<summary>
        ''' There are no comments for Property Text in the schema.
        '''</summary>
        Public Property [Text] As String

    End Class

End Namespace
