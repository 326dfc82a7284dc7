''' <summary>
''' Login dialog that checks the typed password against a fixed list of accepted values and passes
''' the result to SetLogado. SetLogado enables or disables the backup, database, service and
''' settings controls on the Principal form and records the state in the shared logado flag. The
''' form disposes itself after every OK click, whether or not the password matched.
''' </summary>
Public Class login
    Private Sub login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = sisnome
    End Sub
    ''' <summary>
    ''' Both branches set the same controls to opposite values, so each call fully reverses the last
    ''' one; a control added to one branch needs its mirror line in the other.
    ''' </summary>
    Public Sub SetLogado(ByVal login As Boolean)
        If login = True Then
            Principal.cmd_iniciar_sbs.Enabled = True
            Principal.cmd_iniciar_firebird.Enabled = True
            Principal.cmd_open_serv.Enabled = True
            Principal.tsm_enviar_agora.Enabled = True
            Principal.tsm_remover_off.Enabled = True
            Principal.tsm_remover_on.Enabled = True
            Principal.tsm_baixar_arquivo.Enabled = True
            Principal.ConfiguraçõesToolStripMenuItem.Enabled = True
            ' While logged in, this menu item reads as the lock command; locking turns it back
            ' into Login.
            Principal.LoginToolStripMenuItem.Text = "Bloquear"
            Principal.cmd_add_banco.Enabled = True
            Principal.cmd_del_bkp.Enabled = True
            Principal.cmd_find_db.Enabled = True
            Principal.txt_orig_db.Enabled = True
            Principal.cmd_inicia_backup.Enabled = True
            Principal.ExecutarToolStripMenuItem.Enabled = True
            Principal.cmd_open_bkp_on.Enabled = True
            logado = True
        Else
            Principal.cmd_iniciar_sbs.Enabled = False
            Principal.cmd_iniciar_firebird.Enabled = False
            Principal.cmd_open_serv.Enabled = False
            Principal.tsm_enviar_agora.Enabled = False
            Principal.tsm_remover_off.Enabled = False
            Principal.tsm_remover_on.Enabled = False
            Principal.tsm_baixar_arquivo.Enabled = False
            Principal.ConfiguraçõesToolStripMenuItem.Enabled = False
            Principal.LoginToolStripMenuItem.Text = "Login"
            Principal.cmd_add_banco.Enabled = False
            Principal.cmd_del_bkp.Enabled = False
            Principal.cmd_find_db.Enabled = False
            Principal.txt_orig_db.Enabled = False
            Principal.cmd_inicia_backup.Enabled = False
            Principal.ExecutarToolStripMenuItem.Enabled = False
            Principal.cmd_open_bkp_on.Enabled = False
            logado = False
        End If
    End Sub

    Private Sub cmd_ok_Click(sender As Object, e As EventArgs) Handles cmd_ok.Click
        ' Two passwords are accepted, each written out in three casings.
        If txt_login.Text = "<senha_1>" Or txt_login.Text = "<SENHA_1>" Or txt_login.Text = "<Senha_1>" Or txt_login.Text = "<senha_2>" Or txt_login.Text = "<SENHA_2>" Or txt_login.Text = "<Senha_2>" Then
            SetLogado(True)
        ElseIf Not txt_login.Text = "" Then
            SetLogado(False)
            MsgBox("Senha incorreta!", MsgBoxStyle.Exclamation, sisnome)
        End If
        ' This runs on every path, so a wrong password can only be retried by reopening the
        ' dialog.
        Dispose()
    End Sub
End Class
