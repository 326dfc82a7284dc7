' Runs database backups and manages their results from the main form. An online run and a local
' (external) run both go through the run_backup worker. The bkp_externo_run flag decides which
' progress bar and labels the worker updates, and it is cleared when a run ends normally. DoWork
' prepares the folders and marks the run as active in the config. It then hands each base to
' gera_backup_copiar or gera_backup_fdb and combines their results into bkp_sem_erros.
' gera_backup_copiar copies the file, checks its size, compresses it through compact_file, copies
' the archive to the external folder and can send it to FTP. The fields bkp_file, bkp_file_ext,
' bkp_zip and bkp_zip_name pass paths between these steps. The form also handles the end of the
' download worker and deletes an online backup over FTPS.
Imports System.ComponentModel
Imports System.Text
Imports System.IO
Imports System.IO.File
Imports System.IO.Compression
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Imports FirebirdSql.Data.FirebirdClient

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the download worker finishes. A completion message and an Explorer window on
    ''' dest_down appear only if the file exists and the form is visible. When the form is
    ''' minimized, a tray balloon appears instead, and only if msg_tray is set.
    ''' </summary>
    Private Sub run_down_now_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles run_down_now.RunWorkerCompleted
        lbl_status.Text = "Donwload concluído!"
        lbl_status.Update()

        Try
            ' The path is dest_down and dest_down_file joined by a backslash. If that file is
            ' absent, nothing is reported and the method goes straight to the reset below.
            If IO.File.Exists(dest_down + "\" + dest_down_file) Then
                lbl_status.Text = "Arquivo baixado com sucesso!"
                lbl_status.Update()
                If Not Me.WindowState = FormWindowState.Minimized Then
                    MsgBox("Donwload concluído!", MsgBoxStyle.Information, sisnome)
                    Process.Start("explorer.exe", dest_down)
                Else
                    If msg_tray Then
                        NotifyIcon.Visible = True
                        NotifyIcon.BalloonTipTitle = sisnome
                        NotifyIcon.BalloonTipText = "Donwload concluído!"
                        NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
                        NotifyIcon.ShowBalloonTip(8)
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

        ' The reset and re-enabling of the menus run every time, whether the file was found,
        ' missing or an exception was swallowed above.
        pbar.Value = 0
        lbl_status.Text = "Pronto para iniciar..."
        lbl_status.Update()

        ConfiguraçõesToolStripMenuItem.Enabled = True
        cmd_inicia_backup.Text = "&Executar backup on-line"
        cmd_inicia_backup.Enabled = True
        ExecutarToolStripMenuItem.Enabled = True
        IniciarEnvioStripMenuItem8.Enabled = True
        ToolStripMenuSistemas.Enabled = True
        AgendamentoToolStripMenuItem.Enabled = True
        tsm_enviar_agora.Enabled = True
        tsm_baixar_arquivo.Enabled = True

    End Sub

    ''' <summary>
    ''' Deletes the selected online backup after a Yes/No confirmation. The confirmation shows the
    ''' first three columns of the selected row: description, size and date.
    ''' </summary>
    Private Sub tsm_remover_on_Click(sender As Object, e As EventArgs) Handles tsm_remover_on.Click
        If Me.list_view_on.SelectedItems.Count <> 0 Then
            ' The context menu is hidden before the modal confirmation dialog opens.
            cms_list_bkp_on.Visible = False
            If MessageBox.Show("ATENÇÃO." + vbCrLf + vbCrLf + "Esta ação exclui este backup permanentemente!" + vbCrLf + "Deseja continuar e excluir o backup?" + vbCrLf + vbCrLf + "Descrição: " + Me.list_view_on.SelectedItems(0).SubItems(0).Text + vbCrLf + "Tamanho: " + Me.list_view_on.SelectedItems(0).SubItems(1).Text + vbCrLf + "Data: " + Me.list_view_on.SelectedItems(0).SubItems(2).Text + ".", sisnome, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                Try
                    ' The first column's text is used as the remote file name, so that column must
                    ' hold the exact name stored on the server.
                    Dim file_rem As String = Me.list_view_on.SelectedItems(0).SubItems(0).Text

                    Using ftp_remover As New FluentFTP.FtpClient(host_ftp, host_ftp_login, host_ftp_senha)
                        ' Explicit mode connects in plain text and then upgrades the connection to
                        ' TLS before logging in.
                        ftp_remover.Config.EncryptionMode = FluentFTP.FtpEncryptionMode.Explicit
                        ftp_remover.Config.ValidateAnyCertificate = False

                        ftp_remover.Connect()
                        ' The remote path is the folder named by cnpj plus the file name, joined
                        ' with a forward slash, as in cnpj/name.zip.
                        ftp_remover.DeleteFile(cnpj + "/" + file_rem)
                        ftp_remover.Disconnect()
                    End Using

                    ' Refreshes the list by raising the update button's click, so the deleted
                    ' entry disappears from the view. This only runs if the delete did not throw.
                    cmd_update_data.PerformClick()

                Catch ex As Exception
                    ' The code "128" passed with the exception tells this failure apart in the
                    ' error log from the other logged points in this file (129, 130, 131).
                    GerarLogErro(ex, "128")
                    MsgBox(ex.Message, MsgBoxStyle.Critical, sisnome)
                End Try
            End If
        Else
            MsgBox("Nenhum backup selecionado!", MsgBoxStyle.Information, sisnome)
        End If
    End Sub

    ''' <summary>
    ''' Routes the menu entry through the button so both use the same start/cancel toggle.
    ''' </summary>
    Private Sub ExecutarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExecutarToolStripMenuItem.Click
        ' A button on a hidden tab takes no click.
        tb_control.SelectedTab = geral
        cmd_inicia_backup.PerformClick()
    End Sub

    ''' <summary>
    ''' The same button both starts and cancels. If either worker is busy, both are asked to cancel
    ''' and the button stays disabled until the run ends. Otherwise the worker starts with
    ''' bkp_externo_run left as it is, which is False after any earlier run that ended normally, so
    ''' progress goes to the online tab.
    ''' </summary>
    Private Sub cmd_inicia_backup_Click(sender As Object, e As EventArgs) Handles cmd_inicia_backup.Click
        tb_control.SelectedTab = geral
        If (run_backup.IsBusy = True) Or (client.IsBusy = True) Then
            cmd_inicia_backup.Text = "Cancelando, aguarde..."
            cmd_inicia_backup.Enabled = False
            ' CancelAsync only raises CancellationPending. DoWork checks it before each base, so
            ' the base being copied or sent finishes first.
            run_backup.CancelAsync()
            client.CancelAsync()
        Else
            run_backup.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Routes the offline menu entry through the local backup button, after showing its tab.
    ''' </summary>
    Private Sub ExecutarBackupOfflineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExecutarBackupOfflineToolStripMenuItem.Click
        tb_control.SelectedTab = bkpoff
        cmd_inicia_backup_ext.PerformClick()
    End Sub

    ''' <summary>
    ''' Local backup toggle. If no destination is configured in either the field or the text box, a
    ''' folder is chosen and saved first. Cancelling the dialog does nothing, and an empty selected
    ''' path shows an error.
    ''' </summary>
    Private Sub cmd_inicia_backup_ext_Click(sender As Object, e As EventArgs) Handles cmd_inicia_backup_ext.Click
        tb_control.SelectedTab = bkpoff
        If (bkp_externo = "") Or (txt_destino_bkp_ext.Text = "") Then
            If (FolderBrowserDialog.ShowDialog() = DialogResult.OK) Then
                If Not (FolderBrowserDialog.SelectedPath = "") Then
                    txt_destino_bkp_ext.Text = FolderBrowserDialog.SelectedPath
                    bkp_externo = FolderBrowserDialog.SelectedPath
                    gravar_conf_ext()
                    If (run_backup.IsBusy = True) Or (client.IsBusy = True) Then
                        cmd_inicia_backup_ext.Text = "Cancelando, aguarde..."
                        cmd_inicia_backup_ext.Enabled = False
                        run_backup.CancelAsync()
                        client.CancelAsync()
                    Else
                        ' Set before starting so DoWork sends progress and messages to the
                        ' external tab; a run already going keeps its own tab.
                        bkp_externo_run = True
                        run_backup.RunWorkerAsync()
                    End If
                Else
                    MsgBox("Atenção: Verifique o local do backup selecionado e tente novamente!", MsgBoxStyle.Critical, sisnome)
                End If
            End If
        Else
            ' With a destination already configured, the settings are saved again before the same
            ' start/cancel toggle.
            gravar_conf_ext()
            If (run_backup.IsBusy = True) Or (client.IsBusy = True) Then
                cmd_inicia_backup_ext.Text = "Cancelando, aguarde..."
                cmd_inicia_backup_ext.Enabled = False
                client.CancelAsync()
                run_backup.CancelAsync()
            Else
                bkp_externo_run = True
                run_backup.RunWorkerAsync()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only picks and saves the local destination, without starting a backup. The text box and
    ''' bkp_externo are set together so they stay in step.
    ''' </summary>
    Private Sub cmd_dest_bkp_ext_Click(sender As Object, e As EventArgs) Handles cmd_dest_bkp_ext.Click
        If (FolderBrowserDialog.ShowDialog() = DialogResult.OK) Then
            If Not (FolderBrowserDialog.SelectedPath = "") Then
                txt_destino_bkp_ext.Text = FolderBrowserDialog.SelectedPath
                bkp_externo = FolderBrowserDialog.SelectedPath
                gravar_conf_ext()
            Else
                MsgBox("Atenção: Verifique o local do backup selecionado e tente novamente!", MsgBoxStyle.Critical, sisnome)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The empty check uses the text box, but the existence check uses bkp_externo. The folder
    ''' pickers in this class set both at once.
    ''' </summary>
    Private Sub cmd_open_bkp_off_Click(sender As Object, e As EventArgs) Handles cmd_open_bkp_off.Click
        If Not txt_destino_bkp_ext.Text = "" Then
            Try
                If Directory.Exists(bkp_externo) Then
                    Process.Start("explorer.exe", bkp_externo)
                Else
                    MsgBox("Destino do backup local não encontrado, verifique!", MsgBoxStyle.Critical, sisnome)
                    txt_destino_bkp_ext.Focus()
                    txt_destino_bkp_ext.SelectAll()
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, sisnome)
            End Try

        Else
            MsgBox("Destino do backup local não configurado, verifique!", MsgBoxStyle.Exclamation, sisnome)
            txt_destino_bkp_ext.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread for both kinds of run. It prepares the folders, marks the run as
    ''' active, runs maintenance (online runs only), backs up each base and then reports the overall
    ''' result.
    ''' </summary>
    Public Sub run_backup_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles run_backup.DoWork
        ' Starts optimistic. A base that fails sets it False for the rest of the run.
        bkp_sem_erros = True
        ' Controls are disabled for the whole run. They are re-enabled near the end of this
        ' method.
        botoes_ativar_desativar("desativar")
        Try
            If Not Directory.Exists(bkp_destino) Then
                Directory.CreateDirectory(bkp_destino)
            End If
            ' Failing to create the external folder stops the run only for a local run. An online
            ' run ignores the failure and continues.
            If bkp_externo <> "" Then
                If Not Directory.Exists(bkp_externo) Then
                    Try
                        Directory.CreateDirectory(bkp_externo)
                        gravar_conf_ext()
                    Catch ex As Exception
                        If bkp_externo_run = True Then
                            GerarLogErro(ex, "129")
                            MsgBox(ex.Message + vbCrLf + vbCrLf + "O backup local não será executado, verifique se o caminho informado esta diponível e tente novamente!", MsgBoxStyle.Critical, sisnome)
                            Exit Sub
                        End If
                    End Try
                End If
            End If
        Catch ex As Exception
            ' Reached when the main destination folder cannot be created, which stops either kind
            ' of run.
            GerarLogErro(ex, "130")
            MsgBox(ex.Message + vbCrLf + vbCrLf + "O backup não será executado, verifique as permissões de acesso a pasta do aplicativo e tente novamente!", MsgBoxStyle.Critical, sisnome)
            Exit Sub
        End Try

        ' The flag and the persisted "1" mark a run in progress. Both are cleared at
        ' sair_cancelado, whether the loop finished or was cancelled.
        run_bkp_now = True
        grava_conf_run("config", "run_bkp_now", "1")

        ' Fixed progress steps for each run: 18 here, 38 after maintenance, then 42, 74 and 88
        ' inside gera_backup_copiar, and 100 at the end.
        If Not bkp_externo_run Then
            pbar.Value = 18
            lbl_pb.Text = pbar.Value.ToString + "%"
        Else
            pbar_ext.Value = 18
            lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
        End If

        ' manut_backup runs only for online runs. Join blocks the worker until it finishes, so
        ' maintenance never overlaps the copies below.
        If Not bkp_externo_run Then
            Dim thr_manut_backup As New Threading.Thread(AddressOf manut_backup)
            thr_manut_backup.Start()

            thr_manut_backup.Join()
        End If

        If Not bkp_externo_run Then
            pbar.Value = 38
            lbl_pb.Text = pbar.Value.ToString + "%"
        Else
            pbar_ext.Value = 38
            lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
        End If

        ' The loop below walks db_origens after carrega_bancos.
        carrega_bancos()

        For Each bases_host In db_origens
            ' Cancellation is checked before each base. The jump skips all remaining bases but
            ' still clears the run flag.
            If (run_backup.CancellationPending = True) Then
                GoTo sair_cancelado
            End If

            ' Empty or null entries are skipped and do not affect bkp_sem_erros.
            If Not String.IsNullOrEmpty(bases_host) Then
                If bkp_tipo = True Then
                    ' Every base runs, and one failure is enough to end the run with the error
                    ' message and alert.
                    bkp_sem_erros = gera_backup_copiar(bases_host, bkp_destino, bkp_nome, True, True) And bkp_sem_erros
                Else
                    ' The server-side path receives the host, credential settings and base path,
                    ' and its result is combined the same way as the copy path's.
                    bkp_sem_erros = gera_backup_fdb(bkp_host, inf_login_senha, db_login, db_senha, bases_host, bkp_destino, bkp_nome, True, True) And bkp_sem_erros
                End If
            End If

        Next

' Reached both when the loop ends normally and when it is cancelled.
sair_cancelado:
        run_bkp_now = False
        grava_conf_run("config", "run_bkp_now", "0")

        ' On cancel, Cancelar_bkp takes over, and Exit Sub skips the result messages, the reset
        ' and the data reload below.
        If (run_backup.CancellationPending = True) Then
            Cancelar_bkp()
            Exit Sub
        End If

        ' The bar shows 100 in both branches. Only the status text tells success from error.
        If bkp_sem_erros Then
            If Not bkp_externo_run Then
                pbar.Value = 100
                lbl_pb.Text = pbar.Value.ToString + "%"
                lbl_status.Text = "Envio completo!"
                lbl_status.Update()
            Else
                pbar_ext.Value = 100
                lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
                lbl_status_ext.Text = "Backup completo!"
                lbl_status_ext.Update()
            End If
        Else
            If Not bkp_externo_run Then
                pbar.Value = 100
                lbl_pb.Text = pbar.Value.ToString + "%"
                lbl_status.Text = "Envio executado com erro. VERIFIQUE!"
                lbl_status.Update()
            Else
                pbar_ext.Value = 100
                lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
                lbl_status_ext.Text = "Backup executado com erro. VERIFIQUE!"
                lbl_status_ext.Update()
            End If
        End If

        ' A message box appears when the form is visible. A balloon appears only when it is
        ' minimized and msg_tray is set, so a minimized form with msg_tray off shows nothing.
        If Me.WindowState <> FormWindowState.Minimized Then
            If bkp_sem_erros Then
                MsgBox("Backup concluído com sucesso!", MsgBoxStyle.Information, sisnome)
            Else
                MsgBox("Backup executado com erro. VERIFIQUE!", MsgBoxStyle.Critical, sisnome)
            End If
        Else
            If bkp_sem_erros Then
                If msg_tray Then
                    NotifyIcon.Visible = True
                    NotifyIcon.BalloonTipTitle = sisnome
                    NotifyIcon.BalloonTipText = "Backup concluído com sucesso!"
                    NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon.ShowBalloonTip(8)
                End If
            Else
                If msg_tray Then
                    NotifyIcon.Visible = True
                    NotifyIcon.BalloonTipTitle = sisnome
                    NotifyIcon.BalloonTipText = "Backup executado com erro. VERIFIQUE!"
                    NotifyIcon.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon.ShowBalloonTip(8)
                End If
            End If
        End If

        ' Only the tab used by this run is reset to its idle state.
        If Not bkp_externo_run Then
            pbar.Value = 0
            lbl_pb.Text = pbar.Value.ToString + "%"
            lbl_status.Text = "Pronto para iniciar..."
            lbl_status.Update()
        Else
            pbar_ext.Value = 0
            lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
            lbl_status_ext.Text = "Pronto para iniciar..."
            lbl_status_ext.Update()
        End If

        ' Clearing bkp_externo_run here makes the next online click report to the online tab
        ' again.
        botoes_ativar_desativar("ativar")
        bkp_externo_run = False

        ' Data reloads on a separate thread that is not joined, so DoWork returns and the
        ' completed event can fire while the reload is still running.
        Dim thr_carr_dados As New Threading.Thread(AddressOf carrega_dados)
        thr_carr_dados.Start()

    End Sub

    ''' <summary>
    ''' Backs up one base by copying its file. It returns True only if the copy, the non-zero size
    ''' check, compression (when compact is set) and the FTP send (when envia_ftp is set) all
    ''' succeed. Each failure reports the error and returns False, so DoWork moves on to the next
    ''' base.
    ''' </summary>
    Public Function gera_backup_copiar(db_origem As String, bkp_destino As String, bkp_nome As String, compact As Boolean, envia_ftp As Boolean) As Boolean
        Try
            If Not bkp_externo_run Then
                pbar.Value = 42
                lbl_pb.Text = pbar.Value.ToString + "%"
            Else
                pbar_ext.Value = 42
                lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
            End If

            Try
                ' Removes a leading IPv4 host and colon, so n.n.n.n:C:\dir\base.fdb becomes
                ' C:\dir\base.fdb. A host given as a name is not matched and stays in the path.
                Dim re_host As New System.Text.RegularExpressions.Regex("\b\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}:\b")
                Dim ma_host As System.Text.RegularExpressions.Match = re_host.Match(db_origem)
                If (ma_host.Success) Then
                    db_origem = Trim(db_origem.Replace(ma_host.ToString, ""))
                End If
            Catch ex As Exception

            End Try

            ' Name keeps the extension, so C:\dir\base.fdb gives base.fdb.
            Dim file_origem As String = New IO.FileInfo(db_origem).Name
            If Not bkp_externo_run Then
                lbl_status.Text = "Processando copia do arquivo: " + file_origem
                lbl_status.Update()
            Else
                lbl_status_ext.Text = "Processando copia do arquivo: " + file_origem
                lbl_status_ext.Update()
            End If

            ' Without a configured name, the archive is named after the base file without its
            ' extension, for example base from C:\dir\base.fdb. This changes only the local
            ' parameter.
            If Not inf_bkp_nome Then
                bkp_nome = Path.GetFileNameWithoutExtension(db_origem)
            End If

            ' A missing source file reports the error, resets that tab's progress and returns
            ' False without copying anything.
            If Not File.Exists(db_origem) Then
                If Not Me.WindowState = FormWindowState.Minimized Then
                    MsgBox("Erro ao gerar copia de backup: Arquivo para Backup não encontrado. VERIFIQUE!" + vbCrLf + vbCrLf + db_origem, MsgBoxStyle.Critical, sisnome)
                Else
                    If msg_tray Then
                        NotifyIcon.Visible = True
                        NotifyIcon.BalloonTipTitle = sisnome
                        NotifyIcon.BalloonTipText = "Erro ao gerar copia de backup: Arquivo para Backup não encontrado. VERIFIQUE!" + vbCrLf + db_origem
                        NotifyIcon.BalloonTipIcon = ToolTipIcon.Error
                        NotifyIcon.ShowBalloonTip(200)
                    End If
                End If
                If Not bkp_externo_run Then
                    pbar.Value = 0
                    lbl_pb.Text = pbar.Value.ToString + "%"
                    lbl_status.Text = "Pronto para iniciar..."
                    lbl_status.Update()
                Else
                    pbar_ext.Value = 0
                    lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
                    lbl_status_ext.Text = "Pronto para iniciar..."
                    lbl_status_ext.Update()
                End If
                gera_backup_copiar = False
                Exit Function
            End If

            ' One timestamp in dd-MM-yyyy_HH-mm-ss form is shared by the local and external
            ' copies, so both carry the same prefix, as in <stamp>_base.fdb.
            Dim dat_file As String = DateTime.Now.ToString("dd-MM-yyyy_HH-mm-ss")

            ' Without the prefix, the local copy keeps the bare file name and the overwrite flag
            ' replaces the previous copy each run.
            If inf_datetime Then
                File.Copy(db_origem, bkp_destino + "\" + dat_file + "_" + file_origem, True)
                bkp_file = bkp_destino + "\" + dat_file + "_" + file_origem
            Else
                File.Copy(db_origem, bkp_destino + "\" + file_origem, True)
                bkp_file = bkp_destino + "\" + file_origem
            End If

            ' The external copy is always timestamped, whatever inf_datetime says. A copy error
            ' stops this base only for a local run. An online run ignores it and goes on.
            If bkp_externo <> "" Then
                Try
                    File.Copy(db_origem, bkp_externo + "\" + dat_file + "_" + file_origem, True)
                    ' The raw external copy is remembered so it can be deleted once the archive
                    ' has been copied beside it.
                    bkp_file_ext = bkp_externo + "\" + dat_file + "_" + file_origem
                Catch ex As Exception
                    If bkp_externo_run = True Then
                        MsgBox("Erro ao copiar arquivo de backup: " + ex.Message, MsgBoxStyle.Critical, sisnome)
                        gera_backup_copiar = False
                        Exit Function
                    End If
                End Try
            End If

            Try
                ' Only the local copy's size is checked. A size of zero counts as a failed backup.
                If GetFileSize(bkp_file) = 0 Then
                    If Not Me.WindowState = FormWindowState.Minimized Then
                        MsgBox("Erro ao gerar copia de backup: Arquivo com tamanho incorreto ou zerado!", MsgBoxStyle.Critical, sisnome)
                    Else
                        If msg_tray Then
                            NotifyIcon.Visible = True
                            NotifyIcon.BalloonTipTitle = sisnome
                            NotifyIcon.BalloonTipText = "Erro ao gerar copia de backup: Arquivo com tamanho incorreto ou zerado!"
                            NotifyIcon.BalloonTipIcon = ToolTipIcon.Error
                            NotifyIcon.ShowBalloonTip(200)
                        End If
                    End If
                    If Not bkp_externo_run Then
                        pbar.Value = 0
                        lbl_pb.Text = pbar.Value.ToString + "%"
                        lbl_status.Text = "Pronto para iniciar..."
                        lbl_status.Update()
                    Else
                        pbar_ext.Value = 0
                        lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
                        lbl_status_ext.Text = "Pronto para iniciar..."
                        lbl_status_ext.Update()
                    End If
                    gera_backup_copiar = False
                    Exit Function
                End If

            Catch ex As Exception
                ' A size check that throws also re-enables the buttons, unlike the other failure
                ' exits in this method.
                If Not Me.WindowState = FormWindowState.Minimized Then
                    MsgBox("Erro ao gerar copia de backup: " + ex.Message, MsgBoxStyle.Critical, sisnome)
                Else
                    If msg_tray Then
                        NotifyIcon.Visible = True
                        NotifyIcon.BalloonTipTitle = sisnome
                        NotifyIcon.BalloonTipText = "Erro ao gerar copia de backup: " + ex.Message
                        NotifyIcon.BalloonTipIcon = ToolTipIcon.Error
                        NotifyIcon.ShowBalloonTip(200)
                    End If
                End If
                If Not bkp_externo_run Then
                    pbar.Value = 0
                    lbl_pb.Text = pbar.Value.ToString + "%"
                    lbl_status.Text = "Pronto para iniciar..."
                    lbl_status.Update()
                Else
                    pbar_ext.Value = 0
                    lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
                    lbl_status_ext.Text = "Pronto para iniciar..."
                    lbl_status_ext.Update()
                End If
                botoes_ativar_desativar("ativar")
                gera_backup_copiar = False
                Exit Function
            End Try

            If Not bkp_externo_run Then
                pbar.Value = 74
                lbl_pb.Text = pbar.Value.ToString + "%"
            Else
                pbar_ext.Value = 74
                lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
            End If
            If Not bkp_externo_run Then
                lbl_status.Text = "Copia concluida!"
                lbl_status.Update()
            Else
                lbl_status_ext.Text = "Copia concluida!"
                lbl_status_ext.Update()
            End If
            ' compact_file receives the copy, the destination folder and the archive name. If it
            ' fails, the method returns False without resetting the progress bar.
            If compact Then
                If Not compact_file(bkp_file, bkp_destino, bkp_nome, True) Then
                    gera_backup_copiar = False
                    Exit Function
                End If
            End If
            If Not bkp_externo_run Then
                pbar.Value = 88
                lbl_pb.Text = pbar.Value.ToString + "%"
            Else
                pbar_ext.Value = 88
                lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
            End If

            ' Copies the archive from bkp_zip into the external folder under bkp_zip_name, then
            ' deletes the uncompressed external copy. Errors here only show a message on a local
            ' run and never make the method return False.
            If bkp_externo <> "" Then
                Try
                    File.Copy(bkp_zip, bkp_externo + "\" + bkp_zip_name, True)
                    If File.Exists(bkp_file_ext) Then
                        File.Delete(bkp_file_ext)
                    End If
                Catch ex As Exception
                    If bkp_externo_run = True Then
                        MsgBox("Erro ao copiar arquivo de backup: " + ex.Message, MsgBoxStyle.Critical, sisnome)
                    End If
                End Try
            End If

            ' An upload failure makes this base count as failed in DoWork's combined result.
            If envia_ftp Then
                If Not envia_bkp_ftp(bkp_zip) Then
                    gera_backup_copiar = False
                    Exit Function
                End If
            End If

            ' Reached only after every enabled step has passed.
            gera_backup_copiar = True

        Catch ex As Exception
            ' Any unexpected error is logged with code "131", reported by message or balloon,
            ' resets that tab's progress and returns False.
            GerarLogErro(ex, "131")
            If Not Me.WindowState = FormWindowState.Minimized Then
                MsgBox("Erro ao gerar copia de backup: " + ex.Message, MsgBoxStyle.Critical, sisnome)
            Else
                If msg_tray Then
                    NotifyIcon.Visible = True
                    NotifyIcon.BalloonTipTitle = sisnome
                    NotifyIcon.BalloonTipText = "Erro ao gerar copia de backup: " + ex.Message
                    NotifyIcon.BalloonTipIcon = ToolTipIcon.Error
                    NotifyIcon.ShowBalloonTip(8)
                End If
            End If
            If Not bkp_externo_run Then
                pbar.Value = 0
                lbl_pb.Text = pbar.Value.ToString + "%"
                lbl_status.Text = "Pronto para iniciar..."
                lbl_status.Update()
            Else
                pbar_ext.Value = 0
                lbl_pb_ext.Text = pbar_ext.Value.ToString + "%"
                lbl_status_ext.Text = "Pronto para iniciar..."
                lbl_status_ext.Update()
            End If
            gera_backup_copiar = False
            Exit Function
        End Try

    End Function

End Class
