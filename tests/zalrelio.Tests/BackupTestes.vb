Imports System.IO.Compression
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' Drives backup runs of the shared Principal window through its menu items and buttons, then
''' checks the zip archives left in the destination, local and FTP folders. The constructor logs in
''' when needed, empties the three folders, points the program's backup fields at them and writes
''' two small database files that the settings list as sources. Each test starts a run with
''' Tela.Clica so the call returns while dialogs open. Conclui then waits for the closing message
''' box, reads the status label, answers the box and waits for the worker to go idle before any file
''' is checked.
''' </summary>
Public Class BackupTestes

    ''' <summary>
    ''' Tela.Principal starts the program only when no window exists yet, so test instances reuse
    ''' the same form and its state.
    ''' </summary>
    Private ReadOnly p As zalrelio.Principal = Tela.Principal()
    Private ReadOnly destino As String = Path.Combine(Tela.Pasta, "destino")
    Private ReadOnly local As String = Path.Combine(Tela.Pasta, "local")

    ''' <summary>Logs in, empties the folders and writes the two database files of the settings.</summary>
    Public Sub New()
        ' While logged in, the login menu item locks the program instead of opening the login
        ' dialog, so Entra is only called while locked.
        If Not zalrelio.logado Then
            Tela.Entra()
        End If
        Tela.LimpaPasta(destino)
        Tela.LimpaPasta(local)
        Tela.LimpaPasta(Tela.PastaFtp())
        ' These module fields are set directly, next to the settings file; bkp_tipo True selects
        ' the copy run, and the Firebird test sets it to False.
        zalrelio.bkp_destino = destino
        zalrelio.bkp_externo = local
        zalrelio.bkp_tipo = True
        File.WriteAllText(Path.Combine(Tela.Pasta, "BASE1.FDB"), "primeiro banco")
        File.WriteAllText(Path.Combine(Tela.Pasta, "BASE2.FDB"), "segundo banco")
        ' EscreveConfig rewrites the whole settings file, so the base keys return each time and
        ' only db_origens changes; sources are joined with a semicolon.
        Tela.EscreveConfig("db_origens=" + Path.Combine(Tela.Pasta, "BASE1.FDB") + ";" + Path.Combine(Tela.Pasta, "BASE2.FDB"))
    End Sub

    ''' <summary>
    ''' Sorting the bare names makes comparisons between folders independent of directory order, and
    ''' puts BASE1_ at index 0 before BASE2_.
    ''' </summary>
    Private Shared Function Arquivos(pasta As String) As String()
        Return Directory.GetFiles(pasta).Select(Function(a) Path.GetFileName(a)).OrderBy(Function(a) a).ToArray()
    End Function

    ''' <summary>
    ''' Reads only the first entry and returns its name, a colon and its text, e.g.
    ''' "BASE1.FDB:primeiro banco".
    ''' </summary>
    Private Shared Function Conteudo(zip As String) As String
        Using arquivo = ZipFile.OpenRead(zip)
            Using leitor As New StreamReader(arquivo.Entries(0).Open())
                Return arquivo.Entries(0).Name + ":" + leitor.ReadToEnd()
            End Using
        End Using
    End Function

    ''' <summary>Waits for the run's closing message; returns it with the status the tab showed then.</summary>
    Private Function Conclui(status As Label) As String
        ' The label is read while the closing box is still open, so it shows the status the run
        ' ended with, before Responde closes the box.
        Tela.Dialogo("MessageBoxForm")
        Dim lbl_texto As String = Tela.Executa(Function() status.Text)
        Dim texto As String = Tela.Responde()
        ' Waiting until IsBusy is false keeps the next test from starting while the worker still
        ' runs.
        Tela.Espera(Function() Not p.run_backup.IsBusy)
        Return lbl_texto + " | " + texto
    End Function

    <Fact>
    Public Sub Backup_online_por_copia_envia_cada_banco()
        Tela.Clica(Sub() p.ExecutarToolStripMenuItem.PerformClick())
        Assert.Equal("Envio completo! | Backup concluído com sucesso!", Conclui(p.lbl_status))
        Dim zips = Arquivos(destino)
        Assert.Equal(2, zips.Length)
        ' Archive names are the database name, an underscore, a day-month-year date and a
        ' dash-separated time, then .zip.
        Assert.Matches("^BASE1_\d\d-\d\d-\d{4}_\d\d-\d\d-\d\d\.zip$", zips(0))
        Assert.EndsWith("BASE1.FDB:primeiro banco", Conteudo(Path.Combine(destino, zips(0))))
        Assert.EndsWith("BASE2.FDB:segundo banco", Conteudo(Path.Combine(destino, zips(1))))
        ' The same two names must reach the FTP folder and the local copy folder.
        Assert.Equal(zips, Arquivos(Tela.PastaFtp()))
        Assert.Equal(zips, Arquivos(local))
        ' The online count is updated after the run finishes, so it is polled rather than read
        ' once.
        Tela.Espera(Function() Tela.Executa(Function() p.lbl_arq_on.Text = "2"))
    End Sub

    <Fact>
    Public Sub Backup_online_pelo_servidor_firebird()
        Dim pasta_fb As String = Path.Combine(Tela.Pasta, "fb")
        Tela.LimpaPasta(pasta_fb)
        For Each nome In {"FB1.FDB", "FB2.FDB"}
            ' Needs a Firebird server on localhost: real empty databases give the server-side
            ' backup something to read, unlike the text files written by the constructor.
            FbConnection.CreateDatabase("DataSource=localhost;Database=" + Path.Combine(pasta_fb, nome) + ";User=SYSDBA;Password=masterkey")
        Next
        Tela.EscreveConfig("db_origens=" + Path.Combine(pasta_fb, "FB1.FDB") + ";" + Path.Combine(pasta_fb, "FB2.FDB"))
        zalrelio.bkp_tipo = False
        Tela.Clica(Sub() p.ExecutarToolStripMenuItem.PerformClick())
        Assert.Equal("Envio completo! | Backup concluído com sucesso!", Conclui(p.lbl_status))
        Dim zips = Arquivos(Tela.PastaFtp())
        ' The first four characters keep "FB1_" and "FB2_", so the timestamp part is ignored.
        Assert.Equal({"FB1_", "FB2_"}, zips.Select(Function(z) z.Substring(0, 4)))
        Assert.Equal(zips, Arquivos(destino))
        Using arquivo = ZipFile.OpenRead(Path.Combine(destino, zips(0)))
            Assert.EndsWith("_FB1.fbk", arquivo.Entries(0).Name)
            Assert.True(arquivo.Entries(0).Length > 0)
        End Using
    End Sub

    <Fact>
    Public Sub Banco_ausente_termina_com_erro()
        Tela.EscreveConfig("db_origens=" + Path.Combine(Tela.Pasta, "NAO_EXISTE.FDB"))
        Tela.Clica(Sub() p.ExecutarToolStripMenuItem.PerformClick())
        ' The error box appears before the closing box and must be answered first; otherwise
        ' Conclui would find it instead.
        Assert.StartsWith("Erro ao gerar copia de backup: Arquivo para Backup não encontrado. VERIFIQUE!", Tela.Responde())
        Assert.Equal("Envio executado com erro. VERIFIQUE! | Backup executado com erro. VERIFIQUE!", Conclui(p.lbl_status))
        Assert.Empty(Arquivos(Tela.PastaFtp()))
    End Sub

    <Fact>
    Public Sub Banco_que_falha_antes_do_ultimo_termina_com_erro()
        ' The missing database comes first. BASE1 must still be uploaded afterwards, yet the run
        ' as a whole reports an error.
        Tela.EscreveConfig("db_origens=" + Path.Combine(Tela.Pasta, "NAO_EXISTE.FDB") + ";" + Path.Combine(Tela.Pasta, "BASE1.FDB"))
        Tela.Clica(Sub() p.ExecutarToolStripMenuItem.PerformClick())
        Assert.StartsWith("Erro ao gerar copia de backup: Arquivo para Backup não encontrado. VERIFIQUE!", Tela.Responde())
        Assert.Equal("Envio executado com erro. VERIFIQUE! | Backup executado com erro. VERIFIQUE!", Conclui(p.lbl_status))
        Assert.Equal({"BASE1_"}, Arquivos(Tela.PastaFtp()).Select(Function(z) z.Substring(0, 6)))
    End Sub

    <Fact>
    Public Sub Clique_durante_o_backup_cancela()
        ' Both clicks run inside one Invoke, so the second lands while the worker from the first
        ' is busy and acts as a cancel.
        Tela.Executa(Sub()
                         p.tb_control.SelectedTab = p.geral
                         p.cmd_inicia_backup.PerformClick()
                         p.cmd_inicia_backup.PerformClick()
                     End Sub)
        Tela.Espera(Function() Not p.run_backup.IsBusy)
        Tela.Executa(Sub()
                         Assert.Equal("Backup cancelado!", p.lbl_status.Text)
                         ' A cancel resets the progress bar to 0 and restores the button's enabled
                         ' state and its original text.
                         Assert.Equal(0, p.pbar.Value)
                         Assert.True(p.cmd_inicia_backup.Enabled)
                         Assert.Equal("&Executar backup on-line", p.cmd_inicia_backup.Text)
                     End Sub)
        Assert.Empty(Arquivos(Tela.PastaFtp()))
    End Sub

    <Fact>
    Public Sub Backup_local_pede_a_pasta_e_nao_envia()
        Dim escolhida As String = Path.Combine(Tela.Pasta, "escolhida")
        Tela.LimpaPasta(escolhida)
        ' Emptying both the field and the text box makes the offline run ask for a folder, which
        ' EscolhePasta presets in the dialog and accepts.
        zalrelio.bkp_externo = ""
        Tela.Executa(Sub() p.txt_destino_bkp_ext.Text = "")
        Tela.EscolhePasta(escolhida, Sub() p.ExecutarBackupOfflineToolStripMenuItem.PerformClick())
        Assert.Equal("Backup completo! | Backup concluído com sucesso!", Conclui(p.lbl_status_ext))
        Assert.Equal(2, Arquivos(escolhida).Length)
        Assert.Empty(Arquivos(Tela.PastaFtp()))
        ' The chosen folder is written back to the settings file, and bkp_externo_run is false
        ' once the run has ended.
        Assert.Equal(escolhida, zalrelio.ler_conf("config", "bkp_externo"))
        Assert.False(zalrelio.bkp_externo_run)
    End Sub
End Class
