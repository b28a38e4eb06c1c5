' Loads the signed-in user's rights into module-wide Boolean flags that the rest of the program
' can read. EXECUTAR_PRIVILEGIOS calls DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO once per right and
' stores each answer in its flag. Each call passes dalbenia.String_de_Conexao, USER_NAME and a
' right code. EMITIR_VENDA is the only flag computed from other flags rather than fetched.
Imports Torvalor.UniversalForms
Module EUPOSSO
    ''' <summary>
    ''' Each flag is False until EXECUTAR_PRIVILEGIOS sets it, since that is the Boolean default.
    ''' The sub overwrites the flags it assigns on every call, so calling it again after USER_NAME
    ''' changes refreshes them for the new user.
    ''' </summary>
    Public EMITIR_FACTURA, EMITIR_FACTURA_recibo, EMITIR_RECIBO, EMITIR_PROFORMA As Boolean
    Public EMITIR_ENCOMENDA, GERIR_PRODUTO, EMITIR_nota_de_credito, GERIR_STOCK, ANULAR_DOCUMENTO, VER_RELATORIO_GERAL As Boolean
    Public ADMINISTRAR_VENDAS As Boolean
    Public EMITIR_VENDA, EMITIR_ADMINISTRAR_SISTEMA As Boolean
    Public GERIR_CLIENTES, GERIR_FORNECEDORES, GERIR_UTILIZADORES As Boolean
    Public ADMINISTARAR_NA_TESOURARIA, REGISTAR_NA_TESOURARIA, VER_RELATORIO_DA_TESOURARIA As Boolean
    Public FAZER_DESCONTO_FINANCEIRO As Boolean
    Public ADMINISTAR_O_SISTEMA As Boolean

    ''' <summary>
    ''' Each right costs a separate lookup with the same connection string and user, so the results
    ''' reflect USER_NAME as it is at the moment of the call.
    ''' </summary>
    Sub EXECUTAR_PRIVILEGIOS()

        'Administracao do sistema
        GERIR_UTILIZADORES = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "GR02")

        'Tesouraria e contabilidade
        ADMINISTARAR_NA_TESOURARIA = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "TS01")
        REGISTAR_NA_TESOURARIA = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "TS02")
        VER_RELATORIO_DA_TESOURARIA = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "TS01")

        'Areas restritas a serem geridas
        ADMINISTRAR_VENDAS = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD00")
        GERIR_PRODUTO = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD01")
        GERIR_STOCK = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD02")
        EMITIR_FACTURA = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD03")
        EMITIR_FACTURA_recibo = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD04")
        EMITIR_RECIBO = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD05")
        EMITIR_nota_de_credito = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD06")
        VER_RELATORIO_GERAL = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD07")
        EMITIR_ENCOMENDA = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD08")
        EMITIR_PROFORMA = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD09")
        ANULAR_DOCUMENTO = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD10")
        FAZER_DESCONTO_FINANCEIRO = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "VD11")
        EMITIR_ADMINISTRAR_SISTEMA = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "admin")

        ' This must stay after the five assignments it reads; moved earlier, it would use the
        ' previous call's values. Example: a user granted only VD05 gets EMITIR_VENDA True. A user
        ' granted only VD08 or VD09 gets False, since the encomenda and proforma rights are not
        ' part of it.
        EMITIR_VENDA = EMITIR_FACTURA Or EMITIR_RECIBO Or ANULAR_DOCUMENTO Or EMITIR_FACTURA_recibo Or EMITIR_nota_de_credito
        GERIR_CLIENTES = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "GR03")
        GERIR_FORNECEDORES = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(dalbenia.String_de_Conexao, USER_NAME, "GR06")
    End Sub

End Module
