Imports System.Configuration
Imports System.Data.Common
''' <summary>
''' Reads the categories table through whatever database the named connection string points to,
''' shows it in a grid, and titles the window with the user name kept on Login.
''' </summary>
Public Class Categorias

    Private Sub Categorias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The NORTHWNDConnectionString setting, as App.config keeps it, with the provider it names.
        Dim conexao As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("segurancaNet.My.MySettings.NORTHWNDConnectionString")
        ' The factory comes from the provider name in the setting, so the connection and adapter
        ' below are whichever ADO.NET classes that entry names, with no provider fixed in code.
        Dim fabrica As DbProviderFactory = DbProviderFactories.GetFactory(conexao.ProviderName)
        Dim tabela As New DataTable

        Me.Text = "Categorias - " & Login.nomeUsuario
        Using banco As DbConnection = fabrica.CreateConnection()
            banco.ConnectionString = conexao.ConnectionString
            Dim adaptador As DbDataAdapter = fabrica.CreateDataAdapter()
            adaptador.SelectCommand = banco.CreateCommand()
            adaptador.SelectCommand.CommandText = "SELECT CategoryID, CategoryName, Description FROM Categories ORDER BY CategoryID"
            ' Fill opens the closed connection and closes it again. The DataTable keeps the rows
            ' after Using disposes the connection, so binding them afterwards still works.
            adaptador.Fill(tabela)
        End Using
        grdCategorias.DataSource = tabela
    End Sub

    Private Sub Categorias_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Login stays hidden after sign-in; closing it, the main form, ends the program.
        Login.Close()
    End Sub
End Class
