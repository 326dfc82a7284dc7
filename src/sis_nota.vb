''' <summary>
''' A dialog that lists the release notes newest first, one line per ListBox item. All its text
''' comes from string literals added in the Load handler, and nothing is read from files or
''' settings.
''' </summary>
Public Class sis_nota
    ''' <summary>
    ''' Items are appended without clearing the list first. That holds because Load fires once per
    ''' instance, and the close button disposes the instance, so each opening starts from an empty
    ''' ListBox.
    ''' </summary>
    Private Sub sis_nota_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This replaces the "#" title set in InitializeComponent, so the window shows the program
        ' name. It runs in Load, before the form is first painted, so the "#" title never appears
        ' on screen.
        Text = sisnome

        ' The display order is the order of these Add calls, since the ListBox is not set to sort.
        ' A new release therefore goes above this line to keep the newest entry on top. Each
        ' release is a header, an empty line, one line per change and a closing empty line, so N
        ' changes take N + 3 items. This block has 2 changes and takes 5.
        txtsobre.Items.Add(" * 1.2.1.3 - 26/08/2026")
        ' Empty strings become blank rows, and they are the only spacing between a header and its
        ' changes, because every item is drawn at the fixed 16-pixel ItemHeight. With
        ' MultiExtended selection these blank rows can still be selected along with the text.
        txtsobre.Items.Add("")
        ' Each Add appends at the end of Items and returns the new item's index, which is
        ' discarded here. The header is at index 0 and the blank row at index 1, so this first
        ' change lands at index 2 and the next one at index 3.
        txtsobre.Items.Add("- Correção na indentificação do host na configuração inicial;")
        ' In most blocks every change but the last ends with a semicolon and the last one ends
        ' with a period. To add a change at the bottom of a block and keep that pattern, turn the
        ' old last line's period into a semicolon.
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        ' This closing blank row is index 4, so the first block fills indices 0 to 4 and the next
        ' header starts at index 5. Without it, the next header would sit directly under this
        ' block's last change with no gap between them.
        txtsobre.Items.Add("")

        ' A header's index is the sum of the item counts of all blocks above it, here 5. A release
        ' inserted at the top shifts every index below by its own N + 3, so a two-change release
        ' would move this header from 5 to 10.
        txtsobre.Items.Add(" * 1.2.1.2 - 27/03/2026")
        txtsobre.Items.Add("")
        ' Items accepts duplicate values, so this sentence, repeated at the end of many blocks,
        ' becomes a separate item each time. A lookup such as Items.IndexOf on this text returns
        ' only its first occurrence, index 3. Any code that needs one particular row has to find
        ' it by index, not by text.
        txtsobre.Items.Add("- Correção na rotina de reinício periódico do serviço;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' Two two-change blocks of 5 items each sit above it, so this header lands at index 10 and
        ' its block runs through index 14.
        txtsobre.Items.Add(" * 1.2.0.0 - 10/12/2025")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Desativada verificção forçada de proxy;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add(" * 1.1.9.9 - 08/12/2025")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina que cria o diretório on-line para backup;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add(" * 1.1.9.8 - 25/06/2025")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Ateração no limite de bancos para backup para 20 bancos distintos;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' Each of the first six blocks has two changes and takes 5 items, so their headers fall on
        ' multiples of 5: 0, 5, 10, 15, 20 and this one at 25.
        txtsobre.Items.Add(" * 1.1.9.7 - 08/04/2025")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correções na rotina de adição de banco de dados na tela principal;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' Four changes make this block 7 items long, indices 30 to 36. That is one header, one
        ' blank row, four changes and one closing blank, the N + 3 rule with N = 4.
        txtsobre.Items.Add(" * 1.1.9.6 - 20/12/2024")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado no aplicativo de update automático;")
        txtsobre.Items.Add("- Atualização do componente SFTP;")
        txtsobre.Items.Add("- Correção na rotina de remoção de backups antigos;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' With 9 changes this block takes 12 items, indices 37 to 48, the longest block in the
        ' list. It pushes every header below it 12 places further down.
        txtsobre.Items.Add(" * 1.1.9.5 - 05/11/2024")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionada rotina de download de backup on-line;")
        ' Items.Add takes an Object, and the ListBox shows each item's ToString result, which for
        ' a String is the text itself. So these literals appear exactly as written, including the
        ' leading "- " that sets changes apart from headers.
        txtsobre.Items.Add("- Adicionada na rotina leitura do arquivo CONF.INI do GDOOR;")
        ' Lines this long are clipped at the list's right edge, since no horizontal scroll bar is
        ' enabled on the ListBox. Its anchors on all four sides let the user widen the window to
        ' see more.
        txtsobre.Items.Add("- Adicionada na rotina registro manual por CNPJ na tela de configuração inicial;")
        txtsobre.Items.Add("- Adicionada rotina de instalação do serviço na tela de configuração inicial;")
        txtsobre.Items.Add("- Ateração na rotina de listagem do backup on-line de SFTP para JSON;")
        txtsobre.Items.Add("- Ateração visual da tela de configuração inicial;")
        txtsobre.Items.Add("- Ateração visual da tela inicial;")
        txtsobre.Items.Add("- Removida rotina de backup de XMLs;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' The 37 items of the seven blocks before the large one, plus that block's 12, put this
        ' header at index 49.
        txtsobre.Items.Add(" * 1.1.9.4 - 12/09/2024")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de conexão/desconexão com servidor SFTP;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' Three changes give this block 6 items, indices 54 to 59, so the following header lands
        ' at index 60.
        txtsobre.Items.Add(" * 1.1.9.2 - 17/06/2024")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de atualização de data e hora da última atualização;")
        txtsobre.Items.Add("- Correção na rotina leitura do arquivo CONF.INI do SIAD;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' This two-change block starts at index 60 and spans indices 60 to 64, which puts the next
        ' header at index 65.
        txtsobre.Items.Add(" * 1.1.8.9 - 14/03/2024")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de envio de backup on-line;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add(" * 1.1.8.8 - 13/12/2023")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionada rotina de backup local automático ao concluir backup on-line;")
        txtsobre.Items.Add("- Adicionada rotina que desativa backup automático se a empresa estiver desativada no MODSIAD;")
        txtsobre.Items.Add("- Ateração no visual da tela inicial;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' This header lands at index 72, and its 5 changes make an 8-item block. Its last change
        ' is not the shared closing sentence but still ends with the period, so the period goes
        ' with whatever line comes last.
        txtsobre.Items.Add(" * 1.1.8.7 - 27/11/2023")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado aviso de banco de dados com versão inferior a 11.2 durante a configuração inicial;")
        txtsobre.Items.Add("- Correção na rotina de leitura do banco de dados do SIAD durante a configuração inicial;")
        txtsobre.Items.Add("- Correção do caminho do botão Abrir Backup On-line par novo servidor;")
        txtsobre.Items.Add("- Correção do congelamento da interface durante a rotina de enviar backup agora;")
        txtsobre.Items.Add("- Ateração do servidor FTP principal.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add(" * 1.1.8.5 - 14/08/2023")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Ateração do limite padrão de backups on-line para 5;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add(" * 1.1.8.4 - 06/02/2023")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado botão para abrir local dos backups off-line e on-line;")
        txtsobre.Items.Add("- Ateração visual do feedback do andamento do backup off-line;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add(" * 1.1.8.3 - 31/01/2023")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado novo menu Executar backup local;")
        txtsobre.Items.Add("- Correção na rotina de update automático;")
        txtsobre.Items.Add("- Correção na rotina de cacelamento do backup local;")
        txtsobre.Items.Add("- Correção na rotina de backup local que impossibilitava a execução do backup;")
        txtsobre.Items.Add("- Correção na rotina de verificação/criação da pasta do backup local;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' The blocks above add up to exactly 100 items, so this header is index 100. Its 7 changes
        ' carry the block through index 109. It is the last header in the list that includes a
        ' date after the version.
        txtsobre.Items.Add(" * 1.1.8.0 - 01/06/2022")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Atualização para .Net Framework 4.6;")
        txtsobre.Items.Add("- Adicionado protocolo TSL 1.2 para todas as comunicações;")
        txtsobre.Items.Add("- Adicionado novo servidor on-line de backup;")
        txtsobre.Items.Add("- Remoção do aviso banco não encontrado ao iniciar;")
        txtsobre.Items.Add("- Reestruturado modelo visual do aplicativo;")
        txtsobre.Items.Add("- Correção na rotina de limpeza de backups antigos (Evita remoção de todos backups);")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' From this entry down, the headers have no date and no space after the asterisk. Nothing
        ' reads these strings back, so the mixed formats only change how the list looks.
        txtsobre.Items.Add("*1.1.7.8")
        ' The undated headers keep the same blank-row layout, so the N + 3 count still holds. The
        ' header above is index 110 and this blank row is index 111.
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção do erro banco não encontrado na configuração inicial;")
        txtsobre.Items.Add("- Adicionado reinício automático do serviço a cada 12h;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' A block with a single change still needs both blank rows, so it takes 1 + 3 = 4 items,
        ' here indices 116 to 119.
        txtsobre.Items.Add("*1.1.7.7")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Desativado envio automático de XMLs, deve ser configurado em agendamento;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.7.6")
        txtsobre.Items.Add("")
        ' The digits in parentheses are only display text. Nothing in this form parses, counts or
        ' checks them against any setting.
        txtsobre.Items.Add("- Adicionado backup de vários bancos de dados por backup (10);")
        txtsobre.Items.Add("- Correção na rotina de envio de multiplos bancos de dados;")
        txtsobre.Items.Add("- Reformulado a tela de instalação (adição de bando de dados para backup);")
        txtsobre.Items.Add("- Reformulado a tela principal (adição de banco de dados para backup);")
        txtsobre.Items.Add("- Serviço atualizado para backup de vários bancos de dados (10);")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.7.4")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de atualização do último envio on-line;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' The blocks above total 134 items, so this header is index 134 and its two changes end
        ' the block at index 138.
        txtsobre.Items.Add("*1.1.7.0")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Ajuste no tempo de requisição ao servidor on-line;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.6.6")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Novo servidor de hospedagem definido;")
        txtsobre.Items.Add("- Correção na rotina de backup via serviço;")
        txtsobre.Items.Add("- Remodelagem da execução inicial;")
        txtsobre.Items.Add("- Remoção do backup do PAF-ECF;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.5.9")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção no modo de exibição no gerenciador de tarefas;")
        txtsobre.Items.Add("- Servidor de backup atualizado.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.5.6")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de backup do prinedor-backup-service;")
        txtsobre.Items.Add("- Correção na rotina de carregamento de informações sobre a empresa;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.4.7")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Remoção da DLL do MySQL;")
        txtsobre.Items.Add("- Correção na rotina de registro no sevidor de backup;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' After the 164 items above it, this header sits at index 164, and its 3 changes bring the
        ' block to 6 items, ending at 169.
        txtsobre.Items.Add("*1.1.4.0")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Remodelagem completa da inteface principal;")
        txtsobre.Items.Add("- Implantacção da nova API para todas funções on-line;")
        txtsobre.Items.Add("- Correções de erros e melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.3.6")
        txtsobre.Items.Add("")
        ' The single quotes in this literal are plain characters. In Visual Basic an apostrophe
        ' starts a comment only when it appears outside a string.
        txtsobre.Items.Add("- Adicionado parâmetro 'xml_origem' no Conf.ini")
        txtsobre.Items.Add("- Correção da rotina de backup de XMLs pelo serviço;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.3.4")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado a rotina 'Acionamento de backup remoto';")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.3.3")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de carregamento dos dados do sistema;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' Six changes give this block 9 items. Its header lands at index 186, right after the 186
        ' items of the blocks above.
        txtsobre.Items.Add("*1.1.2.6")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Atualização da interface;")
        txtsobre.Items.Add("- Correção na rotina de registro;")
        txtsobre.Items.Add("- Correção na rotina de log de erros;")
        txtsobre.Items.Add("- Correção na rotina de status dos backups;")
        txtsobre.Items.Add("- Correção na rotina de carregamento dos dados do sistema;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.1.0")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Atualização da DLL do MySQL;")
        txtsobre.Items.Add("- Correção da rotina de Logs;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.1.0.2")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado barra de progresso no sincronismo de XML;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.9.8")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de inicialização;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.9.7")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de carregamento do serviço de backup;")
        txtsobre.Items.Add("- Função de desabilitar backup pela central implantada;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' This header is index 217, and its two changes make a 5-item block ending at index 221.
        txtsobre.Items.Add("*1.0.9.5")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de leitura de logs do serviço de backup;")
        txtsobre.Items.Add("- Função de backup XML ativada.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.8.5")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Reestruturação do sistema de configuração;")
        txtsobre.Items.Add("- Atualização on-line do status do backup.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.7.8")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Novo sistema de backup com status em tempo real;")
        txtsobre.Items.Add("- Remoção da opção de atualização do SIAD;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' At index 233 this header begins a 5-item block running through index 237, so the next
        ' header is index 238.
        txtsobre.Items.Add("*1.0.7.7")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Reestruturação geral do aplicativo, novas dlls e recursos;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.7.6")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Tela de configurações con nova aba para dados de Atualização e Feedback;")
        txtsobre.Items.Add("- Correção da rotina atualização dos status dos serviços;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.7.5")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Removida a função de verificação das permissões administrativas;")
        txtsobre.Items.Add("- Correção da rotina que verificado os arquivos necessários para execução;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.7.0")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de carregamento de dados gerais;")
        txtsobre.Items.Add("- Troca da ordem dos painéis da tela de configurações;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.6.9")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Troca do componente de exibição dos backups;")
        txtsobre.Items.Add("- Correção na rotina de exibição dos backups;")
        txtsobre.Items.Add("- Correção da rotina de atualização da tela principal;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.6.5")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção nas rotinas de atualização da tela principal;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' This header is index 268, and its 6 changes make a 9-item block ending at 276, so the
        ' next header falls at 277.
        txtsobre.Items.Add("*1.0.6.3")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Novo visual da tela principal;")
        txtsobre.Items.Add("- Remoção das configurações do backup da tela principal;")
        txtsobre.Items.Add("- Adicionadas configurações do backup junto a tela de configurações gerais;")
        txtsobre.Items.Add("- Rotina de backup 'prinedor-backup-service' otimizada;")
        txtsobre.Items.Add("- Adicionada função de enviar backup manual na lista de backup off-line;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.6.2")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionada verificação da integridade do arquivo ante de efetuar a atualização;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' Five changes make this an 8-item block, indices 282 to 289, so the header after it is
        ' index 290.
        txtsobre.Items.Add("*1.0.6.0")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção da rotina de instalação do serviço;")
        txtsobre.Items.Add("- Nova rotina do serviço 'prinedor-backup-service' para envio de backups;")
        txtsobre.Items.Add("- Correção interna na rotina de feedbacks;")
        txtsobre.Items.Add("- Botão Teste da origem do backup agora grava caminho no banco;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.5.9")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de manutenção de backups antigos;")
        txtsobre.Items.Add("- Adicionado botão de excluir backups antigos na aba backups;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.5.2")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Remoção automática de backup com mais de 10 dias;")
        txtsobre.Items.Add("- Otimizado as rotinas do prinedor-backup-service;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.5.1")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de instalação;")
        txtsobre.Items.Add("- Correção na rotina de bloqueio por senha;")
        txtsobre.Items.Add("- Otimizado as rotinas do prinedor-backup-service;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' This header sits at index 309. Its 5 changes plus header and two blanks make 8 items,
        ' through index 316.
        txtsobre.Items.Add("*1.0.4.7")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Criado sistema de configuração inicial do aplicativo;")
        txtsobre.Items.Add("- Adicionada senha padrão na tela principal;")
        txtsobre.Items.Add("- Correção nas rotinas do prinedor-backup-service;")
        txtsobre.Items.Add("- Correção na rotina de atualização automática do banco de dados;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.4.4")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Recriado todo sistema de configurações do aplicativo;")
        txtsobre.Items.Add("- Correção nas rotinas do prinedor-backup-service;")
        txtsobre.Items.Add("- Correção na rotina de atualização automática;")
        txtsobre.Items.Add("- Melhorias no desempenho geral.")
        txtsobre.Items.Add("")

        ' The blocks above total 324 items, so this header is index 324 and its two changes close
        ' the block at 328.
        txtsobre.Items.Add("*1.0.3.8")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção da rotina que busca a versão do SIAD;")
        txtsobre.Items.Add("- Correções no código.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.3.7")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Otimização do código de gravação das configurações;")
        txtsobre.Items.Add("- Correção do erro ao exibir a lista dos arquivos de backup;")
        txtsobre.Items.Add("- Correções no código.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.3.6")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado à lista de backup off-line;")
        txtsobre.Items.Add("- Adicionada função de exclusão de backups antigos;")
        txtsobre.Items.Add("- Correções de erros no código.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.3.5")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionado a lista de backup online;")
        txtsobre.Items.Add("- Alteração na interface quando executado como serviço;")
        txtsobre.Items.Add("- Correção nas rotinas de backup do serviço;")
        txtsobre.Items.Add("- Correções de erros no código.")
        txtsobre.Items.Add("")

        ' This header is index 348, and its 4 changes make a 7-item block ending at index 354. Its
        ' last change ends with a period like the others.
        txtsobre.Items.Add("*1.0.2.7")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Arquivos de log do serviço agora e gerado prinedor_service_backup.log;")
        txtsobre.Items.Add("- Correções no update automático;")
        txtsobre.Items.Add("- Atualização automática do serviço;")
        txtsobre.Items.Add("- Verifica e caso necessário inicia o serviço automaticamente.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.2.6")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Função execução como serviço do Windows implementada;")
        txtsobre.Items.Add("- Arquivo de backup excluído após compactação para economizar espaço;")
        txtsobre.Items.Add("- Correção e otimização na rotina de backup;")
        txtsobre.Items.Add("- Correções de erros no código.")
        txtsobre.Items.Add("")

        ' A single change again makes a 4-item block, indices 362 to 365, the same shape as the
        ' one-change blocks higher up.
        txtsobre.Items.Add("*1.0.2.4")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção no código que ler as informações da empresa no SIAD.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.2.3")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Otimizado função de atualização do SIAD;")
        txtsobre.Items.Add("- Nova pasta 'atualização' criada na pasta do programa;")
        txtsobre.Items.Add("- Correções de erros no código.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.2.2")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Busca automática dos dados da empresa no banco de dados do SIAD;")
        txtsobre.Items.Add("- Registro automático do sistema;")
        txtsobre.Items.Add("- Interface principal, agora exibe último arquivo enviado;")
        txtsobre.Items.Add("- Interface principal, agora exibe tamanho e quantidade do backup enviado;")
        txtsobre.Items.Add("- Otimização no código das mensagens do aplicativo.")
        txtsobre.Items.Add("")

        ' This header lands at index 380, and its two changes end the block at 384, so the next
        ' header is index 385.
        txtsobre.Items.Add("*1.0.2.1")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Ajuste na rotina de carregamento da barra de progresso ao enviar backup;")
        txtsobre.Items.Add("- Interface principal, agora exibe id do cliente.")
        txtsobre.Items.Add("")

        ' This one-change block spans indices 385 to 388: header, blank row, the change and the
        ' closing blank.
        txtsobre.Items.Add("*1.0.1.6")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Otimização da rotina de agendamento de backups.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.1.5")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção na rotina de funcionamento da agenda de backups;")
        txtsobre.Items.Add("- Otimização no código de compactação de arquivos.")
        txtsobre.Items.Add("")

        txtsobre.Items.Add("*1.0.1.4")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Correção no sistema de atualização;")
        txtsobre.Items.Add("- Correção dos nomes da interface.")
        txtsobre.Items.Add("")

        ' This is the last header with no space after the asterisk, at index 399. The block runs
        ' to index 405: blank at 400, changes at 401 to 404 and the closing blank at 405.
        txtsobre.Items.Add("*1.0.1.0")
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Redesenhada interface principal;")
        txtsobre.Items.Add("- Nova função: Agendamento de backup e envio automático;")
        txtsobre.Items.Add("- Agendamento habilitado por padrão;")
        txtsobre.Items.Add("- Otimização do código de envio do backup para servidor on-line.")
        txtsobre.Items.Add("")

        ' The two oldest headers put a space after the asterisk again but still carry no date. The
        ' difference is only visual.
        txtsobre.Items.Add("* 1.0.0.8")
        ' The header just above is index 406, which makes this blank row index 407 and its three
        ' changes indices 408 to 410.
        txtsobre.Items.Add("")
        txtsobre.Items.Add("- Adicionada à função inicialização automática;")
        txtsobre.Items.Add("- Adicionada à função update;")
        txtsobre.Items.Add("- Correção na função de agendamento de atualização.")
        txtsobre.Items.Add("")

        ' This is the last header in the list, at index 412. Its one change gives the block 4
        ' items, indices 412 to 415.
        txtsobre.Items.Add("* 1.0.0.5")
        txtsobre.Items.Add("")
        ' This is the oldest release and stays last. The empty item after it leaves a blank row at
        ' the end, matching the closing separator of every other block.
        txtsobre.Items.Add("- Versão de lançamento.")
        ' This blank row is index 415, so the list ends with 416 items. At the 16-pixel ItemHeight
        ' that is 6,656 pixels of rows, far more than the list shows at once, so the ListBox needs
        ' its vertical scroll bar. Since nothing moves the top index, the view opens on index 0,
        ' the newest release.
        txtsobre.Items.Add("")

    End Sub

    ''' <summary>
    ''' The "Fechar" button is anchored to the bottom only, so it stays horizontally where it was
    ''' placed while the list above it stretches with the window.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Dispose, not Close, ends the form here, tearing down the window and the ListBox with all
        ' its items at once. A disposed form cannot be shown again, so whoever opens this dialog
        ' has to create a new sis_nota every time.
        Dispose()
    End Sub

End Class
