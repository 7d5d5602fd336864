' Reads and updates name/value rows in the settings table, matching rows by setting name.
' GetSetting can run on a caller's connection, so SetSetting and the version property can do their
' reads inside their own transaction.
Namespace Rules.Setting
    Friend Module Settings

#Region " Generale "
        ''' <summary>
        ''' Returns every row whose name equals Name, with apostrophes doubled; an unknown name
        ''' yields an empty table rather than an error. It commits and closes only when no
        ''' connection was passed in.
        ''' </summary>
        Friend Function GetSetting(ByVal Name As String, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data._Settings.SettingsDataTable
            Dim OwnsConnection As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    OwnsConnection = True
                    CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Archive.StringConnection)
                End If

                Dim DT As New Data._Settings.SettingsDataTable

                DT = DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, "SELECT * FROM " & DT.TableName & " WHERE " & DT.SettingsNameColumn.Caption & "='" & Replace(Name, "'", "''") & "'", CommandConnection)

                If OwnsConnection Then CommandConnection.Transaction.Commit()
                Return DT
            Catch ex As Exception
                If OwnsConnection Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If OwnsConnection Then CommandConnection.Connection.Close()
            End Try
        End Function

        ''' <summary>
        ''' Only updates an existing setting: if no row has that name, Rows(0) throws, the
        ''' transaction is rolled back and the exception is rethrown, so no row is created.
        ''' </summary>
        Friend Sub SetSetting(ByVal Name As String, ByVal Value As String)
            Dim CommandConnection As New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Archive.StringConnection)
            Try

                ' The read goes through this same connection, so the read and the modify share one
                ' transaction. GetSetting leaves the commit to this method.
                'Leggo l'impostazione precedente nella stessa connessione
                Dim DT As Data._Settings.SettingsDataTable = GetSetting(Name, CommandConnection)

                'Aggiorno i valori
                DT.Rows(0).Item(DT.SettingsNameColumn.Caption) = Name
                DT.Rows(0).Item(DT.SettingsValueColumn.Caption) = Value
                'aggiorno
                DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)

                CommandConnection.Transaction.Commit()
            Catch ex As Exception
                CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                CommandConnection.Connection.Close()
            End Try
        End Sub
#End Region

    End Module
End Namespace
