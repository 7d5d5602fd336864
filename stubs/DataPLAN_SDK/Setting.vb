' Stand-in for the host SDK's settings (DataPLAN_SDK), which can't be had: the archive location and
' the user settings that the host sets.
Namespace Rules

    ''' <summary>The archive location and user settings that the host sets.</summary>
    Public NotInheritable Class Setting

        Public NotInheritable Class SettingArchive
            Public Shared Property ServerPath As String = String.Empty
            Public Shared Property SettingCommonFolder As String = String.Empty

            ''' <summary>The connection string of an archive file in the common folder.</summary>
            Friend Shared Function StringConnection(ByVal fileName As String) As String
                Return "Data Source=" & IO.Path.Combine(ServerPath, SettingCommonFolder, fileName)
            End Function
        End Class

        Public Class CommonSettings
            Public Property CharacterCasing As CharacterCasing = CharacterCasing.Normal
        End Class

        Public Shared ReadOnly Common As New CommonSettings
    End Class

End Namespace
