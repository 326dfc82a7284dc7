Partial Class Principal
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_serv_ver = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_ultimo_envio = New System.Windows.Forms.Label()
        Me.lbl_file_send_size = New System.Windows.Forms.Label()
        Me.txt_razao = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_status_serv_sbs = New System.Windows.Forms.TextBox()
        Me.lbl_file_size = New System.Windows.Forms.Label()
        Me.cmd_iniciar_firebird = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_agenda = New System.Windows.Forms.TextBox()
        Me.cmd_iniciar_sbs = New System.Windows.Forms.Button()
        Me.txt_hora = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_cnpj_cpf = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_status_serv_fb = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExecutarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExecutarBackupOfflineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_config_sistema = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AgendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.LimparLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_manut_bkp = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ajuda_online = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ajuda_nota_versao = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_ajuda_update = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_ajuda_sobre = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AbrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IniciarEnvioStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuSistemas = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgendamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.VerificarAtualizaçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceController = New System.ServiceProcess.ServiceController()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.cms_list_bkp_off = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsm_enviar_agora = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsm_remover_off = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_list_bkp_on = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsm_baixar_arquivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsm_remover_on = New System.Windows.Forms.ToolStripMenuItem()
        Me.tb_control = New System.Windows.Forms.TabControl()
        Me.bkpoff = New System.Windows.Forms.TabPage()
        Me.cmd_open_bkp_off = New System.Windows.Forms.Button()
        Me.cmd_dest_bkp_ext = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_destino_bkp_ext = New System.Windows.Forms.TextBox()
        Me.cmd_inicia_backup_ext = New System.Windows.Forms.Button()
        Me.cmd_load_bkp_off = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lbl_pb_ext = New System.Windows.Forms.Label()
        Me.lbl_status_ext = New System.Windows.Forms.Label()
        Me.pbar_ext = New System.Windows.Forms.ProgressBar()
        Me.lbl_arq_off = New System.Windows.Forms.Label()
        Me.list_view_off = New System.Windows.Forms.ListView()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.geral = New System.Windows.Forms.TabPage()
        Me.cmd_open_bkp_on = New System.Windows.Forms.Button()
        Me.cmd_inicia_backup = New System.Windows.Forms.Button()
        Me.list_view_on = New System.Windows.Forms.ListView()
        Me.cmd_update_data = New System.Windows.Forms.Button()
        Me.lbl_arq_on = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbl_pb = New System.Windows.Forms.Label()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.pbar = New System.Windows.Forms.ProgressBar()
        Me.bancos = New System.Windows.Forms.TabPage()
        Me.cmd_del_bkp = New System.Windows.Forms.Button()
        Me.cmd_add_banco = New System.Windows.Forms.Button()
        Me.cmd_find_db = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_orig_db = New System.Windows.Forms.TextBox()
        Me.list_view_bancos = New System.Windows.Forms.ListView()
        Me.lbl_n_banco = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.logs = New System.Windows.Forms.TabPage()
        Me.cmd_up_log = New System.Windows.Forms.Button()
        Me.lbl_n_serv = New System.Windows.Forms.Label()
        Me.cmd_open_serv = New System.Windows.Forms.Button()
        Me.list_status_service = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.envia_xml = New System.ComponentModel.BackgroundWorker()
        Me.load_xml = New System.ComponentModel.BackgroundWorker()
        Me.baixa_xml = New System.ComponentModel.BackgroundWorker()
        Me.run_backup = New System.ComponentModel.BackgroundWorker()
        Me.bp_status_serv = New System.ComponentModel.BackgroundWorker()
        Me.run_backup_now = New System.ComponentModel.BackgroundWorker()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.run_down_now = New System.ComponentModel.BackgroundWorker()
        Me.lbl_load_bkps = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.cms.SuspendLayout()
        Me.cms_list_bkp_off.SuspendLayout()
        Me.cms_list_bkp_on.SuspendLayout()
        Me.tb_control.SuspendLayout()
        Me.bkpoff.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.geral.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.bancos.SuspendLayout()
        Me.logs.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.lbl_serv_ver)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lbl_ultimo_envio)
        Me.GroupBox1.Controls.Add(Me.lbl_file_send_size)
        Me.GroupBox1.Controls.Add(Me.txt_razao)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txt_status_serv_sbs)
        Me.GroupBox1.Controls.Add(Me.lbl_file_size)
        Me.GroupBox1.Controls.Add(Me.cmd_iniciar_firebird)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_agenda)
        Me.GroupBox1.Controls.Add(Me.cmd_iniciar_sbs)
        Me.GroupBox1.Controls.Add(Me.txt_hora)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txt_cnpj_cpf)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txt_status_serv_fb)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(893, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'lbl_serv_ver
        '
        Me.lbl_serv_ver.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_serv_ver.AutoSize = True
        Me.lbl_serv_ver.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_serv_ver.ForeColor = System.Drawing.Color.Red
        Me.lbl_serv_ver.Location = New System.Drawing.Point(542, 54)
        Me.lbl_serv_ver.Name = "lbl_serv_ver"
        Me.lbl_serv_ver.Size = New System.Drawing.Size(16, 13)
        Me.lbl_serv_ver.TabIndex = 169
        Me.lbl_serv_ver.Text = "..."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Último envio:"
        '
        'lbl_ultimo_envio
        '
        Me.lbl_ultimo_envio.AutoSize = True
        Me.lbl_ultimo_envio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ultimo_envio.ForeColor = System.Drawing.Color.Red
        Me.lbl_ultimo_envio.Location = New System.Drawing.Point(84, 84)
        Me.lbl_ultimo_envio.Name = "lbl_ultimo_envio"
        Me.lbl_ultimo_envio.Size = New System.Drawing.Size(16, 13)
        Me.lbl_ultimo_envio.TabIndex = 29
        Me.lbl_ultimo_envio.Text = "..."
        '
        'lbl_file_send_size
        '
        Me.lbl_file_send_size.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_file_send_size.AutoSize = True
        Me.lbl_file_send_size.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_file_send_size.ForeColor = System.Drawing.Color.Red
        Me.lbl_file_send_size.Location = New System.Drawing.Point(457, 84)
        Me.lbl_file_send_size.Name = "lbl_file_send_size"
        Me.lbl_file_send_size.Size = New System.Drawing.Size(16, 13)
        Me.lbl_file_send_size.TabIndex = 28
        Me.lbl_file_send_size.Text = "..."
        Me.lbl_file_send_size.Visible = False
        '
        'txt_razao
        '
        Me.txt_razao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_razao.BackColor = System.Drawing.Color.White
        Me.txt_razao.Location = New System.Drawing.Point(229, 19)
        Me.txt_razao.Name = "txt_razao"
        Me.txt_razao.ReadOnly = True
        Me.txt_razao.Size = New System.Drawing.Size(656, 23)
        Me.txt_razao.TabIndex = 6
        Me.txt_razao.TabStop = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(422, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Data:"
        Me.Label14.Visible = False
        '
        'txt_status_serv_sbs
        '
        Me.txt_status_serv_sbs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_status_serv_sbs.BackColor = System.Drawing.Color.White
        Me.txt_status_serv_sbs.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status_serv_sbs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_status_serv_sbs.Location = New System.Drawing.Point(593, 47)
        Me.txt_status_serv_sbs.Name = "txt_status_serv_sbs"
        Me.txt_status_serv_sbs.ReadOnly = True
        Me.txt_status_serv_sbs.Size = New System.Drawing.Size(156, 25)
        Me.txt_status_serv_sbs.TabIndex = 163
        Me.txt_status_serv_sbs.TabStop = False
        Me.txt_status_serv_sbs.Text = "#"
        Me.txt_status_serv_sbs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_file_size
        '
        Me.lbl_file_size.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_file_size.AutoSize = True
        Me.lbl_file_size.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_file_size.ForeColor = System.Drawing.Color.Red
        Me.lbl_file_size.Location = New System.Drawing.Point(354, 84)
        Me.lbl_file_size.Name = "lbl_file_size"
        Me.lbl_file_size.Size = New System.Drawing.Size(16, 13)
        Me.lbl_file_size.TabIndex = 26
        Me.lbl_file_size.Text = "..."
        Me.lbl_file_size.Visible = False
        '
        'cmd_iniciar_firebird
        '
        Me.cmd_iniciar_firebird.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_iniciar_firebird.BackColor = System.Drawing.Color.White
        Me.cmd_iniciar_firebird.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_iniciar_firebird.Image = My.Resources.Resources.AcceptTask
        Me.cmd_iniciar_firebird.Location = New System.Drawing.Point(755, 78)
        Me.cmd_iniciar_firebird.Name = "cmd_iniciar_firebird"
        Me.cmd_iniciar_firebird.Size = New System.Drawing.Size(130, 25)
        Me.cmd_iniciar_firebird.TabIndex = 167
        Me.cmd_iniciar_firebird.Text = "Iniciar serviço"
        Me.cmd_iniciar_firebird.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_iniciar_firebird.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_iniciar_firebird.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(295, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Tamanho:"
        Me.Label5.Visible = False
        '
        'txt_agenda
        '
        Me.txt_agenda.BackColor = System.Drawing.Color.White
        Me.txt_agenda.Location = New System.Drawing.Point(60, 49)
        Me.txt_agenda.Name = "txt_agenda"
        Me.txt_agenda.ReadOnly = True
        Me.txt_agenda.Size = New System.Drawing.Size(98, 23)
        Me.txt_agenda.TabIndex = 5
        Me.txt_agenda.TabStop = False
        Me.txt_agenda.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmd_iniciar_sbs
        '
        Me.cmd_iniciar_sbs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_iniciar_sbs.BackColor = System.Drawing.Color.White
        Me.cmd_iniciar_sbs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_iniciar_sbs.Image = My.Resources.Resources.AcceptTask
        Me.cmd_iniciar_sbs.Location = New System.Drawing.Point(755, 47)
        Me.cmd_iniciar_sbs.Name = "cmd_iniciar_sbs"
        Me.cmd_iniciar_sbs.Size = New System.Drawing.Size(130, 25)
        Me.cmd_iniciar_sbs.TabIndex = 10
        Me.cmd_iniciar_sbs.Text = "Iniciar serviço"
        Me.cmd_iniciar_sbs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_iniciar_sbs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_iniciar_sbs.UseVisualStyleBackColor = False
        '
        'txt_hora
        '
        Me.txt_hora.BackColor = System.Drawing.Color.White
        Me.txt_hora.Location = New System.Drawing.Point(208, 49)
        Me.txt_hora.Name = "txt_hora"
        Me.txt_hora.ReadOnly = True
        Me.txt_hora.Size = New System.Drawing.Size(98, 23)
        Me.txt_hora.TabIndex = 4
        Me.txt_hora.TabStop = False
        Me.txt_hora.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(415, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 13)
        Me.Label15.TabIndex = 164
        Me.Label15.Text = " prinedor Backup Service:"
        '
        'txt_cnpj_cpf
        '
        Me.txt_cnpj_cpf.BackColor = System.Drawing.Color.White
        Me.txt_cnpj_cpf.Location = New System.Drawing.Point(60, 19)
        Me.txt_cnpj_cpf.Name = "txt_cnpj_cpf"
        Me.txt_cnpj_cpf.ReadOnly = True
        Me.txt_cnpj_cpf.Size = New System.Drawing.Size(163, 23)
        Me.txt_cnpj_cpf.TabIndex = 3
        Me.txt_cnpj_cpf.TabStop = False
        Me.txt_cnpj_cpf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(537, 84)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 166
        Me.Label17.Text = "Firebird:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(163, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Agora:"
        '
        'txt_status_serv_fb
        '
        Me.txt_status_serv_fb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_status_serv_fb.BackColor = System.Drawing.Color.White
        Me.txt_status_serv_fb.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_status_serv_fb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_status_serv_fb.Location = New System.Drawing.Point(593, 78)
        Me.txt_status_serv_fb.Name = "txt_status_serv_fb"
        Me.txt_status_serv_fb.ReadOnly = True
        Me.txt_status_serv_fb.Size = New System.Drawing.Size(156, 25)
        Me.txt_status_serv_fb.TabIndex = 165
        Me.txt_status_serv_fb.TabStop = False
        Me.txt_status_serv_fb.Text = "#"
        Me.txt_status_serv_fb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Agenda:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Empresa:"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupToolStripMenuItem, Me.ConfiguraçõesToolStripMenuItem, Me.UtilitáriosToolStripMenuItem, Me.SobreToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(895, 24)
        Me.MenuStrip.TabIndex = 39
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.ToolStripMenuItem9, Me.ExecutarToolStripMenuItem, Me.ExecutarBackupOfflineToolStripMenuItem, Me.ToolStripMenuItem1, Me.SairToolStripMenuItem})
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.BackupToolStripMenuItem.Text = "&Backup"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Image = My.Resources.Resources.reg_16
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.LoginToolStripMenuItem.Text = "Login"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(198, 6)
        '
        'ExecutarToolStripMenuItem
        '
        Me.ExecutarToolStripMenuItem.Image = My.Resources.Resources.bkpon_16
        Me.ExecutarToolStripMenuItem.Name = "ExecutarToolStripMenuItem"
        Me.ExecutarToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ExecutarToolStripMenuItem.Text = "&Executar backup on-line"
        '
        'ExecutarBackupOfflineToolStripMenuItem
        '
        Me.ExecutarBackupOfflineToolStripMenuItem.Image = My.Resources.Resources.usb_16
        Me.ExecutarBackupOfflineToolStripMenuItem.Name = "ExecutarBackupOfflineToolStripMenuItem"
        Me.ExecutarBackupOfflineToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.ExecutarBackupOfflineToolStripMenuItem.Text = "Executar Backup local"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(198, 6)
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Image = My.Resources.Resources.sair_16
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.SairToolStripMenuItem.Text = "&Sair"
        '
        'ConfiguraçõesToolStripMenuItem
        '
        Me.ConfiguraçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_config_sistema, Me.ToolStripMenuItem4, Me.AgendaToolStripMenuItem, Me.ToolStripMenuItem7, Me.LimparLogsToolStripMenuItem})
        Me.ConfiguraçõesToolStripMenuItem.Name = "ConfiguraçõesToolStripMenuItem"
        Me.ConfiguraçõesToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.ConfiguraçõesToolStripMenuItem.Text = "&Configurações"
        '
        'mnu_config_sistema
        '
        Me.mnu_config_sistema.Image = My.Resources.Resources.config_16
        Me.mnu_config_sistema.Name = "mnu_config_sistema"
        Me.mnu_config_sistema.Size = New System.Drawing.Size(150, 22)
        Me.mnu_config_sistema.Text = "&Sistema"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(147, 6)
        '
        'AgendaToolStripMenuItem
        '
        Me.AgendaToolStripMenuItem.Image = My.Resources.Resources.agenda
        Me.AgendaToolStripMenuItem.Name = "AgendaToolStripMenuItem"
        Me.AgendaToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.AgendaToolStripMenuItem.Text = "&Agendamento"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(147, 6)
        Me.ToolStripMenuItem7.Visible = False
        '
        'LimparLogsToolStripMenuItem
        '
        Me.LimparLogsToolStripMenuItem.Image = My.Resources.Resources.clear
        Me.LimparLogsToolStripMenuItem.Name = "LimparLogsToolStripMenuItem"
        Me.LimparLogsToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.LimparLogsToolStripMenuItem.Text = "Limpar logs"
        Me.LimparLogsToolStripMenuItem.Visible = False
        '
        'UtilitáriosToolStripMenuItem
        '
        Me.UtilitáriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_manut_bkp})
        Me.UtilitáriosToolStripMenuItem.Name = "UtilitáriosToolStripMenuItem"
        Me.UtilitáriosToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.UtilitáriosToolStripMenuItem.Text = "Utilitários"
        '
        'mnu_manut_bkp
        '
        Me.mnu_manut_bkp.Image = My.Resources.Resources.clear
        Me.mnu_manut_bkp.Name = "mnu_manut_bkp"
        Me.mnu_manut_bkp.Size = New System.Drawing.Size(200, 22)
        Me.mnu_manut_bkp.Text = "Limpar backups antigos"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_ajuda_online, Me.mnu_ajuda_nota_versao, Me.ToolStripMenuItem2, Me.mnu_ajuda_update, Me.ToolStripMenuItem3, Me.mnu_ajuda_sobre})
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.SobreToolStripMenuItem.Text = "&Ajuda"
        '
        'mnu_ajuda_online
        '
        Me.mnu_ajuda_online.Image = My.Resources.Resources.online
        Me.mnu_ajuda_online.Name = "mnu_ajuda_online"
        Me.mnu_ajuda_online.ShortcutKeyDisplayString = "F1"
        Me.mnu_ajuda_online.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnu_ajuda_online.Size = New System.Drawing.Size(178, 22)
        Me.mnu_ajuda_online.Text = "Ajuda on-line"
        '
        'mnu_ajuda_nota_versao
        '
        Me.mnu_ajuda_nota_versao.Image = My.Resources.Resources.contratos_16
        Me.mnu_ajuda_nota_versao.Name = "mnu_ajuda_nota_versao"
        Me.mnu_ajuda_nota_versao.Size = New System.Drawing.Size(178, 22)
        Me.mnu_ajuda_nota_versao.Text = "Nota da versão"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(175, 6)
        '
        'mnu_ajuda_update
        '
        Me.mnu_ajuda_update.Image = My.Resources.Resources.up_16
        Me.mnu_ajuda_update.Name = "mnu_ajuda_update"
        Me.mnu_ajuda_update.Size = New System.Drawing.Size(178, 22)
        Me.mnu_ajuda_update.Text = "Verificar atualização"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(175, 6)
        '
        'mnu_ajuda_sobre
        '
        Me.mnu_ajuda_sobre.Image = My.Resources.Resources.sobre16
        Me.mnu_ajuda_sobre.Name = "mnu_ajuda_sobre"
        Me.mnu_ajuda_sobre.Size = New System.Drawing.Size(178, 22)
        Me.mnu_ajuda_sobre.Text = "Sobre"
        '
        'NotifyIcon
        '
        Me.NotifyIcon.ContextMenuStrip = Me.cms
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        '
        'cms
        '
        Me.cms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbrirToolStripMenuItem, Me.IniciarEnvioStripMenuItem8, Me.ToolStripSeparator1, Me.ToolStripMenuSistemas, Me.AgendamentoToolStripMenuItem, Me.ToolStripMenuItem8, Me.VerificarAtualizaçõesToolStripMenuItem, Me.ToolStripMenuItem5, Me.ToolStripSeparator2, Me.ToolStripMenuItem6})
        Me.cms.Name = "cms"
        Me.cms.Size = New System.Drawing.Size(179, 176)
        '
        'AbrirToolStripMenuItem
        '
        Me.AbrirToolStripMenuItem.Image = My.Resources.Resources.backup
        Me.AbrirToolStripMenuItem.Name = "AbrirToolStripMenuItem"
        Me.AbrirToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AbrirToolStripMenuItem.Text = "&Abrir"
        '
        'IniciarEnvioStripMenuItem8
        '
        Me.IniciarEnvioStripMenuItem8.Image = My.Resources.Resources.server
        Me.IniciarEnvioStripMenuItem8.Name = "IniciarEnvioStripMenuItem8"
        Me.IniciarEnvioStripMenuItem8.Size = New System.Drawing.Size(178, 22)
        Me.IniciarEnvioStripMenuItem8.Text = "&Executar backup"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(175, 6)
        '
        'ToolStripMenuSistemas
        '
        Me.ToolStripMenuSistemas.Image = My.Resources.Resources.config_16
        Me.ToolStripMenuSistemas.Name = "ToolStripMenuSistemas"
        Me.ToolStripMenuSistemas.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuSistemas.Text = "&Opções"
        '
        'AgendamentoToolStripMenuItem
        '
        Me.AgendamentoToolStripMenuItem.Image = My.Resources.Resources.agenda
        Me.AgendamentoToolStripMenuItem.Name = "AgendamentoToolStripMenuItem"
        Me.AgendamentoToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AgendamentoToolStripMenuItem.Text = "Agendamento"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(175, 6)
        '
        'VerificarAtualizaçõesToolStripMenuItem
        '
        Me.VerificarAtualizaçõesToolStripMenuItem.Image = My.Resources.Resources.online
        Me.VerificarAtualizaçõesToolStripMenuItem.Name = "VerificarAtualizaçõesToolStripMenuItem"
        Me.VerificarAtualizaçõesToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.VerificarAtualizaçõesToolStripMenuItem.Text = "&Verificar atualização"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Image = My.Resources.Resources.sobre16
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem5.Text = "So&bre"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(175, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.sair_16
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem6.Text = "&Sair"
        '
        'ServiceController
        '
        Me.ServiceController.ServiceName = "prinedor Backup Service"
        '
        'cms_list_bkp_off
        '
        Me.cms_list_bkp_off.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_enviar_agora, Me.ToolStripMenuItem10, Me.tsm_remover_off})
        Me.cms_list_bkp_off.Name = "CMStrip"
        Me.cms_list_bkp_off.Size = New System.Drawing.Size(181, 54)
        '
        'tsm_enviar_agora
        '
        Me.tsm_enviar_agora.Name = "tsm_enviar_agora"
        Me.tsm_enviar_agora.Size = New System.Drawing.Size(180, 22)
        Me.tsm_enviar_agora.Text = "Enviar on-line agora"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(177, 6)
        '
        'tsm_remover_off
        '
        Me.tsm_remover_off.Name = "tsm_remover_off"
        Me.tsm_remover_off.Size = New System.Drawing.Size(180, 22)
        Me.tsm_remover_off.Text = "Remover"
        '
        'cms_list_bkp_on
        '
        Me.cms_list_bkp_on.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_baixar_arquivo, Me.ToolStripSeparator3, Me.tsm_remover_on})
        Me.cms_list_bkp_on.Name = "CMStrip"
        Me.cms_list_bkp_on.Size = New System.Drawing.Size(149, 54)
        '
        'tsm_baixar_arquivo
        '
        Me.tsm_baixar_arquivo.Name = "tsm_baixar_arquivo"
        Me.tsm_baixar_arquivo.Size = New System.Drawing.Size(148, 22)
        Me.tsm_baixar_arquivo.Text = "Baixar arquivo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(145, 6)
        '
        'tsm_remover_on
        '
        Me.tsm_remover_on.Name = "tsm_remover_on"
        Me.tsm_remover_on.Size = New System.Drawing.Size(148, 22)
        Me.tsm_remover_on.Text = "Remover"
        '
        'tb_control
        '
        Me.tb_control.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_control.Controls.Add(Me.bkpoff)
        Me.tb_control.Controls.Add(Me.geral)
        Me.tb_control.Controls.Add(Me.bancos)
        Me.tb_control.Controls.Add(Me.logs)
        Me.tb_control.Location = New System.Drawing.Point(0, 126)
        Me.tb_control.Name = "tb_control"
        Me.tb_control.SelectedIndex = 0
        Me.tb_control.Size = New System.Drawing.Size(895, 527)
        Me.tb_control.TabIndex = 43
        '
        'bkpoff
        '
        Me.bkpoff.BackColor = System.Drawing.Color.White
        Me.bkpoff.Controls.Add(Me.cmd_open_bkp_off)
        Me.bkpoff.Controls.Add(Me.cmd_dest_bkp_ext)
        Me.bkpoff.Controls.Add(Me.Label36)
        Me.bkpoff.Controls.Add(Me.txt_destino_bkp_ext)
        Me.bkpoff.Controls.Add(Me.cmd_inicia_backup_ext)
        Me.bkpoff.Controls.Add(Me.cmd_load_bkp_off)
        Me.bkpoff.Controls.Add(Me.GroupBox6)
        Me.bkpoff.Controls.Add(Me.lbl_arq_off)
        Me.bkpoff.Controls.Add(Me.list_view_off)
        Me.bkpoff.Controls.Add(Me.Label19)
        Me.bkpoff.Location = New System.Drawing.Point(4, 24)
        Me.bkpoff.Name = "bkpoff"
        Me.bkpoff.Padding = New System.Windows.Forms.Padding(3)
        Me.bkpoff.Size = New System.Drawing.Size(887, 499)
        Me.bkpoff.TabIndex = 6
        Me.bkpoff.Text = "Backup local"
        '
        'cmd_open_bkp_off
        '
        Me.cmd_open_bkp_off.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_open_bkp_off.BackColor = System.Drawing.Color.White
        Me.cmd_open_bkp_off.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_open_bkp_off.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_open_bkp_off.Image = My.Resources.Resources.open
        Me.cmd_open_bkp_off.Location = New System.Drawing.Point(716, 435)
        Me.cmd_open_bkp_off.Name = "cmd_open_bkp_off"
        Me.cmd_open_bkp_off.Size = New System.Drawing.Size(161, 54)
        Me.cmd_open_bkp_off.TabIndex = 199
        Me.cmd_open_bkp_off.Text = "Abrir pasta local"
        Me.cmd_open_bkp_off.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_open_bkp_off.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_open_bkp_off.UseVisualStyleBackColor = False
        '
        'cmd_dest_bkp_ext
        '
        Me.cmd_dest_bkp_ext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_dest_bkp_ext.BackColor = System.Drawing.Color.White
        Me.cmd_dest_bkp_ext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_dest_bkp_ext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_dest_bkp_ext.Image = My.Resources.Resources.find_16
        Me.cmd_dest_bkp_ext.Location = New System.Drawing.Point(716, 313)
        Me.cmd_dest_bkp_ext.Name = "cmd_dest_bkp_ext"
        Me.cmd_dest_bkp_ext.Size = New System.Drawing.Size(161, 27)
        Me.cmd_dest_bkp_ext.TabIndex = 198
        Me.cmd_dest_bkp_ext.Text = "Localizar / Alterar"
        Me.cmd_dest_bkp_ext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_dest_bkp_ext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_dest_bkp_ext.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(6, 299)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(138, 15)
        Me.Label36.TabIndex = 197
        Me.Label36.Text = "Destino do backup local:"
        '
        'txt_destino_bkp_ext
        '
        Me.txt_destino_bkp_ext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_destino_bkp_ext.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_destino_bkp_ext.ForeColor = System.Drawing.Color.Red
        Me.txt_destino_bkp_ext.Location = New System.Drawing.Point(9, 315)
        Me.txt_destino_bkp_ext.Name = "txt_destino_bkp_ext"
        Me.txt_destino_bkp_ext.Size = New System.Drawing.Size(699, 23)
        Me.txt_destino_bkp_ext.TabIndex = 196
        '
        'cmd_inicia_backup_ext
        '
        Me.cmd_inicia_backup_ext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_inicia_backup_ext.BackColor = System.Drawing.Color.DodgerBlue
        Me.cmd_inicia_backup_ext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_inicia_backup_ext.Font = New System.Drawing.Font("Segoe UI Semibold", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_inicia_backup_ext.ForeColor = System.Drawing.Color.White
        Me.cmd_inicia_backup_ext.Image = My.Resources.Resources.exec_16
        Me.cmd_inicia_backup_ext.Location = New System.Drawing.Point(9, 435)
        Me.cmd_inicia_backup_ext.Name = "cmd_inicia_backup_ext"
        Me.cmd_inicia_backup_ext.Size = New System.Drawing.Size(699, 54)
        Me.cmd_inicia_backup_ext.TabIndex = 195
        Me.cmd_inicia_backup_ext.Text = "Executar backup local"
        Me.cmd_inicia_backup_ext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_inicia_backup_ext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_inicia_backup_ext.UseVisualStyleBackColor = False
        '
        'cmd_load_bkp_off
        '
        Me.cmd_load_bkp_off.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_load_bkp_off.BackColor = System.Drawing.Color.White
        Me.cmd_load_bkp_off.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_load_bkp_off.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_load_bkp_off.ForeColor = System.Drawing.Color.DodgerBlue
        Me.cmd_load_bkp_off.Image = My.Resources.Resources.up_16
        Me.cmd_load_bkp_off.Location = New System.Drawing.Point(716, 352)
        Me.cmd_load_bkp_off.Name = "cmd_load_bkp_off"
        Me.cmd_load_bkp_off.Size = New System.Drawing.Size(161, 74)
        Me.cmd_load_bkp_off.TabIndex = 44
        Me.cmd_load_bkp_off.Text = "Atualizar dados"
        Me.cmd_load_bkp_off.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_load_bkp_off.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_load_bkp_off.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.lbl_pb_ext)
        Me.GroupBox6.Controls.Add(Me.lbl_status_ext)
        Me.GroupBox6.Controls.Add(Me.pbar_ext)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 344)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(699, 83)
        Me.GroupBox6.TabIndex = 43
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Status"
        '
        'lbl_pb_ext
        '
        Me.lbl_pb_ext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pb_ext.BackColor = System.Drawing.Color.Transparent
        Me.lbl_pb_ext.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_pb_ext.Location = New System.Drawing.Point(651, 12)
        Me.lbl_pb_ext.Name = "lbl_pb_ext"
        Me.lbl_pb_ext.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_pb_ext.Size = New System.Drawing.Size(41, 15)
        Me.lbl_pb_ext.TabIndex = 31
        Me.lbl_pb_ext.Text = "0%"
        Me.lbl_pb_ext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_status_ext
        '
        Me.lbl_status_ext.AutoSize = True
        Me.lbl_status_ext.BackColor = System.Drawing.Color.Transparent
        Me.lbl_status_ext.Location = New System.Drawing.Point(8, 61)
        Me.lbl_status_ext.Name = "lbl_status_ext"
        Me.lbl_status_ext.Size = New System.Drawing.Size(113, 15)
        Me.lbl_status_ext.TabIndex = 30
        Me.lbl_status_ext.Text = "Pronto para iniciar..."
        '
        'pbar_ext
        '
        Me.pbar_ext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbar_ext.Location = New System.Drawing.Point(12, 31)
        Me.pbar_ext.Name = "pbar_ext"
        Me.pbar_ext.Size = New System.Drawing.Size(676, 27)
        Me.pbar_ext.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbar_ext.TabIndex = 29
        '
        'lbl_arq_off
        '
        Me.lbl_arq_off.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_arq_off.Location = New System.Drawing.Point(751, 9)
        Me.lbl_arq_off.Name = "lbl_arq_off"
        Me.lbl_arq_off.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_arq_off.Size = New System.Drawing.Size(125, 15)
        Me.lbl_arq_off.TabIndex = 42
        Me.lbl_arq_off.Text = "0"
        Me.lbl_arq_off.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'list_view_off
        '
        Me.list_view_off.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.list_view_off.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.list_view_off.ContextMenuStrip = Me.cms_list_bkp_off
        Me.list_view_off.FullRowSelect = True
        Me.list_view_off.GridLines = True
        Me.list_view_off.HideSelection = False
        Me.list_view_off.LabelWrap = False
        Me.list_view_off.Location = New System.Drawing.Point(9, 27)
        Me.list_view_off.MultiSelect = False
        Me.list_view_off.Name = "list_view_off"
        Me.list_view_off.Size = New System.Drawing.Size(868, 263)
        Me.list_view_off.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.list_view_off.TabIndex = 41
        Me.list_view_off.UseCompatibleStateImageBehavior = False
        Me.list_view_off.View = System.Windows.Forms.View.Details
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 15)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Arquivos locais (off-line):"
        '
        'geral
        '
        Me.geral.BackColor = System.Drawing.Color.White
        Me.geral.Controls.Add(Me.cmd_open_bkp_on)
        Me.geral.Controls.Add(Me.cmd_inicia_backup)
        Me.geral.Controls.Add(Me.list_view_on)
        Me.geral.Controls.Add(Me.cmd_update_data)
        Me.geral.Controls.Add(Me.lbl_arq_on)
        Me.geral.Controls.Add(Me.Label18)
        Me.geral.Controls.Add(Me.GroupBox4)
        Me.geral.Location = New System.Drawing.Point(4, 24)
        Me.geral.Name = "geral"
        Me.geral.Padding = New System.Windows.Forms.Padding(3)
        Me.geral.Size = New System.Drawing.Size(887, 499)
        Me.geral.TabIndex = 0
        Me.geral.Text = "Backup on-line"
        '
        'cmd_open_bkp_on
        '
        Me.cmd_open_bkp_on.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_open_bkp_on.BackColor = System.Drawing.Color.White
        Me.cmd_open_bkp_on.Enabled = False
        Me.cmd_open_bkp_on.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_open_bkp_on.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_open_bkp_on.Image = My.Resources.Resources.online
        Me.cmd_open_bkp_on.Location = New System.Drawing.Point(719, 435)
        Me.cmd_open_bkp_on.Name = "cmd_open_bkp_on"
        Me.cmd_open_bkp_on.Size = New System.Drawing.Size(161, 54)
        Me.cmd_open_bkp_on.TabIndex = 194
        Me.cmd_open_bkp_on.Text = " &Abrir pasta on-line"
        Me.cmd_open_bkp_on.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_open_bkp_on.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_open_bkp_on.UseVisualStyleBackColor = False
        '
        'cmd_inicia_backup
        '
        Me.cmd_inicia_backup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_inicia_backup.BackColor = System.Drawing.Color.DodgerBlue
        Me.cmd_inicia_backup.Enabled = False
        Me.cmd_inicia_backup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_inicia_backup.Font = New System.Drawing.Font("Segoe UI Semibold", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_inicia_backup.ForeColor = System.Drawing.Color.White
        Me.cmd_inicia_backup.Image = My.Resources.Resources.exec_16
        Me.cmd_inicia_backup.Location = New System.Drawing.Point(9, 435)
        Me.cmd_inicia_backup.Name = "cmd_inicia_backup"
        Me.cmd_inicia_backup.Size = New System.Drawing.Size(702, 54)
        Me.cmd_inicia_backup.TabIndex = 193
        Me.cmd_inicia_backup.Text = "&Executar backup on-line"
        Me.cmd_inicia_backup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_inicia_backup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_inicia_backup.UseVisualStyleBackColor = False
        '
        'list_view_on
        '
        Me.list_view_on.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.list_view_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.list_view_on.ContextMenuStrip = Me.cms_list_bkp_on
        Me.list_view_on.FullRowSelect = True
        Me.list_view_on.GridLines = True
        Me.list_view_on.HideSelection = False
        Me.list_view_on.LabelWrap = False
        Me.list_view_on.Location = New System.Drawing.Point(9, 27)
        Me.list_view_on.MultiSelect = False
        Me.list_view_on.Name = "list_view_on"
        Me.list_view_on.Size = New System.Drawing.Size(871, 311)
        Me.list_view_on.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.list_view_on.TabIndex = 40
        Me.list_view_on.UseCompatibleStateImageBehavior = False
        Me.list_view_on.View = System.Windows.Forms.View.Details
        '
        'cmd_update_data
        '
        Me.cmd_update_data.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_update_data.BackColor = System.Drawing.Color.White
        Me.cmd_update_data.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_update_data.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_update_data.ForeColor = System.Drawing.Color.DodgerBlue
        Me.cmd_update_data.Image = My.Resources.Resources.up_16
        Me.cmd_update_data.Location = New System.Drawing.Point(719, 352)
        Me.cmd_update_data.Name = "cmd_update_data"
        Me.cmd_update_data.Size = New System.Drawing.Size(161, 74)
        Me.cmd_update_data.TabIndex = 34
        Me.cmd_update_data.Text = "Atualizar dados"
        Me.cmd_update_data.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_update_data.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_update_data.UseVisualStyleBackColor = False
        '
        'lbl_arq_on
        '
        Me.lbl_arq_on.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_arq_on.Location = New System.Drawing.Point(754, 9)
        Me.lbl_arq_on.Name = "lbl_arq_on"
        Me.lbl_arq_on.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_arq_on.Size = New System.Drawing.Size(125, 15)
        Me.lbl_arq_on.TabIndex = 32
        Me.lbl_arq_on.Text = "0"
        Me.lbl_arq_on.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 15)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "Arquivos on-line:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.lbl_pb)
        Me.GroupBox4.Controls.Add(Me.lbl_status)
        Me.GroupBox4.Controls.Add(Me.pbar)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 344)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(702, 83)
        Me.GroupBox4.TabIndex = 27
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Status"
        '
        'lbl_pb
        '
        Me.lbl_pb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pb.BackColor = System.Drawing.Color.Transparent
        Me.lbl_pb.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.lbl_pb.Location = New System.Drawing.Point(654, 12)
        Me.lbl_pb.Name = "lbl_pb"
        Me.lbl_pb.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_pb.Size = New System.Drawing.Size(41, 15)
        Me.lbl_pb.TabIndex = 31
        Me.lbl_pb.Text = "0%"
        Me.lbl_pb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_status
        '
        Me.lbl_status.AutoSize = True
        Me.lbl_status.BackColor = System.Drawing.Color.Transparent
        Me.lbl_status.Location = New System.Drawing.Point(8, 61)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(113, 15)
        Me.lbl_status.TabIndex = 30
        Me.lbl_status.Text = "Pronto para iniciar..."
        '
        'pbar
        '
        Me.pbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbar.Location = New System.Drawing.Point(12, 31)
        Me.pbar.Name = "pbar"
        Me.pbar.Size = New System.Drawing.Size(679, 27)
        Me.pbar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbar.TabIndex = 29
        '
        'bancos
        '
        Me.bancos.BackColor = System.Drawing.Color.White
        Me.bancos.Controls.Add(Me.cmd_del_bkp)
        Me.bancos.Controls.Add(Me.cmd_add_banco)
        Me.bancos.Controls.Add(Me.cmd_find_db)
        Me.bancos.Controls.Add(Me.Label10)
        Me.bancos.Controls.Add(Me.txt_orig_db)
        Me.bancos.Controls.Add(Me.list_view_bancos)
        Me.bancos.Controls.Add(Me.lbl_n_banco)
        Me.bancos.Controls.Add(Me.Label9)
        Me.bancos.Location = New System.Drawing.Point(4, 24)
        Me.bancos.Name = "bancos"
        Me.bancos.Padding = New System.Windows.Forms.Padding(3)
        Me.bancos.Size = New System.Drawing.Size(887, 499)
        Me.bancos.TabIndex = 5
        Me.bancos.Text = "Bancos"
        '
        'cmd_del_bkp
        '
        Me.cmd_del_bkp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_del_bkp.BackColor = System.Drawing.Color.White
        Me.cmd_del_bkp.Enabled = False
        Me.cmd_del_bkp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_del_bkp.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_del_bkp.ForeColor = System.Drawing.Color.DarkRed
        Me.cmd_del_bkp.Image = My.Resources.Resources.delete_x_16_h
        Me.cmd_del_bkp.Location = New System.Drawing.Point(773, 402)
        Me.cmd_del_bkp.Name = "cmd_del_bkp"
        Me.cmd_del_bkp.Size = New System.Drawing.Size(108, 43)
        Me.cmd_del_bkp.TabIndex = 66
        Me.cmd_del_bkp.Text = "Remover"
        Me.cmd_del_bkp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_del_bkp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_del_bkp.UseVisualStyleBackColor = False
        '
        'cmd_add_banco
        '
        Me.cmd_add_banco.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_add_banco.BackColor = System.Drawing.Color.White
        Me.cmd_add_banco.Enabled = False
        Me.cmd_add_banco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_add_banco.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_add_banco.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmd_add_banco.Image = My.Resources.Resources.add
        Me.cmd_add_banco.Location = New System.Drawing.Point(720, 21)
        Me.cmd_add_banco.Name = "cmd_add_banco"
        Me.cmd_add_banco.Size = New System.Drawing.Size(161, 42)
        Me.cmd_add_banco.TabIndex = 65
        Me.cmd_add_banco.Text = "Adicionar ao backup"
        Me.cmd_add_banco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_add_banco.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_add_banco.UseVisualStyleBackColor = False
        '
        'cmd_find_db
        '
        Me.cmd_find_db.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_find_db.BackColor = System.Drawing.Color.White
        Me.cmd_find_db.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_find_db.Image = My.Resources.Resources.find_16
        Me.cmd_find_db.Location = New System.Drawing.Point(606, 21)
        Me.cmd_find_db.Name = "cmd_find_db"
        Me.cmd_find_db.Size = New System.Drawing.Size(108, 42)
        Me.cmd_find_db.TabIndex = 64
        Me.cmd_find_db.Text = "Localizar"
        Me.cmd_find_db.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_find_db.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_find_db.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(380, 15)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Informe (Host/IP + Local do arquivo)  |  Ex.: 127.0.0.1:C:\SIAD\SIAD.FDB"
        '
        'txt_orig_db
        '
        Me.txt_orig_db.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_orig_db.Location = New System.Drawing.Point(9, 33)
        Me.txt_orig_db.Name = "txt_orig_db"
        Me.txt_orig_db.Size = New System.Drawing.Size(587, 23)
        Me.txt_orig_db.TabIndex = 62
        '
        'list_view_bancos
        '
        Me.list_view_bancos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.list_view_bancos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.list_view_bancos.FullRowSelect = True
        Me.list_view_bancos.GridLines = True
        Me.list_view_bancos.HideSelection = False
        Me.list_view_bancos.LabelWrap = False
        Me.list_view_bancos.Location = New System.Drawing.Point(9, 85)
        Me.list_view_bancos.MultiSelect = False
        Me.list_view_bancos.Name = "list_view_bancos"
        Me.list_view_bancos.Size = New System.Drawing.Size(872, 311)
        Me.list_view_bancos.Sorting = System.Windows.Forms.SortOrder.Descending
        Me.list_view_bancos.TabIndex = 54
        Me.list_view_bancos.UseCompatibleStateImageBehavior = False
        Me.list_view_bancos.View = System.Windows.Forms.View.Details
        '
        'lbl_n_banco
        '
        Me.lbl_n_banco.AutoSize = True
        Me.lbl_n_banco.Location = New System.Drawing.Point(199, 67)
        Me.lbl_n_banco.Name = "lbl_n_banco"
        Me.lbl_n_banco.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_n_banco.Size = New System.Drawing.Size(13, 15)
        Me.lbl_n_banco.TabIndex = 53
        Me.lbl_n_banco.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 67)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(187, 15)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Bancos monitorados pelo backup:"
        '
        'logs
        '
        Me.logs.BackColor = System.Drawing.Color.White
        Me.logs.Controls.Add(Me.cmd_up_log)
        Me.logs.Controls.Add(Me.lbl_n_serv)
        Me.logs.Controls.Add(Me.cmd_open_serv)
        Me.logs.Controls.Add(Me.list_status_service)
        Me.logs.Controls.Add(Me.Label16)
        Me.logs.Location = New System.Drawing.Point(4, 24)
        Me.logs.Name = "logs"
        Me.logs.Padding = New System.Windows.Forms.Padding(3)
        Me.logs.Size = New System.Drawing.Size(887, 499)
        Me.logs.TabIndex = 1
        Me.logs.Text = "Logs"
        '
        'cmd_up_log
        '
        Me.cmd_up_log.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_up_log.BackColor = System.Drawing.Color.White
        Me.cmd_up_log.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_up_log.Image = My.Resources.Resources.up_16
        Me.cmd_up_log.Location = New System.Drawing.Point(660, 439)
        Me.cmd_up_log.Name = "cmd_up_log"
        Me.cmd_up_log.Size = New System.Drawing.Size(220, 45)
        Me.cmd_up_log.TabIndex = 168
        Me.cmd_up_log.Text = "Atualiza log"
        Me.cmd_up_log.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_up_log.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_up_log.UseVisualStyleBackColor = False
        '
        'lbl_n_serv
        '
        Me.lbl_n_serv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_n_serv.Location = New System.Drawing.Point(828, 10)
        Me.lbl_n_serv.Name = "lbl_n_serv"
        Me.lbl_n_serv.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbl_n_serv.Size = New System.Drawing.Size(50, 15)
        Me.lbl_n_serv.TabIndex = 38
        Me.lbl_n_serv.Text = "0"
        '
        'cmd_open_serv
        '
        Me.cmd_open_serv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_open_serv.BackColor = System.Drawing.Color.White
        Me.cmd_open_serv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_open_serv.Image = My.Resources.Resources.config_16
        Me.cmd_open_serv.Location = New System.Drawing.Point(434, 439)
        Me.cmd_open_serv.Name = "cmd_open_serv"
        Me.cmd_open_serv.Size = New System.Drawing.Size(220, 45)
        Me.cmd_open_serv.TabIndex = 11
        Me.cmd_open_serv.Text = "Abrir serviços"
        Me.cmd_open_serv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmd_open_serv.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmd_open_serv.UseVisualStyleBackColor = False
        '
        'list_status_service
        '
        Me.list_status_service.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.list_status_service.FormattingEnabled = True
        Me.list_status_service.ItemHeight = 15
        Me.list_status_service.Location = New System.Drawing.Point(10, 29)
        Me.list_status_service.Name = "list_status_service"
        Me.list_status_service.Size = New System.Drawing.Size(870, 394)
        Me.list_status_service.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 15)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Log de eventos"
        '
        'envia_xml
        '
        Me.envia_xml.WorkerReportsProgress = True
        Me.envia_xml.WorkerSupportsCancellation = True
        '
        'load_xml
        '
        Me.load_xml.WorkerReportsProgress = True
        Me.load_xml.WorkerSupportsCancellation = True
        '
        'baixa_xml
        '
        Me.baixa_xml.WorkerReportsProgress = True
        Me.baixa_xml.WorkerSupportsCancellation = True
        '
        'run_backup
        '
        Me.run_backup.WorkerReportsProgress = True
        Me.run_backup.WorkerSupportsCancellation = True
        '
        'bp_status_serv
        '
        Me.bp_status_serv.WorkerReportsProgress = True
        Me.bp_status_serv.WorkerSupportsCancellation = True
        '
        'run_backup_now
        '
        Me.run_backup_now.WorkerReportsProgress = True
        Me.run_backup_now.WorkerSupportsCancellation = True
        '
        'FileDialog
        '
        Me.FileDialog.InitialDirectory = "C:\"
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'run_down_now
        '
        Me.run_down_now.WorkerReportsProgress = True
        Me.run_down_now.WorkerSupportsCancellation = True
        '
        'lbl_load_bkps
        '
        Me.lbl_load_bkps.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_load_bkps.BackColor = System.Drawing.Color.DodgerBlue
        Me.lbl_load_bkps.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.lbl_load_bkps.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_load_bkps.ForeColor = System.Drawing.Color.White
        Me.lbl_load_bkps.Location = New System.Drawing.Point(195, 290)
        Me.lbl_load_bkps.Name = "lbl_load_bkps"
        Me.lbl_load_bkps.Padding = New System.Windows.Forms.Padding(23, 9, 23, 9)
        Me.lbl_load_bkps.Size = New System.Drawing.Size(501, 52)
        Me.lbl_load_bkps.TabIndex = 204
        Me.lbl_load_bkps.Text = "Carregando dados, aguarde..."
        Me.lbl_load_bkps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(895, 661)
        Me.Controls.Add(Me.lbl_load_bkps)
        Me.Controls.Add(Me.tb_control)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "prinedor Backup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.cms.ResumeLayout(False)
        Me.cms_list_bkp_off.ResumeLayout(False)
        Me.cms_list_bkp_on.ResumeLayout(False)
        Me.tb_control.ResumeLayout(False)
        Me.bkpoff.ResumeLayout(False)
        Me.bkpoff.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.geral.ResumeLayout(False)
        Me.geral.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.bancos.ResumeLayout(False)
        Me.bancos.PerformLayout()
        Me.logs.ResumeLayout(False)
        Me.logs.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
