Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's default Principal on a window thread of its own, as the program does, and
''' answers its message boxes and dialogs as a user would.
''' </summary>
Public Class Tela

    Public Shared ReadOnly Pasta As String = Path.Combine(Path.GetTempPath(), "prinedor_testes")
    Private Shared _principal As zalrelio.Principal
    Private Shared _invocador As Control

    Public Shared Function Principal() As zalrelio.Principal
        If _principal Is Nothing Then
            Inicia()
        End If
        Return _principal
    End Function

    ''' <summary>
    ''' Starts the program anew, with a settings file of its own. Mono's forms post the
    ''' BackgroundWorker's events to the first window thread, so every start uses that thread.
    ''' </summary>
    Public Shared Sub Inicia()
        If _invocador Is Nothing Then
            Dim pronto As New ManualResetEvent(False)
            Dim ui As New Thread(Sub()
                                     _invocador = New Control()
                                     _invocador.CreateControl()
                                     pronto.Set()
                                     Application.Run()
                                 End Sub)
            ui.SetApartmentState(ApartmentState.STA)
            ui.IsBackground = True
            ui.Start()
            pronto.WaitOne()
        End If
        LimpaPasta(Pasta)
        EscreveConfig("db_origens=" + Path.Combine(Pasta, "BASE1.FDB") + ";" + Path.Combine(Pasta, "BASE2.FDB"))
        _invocador.Invoke(Sub()
                              If _principal IsNot Nothing Then
                                  _principal.Close()
                              End If
                              _principal = Global.zalrelio.My.MyProject.Forms.Principal
                              SemBufferDuplo(_principal)
                              _principal.Show()
                          End Sub)
        Espera(Function() Executa(Function() Not _principal.lbl_load_bkps.Visible))
    End Sub

    ''' <summary>
    ''' The backup's worker thread changes labels and progress bars, as on Windows. Mono keeps a
    ''' region per double-buffered control that Invalidate replaces and painting trims, and the two
    ''' threads then corrupt it; drawn straight to the window, the controls keep no such region.
    ''' </summary>
    Private Shared Sub SemBufferDuplo(controle As Control)
        Dim privado = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        GetType(Control).GetMethod("SetStyle", privado).Invoke(controle, {ControlStyles.OptimizedDoubleBuffer Or ControlStyles.DoubleBuffer, False})
        GetType(Control).GetField("force_double_buffer", privado)?.SetValue(controle, False)
        For Each filho As Control In controle.Controls
            SemBufferDuplo(filho)
        Next
    End Sub

    ''' <summary>Writes the settings file in the program's folder.</summary>
    Public Shared Sub EscreveConfig(ParamArray extras() As String)
        File.WriteAllLines(zalrelio.arq_conf(), {"[config]", "razao=Empresa Teste Ltda", "cnpj=99888777000166",
            "host_ftp=localhost", "host_ftp_login=prinedor", "host_ftp_senha=prinedor",
            "bkp_destino=" + Path.Combine(Pasta, "destino"), "bkp_externo=" + Path.Combine(Pasta, "local"),
            "bkp_tipo=1", "bkp_host=localhost"}.Concat(extras))
    End Sub

    Public Shared Function Executa(Of T)(acao As Func(Of T)) As T
        Return CType(_principal.Invoke(acao), T)
    End Function

    Public Shared Sub Executa(acao As Action)
        _principal.Invoke(acao)
    End Sub

    ''' <summary>Starts a click without waiting for it, since it may open a dialog.</summary>
    Public Shared Sub Clica(acao As Action)
        _principal.BeginInvoke(acao)
    End Sub

    Public Shared Sub Espera(condicao As Func(Of Boolean), Optional segundos As Integer = 120)
        Dim fim = DateTime.Now.AddSeconds(segundos)
        Do Until condicao()
            If DateTime.Now > fim Then
                Throw New TimeoutException("A janela não chegou ao estado esperado.")
            End If
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Waits for an open window, besides Principal, of the given type name.</summary>
    Public Shared Function Dialogo(tipo As String) As Form
        Dim achado As Form = Nothing
        Espera(Function()
                   achado = Executa(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = tipo And f.Visible And Not f.IsDisposed))
                   Return achado IsNot Nothing
               End Function)
        Return achado
    End Function

    ''' <summary>Waits for a message box, answers it and returns its text.</summary>
    Public Shared Function Responde(Optional resposta As DialogResult = DialogResult.OK) As String
        Dim caixa As Form = Dialogo("MessageBoxForm")
        Dim texto As String = CStr(caixa.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(caixa))
        caixa.Invoke(Sub() caixa.DialogResult = resposta)
        Espera(Function() Executa(Function() Not Application.OpenForms.Cast(Of Form)().Contains(caixa)))
        Return texto
    End Function

    ''' <summary>Picks the folder in the folder dialog that the click opens.</summary>
    Public Shared Sub EscolhePasta(pasta_escolhida As String, clique As Action)
        Directory.CreateDirectory(pasta_escolhida)
        Executa(Sub() _principal.FolderBrowserDialog.SelectedPath = pasta_escolhida)
        Clica(clique)
        Dim dialogo_pasta As Form = Dialogo("DialogForm")
        dialogo_pasta.Invoke(Sub() dialogo_pasta.AcceptButton.PerformClick())
    End Sub

    ''' <summary>Logs in through Backup > Login with the given password.</summary>
    Public Shared Sub Entra(Optional senha As String = "<senha_1>", Optional espera_fechar As Boolean = True)
        Clica(Sub() _principal.LoginToolStripMenuItem.PerformClick())
        Dim frm_login = CType(Dialogo("login"), zalrelio.login)
        Clica(Sub()
                  frm_login.txt_login.Text = senha
                  frm_login.cmd_ok.PerformClick()
              End Sub)
        If espera_fechar Then
            Espera(Function() frm_login.IsDisposed)
        End If
    End Sub

    Public Shared Sub Bloqueia()
        If zalrelio.logado Then
            Executa(Sub() _principal.LoginToolStripMenuItem.PerformClick())
        End If
    End Sub

    ''' <summary>The cnpj folder on the FTP server of stubs/ftp.sh.</summary>
    Public Shared Function PastaFtp() As String
        Return Path.Combine(If(Environment.GetEnvironmentVariable("FTP_HOME"), "/tmp/prinedor_ftp"), zalrelio.cnpj)
    End Function

    Public Shared Sub LimpaPasta(pasta_limpa As String)
        If Directory.Exists(pasta_limpa) Then
            Directory.Delete(pasta_limpa, True)
        End If
        Directory.CreateDirectory(pasta_limpa)
    End Sub
End Class
