Namespace Rules.Setting

    ''' <summary>
    ''' Builds the OLE DB connection string for a Jet .mdb archive from shared path settings, the
    ''' entity name and a module-level password.
    ''' </summary>
    Public Module Archive
        ''' <summary>
        ''' Inserted unquoted after "Database Password=".
        ''' </summary>
        Private ArchivePassword As String = "<ARCHIVE_PASSWORD>"

        ''' <summary>
        ''' Recomputed on every read, so it always reflects the current path settings.
        ''' </summary>
        Friend ReadOnly Property StringConnection() As String
            Get
                ' Builds ServerPath\SettingCommonFolder\DocumentLibrary.mdb and opens it through
                ' Jet with the archive password.
                Return "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & IO.Path.Combine(IO.Path.Combine(DataPLAN_SDK.Rules.Setting.SettingArchive.ServerPath, DataPLAN_SDK.Rules.Setting.SettingArchive.SettingCommonFolder), Common.EntityName) & ".mdb" & ";Jet OLEDB:Database Password=" & ArchivePassword
            End Get
        End Property
    End Module

End Namespace
