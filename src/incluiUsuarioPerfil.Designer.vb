<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class incluiUsuarioPerfil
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
        Me.lstPerfis = New System.Windows.Forms.ListBox
        Me.btnIncluir = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtUsuarioAtivo = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstPerfis
        '
        Me.lstPerfis.FormattingEnabled = True
        Me.lstPerfis.Location = New System.Drawing.Point(24, 82)
        Me.lstPerfis.Name = "lstPerfis"
        Me.lstPerfis.Size = New System.Drawing.Size(188, 69)
        Me.lstPerfis.TabIndex = 0
        '
        'btnIncluir
        '
        Me.btnIncluir.Location = New System.Drawing.Point(24, 157)
        Me.btnIncluir.Name = "btnIncluir"
        Me.btnIncluir.Size = New System.Drawing.Size(132, 23)
        Me.btnIncluir.TabIndex = 1
        Me.btnIncluir.Text = "Incluir usuário no perfil"
        Me.btnIncluir.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Selecione o perfil para o usuário"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Usuário Ativo"
        '
        'txtUsuarioAtivo
        '
        Me.txtUsuarioAtivo.Location = New System.Drawing.Point(24, 30)
        Me.txtUsuarioAtivo.Name = "txtUsuarioAtivo"
        Me.txtUsuarioAtivo.Size = New System.Drawing.Size(188, 20)
        Me.txtUsuarioAtivo.TabIndex = 5
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(163, 158)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(49, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'incluiUsuarioPerfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 197)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtUsuarioAtivo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnIncluir)
        Me.Controls.Add(Me.lstPerfis)
        Me.Name = "incluiUsuarioPerfil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "incluiUsuarioPerfil"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstPerfis As System.Windows.Forms.ListBox
    Friend WithEvents btnIncluir As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUsuarioAtivo As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
