''' <summary>
''' Signs users up through the novoUsuario dialog and checks the messages that come back.
''' CadastraUsuarioEEntraComEle registers a user and fails one sign-in with a wrong password. It
''' then signs in, which must hide Login, keep the name and open Categorias.
''' CadastroRecusaDadosInvalidosEFocaOCampo keeps one dialog open for a table of cases. Each case is
''' a sign-up, its message and, when refused, the field that must get the focus.
''' </summary>
Public Class UsuarioTests

    <Fact>
    Public Sub CadastraUsuarioEEntraComEle()
        Rodar(Sub() Clicar(Aberto(Of Login)().lnkNovoUsuario),
              Sub() Cadastrar("ana", "senha#123", "ana@exemplo.com", "Cor?", "azul"),
              Sub() Assert.Equal("Usuario Criado Com sucesso !", Mensagem()),
              Sub() Aberto(Of novoUsuario)().Cancela.PerformClick(),
              Sub()
                  Assert.Empty(Application.OpenForms.OfType(Of novoUsuario)())
                  Entrar("ana", "senha#999")
              End Sub,
              Sub() Assert.Equal("Usuário/Senha inválido(s)!", Mensagem()),
              Sub()
                  Assert.Empty(Application.OpenForms.OfType(Of Categorias)())
                  Entrar("ana", "senha#123")
              End Sub,
              Sub() Assert.Equal("Usuário validado.", Mensagem()),
              Sub()
                  Dim login As Login = Aberto(Of Login)()
                  Assert.False(login.Visible)
                  Assert.Equal("ana", login.nomeUsuario)
                  Assert.Equal(8, Aberto(Of Categorias)().grdCategorias.Rows.Count)
                  Aberto(Of Categorias)().Close()
              End Sub,
              Sub() Assert.Empty(Application.OpenForms))
    End Sub

    <Fact>
    Public Sub CadastroRecusaDadosInvalidosEFocaOCampo()
        ' Name, password, e-mail, question, answer; the message; the field that gets the focus.
        Dim casos As String()() = {
            New String() {"bia", "senha#123", "bia@exemplo.com", "Cor?", "azul", "Usuario Criado Com sucesso !", Nothing},
            New String() {"cid", "curta#", "cid@exemplo.com", "Cor?", "azul", "Senha do usuário inválida", "txtSenha"},
            New String() {"bia", "senha#123", "outra@exemplo.com", "Cor?", "azul", "Nome do usuário já existe.!", "txtUsuario"},
            New String() {"cid", "senha1234", "cid@exemplo.com", "Cor?", "azul", "Senha do usuário inválida", "txtSenha"},
            New String() {"", "senha#123", "cid@exemplo.com", "Cor?", "azul", "Nome do usuário inválido", "txtUsuario"},
            New String() {"cid", "senha#123", "", "Cor?", "azul", "Email inválido", "txtEmail"},
            New String() {"cid", "senha#123", "cid@exemplo.com", "", "azul", "Questão inválida", "txtQuestao"},
            New String() {"cid", "senha#123", "cid@exemplo.com", "Cor?", "", "Resposta inválida", "txtResposta"},
            New String() {"cid", "senha#123", "bia@exemplo.com", "Cor?", "azul", "Email informado já existe.!", "txtEmail"}}
        Dim passos As New List(Of Action) From {Sub() Clicar(Aberto(Of Login)().lnkNovoUsuario)}
        ' The first case stores bia, which the third case reuses as a name and the last as an
        ' e-mail, to trigger the duplicate checks. 'curta#' has six characters and 'senha1234' has
        ' no non-alphanumeric one, so both fall below the minimums of 7 and 1 when Initialize's
        ' defaults apply.
        For Each caso As String() In casos
            ' Each iteration's lambdas capture their own caso, so the steps, run later, still see
            ' their own row.
            passos.Add(Sub() Cadastrar(caso(0), caso(1), caso(2), caso(3), caso(4)))
            passos.Add(Sub() Assert.Equal(caso(5), Mensagem()))
            If caso(6) IsNot Nothing Then passos.Add(Sub() Assert.Equal(caso(6), Aberto(Of novoUsuario)().ActiveControl.Name))
        Next
        Rodar(passos.ToArray())
    End Sub
End Class
