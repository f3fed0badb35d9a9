<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class criaPerfil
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
        Me.btnCriaPerfil = New System.Windows.Forms.Button
        Me.lstPerfil = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnFechar = New System.Windows.Forms.Button
        Me.lnkPerfilUsuario = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'btnCriaPerfil
        '
        Me.btnCriaPerfil.Location = New System.Drawing.Point(36, 161)
        Me.btnCriaPerfil.Name = "btnCriaPerfil"
        Me.btnCriaPerfil.Size = New System.Drawing.Size(78, 23)
        Me.btnCriaPerfil.TabIndex = 2
        Me.btnCriaPerfil.Text = "Criar Perfil"
        Me.btnCriaPerfil.UseVisualStyleBackColor = True
        '
        'lstPerfil
        '
        Me.lstPerfil.BackColor = System.Drawing.SystemColors.Info
        Me.lstPerfil.Font = New System.Drawing.Font("Verdana", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPerfil.ForeColor = System.Drawing.Color.Blue
        Me.lstPerfil.FormattingEnabled = True
        Me.lstPerfil.ItemHeight = 18
        Me.lstPerfil.Items.AddRange(New Object() {"Administrador", "Operador", "Usuario", "Gerente"})
        Me.lstPerfil.Location = New System.Drawing.Point(36, 35)
        Me.lstPerfil.Name = "lstPerfil"
        Me.lstPerfil.Size = New System.Drawing.Size(183, 94)
        Me.lstPerfil.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(178, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Selecione o Perfil a ser criado"
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(144, 161)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(75, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Text = "Fechar"
        Me.btnFechar.UseVisualStyleBackColor = True
        '
        'lnkPerfilUsuario
        '
        Me.lnkPerfilUsuario.AutoSize = True
        Me.lnkPerfilUsuario.Location = New System.Drawing.Point(36, 132)
        Me.lnkPerfilUsuario.Name = "lnkPerfilUsuario"
        Me.lnkPerfilUsuario.Size = New System.Drawing.Size(124, 13)
        Me.lnkPerfilUsuario.TabIndex = 6
        Me.lnkPerfilUsuario.TabStop = True
        Me.lnkPerfilUsuario.Text = "Definir Perfil para usuário"
        '
        'criaPerfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 196)
        Me.Controls.Add(Me.lnkPerfilUsuario)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstPerfil)
        Me.Controls.Add(Me.btnCriaPerfil)
        Me.Name = "criaPerfil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "criaPerfil"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCriaPerfil As System.Windows.Forms.Button
    Friend WithEvents lstPerfil As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnFechar As System.Windows.Forms.Button
    Friend WithEvents lnkPerfilUsuario As System.Windows.Forms.LinkLabel
End Class
