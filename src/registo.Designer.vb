<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(registo))
        Me.fuser = New System.Windows.Forms.TextBox()
        Me.femail = New System.Windows.Forms.TextBox()
        Me.infor = New System.Windows.Forms.Label()
        Me.fpass = New System.Windows.Forms.TextBox()
        Me.fpass2 = New System.Windows.Forms.TextBox()
        Me.controlreg = New System.Windows.Forms.Timer(Me.components)
        Me.cancelar = New System.Windows.Forms.Button()
        Me.nregisto = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'fuser
        '
        Me.fuser.Location = New System.Drawing.Point(405, 100)
        Me.fuser.Margin = New System.Windows.Forms.Padding(4)
        Me.fuser.Name = "fuser"
        Me.fuser.Size = New System.Drawing.Size(313, 22)
        Me.fuser.TabIndex = 0
        '
        'femail
        '
        Me.femail.Location = New System.Drawing.Point(405, 166)
        Me.femail.Margin = New System.Windows.Forms.Padding(4)
        Me.femail.Name = "femail"
        Me.femail.Size = New System.Drawing.Size(313, 22)
        Me.femail.TabIndex = 1
        '
        'infor
        '
        Me.infor.AutoSize = True
        Me.infor.BackColor = System.Drawing.Color.Transparent
        Me.infor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.infor.ForeColor = System.Drawing.Color.White
        Me.infor.Location = New System.Drawing.Point(16, 50)
        Me.infor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.infor.Name = "infor"
        Me.infor.Size = New System.Drawing.Size(133, 20)
        Me.infor.TabIndex = 2
        Me.infor.Text = "Efetuar o registo"
        '
        'fpass
        '
        Me.fpass.Location = New System.Drawing.Point(405, 228)
        Me.fpass.Margin = New System.Windows.Forms.Padding(4)
        Me.fpass.Name = "fpass"
        Me.fpass.Size = New System.Drawing.Size(313, 22)
        Me.fpass.TabIndex = 3
        '
        'fpass2
        '
        Me.fpass2.Location = New System.Drawing.Point(405, 288)
        Me.fpass2.Margin = New System.Windows.Forms.Padding(4)
        Me.fpass2.Name = "fpass2"
        Me.fpass2.Size = New System.Drawing.Size(313, 22)
        Me.fpass2.TabIndex = 4
        '
        'controlreg
        '
        '
        'cancelar
        '
        Me.cancelar.Location = New System.Drawing.Point(56, 346)
        Me.cancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.cancelar.Name = "cancelar"
        Me.cancelar.Size = New System.Drawing.Size(100, 28)
        Me.cancelar.TabIndex = 5
        Me.cancelar.Text = "Cancelar"
        Me.cancelar.UseVisualStyleBackColor = True
        '
        'nregisto
        '
        Me.nregisto.Location = New System.Drawing.Point(536, 346)
        Me.nregisto.Margin = New System.Windows.Forms.Padding(4)
        Me.nregisto.Name = "nregisto"
        Me.nregisto.Size = New System.Drawing.Size(184, 28)
        Me.nregisto.TabIndex = 6
        Me.nregisto.Text = "Registo"
        Me.nregisto.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(401, 80)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Utilizador:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(401, 146)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Email:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(401, 208)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Palavra-passe:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(401, 268)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 20)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Repita a palavra-passe:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(16, 23)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 25)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "KCatch"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(20, 84)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 17)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Registo em KCatch"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(20, 128)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(254, 72)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Com o registo poderá conversar no " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "chat público, gravar e" & _
            "missões e gerir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "uma lista de emissoras " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "favoritas."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(401, 50)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(194, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Registo - Preenchimento"
        '
        'registo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(736, 402)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nregisto)
        Me.Controls.Add(Me.cancelar)
        Me.Controls.Add(Me.fpass2)
        Me.Controls.Add(Me.fpass)
        Me.Controls.Add(Me.infor)
        Me.Controls.Add(Me.femail)
        Me.Controls.Add(Me.fuser)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "registo"
        Me.Text = "registo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fuser As System.Windows.Forms.TextBox
    Friend WithEvents femail As System.Windows.Forms.TextBox
    Friend WithEvents infor As System.Windows.Forms.Label
    Friend WithEvents fpass As System.Windows.Forms.TextBox
    Friend WithEvents fpass2 As System.Windows.Forms.TextBox
    Friend WithEvents controlreg As System.Windows.Forms.Timer
    Friend WithEvents cancelar As System.Windows.Forms.Button
    Friend WithEvents nregisto As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
