' Collects a new user's name, password, email, security question and answer, and registers them
' through the configured Membership provider, reporting the outcome in a message box. Each named
' failure status moves focus to the field to correct, so the user can retry without reopening the
' form.
Imports System.Web.Security

Public Class novoUsuario

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim status As MembershipCreateStatus

        ' The account is created already approved; failures come back in status rather than as
        ' exceptions, and the returned MembershipUser is discarded.
        Membership.CreateUser(txtUsuario.Text, txtSenha.Text, txtEmail.Text, txtQuestao.Text, txtResposta.Text, True, status)


        If status = MembershipCreateStatus.Success Then

            MsgBox("Usuario Criado Com sucesso !")
        ElseIf status = MembershipCreateStatus.InvalidUserName Then

            MsgBox("Nome do usuário inválido")
            txtUsuario.Focus()

        ElseIf status = MembershipCreateStatus.InvalidPassword Then

            MsgBox("Senha do usuário inválida")
            txtSenha.Focus()

        ElseIf status = MembershipCreateStatus.InvalidEmail Then

            MsgBox("Email inválido")
            txtEmail.Focus()

        ElseIf status = MembershipCreateStatus.InvalidQuestion Then

            MsgBox("Questão inválida")
            txtQuestao.Focus()

        ElseIf status = MembershipCreateStatus.InvalidAnswer Then
            MsgBox("Resposta inválida")
            txtResposta.Focus()


        ElseIf status = MembershipCreateStatus.UserRejected Then
            MsgBox("Usuário rejeitado")
            txtUsuario.Focus()


        ElseIf status = MembershipCreateStatus.DuplicateUserName Then
            MsgBox("Nome do usuário já existe.!")
            txtUsuario.Focus()

        ElseIf status = MembershipCreateStatus.DuplicateEmail Then
            MsgBox("Email informado já existe.!")
            txtEmail.Focus()

        Else
            ' Statuses not matched above, such as provider errors, show their raw enum number for
            ' diagnosis.
            MsgBox("Não foi possível criar o usuário para estes dados. Verifique => " & CInt(status))
        End If

    End Sub

    Private Sub Cancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancela.Click
        Me.Close()

    End Sub

    Private Sub lnkCriaPerfil_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCriaPerfil.LinkClicked
        ' Opens the profile form modally, so this form waits until it closes.
        My.Forms.criaPerfil.ShowDialog()
    End Sub
End Class
