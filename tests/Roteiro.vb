Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program from its own start. Each step runs in turn on the program's thread, from a timer of
' its own, so that a step that opens a modal dialog or a message box leaves the next step free to answer it.
Friend Module Roteiro

    Private relogio As Timer
    Private falha As Exception

    Sub New()
        ' A fresh membership database for each run.
        IO.File.Delete(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aspnetdb.sqlite"))
    End Sub

    ' Runs the program with these steps; whatever is still open after the last one is closed.
    Friend Sub Rodar(ByVal ParamArray passos() As Action)
        falha = Nothing
        Agendar(New Queue(Of Action)(passos.Concat({AddressOf FecharTudo})))
        Call New My.MyApplication().Run(New String() {})
        relogio.Dispose()
        ' The dialogs that ShowDialog leaves hidden are disposed, so that the next run starts anew.
        For Each formulario As PropertyInfo In My.MyProject.Forms.GetType().GetProperties()
            formulario.SetValue(My.MyProject.Forms, Nothing)
        Next
        If falha IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(falha).Throw()
    End Sub

    Private Sub Agendar(ByVal fila As Queue(Of Action))
        Dim proprio As New Timer With {.Interval = 50}
        relogio = proprio
        AddHandler proprio.Tick, Sub()
                                     proprio.Stop()
                                     Dim passo As Action = fila.Dequeue()
                                     If fila.Count > 0 Then Agendar(fila)
                                     Try
                                         passo()
                                     Catch ex As Exception
                                         ' The first failure stands; the steps left give way to closing.
                                         If falha Is Nothing Then falha = ex
                                         fila.Clear()
                                         fila.Enqueue(AddressOf FecharTudo)
                                     End Try
                                 End Sub
        proprio.Start()
    End Sub

    ' Closes the topmost form, and the next once that one has unwound, until the program ends.
    Private Sub FecharTudo()
        Dim abertos As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        If abertos.Count = 0 Then Return
        Agendar(New Queue(Of Action)({AddressOf FecharTudo}))
        abertos.Last().Close()
    End Sub

    ' The open form of this type: the program's own instance.
    Friend Function Aberto(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ' Answers the message box on screen and gives its text.
    Friend Function Mensagem() As String
        Dim caixa As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType().Name = "MessageBoxForm")
        Dim texto As String = CStr(caixa.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(caixa))
        caixa.Close()
        Return texto
    End Function

    Friend Sub Entrar(ByVal nome As String, ByVal senha As String)
        Dim login As Login = Aberto(Of Login)()
        login.txtUsuario.Text = nome
        login.txtSenha.Text = senha
        login.OK.PerformClick()
    End Sub

    Friend Sub Cadastrar(ByVal nome As String, ByVal senha As String, ByVal email As String, ByVal questao As String, ByVal resposta As String)
        Dim dialogo As novoUsuario = Aberto(Of novoUsuario)()
        dialogo.txtUsuario.Text = nome
        dialogo.txtSenha.Text = senha
        dialogo.txtEmail.Text = email
        dialogo.txtQuestao.Text = questao
        dialogo.txtResposta.Text = resposta
        dialogo.OK.PerformClick()
    End Sub

    Friend Sub Clicar(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub
End Module
