''' <summary>
''' Exercises the online tab's listing, removal and download of archives in the FTP folder, plus the
''' local-folder buttons and archive cleanup. The constructor logs in when needed, fills the FTP
''' folder with two zero-filled archives of 2048 and 1024 bytes with fixed write times, and sets
''' EXPLORER_LOG to a file. Folder-opening calls can then be checked from what gets written there.
''' Atualiza clears the count label, clicks refresh and polls until the expected count shows, so
''' each test starts from a reloaded list.
''' </summary>
Public Class OnlineTestes

    Private ReadOnly p As zalrelio.Principal = Tela.Principal()
    Private ReadOnly log_explorer As String = Path.Combine(Tela.Pasta, "explorer.log")

    ''' <summary>Logs in and leaves two archives in the cnpj folder on the FTP server.</summary>
    Public Sub New()
        If Not zalrelio.logado Then
            Tela.Entra()
        End If
        Tela.LimpaPasta(Tela.PastaFtp())
        ' New Byte(2047) holds 2048 bytes because the bound is the last index; the list shows this
        ' size as 2 KB.
        File.WriteAllBytes(Path.Combine(Tela.PastaFtp(), "BASE1_01-12-2026_10-00-00.zip"), New Byte(2047) {})
        File.WriteAllBytes(Path.Combine(Tela.PastaFtp(), "BASE2_02-12-2026_10-00-00.zip"), New Byte(1023) {})
        ' The fixed write times give the list and the last-upload label known values, with BASE2
        ' as the newer archive.
        File.SetLastWriteTime(Path.Combine(Tela.PastaFtp(), "BASE1_01-12-2026_10-00-00.zip"), New DateTime(2026, 12, 1, 10, 0, 0))
        File.SetLastWriteTime(Path.Combine(Tela.PastaFtp(), "BASE2_02-12-2026_10-00-00.zip"), New DateTime(2026, 12, 2, 10, 0, 0))
        File.Delete(log_explorer)
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log_explorer)
        Atualiza(2)
    End Sub

    Private Sub Atualiza(quantos As Integer)
        Tela.Executa(Sub()
                         p.tb_control.SelectedTab = p.geral
                         ' Emptying the label first makes the poll wait for this refresh, not pass
                         ' on a count left over from before.
                         p.lbl_arq_on.Text = ""
                         p.cmd_update_data.PerformClick()
                     End Sub)
        Tela.Espera(Function() Tela.Executa(Function() p.lbl_arq_on.Text = quantos.ToString()))
    End Sub

    Private Sub Seleciona(nome As String)
        ' First throws when no row has that name, which fails the test.
        Tela.Executa(Sub() p.list_view_on.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = nome).Selected = True)
    End Sub

    <Fact>
    Public Sub Lista_mostra_nome_tamanho_e_data()
        Tela.Executa(Sub()
                         Dim linha = p.list_view_on.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "BASE1_01-12-2026_10-00-00.zip")
                         ' 2048 / 1024 = 2, formatted with N2 in the current culture plus " KB";
                         ' building the expected text the same way keeps the decimal separator out
                         ' of the test.
                         Assert.Equal(2D.ToString("N2") + " KB", linha.SubItems(1).Text)
                         Assert.Equal("01/12/2026 10:00:00", linha.SubItems(2).Text)
                         ' The last-upload label shows the newest write time, which belongs to
                         ' BASE2.
                         Assert.Equal("02/12/2026 10:00:00", p.lbl_ultimo_envio.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Remover_apaga_no_servidor_e_recarrega()
        ' With no row selected, the click only warns and deletes nothing.
        Tela.Clica(Sub() p.tsm_remover_on.PerformClick())
        Assert.Equal("Nenhum backup selecionado!", Tela.Responde())
        Seleciona("BASE1_01-12-2026_10-00-00.zip")
        Tela.Clica(Sub() p.tsm_remover_on.PerformClick())
        ' Answering Yes to the confirmation that names the archive deletes it on the server, and
        ' the list then reloads to one entry.
        Assert.Contains("Descrição: BASE1_01-12-2026_10-00-00.zip", Tela.Responde(DialogResult.Yes))
        Tela.Espera(Function() Tela.Executa(Function() p.lbl_arq_on.Text = "1"))
        Assert.Equal({"BASE2_02-12-2026_10-00-00.zip"}, Directory.GetFiles(Tela.PastaFtp()).Select(Function(a) Path.GetFileName(a)))
        Assert.Equal("BASE2_02-12-2026_10-00-00.zip", Tela.Executa(Function() p.list_view_on.Items(0).Text))
    End Sub

    <Fact>
    Public Sub Baixar_arquivo_salva_na_pasta_e_abre()
        Dim pasta_down As String = Path.Combine(Tela.Pasta, "baixados")
        Tela.LimpaPasta(pasta_down)
        Seleciona("BASE2_02-12-2026_10-00-00.zip")
        Tela.EscolhePasta(pasta_down, Sub() p.tsm_baixar_arquivo.PerformClick())
        ' The status label is read while the completion box is still open; Responde then answers
        ' it.
        Tela.Dialogo("MessageBoxForm")
        Assert.Equal("Arquivo baixado com sucesso!", Tela.Executa(Function() p.lbl_status.Text))
        Assert.Equal("Donwload concluído!", Tela.Responde())
        ' The downloaded copy must keep the 1024 bytes written in the constructor.
        Assert.Equal(1024, New FileInfo(Path.Combine(pasta_down, "BASE2_02-12-2026_10-00-00.zip")).Length)
        ' The folder is opened only after the box is answered, so the log is polled.
        Tela.Espera(Function() File.Exists(log_explorer) AndAlso File.ReadAllText(log_explorer).Contains("BASE2_02-12-2026_10-00-00.zip"))
        Assert.StartsWith("explorer.exe " + pasta_down, File.ReadAllText(log_explorer))
        Tela.Executa(Sub() Assert.True(p.cmd_inicia_backup.Enabled))
        Tela.Executa(Sub() Assert.True(p.cmd_inicia_backup_ext.Enabled))
    End Sub

    <Fact>
    Public Sub Pasta_local_escolhida_e_aberta()
        Dim escolhida As String = Path.Combine(Tela.Pasta, "pasta_local")
        Tela.LimpaPasta(escolhida)
        Tela.Executa(Sub() p.tb_control.SelectedTab = p.bkpoff)
        ' Choosing a folder fills the text box and saves it to the settings under bkp_externo.
        Tela.EscolhePasta(escolhida, Sub() p.cmd_dest_bkp_ext.PerformClick())
        Tela.Espera(Function() Tela.Executa(Function() p.txt_destino_bkp_ext.Text = escolhida))
        Assert.Equal(escolhida, zalrelio.ler_conf("config", "bkp_externo"))
        Tela.Executa(Sub() p.cmd_open_bkp_off.PerformClick())
        Tela.Espera(Function() File.Exists(log_explorer))
        Assert.StartsWith("explorer.exe " + escolhida, File.ReadAllText(log_explorer))
    End Sub

    <Fact>
    Public Sub Abrir_pasta_local_sem_destino_avisa()
        Tela.Executa(Sub()
                         p.tb_control.SelectedTab = p.bkpoff
                         p.txt_destino_bkp_ext.Text = ""
                     End Sub)
        Tela.Clica(Sub() p.cmd_open_bkp_off.PerformClick())
        ' With an empty destination, the open button only warns.
        Assert.Equal("Destino do backup local não configurado, verifique!", Tela.Responde())
    End Sub

    <Fact>
    Public Sub Manutencao_mantem_os_mais_novos()
        ' Adding five archives dated days 3 to 7 makes seven files. With a limit of 5,
        ' manut_backup must drop the two oldest, which are the constructor's BASE1 and BASE2
        ' archives.
        For dia = 3 To 7
            Dim arquivo As String = Path.Combine(Tela.PastaFtp(), "BASE_0" & dia & ".zip")
            File.WriteAllText(arquivo, "x")
            File.SetLastWriteTime(arquivo, New DateTime(2026, 12, dia))
        Next
        zalrelio.bkp_limite = 5
        ' Called directly on the test thread, not through Tela.Executa.
        p.manut_backup()
        Assert.Equal({"BASE_03.zip", "BASE_04.zip", "BASE_05.zip", "BASE_06.zip", "BASE_07.zip"},
                     Directory.GetFiles(Tela.PastaFtp()).Select(Function(a) Path.GetFileName(a)).OrderBy(Function(a) a))
    End Sub
End Class
