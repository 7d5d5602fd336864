' Stand-in for the host SDK's security (DataPLAN_SDK), a sign-in service that is not rebuilt: it
' holds the signed-in user's grants. The host stand-in grants everything; a test may withdraw one.
Namespace Rules.Security

    Public Module Common
        Public Const Entity_Security As String = "Security"

        Public Enum PermitionType
            Read
            Update
        End Enum

        Private m_SignedIn As Boolean
        Private ReadOnly m_Withdrawn As New HashSet(Of String)

        ''' <summary>Signs the user in with every permission on every entity.</summary>
        Public Sub SignIn()
            m_SignedIn = True
            m_Withdrawn.Clear()
        End Sub

        Public Sub Withdraw(ByVal entityName As String, ByVal type As PermitionType)
            m_Withdrawn.Add(entityName & "|" & type.ToString())
        End Sub

        Public Function CheckPermission(ByVal entityName As String, ByVal type As PermitionType) As Boolean
            Return m_SignedIn AndAlso Not m_Withdrawn.Contains(entityName & "|" & type.ToString())
        End Function

        ''' <summary>Throws when the signed-in user lacks the permission.</summary>
        Public Function HavePermission(ByVal entityName As String, ByVal type As PermitionType) As Boolean
            If Not CheckPermission(entityName, type) Then
                Throw New UnauthorizedAccessException("Permesso negato: " & entityName & " (" & type.ToString() & ").")
            End If
            Return True
        End Function
    End Module

    Public Module Security_Entity
        ''' <summary>One row for each module that a Library has loaded.</summary>
        Public Function GetList() As Global.DataPLAN_SDK.Data.Security.Security_EntityDataTable
            Dim result As New Global.DataPLAN_SDK.Data.Security.Security_EntityDataTable
            For Each instance As Object In Library.Modules()
                result.Rows.Add(instance.GetEntityName(), instance.GetEntityDescription())
            Next
            Return result
        End Function
    End Module

End Namespace
