' Stand-in for the host SDK's plug-in loader (DataPLAN_SDK), which can't be had.
Namespace Common

    ''' <summary>A public class found by a Library that implements the interface it looks for.</summary>
    Public Class LibraryInfo
        Private ReadOnly m_Type As Type

        Friend Sub New(ByVal type As Type)
            m_Type = type
        End Sub

        Public Function CreateInstance() As Object
            Return Activator.CreateInstance(m_Type)
        End Function
    End Class

    ''' <summary>The menu entry type that a module's GetMenuItemList names.</summary>
    Public Class ListViewItem
    End Class

End Namespace

Namespace Rules

    Public Class Library
        ''' <summary>Every Library made so far: the host's view of its loaded modules.</summary>
        Private Shared ReadOnly m_All As New List(Of Library)

        Public ReadOnly Property LoadedLibrarys As New List(Of Global.DataPLAN_SDK.Common.LibraryInfo)

        ''' <summary>Loads each assembly in the folder, skipping those that fail, and keeps every public class implementing interfaceType.</summary>
        Public Sub New(ByVal folder As String, ByVal interfaceType As Type)
            For Each file As String In IO.Directory.GetFiles(folder, "*.dll")
                Try
                    For Each type As Type In Reflection.Assembly.LoadFrom(file).GetExportedTypes()
                        If type.IsClass AndAlso Not type.IsAbstract AndAlso interfaceType.IsAssignableFrom(type) Then
                            LoadedLibrarys.Add(New Global.DataPLAN_SDK.Common.LibraryInfo(type))
                        End If
                    Next
                Catch ex As Exception
                End Try
            Next
            m_All.Add(Me)
        End Sub

        ''' <summary>One instance of each loaded module, the first loaded for each entity name.</summary>
        Friend Shared Function Modules() As List(Of Object)
            Dim result As New List(Of Object)
            Dim names As New HashSet(Of String)
            For Each library As Library In m_All
                For Each info As Global.DataPLAN_SDK.Common.LibraryInfo In library.LoadedLibrarys
                    Dim instance As Object = info.CreateInstance()
                    If names.Add(CStr(instance.GetEntityName())) Then result.Add(instance)
                Next
            Next
            Return result
        End Function
    End Class

End Namespace
