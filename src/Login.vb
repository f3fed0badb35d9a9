''' <summary>
''' Login form that checks the typed name and password against the configured membership provider,
''' keeps the name after a successful check, and then opens the category form; a link opens the
''' new-user dialog.
''' </summary>
Public Class Login

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If (System.Web.Security.Membership.ValidateUser(txtUsuario.Text, txtSenha.Text)) Then
            MsgBox("Usuário validado.")
            nomeUsuario = txtUsuario.Text
            ' Hide rather than Close, so this form and its stored name stay alive.
            Me.Hide()
            Categorias.Show()
        Else
            'opa, senha errada
            MsgBox("Usuário/Senha inválido(s)!")
        End If
    End Sub

    Private Sub Cancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancela.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stays Nothing until a login succeeds.
    ''' </summary>
    Public nomeUsuario As String

    Private Sub lnkNovoUsuario_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNovoUsuario.LinkClicked
        ' Modal, so this form waits until the dialog closes.
        novoUsuario.ShowDialog()
    End Sub
End Class
