Imports System.ComponentModel
Imports System.IO
Imports System.IO.Compression
Imports FirebirdSql.Data.FirebirdClient
Imports FirebirdSql.Data.Services

Partial Public Class Principal

    Private TargetDT As DateTime
    Private CountDownFrom As TimeSpan = TimeSpan.FromMinutes(30)
    ''' <summary>
    ''' Upload state shared by envia_bkp_ftp and client_UploadFileCompleted: 0 while an upload runs,
    ''' 1 when it ended well, 2 when it was cancelled or failed.
    ''' </summary>
    Private fim_upload = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    ' Sends the archive on-line (envia_bkp_ftp); its events move the on-line bar and end the wait.
    Private WithEvents client As New System.Net.WebClient

    ''' <summary>
    ''' Loads every setting into the shared fields before anything uses them, builds the list
    ''' columns, starts logged out, fills the database list, and then lists the archives on a
    ''' separate thread so the form can open without waiting for the FTP server.
    ''' </summary>
    Private Sub Principal_Load(sender As Object, e As EventArgs) Handles Me.Load
        txt_razao.Text = ler_conf("config", "razao")
        cnpj = ler_conf("config", "cnpj")
        txt_cnpj_cpf.Text = cnpj
        host_ftp = ler_conf("config", "host_ftp")
        host_ftp_login = ler_conf("config", "host_ftp_login")
        host_ftp_senha = ler_conf("config", "host_ftp_senha")
        ' Yes/no settings are stored as text, and only "1" turns them on, so an empty or missing
        ' value means off.
        msg_tray = ler_conf("config", "msg_tray") = "1"
        bkp_destino = ler_conf("config", "bkp_destino")
        If bkp_destino = "" Then
            bkp_destino = Path.Combine(My.Application.Info.DirectoryPath, "backup")
        End If
        bkp_externo = ler_conf("config", "bkp_externo")
        txt_destino_bkp_ext.Text = bkp_externo
        bkp_nome = ler_conf("config", "bkp_nome")
        inf_bkp_nome = ler_conf("config", "inf_bkp_nome") = "1"
        inf_datetime = ler_conf("config", "inf_datetime") = "1"
        ' Unlike the flags above, bkp_tipo is true for anything other than "0", so an empty or
        ' missing value makes it true.
        bkp_tipo = ler_conf("config", "bkp_tipo") <> "0"
        bkp_host = ler_conf("config", "bkp_host")
        inf_login_senha = ler_conf("config", "inf_login_senha") = "1"
        db_login = ler_conf("config", "db_login")
        db_senha = ler_conf("config", "db_senha")
        ' A missing or non-numeric value gives 5, which manut_backup uses as the number of
        ' archives to keep.
        If Not Integer.TryParse(ler_conf("config", "bkp_limite"), bkp_limite) Then
            bkp_limite = 5
        End If

        list_view_on.Columns.Add("Descrição", 480)
        list_view_on.Columns.Add("Tamanho", 160)
        list_view_on.Columns.Add("Data", 200)
        list_view_off.Columns.Add("Descrição", 480)
        list_view_off.Columns.Add("Tamanho", 160)
        list_view_off.Columns.Add("Data", 200)
        list_view_bancos.Columns.Add("Banco", 840)

        login.SetLogado(False)
        carrega_bancos()

        Dim thr_carr_dados As New Threading.Thread(AddressOf carrega_dados)
        thr_carr_dados.Start()
    End Sub

    ''' <summary>
    ''' The same menu item toggles the session: when logged in it logs out, otherwise it opens the
    ''' login dialog modally.
    ''' </summary>
    Private Sub LoginToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoginToolStripMenuItem.Click
        If logado Then
            login.SetLogado(False)
        Else
            Dim frm_login As New login
            frm_login.ShowDialog()
        End If
    End Sub

    Private Sub mnu_ajuda_nota_versao_Click(sender As Object, e As EventArgs) Handles mnu_ajuda_nota_versao.Click
        Dim frm_nota As New sis_nota
        frm_nota.Show()
    End Sub

    ''' <summary>
    ''' Runs an action on the form's thread; a form already closed is left alone.
    ''' </summary>
    Private Sub na_tela(acao As MethodInvoker)
        ' Invoke blocks the calling thread until the action has run on the form's thread. If the
        ' form is gone, Invoke throws, and the catch logs it so the background thread can carry
        ' on.
        Try
            Invoke(acao)
        Catch ex As Exception
            GerarLogErro(ex, "136")
        End Try
    End Sub

    ''' <summary>
    ''' Splits db_origens on ";" and copies at most as many entries as the db_origens array holds,
    ''' trimming each one. Extra entries are dropped, so with room for three, "a.fdb; b.fdb; c.fdb;
    ''' d.fdb" keeps the first three.
    ''' </summary>
    Public Sub carrega_bancos()
        Dim bancos_conf() As String = ler_conf("config", "db_origens").Split(";"c)
        ' Clearing first stops slots from an earlier, longer list from surviving a shorter one.
        Array.Clear(db_origens, 0, db_origens.Length)
        For i As Integer = 0 To Math.Min(bancos_conf.Length, db_origens.Length) - 1
            db_origens(i) = bancos_conf(i).Trim()
        Next
        na_tela(Sub()
                    list_view_bancos.Items.Clear()
                    For Each banco In db_origens
                        ' Empty entries, such as the one after a trailing ";" or from an empty
                        ' setting, are left out, so the count label shows only real names.
                        If Not String.IsNullOrEmpty(banco) Then
                            list_view_bancos.Items.Add(banco)
                        End If
                    Next
                    lbl_n_banco.Text = list_view_bancos.Items.Count.ToString()
                End Sub)
    End Sub

    ''' <summary>
    ''' Returns an already connected client using explicit TLS; callers own it and dispose it
    ''' through Using.
    ''' </summary>
    Private Function conecta_ftp() As FluentFTP.FtpClient
        Dim ftp As New FluentFTP.FtpClient(host_ftp, host_ftp_login, host_ftp_senha)
        ftp.Config.EncryptionMode = FluentFTP.FtpEncryptionMode.Explicit
        ftp.Config.ValidateAnyCertificate = False
        ftp.Connect()
        Return ftp
    End Function

    Private Function tamanho_kb(bytes As Long) As String
        ' Divides as a Double and formats with two decimals in the current culture, e.g. 1536
        ' bytes becomes 1.50 KB.
        Return (bytes / 1024).ToString("N2") + " KB"
    End Function

    ''' <summary>
    ''' Lists the archives of the cnpj folder on-line and of the local folder. It runs on its own
    ''' thread, so it touches the form only through na_tela.
    ''' </summary>
    Public Sub carrega_dados()
        ' The items are built off the form's thread and applied in a single na_tela call at the
        ' end.
        Dim bkps_on As New List(Of ListViewItem)
        Dim bkps_off As New List(Of ListViewItem)
        Dim ultimo_envio As String = "..."
        na_tela(Sub() lbl_load_bkps.Visible = True)
        Try
            Using ftp As FluentFTP.FtpClient = conecta_ftp()
                ' Exit Try still disposes the client, and it leaves the on-line list empty with
                ' "..." as the last send.
                If Not ftp.DirectoryExists(cnpj) Then
                    Exit Try
                End If
                ' Oldest first, so the last pass leaves ultimo_envio holding the newest time.
                For Each arq In ftp.GetListing(cnpj).Where(Function(a) a.Type = FluentFTP.FtpObjectType.File).OrderBy(Function(a) a.Modified)
                    bkps_on.Add(New ListViewItem({arq.Name, tamanho_kb(arq.Size), arq.Modified.ToString("dd/MM/yyyy HH:mm:ss")}))
                    ultimo_envio = arq.Modified.ToString("dd/MM/yyyy HH:mm:ss")
                Next
            End Using
        Catch ex As Exception
            ' A failed FTP listing is only logged; the local folder is still listed and the form
            ' still updates.
            GerarLogErro(ex, "135")
        End Try
        Try
            If bkp_externo <> "" AndAlso Directory.Exists(bkp_externo) Then
                ' Only .zip files directly in the folder are listed, not those in subfolders.
                For Each arq In New DirectoryInfo(bkp_externo).GetFiles("*.zip")
                    bkps_off.Add(New ListViewItem({arq.Name, tamanho_kb(arq.Length), arq.LastWriteTime.ToString("dd/MM/yyyy HH:mm:ss")}))
                Next
            End If
        Catch ex As Exception
            GerarLogErro(ex, "137")
        End Try
        na_tela(Sub()
                    list_view_on.Items.Clear()
                    list_view_on.Items.AddRange(bkps_on.ToArray())
                    lbl_arq_on.Text = bkps_on.Count.ToString()
                    lbl_ultimo_envio.Text = ultimo_envio
                    list_view_off.Items.Clear()
                    list_view_off.Items.AddRange(bkps_off.ToArray())
                    lbl_arq_off.Text = bkps_off.Count.ToString()
                    lbl_load_bkps.Visible = False
                End Sub)
    End Sub

    Private Sub cmd_update_data_Click(sender As Object, e As EventArgs) Handles cmd_update_data.Click
        ' Each click starts a fresh listing thread, the same way the form does on load.
        Dim thr_carr_dados As New Threading.Thread(AddressOf carrega_dados)
        thr_carr_dados.Start()
    End Sub

    ''' <summary>
    ''' Keeps the newest archives of the cnpj folder on-line, as many as bkp_limite, and removes the
    ''' older ones.
    ''' </summary>
    Public Sub manut_backup()
        Try
            Using ftp As FluentFTP.FtpClient = conecta_ftp()
                If ftp.DirectoryExists(cnpj) Then
                    ' Newest first, with ties broken by name descending. Skip leaves everything
                    ' past the first bkp_limite files for deletion: with a limit of 5 and 7 files,
                    ' the 2 oldest go. A limit of 0 or less deletes them all.
                    Dim arquivos = ftp.GetListing(cnpj).Where(Function(a) a.Type = FluentFTP.FtpObjectType.File).OrderByDescending(Function(a) a.Modified).ThenByDescending(Function(a) a.Name)
                    ' ToList takes the whole listing before any file is deleted.
                    For Each antigo In arquivos.Skip(bkp_limite).ToList()
                        ftp.DeleteFile(cnpj + "/" + antigo.Name)
                    Next
                End If
            End Using
        Catch ex As Exception
            GerarLogErro(ex, "134")
        End Try
    End Sub

    Public Function GetFileSize(arquivo As String) As Long
        ' If the file does not exist, reading Length throws, and callers let that reach their
        ' Catch.
        Return New FileInfo(arquivo).Length
    End Function

    ''' <summary>
    ''' Zips the file into destino as nome_date.zip, sets bkp_zip and bkp_zip_name, and deletes the
    ''' uncompressed file when apagar_origem is set.
    ''' </summary>
    Public Function compact_file(arquivo As String, destino As String, nome As String, apagar_origem As Boolean) As Boolean
        Try
            If Not bkp_externo_run Then
                ' The label on the tab of the current run, local or on-line, shows the step;
                ' Update repaints it at once instead of waiting for the message loop.
                lbl_status.Text = "Compactando arquivo: " + Path.GetFileName(arquivo)
                lbl_status.Update()
            Else
                lbl_status_ext.Text = "Compactando arquivo: " + Path.GetFileName(arquivo)
                lbl_status_ext.Update()
            End If
            ' Two calls with the same nome in the same second give the same name, which is why an
            ' existing file is deleted first.
            bkp_zip_name = nome + "_" + DateTime.Now.ToString("dd-MM-yyyy_HH-mm-ss") + ".zip"
            bkp_zip = destino + "\" + bkp_zip_name
            If File.Exists(bkp_zip) Then
                File.Delete(bkp_zip)
            End If
            Using zip As ZipArchive = ZipFile.Open(bkp_zip, ZipArchiveMode.Create)
                ' The entry keeps only the file name, not its folder.
                zip.CreateEntryFromFile(arquivo, Path.GetFileName(arquivo), CompressionLevel.Optimal)
            End Using
            If apagar_origem Then
                File.Delete(arquivo)
            End If
            ' Assigning to the function name sets its return value.
            compact_file = True
        Catch ex As Exception
            GerarLogErro(ex, "132")
            MsgBox("Erro ao compactar arquivo de backup: " + ex.Message, MsgBoxStyle.Critical, sisnome)
            compact_file = False
        End Try
    End Function

    ''' <summary>
    ''' Sends the archive to the cnpj folder on host_ftp, creating the folder when it is missing, and
    ''' waits for the upload. A local run sends nothing.
    ''' </summary>
    Public Function envia_bkp_ftp(arquivo As String) As Boolean
        ' Local runs send nothing and report success, so callers carry on as if the upload had
        ' worked.
        If bkp_externo_run Then
            Return True
        End If
        Try
            lbl_status.Text = "Enviando arquivo: " + Path.GetFileName(arquivo)
            lbl_status.Update()
            Dim pasta As String = "ftp://" + host_ftp + "/" + cnpj
            Dim credenciais As New Net.NetworkCredential(host_ftp_login, host_ftp_senha)
            Try
                Dim criar_pasta As Net.FtpWebRequest = CType(Net.WebRequest.Create(pasta), Net.FtpWebRequest)
                criar_pasta.Credentials = credenciais
                criar_pasta.Method = Net.WebRequestMethods.Ftp.MakeDirectory
                criar_pasta.GetResponse().Close()
            Catch ex As Net.WebException
                ' The folder is there already.
            End Try
            ' Reset before starting, so the wait below waits for this upload and not for the
            ' result of an earlier one.
            fim_upload = 0
            client.Credentials = credenciais
            client.UploadFileAsync(New Uri(pasta + "/" + Path.GetFileName(arquivo)), Net.WebRequestMethods.Ftp.UploadFile, arquivo)
            ' Polls every 100 ms until client_UploadFileCompleted sets fim_upload to 1 or 2.
            Do While fim_upload = 0
                Threading.Thread.Sleep(100)
            Loop
            ' Only a clean finish (1) counts as success; a cancel or an error (2) returns False.
            Return fim_upload = 1
        Catch ex As Exception
            GerarLogErro(ex, "133")
            Return False
        End Try
    End Function

    Private Sub client_UploadProgressChanged(sender As Object, e As Net.UploadProgressChangedEventArgs) Handles client.UploadProgressChanged
        ' The guard avoids a division by zero. Sending 512 of 2048 bytes gives a bar value of 25
        ' and the text "25%".
        If e.TotalBytesToSend > 0 Then
            pbar.Value = CInt(e.BytesSent * 100 / e.TotalBytesToSend)
            lbl_pb.Text = pbar.Value.ToString + "%"
        End If
    End Sub

    Private Sub client_UploadFileCompleted(sender As Object, e As Net.UploadFileCompletedEventArgs) Handles client.UploadFileCompleted
        ' A cancelled upload without an error is marked failed without being logged.
        If e.Cancelled Or e.Error IsNot Nothing Then
            If e.Error IsNot Nothing Then
                GerarLogErro(e.Error, "138")
            End If
            fim_upload = 2
        Else
            fim_upload = 1
        End If
    End Sub

    ''' <summary>
    ''' Moves the bar of the run's tab (on-line or local) and, when status is given, its label.
    ''' </summary>
    Private Sub mostra_progresso(valor As Integer, Optional status As String = "")
        ' bkp_externo_run picks the local tab's bar and labels; otherwise the on-line tab's are
        ' used.
        Dim barra As ProgressBar = If(bkp_externo_run, pbar_ext, pbar)
        Dim lbl_barra As Label = If(bkp_externo_run, lbl_pb_ext, lbl_pb)
        Dim lbl_st As Label = If(bkp_externo_run, lbl_status_ext, lbl_status)
        barra.Value = valor
        lbl_barra.Text = barra.Value.ToString + "%"
        If status <> "" Then
            lbl_st.Text = status
            lbl_st.Update()
        End If
    End Sub

    ''' <summary>
    ''' Has the Firebird server at host back the database up into destino (as SYSDBA unless
    ''' inf_login_senha gives login and senha), then compacts, copies and sends it as
    ''' gera_backup_copiar does.
    ''' </summary>
    Public Function gera_backup_fdb(host As String, inf_login_senha As Boolean, login As String, senha As String, base As String, destino As String, nome As String, compact As Boolean, envia_ftp As Boolean) As Boolean
        Try
            mostra_progresso(42)
            ' Strips a leading "n.n.n.n:" address prefix, so "n.n.n.n:C:\dados\base.fdb" becomes
            ' "C:\dados\base.fdb" before the file name is taken from it.
            Dim re_host As New System.Text.RegularExpressions.Regex("\b\d{1,3}\.\d{1,3}\.\d{1,3}\.\d{1,3}:\b")
            Dim ma_host As System.Text.RegularExpressions.Match = re_host.Match(base)
            If (ma_host.Success) Then
                base = Trim(base.Replace(ma_host.ToString, ""))
            End If

            Dim file_origem As String = New IO.FileInfo(base).Name
            mostra_progresso(42, "Processando backup do banco: " + file_origem)
            ' When no archive name is configured, the zip is named after the database file instead
            ' of the nome argument.
            If Not inf_bkp_nome Then
                nome = Path.GetFileNameWithoutExtension(base)
            End If

            ' The server writes the file, so its path takes this system's separator.
            bkp_file = Path.Combine(destino, DateTime.Now.ToString("dd-MM-yyyy_HH-mm-ss") + "_" + Path.GetFileNameWithoutExtension(base) + ".fbk")
            Dim conexao As New FbConnectionStringBuilder()
            conexao.DataSource = host
            conexao.Database = base
            conexao.UserID = If(inf_login_senha, login, "SYSDBA")
            conexao.Password = If(inf_login_senha, senha, "masterkey")
            ' The backup runs as a service request to the server named in DataSource, using the
            ' credentials chosen above.
            Dim fb_backup As New FbBackup(conexao.ToString())
            fb_backup.BackupFiles.Add(New FbBackupFile(bkp_file))
            ' Verbose makes Execute wait until the server has written the whole file.
            fb_backup.Verbose = True
            fb_backup.Execute()

            ' An empty backup file is turned into an error, so it goes through the Catch below
            ' like any other failure.
            If GetFileSize(bkp_file) = 0 Then
                Throw New Exception("Arquivo com tamanho incorreto ou zerado!")
            End If
            mostra_progresso(74, "Backup concluído!")

            If compact Then
                ' With apagar_origem set, compact_file deletes the .fbk once it is zipped. It also
                ' sets bkp_zip and bkp_zip_name, which the copy and the send below use.
                If Not compact_file(bkp_file, destino, nome, True) Then
                    Return False
                End If
            End If
            mostra_progresso(88)

            If bkp_externo <> "" Then
                Try
                    ' Overwrites a file of the same name. A failed copy is reported only on local
                    ' runs; an on-line run goes on to the send without a message.
                    File.Copy(bkp_zip, bkp_externo + "\" + bkp_zip_name, True)
                Catch ex As Exception
                    If bkp_externo_run = True Then
                        MsgBox("Erro ao copiar arquivo de backup: " + ex.Message, MsgBoxStyle.Critical, sisnome)
                    End If
                End Try
            End If

            If envia_ftp Then
                ' The upload's result becomes the result of the whole backup.
                Return envia_bkp_ftp(bkp_zip)
            End If
            Return True

        Catch ex As Exception
            GerarLogErro(ex, "139")
            ' Reports by message box unless the window is minimized; then it shows a tray balloon,
            ' but only when msg_tray is set. In every case the progress is reset.
            If Not Me.WindowState = FormWindowState.Minimized Then
                MsgBox("Erro ao gerar backup: " + ex.Message, MsgBoxStyle.Critical, sisnome)
            ElseIf msg_tray Then
                NotifyIcon.Visible = True
                NotifyIcon.BalloonTipTitle = sisnome
                NotifyIcon.BalloonTipText = "Erro ao gerar backup: " + ex.Message
                NotifyIcon.BalloonTipIcon = ToolTipIcon.Error
                NotifyIcon.ShowBalloonTip(8)
            End If
            mostra_progresso(0, "Pronto para iniciar...")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' "desativar" locks what run_down_now_RunWorkerCompleted unlocks, but for the button that
    ''' started the run, which cancels it; "ativar" gives each its text and state back.
    ''' </summary>
    Public Sub botoes_ativar_desativar(acao As String)
        ' With "desativar", bkp_externo_run decides which start button stays enabled: the on-line
        ' one on an on-line run, the local one on a local run. With "ativar", the local button is
        ' always enabled, while the on-line button and the menus marked with logado need a
        ' logged-in user.
        Dim ativar As Boolean = (acao = "ativar")
        ConfiguraçõesToolStripMenuItem.Enabled = ativar And logado
        cmd_inicia_backup.Text = "&Executar backup on-line"
        cmd_inicia_backup.Enabled = (ativar And logado) Or (Not ativar And Not bkp_externo_run)
        ExecutarToolStripMenuItem.Enabled = ativar And logado
        IniciarEnvioStripMenuItem8.Enabled = ativar
        ToolStripMenuSistemas.Enabled = ativar
        AgendamentoToolStripMenuItem.Enabled = ativar
        tsm_enviar_agora.Enabled = ativar And logado
        tsm_baixar_arquivo.Enabled = ativar And logado
        cmd_inicia_backup_ext.Text = "Executar backup local"
        cmd_inicia_backup_ext.Enabled = ativar Or bkp_externo_run
    End Sub

    Public Sub Cancelar_bkp()
        mostra_progresso(0, "Backup cancelado!")
        botoes_ativar_desativar("ativar")
        ' The run flag is cleared only after the buttons are restored; "ativar" does not depend on
        ' it for any button.
        bkp_externo_run = False
    End Sub

    Private Sub tsm_baixar_arquivo_Click(sender As Object, e As EventArgs) Handles tsm_baixar_arquivo.Click
        ' Only the first selected row is used, and its first column holds the file name.
        If Me.list_view_on.SelectedItems.Count <> 0 Then
            If (FolderBrowserDialog.ShowDialog() = DialogResult.OK) Then
                dest_down = FolderBrowserDialog.SelectedPath
                dest_down_file = Me.list_view_on.SelectedItems(0).SubItems(0).Text
                botoes_ativar_desativar("desativar")
                ' After "desativar", these two lines fix the buttons for a download: the on-line
                ' one off and the local one on, whatever bkp_externo_run holds.
                cmd_inicia_backup.Enabled = False
                cmd_inicia_backup_ext.Enabled = True
                lbl_status.Text = "Baixando arquivo: " + dest_down_file
                ' The download runs on the BackgroundWorker, so the form stays responsive.
                run_down_now.RunWorkerAsync()
            End If
        Else
            MsgBox("Nenhum backup selecionado!", MsgBoxStyle.Information, sisnome)
        End If
    End Sub

    Private Sub run_down_now_DoWork(sender As Object, e As DoWorkEventArgs) Handles run_down_now.DoWork
        Try
            Using ftp As FluentFTP.FtpClient = conecta_ftp()
                ' The local path is dest_down and the name joined with "\"; the remote path is the
                ' cnpj folder and the same name.
                ftp.DownloadFile(dest_down + "\" + dest_down_file, cnpj + "/" + dest_down_file)
            End Using
        Catch ex As Exception
            GerarLogErro(ex, "140")
            ' Errors are logged and then shown straight from the worker.
            MsgBox(ex.Message, MsgBoxStyle.Critical, sisnome)
        End Try
    End Sub

End Class
