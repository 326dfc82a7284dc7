''' <summary>
''' Checks the window's start-up state and the lock that the login menu item toggles.
''' ConfereBloqueado holds the locked-state rule the tests share: the start button is disabled and
''' the menu item reads "Login". Because the tests share one Principal, each one that needs a known
''' state calls Bloqueia first, and Bloqueia clicks the item only when zalrelio.logado is true.
''' </summary>
Public Class InicioTestes

    Private Shared Sub ConfereBloqueado(p As zalrelio.Principal)
        Tela.Executa(Sub()
                         Assert.False(p.cmd_inicia_backup.Enabled)
                         Assert.Equal("Login", p.LoginToolStripMenuItem.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Inicio_mostra_as_configuracoes_e_bloqueia()
        ' Inicia restarts the program with a fresh settings file, so the values below come from
        ' EscreveConfig's base keys.
        Tela.Inicia()
        Dim p = Tela.Principal()
        Tela.Executa(Sub()
                         Assert.Equal("prinedor Backup", p.Text)
                         Assert.Equal("Empresa Teste Ltda", p.txt_razao.Text)
                         Assert.Equal("99888777000166", p.txt_cnpj_cpf.Text)
                         Assert.Equal(Path.Combine(Tela.Pasta, "local"), p.txt_destino_bkp_ext.Text)
                         ' The list order is not asserted, because the item texts are sorted
                         ' before comparing.
                         Assert.Equal({Path.Combine(Tela.Pasta, "BASE1.FDB"), Path.Combine(Tela.Pasta, "BASE2.FDB")}, p.list_view_bancos.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t))
                         Assert.Equal("2", p.lbl_n_banco.Text)
                     End Sub)
        ConfereBloqueado(p)
    End Sub

    <Fact>
    Public Sub Login_libera_e_bloquear_trava()
        Dim p = Tela.Principal()
        Tela.Bloqueia()
        Tela.Entra()
        Tela.Executa(Sub()
                         Assert.True(p.cmd_inicia_backup.Enabled)
                         Assert.True(p.cmd_add_banco.Enabled)
                         Assert.Equal("Bloquear", p.LoginToolStripMenuItem.Text)
                     End Sub)
        Tela.Bloqueia()
        ConfereBloqueado(p)
    End Sub

    <Fact>
    Public Sub Senha_errada_ou_vazia_nao_libera()
        Dim p = Tela.Principal()
        Tela.Bloqueia()
        ' The test does not wait for the login form to close, because the warning box must be
        ' answered first.
        Tela.Entra("errada", False)
        Assert.Equal("Senha incorreta!", Tela.Responde())
        Tela.Entra("")
        ConfereBloqueado(p)
    End Sub

    <Fact>
    Public Sub Nota_da_versao_mostra_a_mais_nova_primeiro()
        Dim p = Tela.Principal()
        Tela.Clica(Sub() p.mnu_ajuda_nota_versao.PerformClick())
        Dim nota = CType(Tela.Dialogo("sis_nota"), zalrelio.sis_nota)
        Tela.Executa(Sub()
                         Assert.Equal("prinedor Backup", nota.Text)
                         Assert.Equal(" * 1.2.1.3 - 26/08/2026", nota.txtsobre.Items(0))
                         ' Button1 closes the note, which IsDisposed then confirms.
                         nota.Button1.PerformClick()
                     End Sub)
        Assert.True(nota.IsDisposed)
    End Sub
End Class
