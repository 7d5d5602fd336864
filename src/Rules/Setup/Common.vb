Namespace Rules.Setup
    Public Module Common
        ''' <summary>
        ''' Module-wide field that holds Nothing until something assigns it.
        ''' </summary>
        Public SubLibrary As DataPLAN_SDK.Rules.Library

    End Module
End Namespace
