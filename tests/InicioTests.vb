''' <summary>
''' Starts the whole program twice through Rodar. The first run checks that Login opens visible with
''' a logo and that cancelling it alone ends the program. The second imitates a sign-in by naming
''' the user on Login, hiding it and showing Categorias. Its title must carry the name and its grid
''' must hold eight rows, the eighth with Seafood, until closing it ends the program. Values read
''' inside the steps are asserted only after Rodar returns.
''' </summary>
Public Class InicioTests

    <Fact>
    Public Sub InicioAbreLoginECancelaEncerra()
        Dim visivel As Boolean, logo As Drawing.Image = Nothing
        Rodar(Sub()
                  Dim login As Login = Aberto(Of Login)()
                  visivel = login.Visible
                  logo = login.LogoPictureBox.Image
                  login.Cancela.PerformClick()
              End Sub,
              Sub() Assert.Empty(Application.OpenForms))
        Assert.True(visivel)
        Assert.NotNull(logo)
    End Sub

    <Fact>
    Public Sub CategoriasListaAsCategoriasParaOUsuario()
        Dim titulo As String = Nothing, linhas As Integer
        Rodar(Sub()
                  ' As Login shows it after a sign-in.
                  Dim login As Login = Aberto(Of Login)()
                  login.nomeUsuario = "maria"
                  login.Hide()
                  My.MyProject.Forms.Categorias.Show()
              End Sub,
              Sub()
                  Dim categorias As Categorias = Aberto(Of Categorias)()
                  titulo = categorias.Text
                  linhas = categorias.grdCategorias.Rows.Count
                  Assert.Equal("Seafood", categorias.grdCategorias.Rows(7).Cells("CategoryName").Value)
                  categorias.Close()
              End Sub,
              Sub() Assert.Empty(Application.OpenForms))
        Assert.Contains("maria", titulo)
        Assert.Equal(8, linhas)
    End Sub
End Class
