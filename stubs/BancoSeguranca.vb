' Stand-in for SQL Server's aspnetdb, shared by SqliteMembershipProvider and SqliteRoleProvider: opens the
' database of a connection string through the ADO.NET factory its providerName names, creating the
' tables when they are missing.
Imports System.Configuration
Imports System.Data.Common

Friend Module BancoSeguranca

    Friend Function Abrir(ByVal nomeConexao As String) As DbConnection
        Dim conexao As ConnectionStringSettings = ConfigurationManager.ConnectionStrings(nomeConexao)
        Dim banco As DbConnection = DbProviderFactories.GetFactory(conexao.ProviderName).CreateConnection()
        banco.ConnectionString = conexao.ConnectionString
        banco.Open()
        Comando(banco, "CREATE TABLE IF NOT EXISTS Users (UserName TEXT COLLATE NOCASE PRIMARY KEY, Email TEXT COLLATE NOCASE, " & _
            "Password TEXT, PasswordSalt TEXT, PasswordQuestion TEXT, PasswordAnswer TEXT, IsApproved INTEGER)").ExecuteNonQuery()
        Comando(banco, "CREATE TABLE IF NOT EXISTS Roles (RoleName TEXT COLLATE NOCASE PRIMARY KEY)").ExecuteNonQuery()
        Comando(banco, "CREATE TABLE IF NOT EXISTS UsersInRoles (UserName TEXT COLLATE NOCASE, RoleName TEXT COLLATE NOCASE, " & _
            "PRIMARY KEY (UserName, RoleName))").ExecuteNonQuery()
        Return banco
    End Function

    ' A command whose values are the parameters @p0, @p1, ... in order.
    Friend Function Comando(ByVal banco As DbConnection, ByVal sql As String, ByVal ParamArray valores() As Object) As DbCommand
        Dim cmd As DbCommand = banco.CreateCommand()
        cmd.CommandText = sql
        For i As Integer = 0 To valores.Length - 1
            Dim parametro As DbParameter = cmd.CreateParameter()
            parametro.ParameterName = "@p" & i
            parametro.Value = valores(i)
            cmd.Parameters.Add(parametro)
        Next
        Return cmd
    End Function

    Friend Function Existe(ByVal banco As DbConnection, ByVal tabelaECondicao As String, ByVal ParamArray valores() As Object) As Boolean
        Return CLng(Comando(banco, "SELECT COUNT(*) FROM " & tabelaECondicao, valores).ExecuteScalar()) > 0
    End Function
End Module
