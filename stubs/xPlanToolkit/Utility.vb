' Stand-in for the toolkit's data and drawing helpers (xPlanToolkit), which can't be had.
Namespace Common.DataTable
    Public Module Utility
        ''' <summary>Copies into target the value of each of the table's columns in source.</summary>
        Public Sub CopyRow(ByVal source As Global.System.Data.DataRow, ByVal target As Global.System.Data.DataRow, ByVal table As Global.System.Data.DataTable)
            For Each column As Global.System.Data.DataColumn In table.Columns
                target(column.ColumnName) = source(column.ColumnName)
            Next
        End Sub
    End Module
End Namespace

Namespace Drawing.Image
    Public Class Dialog
        Public Shared Function BytesToImg(ByVal bytes As Byte()) As Global.System.Drawing.Image
            Return Global.System.Drawing.Image.FromStream(New Global.System.IO.MemoryStream(bytes))
        End Function
    End Class
End Namespace

Namespace Drawing.Format
    Public Module Common
        ''' <summary>How a search field's value is shown and read.</summary>
        Public Enum Value
            Text
        End Enum
    End Module
End Namespace
