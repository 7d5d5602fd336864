' Reads and writes the Document_Group table through the SDK data-access helpers, checking Read or
' Update permission on each call. The Friend members take an optional CommandConnection. When none
' is given, they open their own from Setting.Archive.StringConnection, commit on success, roll
' back on error and close it in Finally. When a connection is passed in, commit, rollback and
' closing are left to the caller, so several calls can share one transaction. The public GetList,
' Modify and GetSingle all rely on this by handing their connection to inner calls.
Namespace Rules.Common
Public Module Document_Group

#Region "Function"
    ''' <summary>
    ''' Opens its own connection and passes it to the Friend overload with an empty condition, so
    ''' every row is returned. Because the inner call does not own the connection, this method
    ''' commits and closes it.
    ''' </summary>
    Function GetList() As Data.Common.Document_GroupDataTable
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Dim CommandConnection As New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)

        Try
            Dim Result As Data.Common.Document_GroupDataTable = GetList(String.Empty, CommandConnection)
            CommandConnection.Transaction.Commit()
            Return Result
        Catch ex As Exception
            Throw ex
        Finally
            CommandConnection.Connection.Close()
        End Try
    End Function
#End Region

#Region "Private Function"
    Friend Function AddNew(ByVal DT As Data.Common.Document_GroupDataTable, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Long
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Update)
        ' OwnsConnection records whether this call created the connection, which decides who
        ' commits, rolls back and closes it.
        Dim OwnsConnection As Boolean = False

        Try

            If IsNothing(CommandConnection) Then
                OwnsConnection = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If

            ' Inserts the rows of DT on the chosen connection and returns the Long value that
            ' cmdInsert produces.
            Dim Result As Long = DataPLAN_SDK.Rules.DataAccess.cmdInsert(DT, CommandConnection, False)

            If OwnsConnection Then CommandConnection.Transaction.Commit()

            Return Result
        Catch ex As Exception
            If OwnsConnection Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If OwnsConnection Then CommandConnection.Connection.Close()
        End Try
    End Function

    Friend Sub Modify(ByVal DT_M As Data.Common.Document_GroupDataTable, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Update)

        Dim OwnsConnection As Boolean = False

        Try

            If IsNothing(CommandConnection) Then
                OwnsConnection = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If

            ' DT_M needs at least one row, and only the first row is used. Its Id must exist in
            ' the table, otherwise DT.Rows(0) raises an error.
            Dim Id As Long = CLng(DT_M.Rows(0)(DT_M.IdColumn))
            ' Reloads the stored row on the same connection so the update stays in one
            ' transaction. The incoming values are then copied over it and written with cmdModify.
            Dim DT As Data.Common.Document_GroupDataTable = GetSingle(Id, CommandConnection)
            xPlanToolkit.Common.DataTable.Utility.CopyRow(DT_M.Rows(0), DT.Rows(0), DT)
            DataPLAN_SDK.Rules.DataAccess.cmdModify(DT, CommandConnection)
            If OwnsConnection Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If OwnsConnection Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If OwnsConnection Then CommandConnection.Connection.Close()
        End Try
    End Sub

    Friend Sub Delete(ByVal Id As Integer, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing)
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Update)
        Dim OwnsConnection As Boolean = False

        Try
            If IsNothing(CommandConnection) Then
                OwnsConnection = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If

            Dim DT As New Data.Common.Document_GroupDataTable

            ' Deletes by key with a clause built from the Id column caption. For example, Id 7
            ' gives WHERE, the caption and = 7.
            DataPLAN_SDK.Rules.DataAccess.cmdDelete(DT.TableName, " WHERE " & DT.IdColumn.Caption & " = " & CStr(Id), CommandConnection)
            If OwnsConnection Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If OwnsConnection Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If OwnsConnection Then CommandConnection.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Condition is appended after one space to SELECT * FROM the table name. It must be a whole
    ''' clause with its keyword, such as WHERE with a test, and an empty string selects all rows.
    ''' </summary>
    Friend Function GetList(ByVal Condition As String, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Common.Document_GroupDataTable
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Dim OwnsConnection As Boolean = False
        Dim Result As Data.Common.Document_GroupDataTable

        Try
            If IsNothing(CommandConnection) Then
                OwnsConnection = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Common.Document_GroupDataTable
            Dim SQL As String = "SELECT * FROM " & DT.TableName

            SQL &= " " & Condition
            ' cmdSelect fills the typed table, and the CType cast requires its result to be a
            ' Document_GroupDataTable.
            Result = CType(DataPLAN_SDK.Rules.DataAccess.cmdSelect(DT, SQL, CommandConnection), Data.Common.Document_GroupDataTable)
            If OwnsConnection Then CommandConnection.Transaction.Commit()
            Return Result
        Catch ex As Exception
            If OwnsConnection Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If OwnsConnection Then CommandConnection.Connection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns a table rather than a row, and it is empty when no row has the given Id.
    ''' </summary>
    Friend Function GetSingle(ByVal Id As Long, Optional ByVal CommandConnection As DataPLAN_SDK.Rules.DataAccess.CommandConnection = Nothing) As Data.Common.Document_GroupDataTable
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Dim OwnsConnection As Boolean = False
        Dim Result As Data.Common.Document_GroupDataTable

        Try
            If IsNothing(CommandConnection) Then
                OwnsConnection = True
                CommandConnection = New DataPLAN_SDK.Rules.DataAccess.CommandConnection(Setting.Archive.StringConnection)
            End If
            Dim DT As New Data.Common.Document_GroupDataTable
            ' Passes its connection on so that GetList neither commits nor closes it. This method
            ' does both only when it created the connection.
            Result = GetList(" WHERE " & DT.IdColumn.Caption & " = " & CStr(Id), CommandConnection)

            If OwnsConnection Then CommandConnection.Transaction.Commit()

            Return Result
        Catch ex As Exception
            If OwnsConnection Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If OwnsConnection Then CommandConnection.Connection.Close()
        End Try

    End Function
#End Region

End Module
End Namespace
