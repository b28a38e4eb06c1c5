Imports System.Data.OleDb

Public Class Transferencia

    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String

    ''' <summary>
    ''' Returns True only when emptying, every transfer and both clears succeed.
    ''' </summary>
    Public Shared Function ZERRAR_DB_E_ADD_DADOS_PADRAO(ByVal String_de_Conexao_Remota50 As String) As Boolean

        '(1)Zerrar DB EsvaziarTODASTabelas()
        Dim IE As New EstruturaDaBD
        ' If emptying fails, nothing is copied and the same failure message is shown.
        Dim R_instalado_a = IE.ESVAZIAR_TODAS_TABELAS(String_de_Conexao_Remota50)

        'Transferir todos os dados
        If R_instalado_a = True Then

            '(2)Transferir os dados padroes e essenciais

            '(a)Get String Conexao Local
            Dim String_de_Conexao_Local As String = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
            Dim String_de_Conexao_dalbenia As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao


            '(b) Transferir Tabelas da BD Local 
            Dim St_Origem, St_Destino As String
            St_Origem = String_de_Conexao_Local
            ' The copy goes to the dalbenia connection, not to String_de_Conexao_Remota50, which
            ' is only used for emptying the tables.
            St_Destino = String_de_Conexao_dalbenia


            '' Variaveis para os resultados
            Dim R_db1 As Boolean = TransferenciaDeDadosUSER.TRANSFERIR_TUDO_INICIAL(St_Origem, St_Destino)
            Dim R_db2 As Boolean = TransferenciaTabelasAGT.TRANSFERIR_TUDO_INICIAL(St_Origem, St_Destino)
            Dim Resultado_a As Boolean = TransferenciaVARIAVEIS.TRANSFERIR_TUDO_INICIAL(St_Origem, St_Destino)
            Dim R_db3 As Boolean = TransferenciaUNIVERSAL.TRANSFERIR_TUDO_INICIAL(St_Origem, St_Destino)


            Dim R_db4 As Boolean = TransferenciaProdutoseServicos.TRANSFERIR_TUDO_INICIAL(St_Origem, St_Destino)
            Dim R_db5 As Boolean = TransferenciaTesouraria.TRANSFERIR_TUDO_INICIAL(St_Origem, St_Destino)


            Dim R_db0 As Boolean = TransferenciaAPLICACAO.TRANSFERIR_TUDO_INICIAL(St_Origem, St_Destino)


            'APAGAR TABELAS DE BACKUPS .
            Dim R_ReestruturarMaterial As Boolean = Lanrobex.Aplicacao.ZERRAR_UMA_TABELA("BackUp")
            Dim R_RestruturarCino As Boolean = Lanrobex.Aplicacao.ZERRAR_UMA_TABELA("Restores")

            Dim Resultado As Boolean = R_ReestruturarMaterial And R_RestruturarCino

            ' Every transfer and both table clears have already run, so one failure still leaves
            ' the others applied; any False shows the message.
            Dim Resultado_b As Boolean = R_db1 And R_db2 And Resultado_a And R_db3 And R_db4 And R_db5 And R_db0 And Resultado

            If Resultado_b = True Then
                ZERRAR_DB_E_ADD_DADOS_PADRAO = True
            Else

                Dim MENSAGEM As String
                MENSAGEM = "Falha ao criar as tabelas!"
                MessageBox.Show(MENSAGEM, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ZERRAR_DB_E_ADD_DADOS_PADRAO = False

            End If


            'SE INSTALADO
        Else ' SE NÃO INSTALOU AS TABELAS BEM (Tem de excluir as tabelas antes de começar)

            Dim MENSAGEM As String
            MENSAGEM = "Falha ao criar as tabelas!"
            MessageBox.Show(MENSAGEM, "Instalação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ZERRAR_DB_E_ADD_DADOS_PADRAO = False

        End If

    End Function


End Class
