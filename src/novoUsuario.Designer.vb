<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class novoUsuario
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Cancela = New System.Windows.Forms.Button
        Me.OK = New System.Windows.Forms.Button
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtUsuario = New System.Windows.Forms.TextBox
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.txtSenha = New System.Windows.Forms.TextBox
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.txtQuestao = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtResposta = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lnkCriaPerfil = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Cancela
        '
        Me.Cancela.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancela.Location = New System.Drawing.Point(148, 262)
        Me.Cancela.Name = "Cancela"
        Me.Cancela.Size = New System.Drawing.Size(94, 23)
        Me.Cancela.TabIndex = 12
        Me.Cancela.Text = "&Cancela"
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(48, 262)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(94, 23)
        Me.OK.TabIndex = 11
        Me.OK.Text = "&OK"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(34, 121)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(220, 20)
        Me.txtEmail.TabIndex = 2
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(34, 30)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(220, 20)
        Me.txtUsuario.TabIndex = 0
        '
        'EmailLabel
        '
        Me.EmailLabel.Location = New System.Drawing.Point(34, 97)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(220, 23)
        Me.EmailLabel.TabIndex = 9
        Me.EmailLabel.Text = "&Email"
        Me.EmailLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Location = New System.Drawing.Point(34, 6)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(220, 23)
        Me.UsernameLabel.TabIndex = 7
        Me.UsernameLabel.Text = "&Nome do Usuário"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSenha
        '
        Me.txtSenha.Location = New System.Drawing.Point(34, 73)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(220, 20)
        Me.txtSenha.TabIndex = 1
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(34, 49)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(220, 23)
        Me.PasswordLabel.TabIndex = 13
        Me.PasswordLabel.Text = "&Senha"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQuestao
        '
        Me.txtQuestao.Location = New System.Drawing.Point(34, 168)
        Me.txtQuestao.Name = "txtQuestao"
        Me.txtQuestao.Size = New System.Drawing.Size(220, 20)
        Me.txtQuestao.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(34, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 23)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "&Questão de segurança"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtResposta
        '
        Me.txtResposta.Location = New System.Drawing.Point(34, 213)
        Me.txtResposta.Name = "txtResposta"
        Me.txtResposta.Size = New System.Drawing.Size(220, 20)
        Me.txtResposta.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(34, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 23)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "&Resposta"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkCriaPerfil
        '
        Me.lnkCriaPerfil.AutoSize = True
        Me.lnkCriaPerfil.Location = New System.Drawing.Point(34, 240)
        Me.lnkCriaPerfil.Name = "lnkCriaPerfil"
        Me.lnkCriaPerfil.Size = New System.Drawing.Size(54, 13)
        Me.lnkCriaPerfil.TabIndex = 18
        Me.lnkCriaPerfil.TabStop = True
        Me.lnkCriaPerfil.Text = "Criar Perfil"
        '
        'novoUsuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 297)
        Me.Controls.Add(Me.lnkCriaPerfil)
        Me.Controls.Add(Me.txtResposta)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtQuestao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSenha)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.Cancela)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtUsuario)
        Me.Controls.Add(Me.EmailLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Name = "novoUsuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "novoUsuario"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cancela As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents txtSenha As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents txtQuestao As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtResposta As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lnkCriaPerfil As System.Windows.Forms.LinkLabel
End Class
