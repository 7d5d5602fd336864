' Reads and writes the rows that tie a document group to an entity name and sub-entity type, and
' adds readable descriptions to each row it reads. The four public GetList overloads each check
' read permission and open their own connection. Each builds a WHERE clause and passes it to the
' Friend GetList, which runs the query and fills EntityDescription and SubEntityDescription before
' the overload commits. AddNew, Delete and the Friend GetList take an optional connection: given
' one, they work inside the caller's transaction and leave commit and close to the caller. Given
' Nothing, they open, commit or roll back, and close their own.
Imports DataPLAN_SDK.Rules.Security
Imports DataPLAN_SDK.Rules.Setting
Imports DataPLAN_SDK.Rules.DataAccess
Imports DocumentLibrary.Data
Imports DocumentLibrary.Rules.Setting

Namespace Rules.Common
    Public Module Document_Group_Details
        ''' <summary>
        ''' An empty condition makes the shared query a plain SELECT * over the whole table, so
        ''' every group detail row is returned with its descriptions filled in.
        ''' </summary>
        Public Function GetList() As Data.Common.Document_Group_DetailsDataTable
            DataPLAN_SDK.Rules.Security.Common.HavePermission(DocumentLibrary.Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
            Dim CommandConnection As New CommandConnection(Archive.StringConnection)

            Try
                Dim DT As Data.Common.Document_Group_DetailsDataTable = GetList(String.Empty, CommandConnection)
                CommandConnection.Transaction.Commit()
                Return DT
            Catch ex As Exception
                Throw ex
            Finally
                CommandConnection.Connection.Close()
            End Try
        End Function

        Public Function GetList(ByVal EntityName As String) As Data.Common.Document_Group_DetailsDataTable
            DataPLAN_SDK.Rules.Security.Common.HavePermission(DocumentLibrary.Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
            Dim CommandConnection As New CommandConnection(Archive.StringConnection)

            Try
                Dim DT As New Data.Common.Document_Group_DetailsDataTable
                ' The column name comes from the typed table's column Caption, and apostrophes in
                ' the value are doubled, so an entity name Bob's becomes the clause WHERE
                ' <caption>='Bob''s'.
                Dim Condition As String = "WHERE " & DT.EntityNameColumn.Caption & "='" & Replace(EntityName, "'", "''") & "'"
                DT = GetList(Condition, CommandConnection)
                CommandConnection.Transaction.Commit()
                Return DT
            Catch ex As Exception
                Throw ex
            Finally
                CommandConnection.Connection.Close()
            End Try
        End Function

        Public Function GetList(ByVal EntityName As String, ByVal SubEntityType As Integer) As Data.Common.Document_Group_DetailsDataTable
            DataPLAN_SDK.Rules.Security.Common.HavePermission(DocumentLibrary.Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
            Dim CommandConnection As New CommandConnection(Archive.StringConnection)
            Try
                Dim DT As New Data.Common.Document_Group_DetailsDataTable
                ' SubEntityType is appended unquoted as a number, so entity Orders with type 3
                ' gives a clause ending in ='Orders' AND <caption>=3.
                Dim Condition As String = "WHERE " & DT.EntityNameColumn.Caption & "='" & Replace(EntityName, "'", "''") & "' AND " & DT.SubEntityTypeColumn.Caption & "=" & SubEntityType
                DT = GetList(Condition, CommandConnection)
                CommandConnection.Transaction.Commit()
                Return DT
            Catch ex As Exception
                Throw ex
            Finally
                CommandConnection.Connection.Close()
            End Try
        End Function

        Public Function GetList(ByVal IdGroup As Long) As Data.Common.Document_Group_DetailsDataTable
            DataPLAN_SDK.Rules.Security.Common.HavePermission(DocumentLibrary.Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
            Dim CommandConnection As New CommandConnection(Archive.StringConnection)
            Try
                Dim DT As New Data.Common.Document_Group_DetailsDataTable
                ' Filters by group id alone, so every entity and sub-entity type linked to that
                ' group comes back.
                Dim Condition As String = "WHERE " & DT.IdGroupColumn.Caption & "=" & IdGroup
                DT = GetList(Condition, CommandConnection)
                CommandConnection.Transaction.Commit()
                Return DT
            Catch ex As Exception
                Throw ex
            Finally
                CommandConnection.Connection.Close()
            End Try
        End Function

        ''' <summary>
        ''' Returns the id produced by cmdInsert for the rows in DT; update permission is checked
        ''' before any connection is opened.
        ''' </summary>
        Friend Function AddNew(ByVal DT As Data.Common.Document_Group_DetailsDataTable, Optional ByVal CommandConnection As CommandConnection = Nothing) As Long
            DataPLAN_SDK.Rules.Security.Common.HavePermission(DocumentLibrary.Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Update)
            Dim OwnsConnection As Boolean = False
            Try
                ' Only a connection created here is committed, rolled back and closed by this
                ' method; a caller-supplied one stays open and its transaction is left to the
                ' caller.
                If IsNothing(CommandConnection) Then
                    OwnsConnection = True
                    CommandConnection = New CommandConnection(Archive.StringConnection)
                End If

                Dim NewId As Long = cmdInsert(DT, CommandConnection, False)

                If OwnsConnection Then CommandConnection.Transaction.Commit()
                Return NewId
            Catch ex As Exception
                If OwnsConnection Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If OwnsConnection Then CommandConnection.Connection.Close()
            End Try
        End Function

        ''' <summary>
        ''' Removes the row with the given Id; with a caller's connection, the delete becomes part
        ''' of that caller's transaction and is undone if the caller rolls back.
        ''' </summary>
        Friend Sub Delete(ByVal Id As Long, Optional ByVal CommandConnection As CommandConnection = Nothing)
            DataPLAN_SDK.Rules.Security.Common.HavePermission(DocumentLibrary.Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Update)
            Dim OwnsConnection As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    OwnsConnection = True
                    CommandConnection = New CommandConnection(Archive.StringConnection)
                End If

                Dim DT As New Data.Common.Document_Group_DetailsDataTable

                cmdDelete(DT.TableName, " WHERE " & DT.IdColumn.Caption & " =" & Id, CommandConnection)

                If OwnsConnection Then CommandConnection.Transaction.Commit()
            Catch ex As Exception
                If OwnsConnection Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If OwnsConnection Then CommandConnection.Connection.Close()
            End Try
        End Sub

        ''' <summary>
        ''' Condition is appended verbatim after the table name, so it must be either empty or a
        ''' complete WHERE clause with any quoting already applied, as the public overloads build
        ''' it.
        ''' </summary>
        Friend Function GetList(ByVal Condition As String, ByVal CommandConnection As CommandConnection) As Data.Common.Document_Group_DetailsDataTable
            DataPLAN_SDK.Rules.Security.Common.HavePermission(DocumentLibrary.Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
            Dim OwnsConnection As Boolean = False
            Try
                If IsNothing(CommandConnection) Then
                    OwnsConnection = True
                    CommandConnection = New CommandConnection(Archive.StringConnection)
                End If

                Dim DT As New Data.Common.Document_Group_DetailsDataTable
                Dim SQL As String = "SELECT * FROM " & DT.TableName
                SQL &= " " & Condition

                DT = cmdSelect(DT, SQL, CommandConnection)

                'Per ogni riga tento di presentare le descrizioni
                Dim SecurityEntities As DataPLAN_SDK.Data.Security.Security_EntityDataTable = DataPLAN_SDK.Rules.Security.Security_Entity.GetList

                ' The entity list is read once per call and then filtered in memory for each row.
                Dim SecurityEntity() As DataPLAN_SDK.Data.Security.Security_EntityRow
                Dim DocumentTypeDetails() As Data.Common.DocumentTypeDetailsRow
                For Each DR As Data.Common.Document_Group_DetailsRow In DT.Rows
                    ' Matches the row's EntityName against the entity Name; only the first match
                    ' is used.
                    SecurityEntity = CType(SecurityEntities.Select(SecurityEntities.NameColumn.Caption & "='" & Replace(DR.EntityName, "'", "''") & "'"), DataPLAN_SDK.Data.Security.Security_EntityRow())

                    ' When no entity matches, the type lookup is skipped, so SubEntityDescription
                    ' is not assigned for that row.
                    If SecurityEntity.Length = 0 Then
                        DR.EntityDescription = "Non presente."
                    Else
                        DR.EntityDescription = SecurityEntity(0).Description

                        ' Type details are fetched once for each row whose entity was found, then
                        ' filtered by that row's SubEntityType; the first matching row supplies
                        ' the description.
                        Dim DtDocumentTypeDetails As Data.Common.DocumentTypeDetailsDataTable = Document.GetDocumentTypeDetails(DR.EntityName)

                        DocumentTypeDetails = DtDocumentTypeDetails.Select(DtDocumentTypeDetails.SubEntityTypeColumn.Caption & "=" & DR.SubEntityType)
                        If DocumentTypeDetails.Length = 0 Then
                            DR.SubEntityDescription = "Non presente."
                        Else
                            DR.SubEntityDescription = DocumentTypeDetails(0).SubEntityDescription
                        End If
                    End If
                Next

                If OwnsConnection Then CommandConnection.Transaction.Commit()
                Return DT
            Catch ex As Exception
                If OwnsConnection Then CommandConnection.Transaction.Rollback()
                Throw ex
            Finally
                If OwnsConnection Then CommandConnection.Connection.Close()
            End Try
        End Function
    End Module
End Namespace
