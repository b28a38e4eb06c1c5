''' <summary>
''' Shared, module-wide defaults: server folder paths, the database file name in bare and
''' relative-path form, test sign-in values, a default municipality, and for each business activity
''' a short identifier plus a display name.
''' </summary>
Module Moduloteste
    Public Pasta_Servidora_padrao As String = "C:\Wimdows/System32"
    ''' <summary>
    ''' Set from the running executable's folder when the module's fields are first initialised, not
    ''' fixed text like its neighbours.
    ''' </summary>
    Public Pasta_Servidora_Aqui As String = Application.StartupPath()
    Public Pasta_Servidora_padrao_So_a_Raiz As String = "C:\Wimdows"
    ''' <summary>
    ''' Criar_stringde_conexao_Local opens MenataSystem.accdb, not this file name.
    ''' </summary>
    Public NomeDoBancDeDados As String = "jalnevan.accdb"
    Public NomeDoBancDeDadosCompleto1 As String = "Dados/Bancos/jalnevan.accdb"
    Public String_do_do_momento As String = ""
    Public Codigo_do_momento As String = ""
    Public Username_de_teste As String = "0"
    Public Senha_de_teste As String = "0"
    Public MunicipioPadrao As String = "Uíge"
    'Os identificadores das Actividades-processos na íntegra
    Public Id_Actividade_Venda As String = "Venda"
    Public Id_Actividade_Pagamento As String = "Pgmto"
    Public Id_Actividade_PS As String = "PS" 'Prestação-Serviços
    Public Id_Actividade_Encomenda As String = "Enco"
    'nomes das actividades
    Public Nome_Actividade_Encomenda As String = "Encomenda"
    Public Nome_Actividade_Venda As String = "Vendas"
    Public Nome_Actividade_PS As String = "Servíços"
    Public Nome_Actividade_Pagamentos As String = "Pagamentos/Recibos emitidos"
End Module
