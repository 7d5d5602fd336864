' Holds the entity name and description under which this library's permissions are checked, and
' reads the database schema version stored as four separate settings rows.
Namespace Rules.Setting

    Public Module Common
        ''' <summary>
        ''' Passed to HavePermission as the entity whose read and update rights the document group
        ''' rules check.
        ''' </summary>
        Friend EntityName As String = "DocumentLibrary"
        Friend EntityDescription As String = "Gestione documenti"
    End Module

    Public Module DB
        Public ReadOnly Property Version() As System.Version
            Get
                Dim DbConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing
                Try
                    Dim DT As Data._Settings.SettingsDataTable = New Data._Settings.SettingsDataTable
                    DbConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
                    ' All four reads share one connection, and because it is passed in, GetSetting
                    ' leaves commit and close to this property; stored values 2, 1, 0 and 15 give
                    ' version 2.1.0.15.
                    Dim major As String = Settings.GetSetting("VersionMajor", DbConnection).Rows(0).Item(DT.SettingsValueColumn.Caption)
                    Dim minor As String = Settings.GetSetting("VersionMinor", DbConnection).Rows(0).Item(DT.SettingsValueColumn.Caption)
                    Dim build As String = Settings.GetSetting("VersionBuild", DbConnection).Rows(0).Item(DT.SettingsValueColumn.Caption)
                    Dim revision As String = Settings.GetSetting("VersionRevision", DbConnection).Rows(0).Item(DT.SettingsValueColumn.Caption)
                    DbConnection.Connection.Close()
                    Return New System.Version(CInt(major), CInt(minor), CInt(build), CInt(revision))
                Catch ex As System.Exception
                    ' A missing or unreadable row leaves the connection open, so it is closed here.
                    If Not IsNothing(DbConnection) Then DbConnection.Connection.Close()
                    Return New System.Version(0, 0, 0, 0)
                End Try
            End Get
        End Property
    End Module

End Namespace
