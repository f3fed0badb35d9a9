Imports System.Web.Security
Public Class incluiUsuarioPerfil

    Private Sub incluiUsuarioPerfil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim listaPerfis As Array

        ' The active user is read from the Login form's user box, so that form must already hold
        ' the name.
        txtUsuarioAtivo.Text = Login.txtUsuario.Text
        listaPerfis = Roles.GetAllRoles

        ' Each role from GetAllRoles is added to the list; with no roles the list stays empty.
        For contador As Integer = 0 To listaPerfis.Length - 1

            lstPerfis.Items.Add(listaPerfis(contador))

        Next

    End Sub

    Private Sub btnIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncluir.Click
        If lstPerfis.SelectedIndex <> -1 And txtUsuarioAtivo.Text <> String.Empty Then
            Try
                ' If the user already belongs to the role, an exception's message is shown instead
                ' of the success note.
                Roles.AddUserToRole(txtUsuarioAtivo.Text, lstPerfis.SelectedItem)
                MsgBox("Usuario incluido no perfil com sucesso.")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            MsgBox("Selecione o usuário e o perfil.!")

        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
