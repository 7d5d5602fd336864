Namespace Common

    ''' <summary>
    ''' A document type of a module: its number within the module and its description.
    ''' </summary>
    Public Class SubEntity
        Public Property Type As Integer
        Public Property Description As String
    End Class

End Namespace
