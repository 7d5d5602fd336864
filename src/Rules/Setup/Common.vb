Namespace Rules.Setup
    Public Module Common
        ''' <summary>
        ''' The document modules' loader; the host hands it in before opening any screen.
        ''' </summary>
        Public SubLibrary As DataPLAN_SDK.Rules.Library

    End Module
End Namespace
