<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Principal
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents BackupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As ToolStripSeparator
    Friend WithEvents ExecutarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents SairToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConfiguraçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnu_config_sistema As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents AgendaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripSeparator
    Friend WithEvents LimparLogsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnu_ajuda_online As ToolStripMenuItem
    Friend WithEvents mnu_ajuda_nota_versao As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents mnu_ajuda_update As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents mnu_ajuda_sobre As ToolStripMenuItem
    Friend WithEvents txt_agenda As TextBox
    Friend WithEvents txt_hora As TextBox
    Friend WithEvents txt_cnpj_cpf As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents NotifyIcon As NotifyIcon
    Friend WithEvents ServiceController As ServiceProcess.ServiceController
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents cms_list_bkp_off As ContextMenuStrip
    Friend WithEvents tsm_enviar_agora As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As ToolStripSeparator
    Friend WithEvents tsm_remover_off As ToolStripMenuItem
    Friend WithEvents cms As ContextMenuStrip
    Friend WithEvents AbrirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IniciarEnvioStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripMenuSistemas As ToolStripMenuItem
    Friend WithEvents AgendamentoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripSeparator
    Friend WithEvents VerificarAtualizaçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents cms_list_bkp_on As ContextMenuStrip
    Friend WithEvents tsm_remover_on As ToolStripMenuItem
    Friend WithEvents txt_razao As TextBox
    Friend WithEvents tb_control As TabControl
    Friend WithEvents geral As TabPage
    Friend WithEvents list_view_on As ListView
    Friend WithEvents cmd_update_data As Button
    Friend WithEvents lbl_arq_on As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lbl_ultimo_envio As Label
    Friend WithEvents lbl_file_send_size As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lbl_file_size As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents bancos As TabPage
    Friend WithEvents lbl_n_banco As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents logs As TabPage
    Friend WithEvents lbl_n_serv As Label
    Friend WithEvents list_status_service As ListBox
    Friend WithEvents Label16 As Label
    Friend WithEvents lbl_serv_ver As Label
    Friend WithEvents cmd_up_log As Button
    Friend WithEvents cmd_iniciar_firebird As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents txt_status_serv_fb As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents cmd_open_serv As Button
    Friend WithEvents cmd_iniciar_sbs As Button
    Friend WithEvents txt_status_serv_sbs As TextBox
    Friend WithEvents lbl_pb As Label
    Friend WithEvents lbl_status As Label
    Friend WithEvents pbar As ProgressBar
    Friend WithEvents envia_xml As System.ComponentModel.BackgroundWorker
    Friend WithEvents load_xml As System.ComponentModel.BackgroundWorker
    Friend WithEvents baixa_xml As System.ComponentModel.BackgroundWorker
    Friend WithEvents run_backup As System.ComponentModel.BackgroundWorker
    Friend WithEvents bp_status_serv As System.ComponentModel.BackgroundWorker
    Friend WithEvents run_backup_now As System.ComponentModel.BackgroundWorker
    Friend WithEvents FileDialog As OpenFileDialog
    Friend WithEvents list_view_bancos As ListView
    Friend WithEvents cmd_find_db As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_orig_db As TextBox
    Friend WithEvents cmd_add_banco As Button
    Friend WithEvents cmd_del_bkp As Button
    Friend WithEvents UtilitáriosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnu_manut_bkp As ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog As FolderBrowserDialog
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents bkpoff As TabPage
    Friend WithEvents lbl_arq_off As Label
    Friend WithEvents list_view_off As ListView
    Friend WithEvents Label19 As Label
    Friend WithEvents cmd_load_bkp_off As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents lbl_pb_ext As Label
    Friend WithEvents lbl_status_ext As Label
    Friend WithEvents pbar_ext As ProgressBar
    Friend WithEvents cmd_inicia_backup As Button
    Friend WithEvents cmd_inicia_backup_ext As Button
    Friend WithEvents cmd_dest_bkp_ext As Button
    Friend WithEvents Label36 As Label
    Friend WithEvents txt_destino_bkp_ext As TextBox
    Friend WithEvents ExecutarBackupOfflineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cmd_open_bkp_on As Button
    Friend WithEvents cmd_open_bkp_off As Button
    Friend WithEvents tsm_baixar_arquivo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents run_down_now As System.ComponentModel.BackgroundWorker
    Friend WithEvents lbl_load_bkps As Label
End Class
