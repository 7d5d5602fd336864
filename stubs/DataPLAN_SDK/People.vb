' Stand-in for the host SDK's people and entities (DataPLAN_SDK), which can't be had. The host's
' people live in the stand-in's archive file People.mdb, made from People.sql; a document entity's
' calls are handed to the loaded module of that name.
Imports DataPLAN_SDK.Rules.DataAccess
Imports EntityDataTable = DataPLAN_SDK.Data.Common.EntityDataTable

Namespace Rules.Common

    Public Module Document
        ''' <summary>The people categories: EntityName, EntityDescription and Image.</summary>
        Public Function DocumentPeopleEntityNameGetList() As Global.DataPLAN_SDK.Data.Common.DocumentPeopleEntityNameDataTable
            Return People(Function(c) cmdSelect(New Global.DataPLAN_SDK.Data.Common.DocumentPeopleEntityNameDataTable, "SELECT EntityName, EntityDescription, Image FROM PeopleEntityName ORDER BY EntityName", c))
        End Function

        Friend Function People(Of T)(ByVal work As Func(Of CommandConnection, T)) As T
            Return InTransaction(Setting.SettingArchive.StringConnection("People.mdb"), work)
        End Function
    End Module

    Public Module Entity

        Public Enum EntityChangeAction
            Insert
            Modify
            Delete
        End Enum

        Public Class SearchFilter
            Public Name As String = String.Empty
        End Class

        ''' <summary>The category's people not in the trash, narrowed to names containing filter.Name when set. restriction "-1" adds none.</summary>
        Public Function EntityGetList(ByVal filter As SearchFilter, ByVal peopleEntityName As String, ByVal restriction As String) As EntityDataTable
            Return Document.People(Function(c)
                                       Dim result As New EntityDataTable
                                       Dim adapter As New Mono.Data.Sqlite.SqliteDataAdapter(CType(c.NewCommand("SELECT Id, NameComplete FROM People WHERE EntityName = @p0 AND Trash = 0 AND (@p1 = '' OR NameComplete LIKE '%' || @p1 || '%') ORDER BY NameComplete", peopleEntityName, If(filter.Name, String.Empty)), Mono.Data.Sqlite.SqliteCommand))
                                       adapter.Fill(result)
                                       Return result
                                   End Function)
        End Function

        Public Function EntityModify(ByVal entityName As String, ByVal subEntityType As Integer, ByVal id As Long) As DialogResult
            If IsPeople(entityName) Then
                ' The host's people editor is not rebuilt: an existing person answers OK.
                Return If(Document.People(Function(c) CLng(c.NewCommand("SELECT COUNT(*) FROM People WHERE EntityName = @p0 AND Id = @p1", entityName, id).ExecuteScalar())) > 0, DialogResult.OK, DialogResult.Cancel)
            End If
            Dim [module] As Object = FindModule(entityName)
            Return If([module] Is Nothing, DialogResult.Cancel, CType([module].EntityModify(entityName, subEntityType, id), DialogResult))
        End Function

        Public Function EntityTrash(ByVal entityName As String, ByVal subEntityType As Integer, ByVal id As Long) As DialogResult
            If IsPeople(entityName) Then
                Return If(Document.People(Function(c) c.NewCommand("UPDATE People SET Trash = 1 WHERE EntityName = @p0 AND Id = @p1", entityName, id).ExecuteNonQuery()) > 0, DialogResult.OK, DialogResult.Cancel)
            End If
            Dim [module] As Object = FindModule(entityName)
            Return If([module] Is Nothing, DialogResult.Cancel, CType([module].EntityTrash(entityName, subEntityType, id), DialogResult))
        End Function

        Private Function IsPeople(ByVal entityName As String) As Boolean
            Return Document.DocumentPeopleEntityNameGetList().Select("EntityName = '" & Replace(entityName, "'", "''") & "'").Length > 0
        End Function

        Private Function FindModule(ByVal entityName As String) As Object
            Return Library.Modules().FirstOrDefault(Function(m) CStr(m.GetEntityName()) = entityName)
        End Function
    End Module

    Public Module Contability
        Public Enum Flow
            Income
            Expense
        End Enum

        Public Class SearchFilter
        End Class
    End Module

End Namespace
