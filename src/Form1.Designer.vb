<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EmissorasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Acerca2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents radios As System.Windows.Forms.ListBox
    Friend WithEvents pesquisar As System.Windows.Forms.TextBox
    Friend WithEvents country As System.Windows.Forms.PictureBox
    Friend WithEvents panel_1 As System.Windows.Forms.Panel
    Friend WithEvents OuvirÚltimaEmissoraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PausaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizarNaBarraTarefasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpcoesAvancadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesconectarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EfetuarRegistoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sair As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcercaDesteProgramaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstadoDoLeitorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents onl As System.Windows.Forms.PictureBox
    Friend WithEvents vol_value As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents b_next As System.Windows.Forms.PictureBox
    Friend WithEvents back As System.Windows.Forms.PictureBox
    Friend WithEvents offl As System.Windows.Forms.PictureBox
    Friend WithEvents definir_som_0 As System.Windows.Forms.LinkLabel
    Friend WithEvents vol As System.Windows.Forms.ProgressBar
    Friend WithEvents lista2 As System.Windows.Forms.ListBox
    Friend WithEvents valuetemp1 As System.Windows.Forms.Label
    Friend WithEvents valuetemp2 As System.Windows.Forms.Label
    Friend WithEvents chatpage As System.Windows.Forms.WebBrowser
    Friend WithEvents Timerinfo As System.Windows.Forms.Timer
    Friend WithEvents Timerinfo2 As System.Windows.Forms.Timer
    Friend WithEvents tentarconectar1 As System.Windows.Forms.Timer
    Friend WithEvents proc_actualizar As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents notif1 As System.Windows.Forms.Label
    Friend WithEvents Pict_name As System.Windows.Forms.PictureBox
    Friend WithEvents progress1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents valcontrolo1 As System.Windows.Forms.Label
    Friend WithEvents controlanimsom1 As System.Windows.Forms.Timer
    Friend WithEvents controlanim1 As System.Windows.Forms.Timer
    Friend WithEvents graf As System.Windows.Forms.PictureBox
    Friend WithEvents playbar As System.Windows.Forms.NotifyIcon
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents logonotavailable As System.Windows.Forms.PictureBox
    Friend WithEvents nemiss As System.Windows.Forms.Label
    Friend WithEvents infortemp1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.EmissorasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvirÚltimaEmissoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PausaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ie = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizarNaBarraTarefasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpcoesAvancadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesconectarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EfetuarRegistoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sair = New System.Windows.Forms.ToolStripMenuItem()
        Me.Acerca2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDesteProgramaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstadoDoLeitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.radios = New System.Windows.Forms.ListBox()
        Me.pesquisar = New System.Windows.Forms.TextBox()
        Me.country = New System.Windows.Forms.PictureBox()
        Me.panel_1 = New System.Windows.Forms.Panel()
        Me.ocultar_2 = New System.Windows.Forms.Button()
        Me.ocultar_1 = New System.Windows.Forms.Button()
        Me.minimizar_1 = New System.Windows.Forms.Button()
        Me.vol = New System.Windows.Forms.ProgressBar()
        Me.definir_som_0 = New System.Windows.Forms.LinkLabel()
        Me.vol_value = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.b_next = New System.Windows.Forms.PictureBox()
        Me.back = New System.Windows.Forms.PictureBox()
        Me.offl = New System.Windows.Forms.PictureBox()
        Me.onl = New System.Windows.Forms.PictureBox()
        Me.definir_som_50 = New System.Windows.Forms.LinkLabel()
        Me.nemiss = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.lista2 = New System.Windows.Forms.ListBox()
        Me.valuetemp1 = New System.Windows.Forms.Label()
        Me.valuetemp2 = New System.Windows.Forms.Label()
        Me.chatpage = New System.Windows.Forms.WebBrowser()
        Me.Timerinfo = New System.Windows.Forms.Timer(Me.components)
        Me.Timerinfo2 = New System.Windows.Forms.Timer(Me.components)
        Me.tentarconectar1 = New System.Windows.Forms.Timer(Me.components)
        Me.proc_actualizar = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.notif1 = New System.Windows.Forms.Label()
        Me.Pict_name = New System.Windows.Forms.PictureBox()
        Me.progress1 = New System.Windows.Forms.ProgressBar()
        Me.valcontrolo1 = New System.Windows.Forms.Label()
        Me.controlanimsom1 = New System.Windows.Forms.Timer(Me.components)
        Me.controlanim1 = New System.Windows.Forms.Timer(Me.components)
        Me.graf = New System.Windows.Forms.PictureBox()
        Me.playbar = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AbrirRadioOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PausaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.logonotavailable = New System.Windows.Forms.PictureBox()
        Me.infortemp1 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.contrololig = New System.Windows.Forms.Timer(Me.components)
        Me.memsite = New System.Windows.Forms.Label()
        Me.pt1 = New System.Windows.Forms.PictureBox()
        Me.br1 = New System.Windows.Forms.PictureBox()
        Me.t1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.t2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.t5 = New System.Windows.Forms.ToolTip(Me.components)
        Me.t8 = New System.Windows.Forms.ToolTip(Me.components)
        Me.t12 = New System.Windows.Forms.ToolTip(Me.components)
        Me.startinfo = New System.Windows.Forms.Timer(Me.components)
        Me.actualizar_final = New System.Windows.Forms.Timer(Me.components)
        Me.controlinicial = New System.Windows.Forms.Timer(Me.components)
        Me.animinfo = New System.Windows.Forms.Timer(Me.components)
        Me.Timercontrolprog = New System.Windows.Forms.Timer(Me.components)
        Me.LinhaComandosProgramaToolStripMenuItem = New System.Windows.Forms.ToolStrip()
        Me.valuetemp3 = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.favoritos = New System.Windows.Forms.ListBox()
        Me.actualizar_img = New System.Windows.Forms.Timer(Me.components)
        Me.infor1 = New System.Windows.Forms.Label()
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.mp1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.saveemiss = New System.Windows.Forms.Button()
        Me.notif_n2 = New System.Windows.Forms.Label()
        Me.segundo = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.guardarficheiro = New System.Windows.Forms.SaveFileDialog()
        Me.actualizar_fav = New System.Windows.Forms.Timer(Me.components)
        Me.adicionarfavoritos = New System.Windows.Forms.Button()
        Me.endapp = New System.Windows.Forms.Timer(Me.components)
        Me.pais = New System.Windows.Forms.Button()
        Me.verificar_conta = New System.Windows.Forms.Timer(Me.components)
        Me.recsound = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.country, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b_next, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.onl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pict_name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.graf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logonotavailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.br1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.recsound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.Black
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmissorasToolStripMenuItem, Me.OpçõesToolStripMenuItem, Me.Acerca2})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1033, 43)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "menu_top"
        '
        'EmissorasToolStripMenuItem
        '
        Me.EmissorasToolStripMenuItem.ForeColor = System.Drawing.Color.Silver
        Me.EmissorasToolStripMenuItem.Name = "EmissorasToolStripMenuItem"
        Me.EmissorasToolStripMenuItem.Size = New System.Drawing.Size(86, 39)
        Me.EmissorasToolStripMenuItem.Text = "Emissoras"
        '
        'OpçõesToolStripMenuItem
        '
        Me.OpçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvirÚltimaEmissoraToolStripMenuItem, Me.PausaToolStripMenuItem, Me.ToolStripMenuItem2, Me.ie, Me.MinimizarNaBarraTarefasToolStripMenuItem, Me.OpcoesAvancadasToolStripMenuItem, Me.DesconectarToolStripMenuItem, Me.EfetuarRegistoToolStripMenuItem, Me.sair})
        Me.OpçõesToolStripMenuItem.ForeColor = System.Drawing.Color.Silver
        Me.OpçõesToolStripMenuItem.Name = "OpçõesToolStripMenuItem"
        Me.OpçõesToolStripMenuItem.Size = New System.Drawing.Size(71, 39)
        Me.OpçõesToolStripMenuItem.Text = "Opções"
        '
        'OuvirÚltimaEmissoraToolStripMenuItem
        '
        Me.OuvirÚltimaEmissoraToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.OuvirÚltimaEmissoraToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OuvirÚltimaEmissoraToolStripMenuItem.Name = "OuvirÚltimaEmissoraToolStripMenuItem"
        Me.OuvirÚltimaEmissoraToolStripMenuItem.Size = New System.Drawing.Size(296, 24)
        Me.OuvirÚltimaEmissoraToolStripMenuItem.Text = "Ouvir última emissora"
        '
        'PausaToolStripMenuItem
        '
        Me.PausaToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.PausaToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PausaToolStripMenuItem.Name = "PausaToolStripMenuItem"
        Me.PausaToolStripMenuItem.Size = New System.Drawing.Size(296, 24)
        Me.PausaToolStripMenuItem.Text = "Pausa"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(296, 24)
        '
        'ie
        '
        Me.ie.BackColor = System.Drawing.Color.Black
        Me.ie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ie.Name = "ie"
        Me.ie.Size = New System.Drawing.Size(296, 24)
        Me.ie.Text = "Ver página internet da emissora"
        '
        'MinimizarNaBarraTarefasToolStripMenuItem
        '
        Me.MinimizarNaBarraTarefasToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.MinimizarNaBarraTarefasToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MinimizarNaBarraTarefasToolStripMenuItem.Name = "MinimizarNaBarraTarefasToolStripMenuItem"
        Me.MinimizarNaBarraTarefasToolStripMenuItem.Size = New System.Drawing.Size(296, 24)
        Me.MinimizarNaBarraTarefasToolStripMenuItem.Text = "Minimizar na área de notificação"
        '
        'OpcoesAvancadasToolStripMenuItem
        '
        Me.OpcoesAvancadasToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.OpcoesAvancadasToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.OpcoesAvancadasToolStripMenuItem.Name = "OpcoesAvancadasToolStripMenuItem"
        Me.OpcoesAvancadasToolStripMenuItem.Size = New System.Drawing.Size(296, 24)
        Me.OpcoesAvancadasToolStripMenuItem.Text = "Opções avançadas"
        '
        'DesconectarToolStripMenuItem
        '
        Me.DesconectarToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.DesconectarToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DesconectarToolStripMenuItem.Name = "DesconectarToolStripMenuItem"
        Me.DesconectarToolStripMenuItem.Size = New System.Drawing.Size(296, 24)
        Me.DesconectarToolStripMenuItem.Text = "Terminar sessão"
        '
        'EfetuarRegistoToolStripMenuItem
        '
        Me.EfetuarRegistoToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.EfetuarRegistoToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EfetuarRegistoToolStripMenuItem.Name = "EfetuarRegistoToolStripMenuItem"
        Me.EfetuarRegistoToolStripMenuItem.Size = New System.Drawing.Size(296, 24)
        Me.EfetuarRegistoToolStripMenuItem.Text = "Efetuar registo"
        Me.EfetuarRegistoToolStripMenuItem.Visible = False
        '
        'sair
        '
        Me.sair.BackColor = System.Drawing.Color.Black
        Me.sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.sair.Name = "sair"
        Me.sair.Size = New System.Drawing.Size(296, 24)
        Me.sair.Text = "Sair"
        '
        'Acerca2
        '
        Me.Acerca2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaDesteProgramaToolStripMenuItem, Me.EstadoDoLeitorToolStripMenuItem})
        Me.Acerca2.ForeColor = System.Drawing.Color.Silver
        Me.Acerca2.Name = "Acerca2"
        Me.Acerca2.Size = New System.Drawing.Size(87, 39)
        Me.Acerca2.Text = "Acerca de"
        '
        'AcercaDesteProgramaToolStripMenuItem
        '
        Me.AcercaDesteProgramaToolStripMenuItem.Name = "AcercaDesteProgramaToolStripMenuItem"
        Me.AcercaDesteProgramaToolStripMenuItem.Size = New System.Drawing.Size(233, 24)
        Me.AcercaDesteProgramaToolStripMenuItem.Text = "Acerca deste programa"
        '
        'EstadoDoLeitorToolStripMenuItem
        '
        Me.EstadoDoLeitorToolStripMenuItem.Name = "EstadoDoLeitorToolStripMenuItem"
        Me.EstadoDoLeitorToolStripMenuItem.Size = New System.Drawing.Size(233, 24)
        Me.EstadoDoLeitorToolStripMenuItem.Text = "Estado do leitor"
        '
        'radios
        '
        Me.radios.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.radios.BackColor = System.Drawing.Color.Black
        Me.radios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.radios.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radios.ForeColor = System.Drawing.Color.White
        Me.radios.FormattingEnabled = True
        Me.radios.ItemHeight = 18
        Me.radios.Location = New System.Drawing.Point(1, 48)
        Me.radios.Margin = New System.Windows.Forms.Padding(4)
        Me.radios.Name = "radios"
        Me.radios.Size = New System.Drawing.Size(258, 380)
        Me.radios.TabIndex = 1
        Me.radios.Visible = False
        '
        'pesquisar
        '
        Me.pesquisar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pesquisar.BackColor = System.Drawing.Color.Black
        Me.pesquisar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pesquisar.ForeColor = System.Drawing.Color.White
        Me.pesquisar.Location = New System.Drawing.Point(807, 9)
        Me.pesquisar.Margin = New System.Windows.Forms.Padding(4)
        Me.pesquisar.Name = "pesquisar"
        Me.pesquisar.Size = New System.Drawing.Size(174, 24)
        Me.pesquisar.TabIndex = 2
        Me.pesquisar.Text = "Pesquisar"
        '
        'country
        '
        Me.country.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.country.BackColor = System.Drawing.Color.Transparent
        Me.country.Location = New System.Drawing.Point(556, 7)
        Me.country.Margin = New System.Windows.Forms.Padding(4)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(44, 25)
        Me.country.TabIndex = 3
        Me.country.TabStop = False
        Me.country.Visible = False
        '
        'panel_1
        '
        Me.panel_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_1.BackgroundImage = CType(resources.GetObject("panel_1.BackgroundImage"), System.Drawing.Image)
        Me.panel_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panel_1.Controls.Add(Me.ocultar_2)
        Me.panel_1.Controls.Add(Me.ocultar_1)
        Me.panel_1.Controls.Add(Me.minimizar_1)
        Me.panel_1.Controls.Add(Me.vol)
        Me.panel_1.Controls.Add(Me.definir_som_0)
        Me.panel_1.Controls.Add(Me.vol_value)
        Me.panel_1.Controls.Add(Me.Label3)
        Me.panel_1.Controls.Add(Me.Label1)
        Me.panel_1.Controls.Add(Me.PictureBox10)
        Me.panel_1.Controls.Add(Me.b_next)
        Me.panel_1.Controls.Add(Me.back)
        Me.panel_1.Controls.Add(Me.offl)
        Me.panel_1.Controls.Add(Me.onl)
        Me.panel_1.Controls.Add(Me.definir_som_50)
        Me.panel_1.Controls.Add(Me.nemiss)
        Me.panel_1.Location = New System.Drawing.Point(0, 448)
        Me.panel_1.Margin = New System.Windows.Forms.Padding(4)
        Me.panel_1.Name = "panel_1"
        Me.panel_1.Size = New System.Drawing.Size(1033, 74)
        Me.panel_1.TabIndex = 6
        '
        'ocultar_2
        '
        Me.ocultar_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ocultar_2.BackgroundImage = CType(resources.GetObject("ocultar_2.BackgroundImage"), System.Drawing.Image)
        Me.ocultar_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ocultar_2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ocultar_2.Location = New System.Drawing.Point(684, 18)
        Me.ocultar_2.Margin = New System.Windows.Forms.Padding(4)
        Me.ocultar_2.Name = "ocultar_2"
        Me.ocultar_2.Size = New System.Drawing.Size(20, 12)
        Me.ocultar_2.TabIndex = 32
        Me.ocultar_2.UseVisualStyleBackColor = True
        '
        'ocultar_1
        '
        Me.ocultar_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ocultar_1.BackgroundImage = CType(resources.GetObject("ocultar_1.BackgroundImage"), System.Drawing.Image)
        Me.ocultar_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ocultar_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ocultar_1.Location = New System.Drawing.Point(1009, 18)
        Me.ocultar_1.Margin = New System.Windows.Forms.Padding(4)
        Me.ocultar_1.Name = "ocultar_1"
        Me.ocultar_1.Size = New System.Drawing.Size(19, 12)
        Me.ocultar_1.TabIndex = 31
        Me.ocultar_1.UseVisualStyleBackColor = True
        '
        'minimizar_1
        '
        Me.minimizar_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.minimizar_1.BackgroundImage = CType(resources.GetObject("minimizar_1.BackgroundImage"), System.Drawing.Image)
        Me.minimizar_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.minimizar_1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.minimizar_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minimizar_1.ForeColor = System.Drawing.Color.White
        Me.minimizar_1.Location = New System.Drawing.Point(1003, 38)
        Me.minimizar_1.Margin = New System.Windows.Forms.Padding(4)
        Me.minimizar_1.Name = "minimizar_1"
        Me.minimizar_1.Size = New System.Drawing.Size(31, 32)
        Me.minimizar_1.TabIndex = 15
        Me.minimizar_1.Text = "M"
        Me.minimizar_1.UseVisualStyleBackColor = True
        '
        'vol
        '
        Me.vol.Location = New System.Drawing.Point(339, 38)
        Me.vol.Margin = New System.Windows.Forms.Padding(4)
        Me.vol.Name = "vol"
        Me.vol.Size = New System.Drawing.Size(133, 21)
        Me.vol.TabIndex = 10
        Me.vol.Value = 50
        '
        'definir_som_0
        '
        Me.definir_som_0.AutoSize = True
        Me.definir_som_0.BackColor = System.Drawing.Color.Transparent
        Me.definir_som_0.ForeColor = System.Drawing.Color.Silver
        Me.definir_som_0.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.definir_som_0.Location = New System.Drawing.Point(608, 43)
        Me.definir_som_0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.definir_som_0.Name = "definir_som_0"
        Me.definir_som_0.Size = New System.Drawing.Size(39, 17)
        Me.definir_som_0.TabIndex = 9
        Me.definir_som_0.TabStop = True
        Me.definir_som_0.Text = "Mute"
        '
        'vol_value
        '
        Me.vol_value.AutoSize = True
        Me.vol_value.BackColor = System.Drawing.Color.Transparent
        Me.vol_value.ForeColor = System.Drawing.Color.Silver
        Me.vol_value.Location = New System.Drawing.Point(543, 43)
        Me.vol_value.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.vol_value.Name = "vol_value"
        Me.vol_value.Size = New System.Drawing.Size(16, 17)
        Me.vol_value.TabIndex = 8
        Me.vol_value.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(485, 43)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Volume:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Location = New System.Drawing.Point(196, 41)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Emissoras:"
        '
        'PictureBox10
        '
        Me.PictureBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox10.Location = New System.Drawing.Point(909, 25)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(43, 39)
        Me.PictureBox10.TabIndex = 4
        Me.PictureBox10.TabStop = False
        '
        'b_next
        '
        Me.b_next.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_next.BackColor = System.Drawing.Color.Transparent
        Me.b_next.BackgroundImage = CType(resources.GetObject("b_next.BackgroundImage"), System.Drawing.Image)
        Me.b_next.Location = New System.Drawing.Point(828, 25)
        Me.b_next.Margin = New System.Windows.Forms.Padding(4)
        Me.b_next.Name = "b_next"
        Me.b_next.Size = New System.Drawing.Size(43, 39)
        Me.b_next.TabIndex = 3
        Me.b_next.TabStop = False
        '
        'back
        '
        Me.back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.back.BackColor = System.Drawing.Color.Transparent
        Me.back.BackgroundImage = CType(resources.GetObject("back.BackgroundImage"), System.Drawing.Image)
        Me.back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.back.Location = New System.Drawing.Point(757, 25)
        Me.back.Margin = New System.Windows.Forms.Padding(4)
        Me.back.Name = "back"
        Me.back.Size = New System.Drawing.Size(43, 39)
        Me.back.TabIndex = 2
        Me.back.TabStop = False
        '
        'offl
        '
        Me.offl.BackColor = System.Drawing.Color.Transparent
        Me.offl.BackgroundImage = CType(resources.GetObject("offl.BackgroundImage"), System.Drawing.Image)
        Me.offl.Location = New System.Drawing.Point(125, 25)
        Me.offl.Margin = New System.Windows.Forms.Padding(4)
        Me.offl.Name = "offl"
        Me.offl.Size = New System.Drawing.Size(43, 39)
        Me.offl.TabIndex = 1
        Me.offl.TabStop = False
        '
        'onl
        '
        Me.onl.BackColor = System.Drawing.Color.Transparent
        Me.onl.BackgroundImage = CType(resources.GetObject("onl.BackgroundImage"), System.Drawing.Image)
        Me.onl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.onl.Location = New System.Drawing.Point(55, 25)
        Me.onl.Margin = New System.Windows.Forms.Padding(4)
        Me.onl.Name = "onl"
        Me.onl.Size = New System.Drawing.Size(43, 39)
        Me.onl.TabIndex = 0
        Me.onl.TabStop = False
        '
        'definir_som_50
        '
        Me.definir_som_50.AutoSize = True
        Me.definir_som_50.BackColor = System.Drawing.Color.Transparent
        Me.definir_som_50.ForeColor = System.Drawing.Color.Transparent
        Me.definir_som_50.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.definir_som_50.Location = New System.Drawing.Point(577, 43)
        Me.definir_som_50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.definir_som_50.Name = "definir_som_50"
        Me.definir_som_50.Size = New System.Drawing.Size(24, 17)
        Me.definir_som_50.TabIndex = 30
        Me.definir_som_50.TabStop = True
        Me.definir_som_50.Text = "50"
        '
        'nemiss
        '
        Me.nemiss.AutoSize = True
        Me.nemiss.BackColor = System.Drawing.Color.Transparent
        Me.nemiss.ForeColor = System.Drawing.Color.DarkGray
        Me.nemiss.Location = New System.Drawing.Point(275, 41)
        Me.nemiss.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.nemiss.Name = "nemiss"
        Me.nemiss.Size = New System.Drawing.Size(51, 17)
        Me.nemiss.TabIndex = 22
        Me.nemiss.Text = "Label5"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(227, 412)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(133, 62)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Location = New System.Drawing.Point(556, 404)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(133, 62)
        Me.PictureBox9.TabIndex = 12
        Me.PictureBox9.TabStop = False
        Me.PictureBox9.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(396, 404)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(133, 62)
        Me.PictureBox4.TabIndex = 11
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'lista2
        '
        Me.lista2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lista2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lista2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lista2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lista2.ForeColor = System.Drawing.Color.White
        Me.lista2.FormattingEnabled = True
        Me.lista2.ItemHeight = 18
        Me.lista2.Location = New System.Drawing.Point(807, 41)
        Me.lista2.Margin = New System.Windows.Forms.Padding(4)
        Me.lista2.MinimumSize = New System.Drawing.Size(213, 390)
        Me.lista2.Name = "lista2"
        Me.lista2.Size = New System.Drawing.Size(226, 380)
        Me.lista2.TabIndex = 7
        Me.lista2.Visible = False
        '
        'valuetemp1
        '
        Me.valuetemp1.AutoSize = True
        Me.valuetemp1.Location = New System.Drawing.Point(479, 130)
        Me.valuetemp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.valuetemp1.Name = "valuetemp1"
        Me.valuetemp1.Size = New System.Drawing.Size(51, 17)
        Me.valuetemp1.TabIndex = 8
        Me.valuetemp1.Text = "Label5"
        '
        'valuetemp2
        '
        Me.valuetemp2.AutoSize = True
        Me.valuetemp2.Location = New System.Drawing.Point(500, 169)
        Me.valuetemp2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.valuetemp2.Name = "valuetemp2"
        Me.valuetemp2.Size = New System.Drawing.Size(51, 17)
        Me.valuetemp2.TabIndex = 9
        Me.valuetemp2.Text = "Label5"
        '
        'chatpage
        '
        Me.chatpage.AllowWebBrowserDrop = False
        Me.chatpage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chatpage.Location = New System.Drawing.Point(739, 96)
        Me.chatpage.Margin = New System.Windows.Forms.Padding(4)
        Me.chatpage.MinimumSize = New System.Drawing.Size(27, 25)
        Me.chatpage.Name = "chatpage"
        Me.chatpage.ScriptErrorsSuppressed = True
        Me.chatpage.Size = New System.Drawing.Size(295, 369)
        Me.chatpage.TabIndex = 11
        Me.chatpage.Url = New System.Uri("https://radio-chat.example/kcatch/engine/chat_v2.php", System.UriKind.Absolute)
        Me.chatpage.Visible = False
        '
        'Timerinfo
        '
        Me.Timerinfo.Interval = 12000
        '
        'Timerinfo2
        '
        Me.Timerinfo2.Interval = 12000
        '
        'tentarconectar1
        '
        Me.tentarconectar1.Interval = 11000
        '
        'proc_actualizar
        '
        Me.proc_actualizar.Interval = 3600000
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(660, 162)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Label4"
        '
        'notif1
        '
        Me.notif1.AutoSize = True
        Me.notif1.BackColor = System.Drawing.Color.Transparent
        Me.notif1.ForeColor = System.Drawing.Color.White
        Me.notif1.Location = New System.Drawing.Point(404, 66)
        Me.notif1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.notif1.Name = "notif1"
        Me.notif1.Size = New System.Drawing.Size(51, 17)
        Me.notif1.TabIndex = 13
        Me.notif1.Text = "Label5"
        Me.notif1.Visible = False
        '
        'Pict_name
        '
        Me.Pict_name.Location = New System.Drawing.Point(492, 22)
        Me.Pict_name.Margin = New System.Windows.Forms.Padding(4)
        Me.Pict_name.Name = "Pict_name"
        Me.Pict_name.Size = New System.Drawing.Size(104, 28)
        Me.Pict_name.TabIndex = 14
        Me.Pict_name.TabStop = False
        Me.Pict_name.Visible = False
        '
        'progress1
        '
        Me.progress1.Location = New System.Drawing.Point(0, 422)
        Me.progress1.Margin = New System.Windows.Forms.Padding(4)
        Me.progress1.Name = "progress1"
        Me.progress1.Size = New System.Drawing.Size(1028, 27)
        Me.progress1.TabIndex = 15
        '
        'valcontrolo1
        '
        Me.valcontrolo1.AutoSize = True
        Me.valcontrolo1.Location = New System.Drawing.Point(477, 352)
        Me.valcontrolo1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.valcontrolo1.Name = "valcontrolo1"
        Me.valcontrolo1.Size = New System.Drawing.Size(51, 17)
        Me.valcontrolo1.TabIndex = 16
        Me.valcontrolo1.Text = "Label5"
        '
        'controlanimsom1
        '
        Me.controlanimsom1.Interval = 1000
        '
        'graf
        '
        Me.graf.Location = New System.Drawing.Point(279, 186)
        Me.graf.Margin = New System.Windows.Forms.Padding(4)
        Me.graf.Name = "graf"
        Me.graf.Size = New System.Drawing.Size(133, 62)
        Me.graf.TabIndex = 17
        Me.graf.TabStop = False
        Me.graf.Visible = False
        '
        'playbar
        '
        Me.playbar.ContextMenuStrip = Me.ContextMenuStrip1
        Me.playbar.Icon = CType(resources.GetObject("playbar.Icon"), System.Drawing.Icon)
        Me.playbar.Text = "NotifyIcon1"
        Me.playbar.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbrirRadioOnlineToolStripMenuItem, Me.PausaToolStripMenuItem1, Me.SairToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(202, 76)
        '
        'AbrirRadioOnlineToolStripMenuItem
        '
        Me.AbrirRadioOnlineToolStripMenuItem.Name = "AbrirRadioOnlineToolStripMenuItem"
        Me.AbrirRadioOnlineToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.AbrirRadioOnlineToolStripMenuItem.Text = "Abrir Rádio Online"
        '
        'PausaToolStripMenuItem1
        '
        Me.PausaToolStripMenuItem1.Name = "PausaToolStripMenuItem1"
        Me.PausaToolStripMenuItem1.Size = New System.Drawing.Size(201, 24)
        Me.PausaToolStripMenuItem1.Text = "Continuar a ouvir"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(201, 24)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(539, 319)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(133, 62)
        Me.PictureBox6.TabIndex = 20
        Me.PictureBox6.TabStop = False
        '
        'logonotavailable
        '
        Me.logonotavailable.BackgroundImage = CType(resources.GetObject("logonotavailable.BackgroundImage"), System.Drawing.Image)
        Me.logonotavailable.Location = New System.Drawing.Point(408, 25)
        Me.logonotavailable.Margin = New System.Windows.Forms.Padding(4)
        Me.logonotavailable.Name = "logonotavailable"
        Me.logonotavailable.Size = New System.Drawing.Size(97, 18)
        Me.logonotavailable.TabIndex = 21
        Me.logonotavailable.TabStop = False
        Me.logonotavailable.Visible = False
        '
        'infortemp1
        '
        Me.infortemp1.AutoSize = True
        Me.infortemp1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.infortemp1.Location = New System.Drawing.Point(360, 272)
        Me.infortemp1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.infortemp1.Name = "infortemp1"
        Me.infortemp1.Size = New System.Drawing.Size(51, 17)
        Me.infortemp1.TabIndex = 23
        Me.infortemp1.Text = "Label5"
        Me.infortemp1.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        '
        'NotifyIcon2
        '
        Me.NotifyIcon2.Icon = CType(resources.GetObject("NotifyIcon2.Icon"), System.Drawing.Icon)
        Me.NotifyIcon2.Text = "NotifyIcon2"
        '
        'contrololig
        '
        Me.contrololig.Interval = 1000
        '
        'memsite
        '
        Me.memsite.AutoSize = True
        Me.memsite.Location = New System.Drawing.Point(503, 129)
        Me.memsite.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.memsite.Name = "memsite"
        Me.memsite.Size = New System.Drawing.Size(51, 17)
        Me.memsite.TabIndex = 24
        Me.memsite.Text = "Label5"
        '
        'pt1
        '
        Me.pt1.BackgroundImage = CType(resources.GetObject("pt1.BackgroundImage"), System.Drawing.Image)
        Me.pt1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pt1.Location = New System.Drawing.Point(303, -22)
        Me.pt1.Margin = New System.Windows.Forms.Padding(4)
        Me.pt1.Name = "pt1"
        Me.pt1.Size = New System.Drawing.Size(133, 62)
        Me.pt1.TabIndex = 25
        Me.pt1.TabStop = False
        Me.pt1.Visible = False
        '
        'br1
        '
        Me.br1.BackgroundImage = CType(resources.GetObject("br1.BackgroundImage"), System.Drawing.Image)
        Me.br1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.br1.Location = New System.Drawing.Point(449, 207)
        Me.br1.Margin = New System.Windows.Forms.Padding(4)
        Me.br1.Name = "br1"
        Me.br1.Size = New System.Drawing.Size(133, 62)
        Me.br1.TabIndex = 26
        Me.br1.TabStop = False
        Me.br1.Visible = False
        '
        'startinfo
        '
        Me.startinfo.Interval = 1000
        '
        'actualizar_final
        '
        Me.actualizar_final.Interval = 1000
        '
        'controlinicial
        '
        Me.controlinicial.Interval = 1000
        '
        'animinfo
        '
        Me.animinfo.Interval = 200
        '
        'Timercontrolprog
        '
        Me.Timercontrolprog.Interval = 1000
        '
        'LinhaComandosProgramaToolStripMenuItem
        '
        Me.LinhaComandosProgramaToolStripMenuItem.Location = New System.Drawing.Point(0, 43)
        Me.LinhaComandosProgramaToolStripMenuItem.Name = "LinhaComandosProgramaToolStripMenuItem"
        Me.LinhaComandosProgramaToolStripMenuItem.Size = New System.Drawing.Size(1033, 25)
        Me.LinhaComandosProgramaToolStripMenuItem.TabIndex = 28
        Me.LinhaComandosProgramaToolStripMenuItem.Text = "ToolStrip2"
        Me.LinhaComandosProgramaToolStripMenuItem.Visible = False
        '
        'valuetemp3
        '
        Me.valuetemp3.AutoSize = True
        Me.valuetemp3.Location = New System.Drawing.Point(508, 128)
        Me.valuetemp3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.valuetemp3.Name = "valuetemp3"
        Me.valuetemp3.Size = New System.Drawing.Size(51, 17)
        Me.valuetemp3.TabIndex = 29
        Me.valuetemp3.Text = "Label5"
        '
        'favoritos
        '
        Me.favoritos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.favoritos.BackColor = System.Drawing.Color.Black
        Me.favoritos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.favoritos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.favoritos.ForeColor = System.Drawing.Color.White
        Me.favoritos.FormattingEnabled = True
        Me.favoritos.ItemHeight = 18
        Me.favoritos.Location = New System.Drawing.Point(449, 94)
        Me.favoritos.Margin = New System.Windows.Forms.Padding(4)
        Me.favoritos.Name = "favoritos"
        Me.favoritos.Size = New System.Drawing.Size(254, 128)
        Me.favoritos.TabIndex = 31
        '
        'actualizar_img
        '
        Me.actualizar_img.Interval = 5000
        '
        'infor1
        '
        Me.infor1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.infor1.AutoSize = True
        Me.infor1.BackColor = System.Drawing.Color.Transparent
        Me.infor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.infor1.ForeColor = System.Drawing.Color.Silver
        Me.infor1.Location = New System.Drawing.Point(669, 59)
        Me.infor1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.infor1.Name = "infor1"
        Me.infor1.Size = New System.Drawing.Size(57, 18)
        Me.infor1.TabIndex = 33
        Me.infor1.Text = "Label5"
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'mp1
        '
        Me.mp1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mp1.Enabled = True
        Me.mp1.Location = New System.Drawing.Point(0, 38)
        Me.mp1.Margin = New System.Windows.Forms.Padding(4)
        Me.mp1.Name = "mp1"
        Me.mp1.OcxState = CType(resources.GetObject("mp1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp1.Size = New System.Drawing.Size(775, 340)
        Me.mp1.TabIndex = 34
        '
        'logo
        '
        Me.logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.logo.BackColor = System.Drawing.Color.Transparent
        Me.logo.Location = New System.Drawing.Point(655, 5)
        Me.logo.Margin = New System.Windows.Forms.Padding(4)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(57, 30)
        Me.logo.TabIndex = 35
        Me.logo.TabStop = False
        Me.logo.Visible = False
        '
        'saveemiss
        '
        Me.saveemiss.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.saveemiss.BackColor = System.Drawing.Color.Transparent
        Me.saveemiss.BackgroundImage = CType(resources.GetObject("saveemiss.BackgroundImage"), System.Drawing.Image)
        Me.saveemiss.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.saveemiss.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.saveemiss.ForeColor = System.Drawing.Color.Transparent
        Me.saveemiss.Location = New System.Drawing.Point(589, 9)
        Me.saveemiss.Margin = New System.Windows.Forms.Padding(4)
        Me.saveemiss.Name = "saveemiss"
        Me.saveemiss.Size = New System.Drawing.Size(132, 25)
        Me.saveemiss.TabIndex = 36
        Me.saveemiss.Text = "Gravar emissão"
        Me.saveemiss.UseVisualStyleBackColor = False
        '
        'notif_n2
        '
        Me.notif_n2.AutoSize = True
        Me.notif_n2.Location = New System.Drawing.Point(445, 5)
        Me.notif_n2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.notif_n2.Name = "notif_n2"
        Me.notif_n2.Size = New System.Drawing.Size(59, 17)
        Me.notif_n2.TabIndex = 37
        Me.notif_n2.Text = "notif_n2"
        Me.notif_n2.Visible = False
        '
        'segundo
        '
        Me.segundo.Interval = 1000
        '
        'actualizar_fav
        '
        Me.actualizar_fav.Interval = 1000
        '
        'adicionarfavoritos
        '
        Me.adicionarfavoritos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.adicionarfavoritos.BackgroundImage = CType(resources.GetObject("adicionarfavoritos.BackgroundImage"), System.Drawing.Image)
        Me.adicionarfavoritos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.adicionarfavoritos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.adicionarfavoritos.ForeColor = System.Drawing.Color.White
        Me.adicionarfavoritos.Location = New System.Drawing.Point(449, 58)
        Me.adicionarfavoritos.Margin = New System.Windows.Forms.Padding(4)
        Me.adicionarfavoritos.Name = "adicionarfavoritos"
        Me.adicionarfavoritos.Size = New System.Drawing.Size(192, 28)
        Me.adicionarfavoritos.TabIndex = 40
        Me.adicionarfavoritos.Text = "Adicionar aos favoritos >"
        Me.adicionarfavoritos.UseVisualStyleBackColor = True
        '
        'pais
        '
        Me.pais.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pais.BackgroundImage = CType(resources.GetObject("pais.BackgroundImage"), System.Drawing.Image)
        Me.pais.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pais.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.pais.Location = New System.Drawing.Point(757, 6)
        Me.pais.Margin = New System.Windows.Forms.Padding(4)
        Me.pais.Name = "pais"
        Me.pais.Size = New System.Drawing.Size(43, 28)
        Me.pais.TabIndex = 41
        Me.pais.UseVisualStyleBackColor = True
        '
        'verificar_conta
        '
        Me.verificar_conta.Interval = 20000
        '
        'recsound
        '
        Me.recsound.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.recsound.BackColor = System.Drawing.Color.Transparent
        Me.recsound.BackgroundImage = CType(resources.GetObject("recsound.BackgroundImage"), System.Drawing.Image)
        Me.recsound.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.recsound.InitialImage = Nothing
        Me.recsound.Location = New System.Drawing.Point(539, 0)
        Me.recsound.Margin = New System.Windows.Forms.Padding(4)
        Me.recsound.Name = "recsound"
        Me.recsound.Size = New System.Drawing.Size(51, 47)
        Me.recsound.TabIndex = 39
        Me.recsound.TabStop = False
        Me.recsound.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1033, 516)
        Me.Controls.Add(Me.recsound)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pais)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.adicionarfavoritos)
        Me.Controls.Add(Me.notif_n2)
        Me.Controls.Add(Me.saveemiss)
        Me.Controls.Add(Me.logo)
        Me.Controls.Add(Me.infor1)
        Me.Controls.Add(Me.favoritos)
        Me.Controls.Add(Me.valuetemp3)
        Me.Controls.Add(Me.br1)
        Me.Controls.Add(Me.pt1)
        Me.Controls.Add(Me.memsite)
        Me.Controls.Add(Me.infortemp1)
        Me.Controls.Add(Me.logonotavailable)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.graf)
        Me.Controls.Add(Me.valcontrolo1)
        Me.Controls.Add(Me.progress1)
        Me.Controls.Add(Me.Pict_name)
        Me.Controls.Add(Me.notif1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chatpage)
        Me.Controls.Add(Me.valuetemp2)
        Me.Controls.Add(Me.valuetemp1)
        Me.Controls.Add(Me.LinhaComandosProgramaToolStripMenuItem)
        Me.Controls.Add(Me.lista2)
        Me.Controls.Add(Me.panel_1)
        Me.Controls.Add(Me.country)
        Me.Controls.Add(Me.pesquisar)
        Me.Controls.Add(Me.radios)
        Me.Controls.Add(Me.mp1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Opacity = 0.0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KCatch"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.country, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_1.ResumeLayout(False)
        Me.panel_1.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b_next, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.onl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pict_name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.graf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logonotavailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.br1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.recsound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
