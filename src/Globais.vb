Imports System.IO

''' <summary>
''' Values shared by the forms, read from the settings file config.ini in the program's folder
''' (section [config], each key named after the variable it fills), and the helpers that write
''' the settings and the error log.
''' </summary>
Public Module Globais

    Public sisnome As String = "prinedor Backup"
    Public logado As Boolean = False
    Public msg_tray As Boolean = False

    Public cnpj As String = ""
    Public host_ftp As String = ""
    Public host_ftp_login As String = ""
    Public host_ftp_senha As String = ""

    Public bkp_destino As String = ""
    Public bkp_externo As String = ""
    Public bkp_externo_run As Boolean = False
    Public bkp_nome As String = ""
    Public inf_bkp_nome As Boolean = False
    Public inf_datetime As Boolean = False
    Public bkp_tipo As Boolean = True
    Public bkp_host As String = ""
    Public inf_login_senha As Boolean = False
    Public db_login As String = ""
    Public db_senha As String = ""
    Public bkp_limite As Integer = 5

    ' Up to 20 databases (release note 1.1.9.8); empty entries are skipped by the backup.
    Public db_origens(19) As String

    Public bkp_file As String = ""
    Public bkp_file_ext As String = ""
    Public bkp_zip As String = ""
    Public bkp_zip_name As String = ""
    Public bkp_sem_erros As Boolean = True
    Public run_bkp_now As Boolean = False

    Public dest_down As String = ""
    Public dest_down_file As String = ""

    ''' <summary>
    ''' Resolves to the program's own folder, not the current working directory, so the settings
    ''' file stays next to the executable.
    ''' </summary>
    Public Function arq_conf() As String
        Return Path.Combine(My.Application.Info.DirectoryPath, "config.ini")
    End Function

    ''' <summary>
    ''' Scans the file from top to bottom and remembers the last [section] header it saw. It returns
    ''' the trimmed text after the first matching key=, so "bkp_limite=5" under [config] gives "5".
    ''' A missing file or key gives an empty string, and a key written with a space before = is not
    ''' found.
    ''' </summary>
    Public Function ler_conf(secao As String, chave As String) As String
        Dim secao_atual As String = ""
        If File.Exists(arq_conf()) Then
            For Each linha As String In File.ReadAllLines(arq_conf())
                linha = linha.Trim()
                If linha.StartsWith("[") Then
                    secao_atual = linha.Trim("["c, "]"c)
                ElseIf secao_atual = secao And linha.StartsWith(chave + "=") Then
                    Return linha.Substring(chave.Length + 1).Trim()
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Rewrites the whole file on every call. The first matching key in the section is replaced in
    ''' place. Otherwise the pair goes after the section's last line, or a new section is added at
    ''' the end.
    ''' </summary>
    Public Sub grava_conf_run(secao As String, chave As String, valor As String)
        Dim linhas As New List(Of String)
        If File.Exists(arq_conf()) Then
            linhas.AddRange(File.ReadAllLines(arq_conf()))
        End If
        Dim secao_atual As String = ""
        Dim fim_secao As Integer = -1
        For i As Integer = 0 To linhas.Count - 1
            Dim linha As String = linhas(i).Trim()
            If linha.StartsWith("[") Then
                secao_atual = linha.Trim("["c, "]"c)
            ElseIf secao_atual = secao And linha.StartsWith(chave + "=") Then
                ' The replaced line keeps no indentation or spacing it had before.
                linhas(i) = chave + "=" + valor
                File.WriteAllLines(arq_conf(), linhas)
                Exit Sub
            End If
            ' Each line inside the section, header included, moves the insertion point. So for
            ' [config], a=1, [x], a new key lands at index 2, before [x].
            If secao_atual = secao Then
                fim_secao = i
            End If
        Next
        ' When the section is absent, or there is no file at all, the header is appended and the
        ' key goes right after it.
        If fim_secao = -1 Then
            linhas.Add("[" + secao + "]")
            fim_secao = linhas.Count - 1
        End If
        linhas.Insert(fim_secao + 1, chave + "=" + valor)
        File.WriteAllLines(arq_conf(), linhas)
    End Sub

    Public Sub gravar_conf_ext()
        grava_conf_run("config", "bkp_externo", bkp_externo)
    End Sub

    ''' <summary>
    ''' Each entry is one line holding the timestamp, the caller's code and the message. A failure
    ''' to write is swallowed, so logging never throws back into the caller.
    ''' </summary>
    Public Sub GerarLogErro(ex As Exception, code As String)
        Try
            File.AppendAllText(Path.Combine(My.Application.Info.DirectoryPath, "log_erros.txt"), DateTime.Now.ToString() + " - " + code + " - " + ex.Message + vbCrLf)
        Catch

        End Try
    End Sub

End Module
