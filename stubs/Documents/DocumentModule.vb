' Stand-in for a document module of the host (another plug-in), which can't be had. It keeps its
' documents in its own archive file <EntityName>.mdb, made from <EntityName>.sql, and does the work of
' the members that DocumentLibrary calls; the others throw NotImplementedException.
Imports System.Data.Common
Imports DataPLAN_SDK.Rules.DataAccess
Imports DocumentLibrary.Common
Imports DocumentLibrary.Data.Common

Public MustInherit Class DocumentModule
    Implements IDocument

    Private ReadOnly m_Name As String
    Private ReadOnly m_Description As String
    Private ReadOnly m_People As String()
    Private ReadOnly m_Types As List(Of SubEntity)
    ''' <summary>The module's icon in the document list: a blank placeholder.</summary>
    Private Shared ReadOnly m_Image As Byte() = Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAAGklEQVR42mP4//8/AyWYYdSAUQNGDRguBgAAxa39H+whbL0AAAAASUVORK5CYII=")

    ''' <summary>A module named name, serving the people categories in people, with these document types.</summary>
    Protected Sub New(ByVal name As String, ByVal description As String, ByVal people As String(), ByVal ParamArray types As SubEntity())
        m_Name = name
        m_Description = description
        m_People = people
        m_Types = types.ToList()
    End Sub

    Public Function GetEntityName() As String Implements IDocument.GetEntityName
        Return m_Name
    End Function

    Public Function GetEntityDescription() As String Implements IDocument.GetEntityDescription
        Return m_Description
    End Function

    Public Function GetSubEntity() As List(Of SubEntity) Implements IDocument.GetSubEntity
        Return m_Types
    End Function

    Public Overridable Function GetTabPageOptions() As TabPage Implements IDocument.GetTabPageOptions
        Return Nothing
    End Function

    Public Function DocumentGetLastNumber(ByVal SubEntityType As Integer, ByVal Year As Short) As Short Implements IDocument.DocumentGetLastNumber
        Return CShort(Archive(Function(c) c.NewCommand("SELECT COALESCE(MAX(DocumentNumber), 0) + 1 FROM Documents WHERE SubEntityType = @p0 AND strftime('%Y', DocumentDate) = @p1", SubEntityType, CStr(Year)).ExecuteScalar()))
    End Function

    Public Function DocumentIsNumberPresent(ByVal SubEntityType As Integer, ByVal Number As Short, ByVal Year As Short, ByVal Id As Long) As Boolean Implements IDocument.DocumentIsNumberPresent
        Return CLng(Archive(Function(c) c.NewCommand("SELECT COUNT(*) FROM Documents WHERE SubEntityType = @p0 AND DocumentNumber = @p1 AND strftime('%Y', DocumentDate) = @p2 AND Id <> @p3", SubEntityType, Number, CStr(Year), Id).ExecuteScalar())) > 0
    End Function

    ''' <summary>The documents, narrowed by each filter field that is not empty.</summary>
    Public Function DocumentGetList(ByVal Filter As DocumentLibrary.Rules.Common.Document.SearchFilter) As DocumentDataTable Implements IDocument.DocumentGetList
        Dim result As New DocumentDataTable
        If Filter.EntityName <> String.Empty AndAlso Filter.EntityName <> m_Name Then Return result
        Dim conditions As New List(Of String)
        Dim values As New List(Of Object)
        Dim add = Sub(condition As String, value As Object)
                      conditions.Add(condition & " @p" & values.Count)
                      values.Add(value)
                  End Sub
        If Filter.IdPeople <> String.Empty Then add("IdPeople =", CLng(Filter.IdPeople))
        If Filter.PeopleEntityName <> String.Empty Then add("PeopleEntityName =", Filter.PeopleEntityName)
        If Filter.DocumentDateFrom <> String.Empty Then add("DocumentDate >=", CDate(Filter.DocumentDateFrom).ToString("yyyy-MM-dd"))
        If Filter.DocumentDateTo <> String.Empty Then add("DocumentDate <=", CDate(Filter.DocumentDateTo).ToString("yyyy-MM-dd"))
        If Filter.SubEntityType <> String.Empty Then add("SubEntityType =", CInt(Filter.SubEntityType))
        Dim sql As String = "SELECT * FROM Documents" & If(conditions.Count > 0, " WHERE " & String.Join(" AND ", conditions), "") & " ORDER BY DocumentDate, DocumentNumber"
        Archive(Function(c)
                    Using reader As DbDataReader = c.NewCommand(sql, values.ToArray()).ExecuteReader()
                        While reader.Read()
                            Dim type As Integer = CInt(reader("SubEntityType"))
                            result.AddDocumentRow(CInt(reader("Id")), m_Name, m_Description, CShort(type), m_Types.First(Function(t) t.Type = type).Description, CShort(reader("DocumentNumber")), CDate(reader("DocumentDate")), CInt(reader("IdPeople")), CStr(reader("PeopleName")), CDbl(reader("TotalIVA")), m_Image)
                        End While
                    End Using
                    Return result
                End Function)
        result.AcceptChanges()
        Return result
    End Function

    ''' <summary>The module's document types, when it serves that people category; no rows otherwise.</summary>
    Public Function DocumentGetType(ByVal PeopleEntityName As String) As DocumentTypeDetailsDataTable Implements IDocument.DocumentGetType
        Dim result As New DocumentTypeDetailsDataTable
        If m_People.Contains(PeopleEntityName) Then
            For Each type As SubEntity In m_Types
                result.AddDocumentTypeDetailsRow(m_Name, CShort(type.Type), type.Description)
            Next
        End If
        Return result
    End Function

    ''' <summary>Deletes the document: OK, or Cancel when there is no such document.</summary>
    Public Function EntityTrash(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As DialogResult Implements IDocument.EntityTrash
        Return If(CInt(Archive(Function(c) c.NewCommand("DELETE FROM Documents WHERE Id = @p0", id).ExecuteNonQuery())) > 0, DialogResult.OK, DialogResult.Cancel)
    End Function

    ''' <summary>The document editor is not rebuilt: OK for a new document (id 0) or an existing one.</summary>
    Public Function EntityModify(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As DialogResult Implements IDocument.EntityModify
        If id = 0 Then Return DialogResult.OK
        Return If(CLng(Archive(Function(c) c.NewCommand("SELECT COUNT(*) FROM Documents WHERE Id = @p0", id).ExecuteScalar())) > 0, DialogResult.OK, DialogResult.Cancel)
    End Function

    ''' <summary>Runs work on the module's archive in one transaction.</summary>
    Private Function Archive(ByVal work As Func(Of CommandConnection, Object)) As Object
        Dim file As String = IO.Path.Combine(DataPLAN_SDK.Rules.Setting.SettingArchive.ServerPath, DataPLAN_SDK.Rules.Setting.SettingArchive.SettingCommonFolder, m_Name & ".mdb")
        Return InTransaction("Data Source=" & file, work)
    End Function

#Region "Not called by DocumentLibrary"
    Public Function GetMenuItemList() As List(Of DataPLAN_SDK.Common.ListViewItem) Implements IDocument.GetMenuItemList
        Throw New NotImplementedException()
    End Function

    Public Function MenuItemClick(ByVal value As String) As Form Implements IDocument.MenuItemClick
        Throw New NotImplementedException()
    End Function

    Public Sub UpDateFeature() Implements IDocument.UpDateFeature
        Throw New NotImplementedException()
    End Sub

    Public Sub EntityDelete(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) Implements IDocument.EntityDelete
        Throw New NotImplementedException()
    End Sub

    Public Function TrashGetList() As DataPLAN_SDK.Data.Common.TrashDataTable Implements IDocument.TrashGetList
        Throw New NotImplementedException()
    End Function

    Public Sub TrashUndo(ByVal SubEntityType As Integer, ByVal id As Long) Implements IDocument.TrashUndo
        Throw New NotImplementedException()
    End Sub

    Public Function RelationShipCheck(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal id As Long) As DataPLAN_SDK.Data.Common.RelationShipDataTable Implements IDocument.RelationShipCheck
        Throw New NotImplementedException()
    End Function

    Public Function LicenseGetNumber() As String Implements IDocument.LicenseGetNumber
        Throw New NotImplementedException()
    End Function

    Public Function LicenseCheck(ByVal ShowForm As Boolean) As Boolean Implements IDocument.LicenseCheck
        Throw New NotImplementedException()
    End Function

    Public Function LicenseSetValue(ByVal EntityName As String, ByVal license As String) As Boolean Implements IDocument.LicenseSetValue
        Throw New NotImplementedException()
    End Function

    Public Function LicenseGetCode() As String Implements IDocument.LicenseGetCode
        Throw New NotImplementedException()
    End Function

    Public Sub DocumentChange(ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal IdDocument As Long, ByVal OwnerDocumentId As Long, ByVal Action As DataPLAN_SDK.Rules.Common.Entity.EntityChangeAction) Implements IDocument.DocumentChange
        Throw New NotImplementedException()
    End Sub

    Public Function HystoryGetList(ByVal HistoryUsername As String, ByVal HistoryDateFrom As Date, ByVal HistoryDateTo As Date) As DataPLAN_SDK.Data.Security.Security_UserActionDataTable Implements IDocument.HystoryGetList
        Throw New NotImplementedException()
    End Function

    Public Function ContabilityDocumentEntityNameGetList(ByVal IdFlow As DataPLAN_SDK.Rules.Common.Contability.Flow, ByVal PeopleEntityName As String) As DataPLAN_SDK.Data.Common.ContabilityDocumentEntityNameDataTable Implements IDocument.ContabilityDocumentEntityNameGetList
        Throw New NotImplementedException()
    End Function

    Public Function ContabilityDocumentGetList(ByVal filter As DataPLAN_SDK.Rules.Common.Contability.SearchFilter) As DataPLAN_SDK.Data.Common.ContabilityDocumentDataTable Implements IDocument.ContabilityDocumentGetList
        Throw New NotImplementedException()
    End Function

    Public Function ContabilityFirstNoteDocumentGetList(ByVal filter As DataPLAN_SDK.Rules.Common.Contability.SearchFilter) As DataPLAN_SDK.Data.Common.ContabilityFirstNoteDocumentDataTable Implements IDocument.ContabilityFirstNoteDocumentGetList
        Throw New NotImplementedException()
    End Function

    Public Sub ContabilityTotalPayment(ByVal IdDocument As Integer, ByVal EntityName As String, ByVal SubEntityType As Integer, ByVal Import As Double) Implements IDocument.ContabilityTotalPayment
        Throw New NotImplementedException()
    End Sub

    Public Function DeadlineGetList() As DataPLAN_SDK.Data.Common.DeadlineDataTable Implements IDocument.DeadlineGetList
        Throw New NotImplementedException()
    End Function
#End Region
End Class

''' <summary>Stand-in for the host's invoice module: it serves customers.</summary>
Public Class Invoice
    Inherits DocumentModule

    Public Sub New()
        MyBase.New("Invoice", "Fatture", {"Customer"}, New SubEntity With {.Type = 1, .Description = "Fattura"}, New SubEntity With {.Type = 2, .Description = "Nota di credito"})
    End Sub

    Public Overrides Function GetTabPageOptions() As TabPage
        Return New TabPage(GetEntityDescription())
    End Function
End Class

''' <summary>Stand-in for the host's transport document module: it serves customers and suppliers.</summary>
Public Class Transport
    Inherits DocumentModule

    Public Sub New()
        MyBase.New("Transport", "Documenti di trasporto", {"Customer", "Supplier"}, New SubEntity With {.Type = 1, .Description = "DDT"})
    End Sub
End Class
