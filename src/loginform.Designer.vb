<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class loginform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fuser = New System.Windows.Forms.TextBox()
        Me.fpass = New System.Windows.Forms.TextBox()
        Me.entrar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'fuser
        '
        Me.fuser.Location = New System.Drawing.Point(24, 92)
        Me.fuser.Margin = New System.Windows.Forms.Padding(4)
        Me.fuser.Name = "fuser"
        Me.fuser.Size = New System.Drawing.Size(313, 22)
        Me.fuser.TabIndex = 0
        '
        'fpass
        '
        Me.fpass.Location = New System.Drawing.Point(24, 152)
        Me.fpass.Margin = New System.Windows.Forms.Padding(4)
        Me.fpass.Name = "fpass"
        Me.fpass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.fpass.Size = New System.Drawing.Size(313, 22)
        Me.fpass.TabIndex = 1
        '
        'entrar
        '
        Me.entrar.Location = New System.Drawing.Point(237, 196)
        Me.entrar.Margin = New System.Windows.Forms.Padding(4)
        Me.entrar.Name = "entrar"
        Me.entrar.Size = New System.Drawing.Size(100, 28)
        Me.entrar.TabIndex = 2
        Me.entrar.Text = "Entrar"
        Me.entrar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 72)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Utilizador:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 132)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Palavra-passe:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 20)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 34)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Conta usada para iniciar a sessão" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automaticamente."
        '
        'loginform
        '
        Me.AcceptButton = Me.entrar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 244)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.entrar)
        Me.Controls.Add(Me.fpass)
        Me.Controls.Add(Me.fuser)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "loginform"
        Me.Text = "Opções avançadas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fuser As System.Windows.Forms.TextBox
    Friend WithEvents fpass As System.Windows.Forms.TextBox
    Friend WithEvents entrar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
