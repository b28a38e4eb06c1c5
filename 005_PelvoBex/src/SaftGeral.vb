Imports System.Xml
Public Class SaftGeral

    ''' <summary>
    ''' The order is fixed. Header, customers, products, tax table, then sales documents. Each later
    ''' step reopens the file and appends under the root's second child, so the header must exist
    ''' first. Returns True whenever no step throws.
    ''' </summary>
    Public Shared Function CRIAR_SAFT(ByVal Data_Inicio80 As Date, ByVal Data_Fim50 As Date, ByVal Data_Criacao50 As Date, ByVal Ano_fiscal50 As Integer, ByVal Comentario_do_Cabecalho50 As String) As Boolean

        'Criar o Cabecalho
        SaftCabecalho.CRIAR_O_CABECALHO(Data_Inicio80, Data_Fim50, Data_Criacao50, Ano_fiscal50, Comentario_do_Cabecalho50)

        SaftCliente.ADICIONAR_TODOS_CLIENTES(Data_Inicio80, Data_Fim50) 'Mete todos os clientes soh no Saft XML

        MessageBox.Show("Todos clientes fora registados")

        'esperar termino criacao produtos
        SaftProduto.ADICIONAR_TODOS_PRODUTOS(Data_Inicio80, Data_Fim50) 'Mete todos os produtos aqui no SaftXml
        MessageBox.Show("Todos produtos foram registados")

        'Esperar termino de criacao de Impostos 
        SaftImposto.ADICIONAR_TODOS_IMPOSTOS() 'Mete todos os impostos aqui no SaftXml
        ' This message appears before the sales documents are written.
        MessageBox.Show("O MASTER FILE FOI CRIADO COM SUCESSO!")
        SaftInvoce.ADICIONAR_TODOS_DOCUMENTOS_DE_VENDA(Data_Inicio80, Data_Fim50)

        Return True

    End Function


End Class
