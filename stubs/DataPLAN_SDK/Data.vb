' Stand-in for the host SDK's typed tables (DataPLAN_SDK), which can't be had: the columns and typed
' rows that DocumentLibrary reads; the other tables that IDocument names are empty.
Namespace Data.Common

    Public Class EntityDataTable
        Inherits DataTable
        Public ReadOnly IdColumn As DataColumn = Columns.Add("Id", GetType(Integer))
        Public ReadOnly NameCompleteColumn As DataColumn = Columns.Add("NameComplete", GetType(String))

        Public Sub New()
            TableName = "Entity"
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(EntityRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New EntityRow(builder)
        End Function
    End Class

    Public Class EntityRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property Id As Integer
            Get
                Return CInt(Me("Id"))
            End Get
        End Property

        Public ReadOnly Property NameComplete As String
            Get
                Return CStr(Me("NameComplete"))
            End Get
        End Property
    End Class

    Public Class DocumentPeopleEntityNameDataTable
        Inherits DataTable
        Implements IEnumerable
        Public ReadOnly EntityNameColumn As DataColumn = Columns.Add("EntityName", GetType(String))
        Public ReadOnly EntityDescriptionColumn As DataColumn = Columns.Add("EntityDescription", GetType(String))
        Public ReadOnly ImageColumn As DataColumn = Columns.Add("Image", GetType(Byte()))

        Public Sub New()
            TableName = "DocumentPeopleEntityName"
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Rows.GetEnumerator()
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DocumentPeopleEntityNameRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DocumentPeopleEntityNameRow(builder)
        End Function
    End Class

    Public Class DocumentPeopleEntityNameRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property Image As Byte()
            Get
                Return CType(Me("Image"), Byte())
            End Get
        End Property
    End Class

    Public Class TrashDataTable
        Inherits DataTable
    End Class

    Public Class RelationShipDataTable
        Inherits DataTable
    End Class

    Public Class ContabilityDocumentEntityNameDataTable
        Inherits DataTable
    End Class

    Public Class ContabilityDocumentDataTable
        Inherits DataTable
    End Class

    Public Class ContabilityFirstNoteDocumentDataTable
        Inherits DataTable
    End Class

    Public Class DeadlineDataTable
        Inherits DataTable
    End Class

End Namespace

Namespace Data.Security

    Public Class Security_EntityDataTable
        Inherits DataTable
        Public ReadOnly NameColumn As DataColumn = Columns.Add("Name", GetType(String))
        Public ReadOnly DescriptionColumn As DataColumn = Columns.Add("Description", GetType(String))

        Public Sub New()
            TableName = "Security_Entity"
        End Sub

        Protected Overrides Function GetRowType() As Type
            Return GetType(Security_EntityRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New Security_EntityRow(builder)
        End Function
    End Class

    Public Class Security_EntityRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public ReadOnly Property Description As String
            Get
                Return CStr(Me("Description"))
            End Get
        End Property
    End Class

    Public Class Security_UserActionDataTable
        Inherits DataTable
    End Class

End Namespace
