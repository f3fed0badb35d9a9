Imports System.Web.Security
Public Class criaPerfil

    Private Sub btnCriaPerfil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCriaPerfil.Click

        ' SelectedIndex is -1 when no entry is chosen, so the role name is read only after a
        ' selection exists.
        If lstPerfil.SelectedIndex <> -1 Then

            Try
                ' Creates the selected role through the configured role provider; failures, such
                ' as a duplicate name, are shown as the exception message.
                Roles.CreateRole(lstPerfil.SelectedItem)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            MsgBox("Selecione um perfil a ser criado.!")
        End If
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub lnkPerfilUsuario_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPerfilUsuario.LinkClicked
        incluiUsuarioPerfil.ShowDialog()
    End Sub
End Class
