''' <summary>
''' Drives the role dialogs from Login, one step per timer tick, so each step that raises a message
''' box is answered by the next, which reads it through Mensagem. CriaPerfilUmaVezSo checks that
''' creating with nothing selected is refused, that a role can be created once, and that a second
''' attempt shows the duplicate message. IncluiUsuarioNoPerfilUmaVezSo signs up a user, creates a
''' role and adds the user to it once, and expects a second addition to be refused.
''' </summary>
Public Class PerfilTests

    <Fact>
    Public Sub CriaPerfilUmaVezSo()
        Rodar(Sub() Clicar(Aberto(Of Login)().lnkNovoUsuario),
              Sub() Clicar(Aberto(Of novoUsuario)().lnkCriaPerfil),
              Sub() Aberto(Of criaPerfil)().btnCriaPerfil.PerformClick(),
              Sub() Assert.Equal("Selecione um perfil a ser criado.!", Mensagem()),
              Sub()
                  Dim dialogo As criaPerfil = Aberto(Of criaPerfil)()
                  dialogo.lstPerfil.SelectedItem = "Administrador"
                  dialogo.btnCriaPerfil.PerformClick()
                  ' Both clicks share one step. The next step expects only the message of the
                  ' second click, which repeats the text SqliteRoleProvider.CreateRole throws for
                  ' an existing role.
                  dialogo.btnCriaPerfil.PerformClick()
              End Sub,
              Sub() Assert.Equal("O perfil 'Administrador' já existe.", Mensagem()),
              Sub() Aberto(Of criaPerfil)().btnFechar.PerformClick(),
              Sub() Assert.Empty(Application.OpenForms.OfType(Of criaPerfil)()))
    End Sub

    <Fact>
    Public Sub IncluiUsuarioNoPerfilUmaVezSo()
        Rodar(Sub()
                  Dim login As Login = Aberto(Of Login)()
                  login.txtUsuario.Text = "caio"
                  Clicar(login.lnkNovoUsuario)
              End Sub,
              Sub() Cadastrar("caio", "senha#123", "caio@exemplo.com", "Cor?", "verde"),
              Sub() Assert.Equal("Usuario Criado Com sucesso !", Mensagem()),
              Sub() Clicar(Aberto(Of novoUsuario)().lnkCriaPerfil),
              Sub()
                  Dim criacao As criaPerfil = Aberto(Of criaPerfil)()
                  criacao.lstPerfil.SelectedItem = "Operador"
                  criacao.btnCriaPerfil.PerformClick()
                  Clicar(criacao.lnkPerfilUsuario)
              End Sub,
              Sub()
                  Dim dialogo As incluiUsuarioPerfil = Aberto(Of incluiUsuarioPerfil)()
                  ' The dialog is expected to take its user from the name typed into Login before
                  ' the sign-up.
                  Assert.Equal("caio", dialogo.txtUsuarioAtivo.Text)
                  Assert.Contains("Operador", dialogo.lstPerfis.Items.Cast(Of String)())
                  dialogo.btnIncluir.PerformClick()
              End Sub,
              Sub() Assert.Equal("Selecione o usuário e o perfil.!", Mensagem()),
              Sub()
                  Dim dialogo As incluiUsuarioPerfil = Aberto(Of incluiUsuarioPerfil)()
                  dialogo.lstPerfis.SelectedItem = "Operador"
                  dialogo.btnIncluir.PerformClick()
              End Sub,
              Sub() Assert.Equal("Usuario incluido no perfil com sucesso.", Mensagem()),
              Sub() Aberto(Of incluiUsuarioPerfil)().btnIncluir.PerformClick(),
              Sub() Assert.Equal("O usuário 'caio' já está no perfil 'Operador'.", Mensagem()),
              Sub() Aberto(Of incluiUsuarioPerfil)().btnOK.PerformClick(),
              Sub() Assert.Empty(Application.OpenForms.OfType(Of incluiUsuarioPerfil)()))
    End Sub
End Class
