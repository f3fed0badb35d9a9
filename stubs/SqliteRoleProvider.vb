' Stand-in for SqlRoleProvider (SQL Server's aspnetdb cannot run here): keeps the profiles in the database
' of its connectionStringName (see BancoSeguranca). Only the members that the forms reach do work; the
' others throw NotSupportedException.
Imports System.Collections.Specialized
Imports System.Configuration.Provider
Imports System.Data.Common
Imports System.Web.Security

Public Class SqliteRoleProvider
    Inherits RoleProvider

    Private nomeConexao As String

    Public Overrides Sub Initialize(ByVal name As String, ByVal config As NameValueCollection)
        MyBase.Initialize(name, config)
        nomeConexao = config("connectionStringName")
    End Sub

    Public Overrides Sub CreateRole(ByVal roleName As String)
        Using banco As DbConnection = Abrir(nomeConexao)
            If Existe(banco, "Roles WHERE RoleName = @p0", roleName) Then
                Throw New ProviderException("O perfil '" & roleName & "' já existe.")
            End If
            Comando(banco, "INSERT INTO Roles (RoleName) VALUES (@p0)", roleName).ExecuteNonQuery()
        End Using
    End Sub

    Public Overrides Function GetAllRoles() As String()
        Dim perfis As New List(Of String)
        Using banco As DbConnection = Abrir(nomeConexao), leitor As DbDataReader = Comando(banco, "SELECT RoleName FROM Roles ORDER BY RoleName").ExecuteReader()
            While leitor.Read()
                perfis.Add(leitor.GetString(0))
            End While
        End Using
        Return perfis.ToArray()
    End Function

    ''' <summary>
    ''' SqlRoleProvider rejects null, empty or repeated names in either array with an
    ''' ArgumentException before touching the database. This stub does not, so a name given twice
    ''' passes every check and fails only at its second insert, after the earlier rows are stored.
    ''' </summary>
    Public Overrides Sub AddUsersToRoles(ByVal usernames() As String, ByVal roleNames() As String)
        Using banco As DbConnection = Abrir(nomeConexao)
            ' Everything is checked before anything is stored.
            For Each usuario As String In usernames
                If Not Existe(banco, "Users WHERE UserName = @p0", usuario) Then
                    Throw New ProviderException("O usuário '" & usuario & "' não existe.")
                End If
            Next
            For Each perfil As String In roleNames
                If Not Existe(banco, "Roles WHERE RoleName = @p0", perfil) Then
                    Throw New ProviderException("O perfil '" & perfil & "' não existe.")
                End If
                For Each usuario As String In usernames
                    If Existe(banco, "UsersInRoles WHERE UserName = @p0 AND RoleName = @p1", usuario, perfil) Then
                        Throw New ProviderException("O usuário '" & usuario & "' já está no perfil '" & perfil & "'.")
                    End If
                Next
            Next
            For Each perfil As String In roleNames
                For Each usuario As String In usernames
                    Comando(banco, "INSERT INTO UsersInRoles (UserName, RoleName) VALUES (@p0, @p1)", usuario, perfil).ExecuteNonQuery()
                Next
            Next
        End Using
    End Sub

    Public Overrides Property ApplicationName() As String
        Get
            Throw New NotSupportedException()
        End Get
        Set(ByVal value As String)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overrides Function DeleteRole(ByVal roleName As String, ByVal throwOnPopulatedRole As Boolean) As Boolean
        Throw New NotSupportedException()
    End Function

    Public Overrides Function FindUsersInRole(ByVal roleName As String, ByVal usernameToMatch As String) As String()
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetRolesForUser(ByVal username As String) As String()
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetUsersInRole(ByVal roleName As String) As String()
        Throw New NotSupportedException()
    End Function

    Public Overrides Function IsUserInRole(ByVal username As String, ByVal roleName As String) As Boolean
        Throw New NotSupportedException()
    End Function

    Public Overrides Sub RemoveUsersFromRoles(ByVal usernames() As String, ByVal roleNames() As String)
        Throw New NotSupportedException()
    End Sub

    Public Overrides Function RoleExists(ByVal roleName As String) As Boolean
        Throw New NotSupportedException()
    End Function
End Class
