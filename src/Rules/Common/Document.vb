' Routes document queries to the loaded sub-libraries: each entry in SubLibrary.LoadedLibrarys is
' created as an IDocument and asked for its entity name, types, lists or numbering. The numbering
' functions first read Document_Group_Details. When the entity and sub-type belong to a group,
' every library whose entity appears in that group is consulted, so a number is shared across the
' group. Otherwise only the library whose entity name matches answers. The listing functions merge
' each library's table into one result, and SearchFilter carries the criteria passed unchanged to
' every library.
Option Strict On
Option Explicit On

Namespace Rules.Common
Public Module Document


#Region "Function"

    ''' <summary>
    ''' Result starts at 1. In the ungrouped path the matching library's value is returned as it is.
    ''' In the grouped path answers are combined with Math.Max against that 1, so answers 5 and 8
    ''' give 8, and no matching library gives 1.
    ''' </summary>
    Function GetLastNumber(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal year As Short) As Short
        Dim Result As Short = 1
        Try
            Dim DT_Document_Group_Details As Data.Common.Document_Group_DetailsDataTable = Rules.Common.Document_Group_Details.GetList(EntityName, SubEntityType)
            Dim Document As DocumentLibrary.Common.IDocument

            ' With no group rows for this entity and sub-type, only the first library whose entity
            ' name equals EntityName is asked, and the search stops there.
            If DT_Document_Group_Details.Rows.Count = 0 Then
                For Each [Lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
                    Document = CType([Lib].CreateInstance, DocumentLibrary.Common.IDocument)

                    If Document.GetEntityName = EntityName Then
                        Result = Document.DocumentGetLastNumber(SubEntityType, year)
                        Exit For
                    End If

                Next
            Else
                For Each row As Data.Common.Document_Group_DetailsRow In DT_Document_Group_Details.Rows
                    ' Loads every detail row of the group this row belongs to, so that all members
                    ' of the group can be looked up.
                    Dim DT_Common_Group_DetailsDataTable As Data.Common.Document_Group_DetailsDataTable = Rules.Common.Document_Group_Details.GetList(CLng(row.IdGroup))
                    ' Keeps the group only if it holds this exact entity and sub-type. Quotes are
                    ' doubled to fit the DataTable.Select string syntax. The column captions serve
                    ' as column names, so each caption must equal its column name.
                    Dim Document_GroupRows() As Data.Common.Document_Group_DetailsRow = CType(DT_Common_Group_DetailsDataTable.Select(DT_Common_Group_DetailsDataTable.EntityNameColumn.Caption & "='" & Replace(EntityName, "'", "''") & "' AND " & DT_Common_Group_DetailsDataTable.SubEntityTypeColumn.Caption & "=" & CStr(SubEntityType)), Data.Common.Document_Group_DetailsRow())

                    If Document_GroupRows.Length > 0 Then
                        For Each [Lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
                            Document = CType([Lib].CreateInstance, DocumentLibrary.Common.IDocument)
                            ' Reuses the array for the group rows that belong to this library's
                            ' entity. Only the first such row's sub-type is passed on.
                            Document_GroupRows = CType(DT_Common_Group_DetailsDataTable.Select(DT_Common_Group_DetailsDataTable.EntityNameColumn.Caption & "='" & Replace(Document.GetEntityName, "'", "''") & "'"), Data.Common.Document_Group_DetailsRow())

                            If Document_GroupRows.Length > 0 Then
                                ' Each group member is asked with its own sub-type for the same
                                ' year. For example, Result 1 followed by answers 5 and 8 ends at
                                ' 8.
                                Result = Math.Max(Result, Document.DocumentGetLastNumber(CInt(Document_GroupRows(0)(DT_Common_Group_DetailsDataTable.SubEntityTypeColumn)), year))
                            End If

                        Next
                    End If

                Next
            End If

            Return Result
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Uses the same routing as GetLastNumber, but the answers are ORed together. The result is
    ''' true as soon as any consulted library reports the number for that year. The id is handed to
    ''' every library unchanged.
    ''' </summary>
    Function IsNumberPresent(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal number As Short, ByVal year As Short, ByVal id As Long) As Boolean
        Dim Result As Boolean = False
        Try
            Dim DT_Document_Group_Details As Data.Common.Document_Group_DetailsDataTable = Rules.Common.Document_Group_Details.GetList(EntityName, SubEntityType)
            Dim Document As DocumentLibrary.Common.IDocument

            If DT_Document_Group_Details.Rows.Count = 0 Then
                For Each [Lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
                    Document = CType([Lib].CreateInstance, DocumentLibrary.Common.IDocument)

                    If Document.GetEntityName = EntityName Then
                        Result = Document.DocumentIsNumberPresent(SubEntityType, number, year, id)
                        Exit For
                    End If

                Next
            Else
                For Each row As Data.Common.Document_Group_DetailsRow In DT_Document_Group_Details.Rows
                    Dim DT_Common_Group_DetailsDataTable As Data.Common.Document_Group_DetailsDataTable = Rules.Common.Document_Group_Details.GetList(CLng(row.IdGroup))
                    Dim Document_GroupRows() As Data.Common.Document_Group_DetailsRow = CType(DT_Common_Group_DetailsDataTable.Select(DT_Common_Group_DetailsDataTable.EntityNameColumn.Caption & "='" & Replace(EntityName, "'", "''") & "' AND " & DT_Common_Group_DetailsDataTable.SubEntityTypeColumn.Caption & "=" & CStr(SubEntityType)), Data.Common.Document_Group_DetailsRow())

                    If Document_GroupRows.Length > 0 Then
                        For Each [Lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
                            Document = CType([Lib].CreateInstance, DocumentLibrary.Common.IDocument)
                            Document_GroupRows = CType(DT_Common_Group_DetailsDataTable.Select(DT_Common_Group_DetailsDataTable.EntityNameColumn.Caption & "='" & Replace(Document.GetEntityName, "'", "''") & "'"), Data.Common.Document_Group_DetailsRow())

                            If Document_GroupRows.Length > 0 Then
                                Result = Result Or Document.DocumentIsNumberPresent(CInt(Document_GroupRows(0)(DT_Common_Group_DetailsDataTable.SubEntityTypeColumn)), number, year, id)
                                ' A true result cannot change, so the library loop stops at the
                                ' first hit.
                                If Result Then Exit For
                            End If

                        Next
                        ' Leaves the group loop as well once the inner loop has stopped on a hit.
                        If Result Then Exit For
                    End If

                Next
            End If

            Return Result
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Checks Read permission before any library is created. The result has one row per loaded
    ''' library, with its entity name and description, in load order.
    ''' </summary>
    Function GetDocumentType() As Data.Common.DocumentTypeDataTable
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Dim Result As New Data.Common.DocumentTypeDataTable
        Dim Row As Data.Common.DocumentTypeRow
        Dim document As DocumentLibrary.Common.IDocument


        For Each [lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
            document = CType([lib].CreateInstance, DocumentLibrary.Common.IDocument)
            Row = CType(Result.NewRow, Data.Common.DocumentTypeRow)
            Row.EntityName = document.GetEntityName
            Row.EntityDescription = document.GetEntityDescription
            Result.Rows.Add(Row)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Merges each library's DocumentGetType table for the people entity into one table. If the
    ''' table defines a primary key, DataTable.Merge combines rows that share it.
    ''' </summary>
    Function GetDocumentType(ByVal PeopleEntityName As String) As Data.Common.DocumentTypeDetailsDataTable
        Dim Result As New Data.Common.DocumentTypeDetailsDataTable
        Dim document As DocumentLibrary.Common.IDocument

        For Each [lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
            document = CType([lib].CreateInstance, DocumentLibrary.Common.IDocument)
            Result.Merge(document.DocumentGetType(PeopleEntityName))
        Next

        Return Result
    End Function

    ''' <summary>
    ''' Lists the sub-entities of the first library whose entity name equals EntityName. An empty
    ''' table comes back when no library matches.
    ''' </summary>
    Function GetDocumentTypeDetails(ByVal EntityName As String) As Data.Common.DocumentTypeDetailsDataTable
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)
        Dim Result As New Data.Common.DocumentTypeDetailsDataTable
        Dim Row As Data.Common.DocumentTypeDetailsRow

        For Each [lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
            Dim document As DocumentLibrary.Common.IDocument = CType([lib].CreateInstance, DocumentLibrary.Common.IDocument)
            If document.GetEntityName() = EntityName Then
                For Each SubEntity As DocumentLibrary.Common.SubEntity In document.GetSubEntity
                    Row = CType(Result.NewRow, Data.Common.DocumentTypeDetailsRow)
                    Row.EntityName = EntityName
                    ' CShort throws an OverflowException if a sub-entity type lies outside the
                    ' Short range.
                    Row.SubEntityType = CShort(SubEntity.Type)
                    Row.SubEntityDescription = SubEntity.Description
                    Result.Rows.Add(Row)
                Next
                Exit For
            End If

        Next
        Return Result
    End Function

    ''' <summary>
    ''' Merges each library's DocumentGetList result for the same filter into one DocumentDataTable.
    ''' </summary>
    Function GetList(ByVal Filter As Document.SearchFilter) As Data.Common.DocumentDataTable
        DataPLAN_SDK.Rules.Security.Common.HavePermission(Rules.Setting.Common.EntityName, DataPLAN_SDK.Rules.Security.Common.PermitionType.Read)

        Try
            Dim Result As New Data.Common.DocumentDataTable
            Dim documento As DocumentLibrary.Common.IDocument

            For Each [lib] As DataPLAN_SDK.Common.LibraryInfo In Rules.Setup.Common.SubLibrary.LoadedLibrarys
                documento = CType([lib].CreateInstance, DocumentLibrary.Common.IDocument)
                Result.Merge(documento.DocumentGetList(Filter))
            Next

            Return Result
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Class"
    ''' <summary>
    ''' Holds the filter criteria as strings that are empty by default. Each library interprets them
    ''' itself inside DocumentGetList.
    ''' </summary>
    Public Class SearchFilter
        Public DocumentDateFrom As String = String.Empty
        Public DocumentDateTo As String = String.Empty
        Public IdPeople As String = String.Empty
        Public People As String = String.Empty
        Public PeopleEntityName As String = String.Empty
        Public EntityName As String = String.Empty
        Public SubEntityType As String = String.Empty
    End Class
#End Region

End Module
End Namespace
