Imports xPlanToolkit.Windows.Form.MessageBox

''' <summary>A fresh archive in a temporary folder, made and joined as the host does it.</summary>
Friend Module Archive
    ''' <summary>
    ''' Today's year as a Short, the type the numbering calls take for the year; it is read once,
    ''' when the module is first used.
    ''' </summary>
    Friend ReadOnly Year As Short = CShort(Today.Year)

    Friend Function Fresh() As String
        ' Each call gets a new GUID folder, so no archive file exists yet and Start builds every
        ' one from its script, giving each test the same starting data.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "DocumentLibrary.Tests", Guid.NewGuid().ToString("N"))
        Host.Program.Start(folder)
        ' From here on every message box answers Yes without showing, and Texts is emptied of what
        ' earlier tests asked for.
        Dialog.TestAnswer = DialogResult.Yes
        Dialog.Texts.Clear()
        Return folder
    End Function

    Friend Function NewGroup(ByVal description As String) As Integer
        Dim table As New Data.Common.Document_GroupDataTable
        table.AddDocument_GroupRow(description)
        Return CInt(Rules.Common.Document_Group.AddNew(table))
    End Function

    Friend Sub AddDetail(ByVal idGroup As Integer, ByVal entityName As String, ByVal subEntityType As Short)
        Dim table As New Data.Common.Document_Group_DetailsDataTable
        table.AddDocument_Group_DetailsRow(idGroup, entityName, Nothing, subEntityType, Nothing)
        Rules.Common.Document_Group_Details.AddNew(table)
    End Sub
End Module
