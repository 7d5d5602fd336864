Namespace Data
'''<summary>
'''The module's settings: one row for each named value.
'''</summary>
Public Class _Settings
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Public Class SettingsDataTable
        Inherits Global.System.Data.DataTable

        Private columnId As Global.System.Data.DataColumn

        Private columnSettingsName As Global.System.Data.DataColumn

        Private columnSettingsValue As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Settings"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property

        Public ReadOnly Property SettingsNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettingsName
            End Get
        End Property

        Public ReadOnly Property SettingsValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSettingsValue
            End Get
        End Property

        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnSettingsName = New Global.System.Data.DataColumn("SettingsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettingsName)
            Me.columnSettingsValue = New Global.System.Data.DataColumn("SettingsValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSettingsValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
        End Sub
    End Class
End Class
End Namespace
