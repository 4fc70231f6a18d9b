<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
    Friend WithEvents portugal As System.Windows.Forms.Button
    Friend WithEvents brasil As System.Windows.Forms.Button
    Friend WithEvents inf As System.Windows.Forms.Label
    Friend WithEvents portugalband As System.Windows.Forms.Button
    Friend WithEvents brasilband As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.portugal = New System.Windows.Forms.Button()
        Me.brasil = New System.Windows.Forms.Button()
        Me.inf = New System.Windows.Forms.Label()
        Me.portugalband = New System.Windows.Forms.Button()
        Me.brasilband = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'portugal
        '
        Me.portugal.BackColor = System.Drawing.Color.Gray
        Me.portugal.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.portugal.Location = New System.Drawing.Point(77, 77)
        Me.portugal.Name = "portugal"
        Me.portugal.Size = New System.Drawing.Size(214, 39)
        Me.portugal.TabIndex = 0
        Me.portugal.Text = "Lista de emissoras de Portugal"
        Me.portugal.UseVisualStyleBackColor = False
        '
        'brasil
        '
        Me.brasil.BackColor = System.Drawing.Color.Gray
        Me.brasil.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.brasil.ForeColor = System.Drawing.Color.White
        Me.brasil.Location = New System.Drawing.Point(77, 139)
        Me.brasil.Name = "brasil"
        Me.brasil.Size = New System.Drawing.Size(214, 39)
        Me.brasil.TabIndex = 1
        Me.brasil.Text = "Lista de emissoras do Brasil"
        Me.brasil.UseVisualStyleBackColor = False
        '
        'inf
        '
        Me.inf.AutoSize = True
        Me.inf.BackColor = System.Drawing.Color.Transparent
        Me.inf.ForeColor = System.Drawing.Color.White
        Me.inf.Location = New System.Drawing.Point(18, 23)
        Me.inf.Name = "inf"
        Me.inf.Size = New System.Drawing.Size(24, 13)
        Me.inf.TabIndex = 2
        Me.inf.Text = "info"
        '
        'portugalband
        '
        Me.portugalband.BackColor = System.Drawing.Color.White
        Me.portugalband.BackgroundImage = CType(resources.GetObject("portugalband.BackgroundImage"), System.Drawing.Image)
        Me.portugalband.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.portugalband.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.portugalband.Location = New System.Drawing.Point(21, 77)
        Me.portugalband.Name = "portugalband"
        Me.portugalband.Size = New System.Drawing.Size(50, 39)
        Me.portugalband.TabIndex = 3
        Me.portugalband.UseVisualStyleBackColor = False
        '
        'brasilband
        '
        Me.brasilband.BackgroundImage = CType(resources.GetObject("brasilband.BackgroundImage"), System.Drawing.Image)
        Me.brasilband.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.brasilband.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.brasilband.Location = New System.Drawing.Point(21, 139)
        Me.brasilband.Name = "brasilband"
        Me.brasilband.Size = New System.Drawing.Size(50, 39)
        Me.brasilband.TabIndex = 4
        Me.brasilband.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(326, 223)
        Me.Controls.Add(Me.brasilband)
        Me.Controls.Add(Me.portugalband)
        Me.Controls.Add(Me.inf)
        Me.Controls.Add(Me.brasil)
        Me.Controls.Add(Me.portugal)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form4"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
