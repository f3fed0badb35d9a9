' Stand-in for SqlMembershipProvider (SQL Server's aspnetdb cannot run here): keeps the users in the database
' of its connectionStringName (see BancoSeguranca), with the rules of its config entry. Only the members
' that the forms reach do work; the others throw NotSupportedException.
Imports System.Collections.Specialized
Imports System.Data.Common
Imports System.Security.Cryptography
Imports System.Text
Imports System.Web.Security

Public Class SqliteMembershipProvider
    Inherits MembershipProvider

    Private nomeConexao As String
    Private exigePerguntaResposta, exigeEmailUnico As Boolean
    Private tamanhoMinimoSenha, minimoNaoAlfanumericos As Integer

    ''' <summary>
    ''' Unlike SqlMembershipProvider, which throws a ProviderException on any attribute of its entry
    ''' it does not recognize, this stub ignores every attribute besides the ones read below.
    ''' </summary>
    Public Overrides Sub Initialize(ByVal name As String, ByVal config As NameValueCollection)
        MyBase.Initialize(name, config)
        nomeConexao = config("connectionStringName")
        ' The defaults are SqlMembershipProvider's.
        exigePerguntaResposta = CBool(If(config("requiresQuestionAndAnswer"), "true"))
        exigeEmailUnico = CBool(If(config("requiresUniqueEmail"), "true"))
        tamanhoMinimoSenha = CInt(If(config("minRequiredPasswordLength"), "7"))
        minimoNaoAlfanumericos = CInt(If(config("minRequiredNonalphanumericCharacters"), "1"))
    End Sub

    ''' <summary>
    ''' providerUserKey is ignored and the returned user has no key, whereas SqlMembershipProvider
    ''' keys each user by a Guid, either taken from this argument or generated.
    ''' </summary>
    Public Overrides Function CreateUser(ByVal username As String, ByVal password As String, ByVal email As String, ByVal passwordQuestion As String, ByVal passwordAnswer As String, ByVal isApproved As Boolean, ByVal providerUserKey As Object, ByRef status As MembershipCreateStatus) As MembershipUser
        If String.IsNullOrWhiteSpace(username) Then
            status = MembershipCreateStatus.InvalidUserName
        ElseIf password Is Nothing OrElse password.Length < MinRequiredPasswordLength OrElse _
            password.Count(Function(c) Not Char.IsLetterOrDigit(c)) < MinRequiredNonAlphanumericCharacters Then
            status = MembershipCreateStatus.InvalidPassword
        ElseIf RequiresUniqueEmail AndAlso String.IsNullOrWhiteSpace(email) Then
            status = MembershipCreateStatus.InvalidEmail
        ElseIf RequiresQuestionAndAnswer AndAlso String.IsNullOrWhiteSpace(passwordQuestion) Then
            status = MembershipCreateStatus.InvalidQuestion
        ElseIf RequiresQuestionAndAnswer AndAlso String.IsNullOrWhiteSpace(passwordAnswer) Then
            status = MembershipCreateStatus.InvalidAnswer
        Else
            Using banco As DbConnection = Abrir(nomeConexao)
                If Existe(banco, "Users WHERE UserName = @p0", username) Then
                    status = MembershipCreateStatus.DuplicateUserName
                ElseIf RequiresUniqueEmail AndAlso Existe(banco, "Users WHERE Email = @p0", email) Then
                    status = MembershipCreateStatus.DuplicateEmail
                Else
                    Dim sal(15) As Byte
                    RandomNumberGenerator.Create().GetBytes(sal)
                    Comando(banco, "INSERT INTO Users (UserName, Email, Password, PasswordSalt, PasswordQuestion, PasswordAnswer, IsApproved) " & _
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", username, email, Cifrar(password, sal), Convert.ToBase64String(sal), _
                        passwordQuestion, Cifrar(If(passwordAnswer, "").ToLower(), sal), If(isApproved, 1, 0)).ExecuteNonQuery()
                    status = MembershipCreateStatus.Success
                    Return New MembershipUser(Name, username, Nothing, email, passwordQuestion, Nothing, isApproved, False, Now, Now, Now, Now, Date.MinValue)
                End If
            End Using
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' A wrong password is not counted here, so no user is ever locked out, unlike
    ''' SqlMembershipProvider. A null password for an existing approved user throws from
    ''' Encoding.GetBytes, where that class returns false.
    ''' </summary>
    Public Overrides Function ValidateUser(ByVal username As String, ByVal password As String) As Boolean
        Using banco As DbConnection = Abrir(nomeConexao), leitor As DbDataReader = Comando(banco, _
            "SELECT Password, PasswordSalt FROM Users WHERE UserName = @p0 AND IsApproved = 1", username).ExecuteReader()
            Return leitor.Read() AndAlso leitor.GetString(0) = Cifrar(password, Convert.FromBase64String(leitor.GetString(1)))
        End Using
    End Function

    ' SqlMembershipProvider's default Hashed format: HMACSHA256 keyed by the user's salt.
    Private Function Cifrar(ByVal texto As String, ByVal sal() As Byte) As String
        Return Convert.ToBase64String(New HMACSHA256(sal).ComputeHash(Encoding.Unicode.GetBytes(texto)))
    End Function

    Public Overrides ReadOnly Property RequiresQuestionAndAnswer() As Boolean
        Get
            Return exigePerguntaResposta
        End Get
    End Property

    Public Overrides ReadOnly Property RequiresUniqueEmail() As Boolean
        Get
            Return exigeEmailUnico
        End Get
    End Property

    Public Overrides ReadOnly Property MinRequiredPasswordLength() As Integer
        Get
            Return tamanhoMinimoSenha
        End Get
    End Property

    Public Overrides ReadOnly Property MinRequiredNonAlphanumericCharacters() As Integer
        Get
            Return minimoNaoAlfanumericos
        End Get
    End Property

    Public Overrides Property ApplicationName() As String
        Get
            Throw New NotSupportedException()
        End Get
        Set(ByVal value As String)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overrides Function ChangePassword(ByVal username As String, ByVal oldPassword As String, ByVal newPassword As String) As Boolean
        Throw New NotSupportedException()
    End Function

    Public Overrides Function ChangePasswordQuestionAndAnswer(ByVal username As String, ByVal password As String, ByVal newPasswordQuestion As String, ByVal newPasswordAnswer As String) As Boolean
        Throw New NotSupportedException()
    End Function

    Public Overrides Function DeleteUser(ByVal username As String, ByVal deleteAllRelatedData As Boolean) As Boolean
        Throw New NotSupportedException()
    End Function

    Public Overrides ReadOnly Property EnablePasswordReset() As Boolean
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Overrides ReadOnly Property EnablePasswordRetrieval() As Boolean
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Overrides Function FindUsersByEmail(ByVal emailToMatch As String, ByVal pageIndex As Integer, ByVal pageSize As Integer, ByRef totalRecords As Integer) As MembershipUserCollection
        Throw New NotSupportedException()
    End Function

    Public Overrides Function FindUsersByName(ByVal usernameToMatch As String, ByVal pageIndex As Integer, ByVal pageSize As Integer, ByRef totalRecords As Integer) As MembershipUserCollection
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetAllUsers(ByVal pageIndex As Integer, ByVal pageSize As Integer, ByRef totalRecords As Integer) As MembershipUserCollection
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetNumberOfUsersOnline() As Integer
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetPassword(ByVal username As String, ByVal answer As String) As String
        Throw New NotSupportedException()
    End Function

    Public Overloads Overrides Function GetUser(ByVal providerUserKey As Object, ByVal userIsOnline As Boolean) As MembershipUser
        Throw New NotSupportedException()
    End Function

    Public Overloads Overrides Function GetUser(ByVal username As String, ByVal userIsOnline As Boolean) As MembershipUser
        Throw New NotSupportedException()
    End Function

    Public Overrides Function GetUserNameByEmail(ByVal email As String) As String
        Throw New NotSupportedException()
    End Function

    Public Overrides ReadOnly Property MaxInvalidPasswordAttempts() As Integer
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Overrides ReadOnly Property PasswordAttemptWindow() As Integer
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Overrides ReadOnly Property PasswordFormat() As MembershipPasswordFormat
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Overrides ReadOnly Property PasswordStrengthRegularExpression() As String
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Overrides Function ResetPassword(ByVal username As String, ByVal answer As String) As String
        Throw New NotSupportedException()
    End Function

    Public Overrides Function UnlockUser(ByVal userName As String) As Boolean
        Throw New NotSupportedException()
    End Function

    Public Overrides Sub UpdateUser(ByVal user As MembershipUser)
        Throw New NotSupportedException()
    End Sub
End Class
