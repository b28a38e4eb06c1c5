Imports System.Data.OleDb
Module ProdutoRelatorioAjuda
    '********************************************************
    '*       DEFINIR O ESTADO DO PRODUTO
    '********************************************************
    '-- CRITERIOS PARA SUBDIVISÃO DO ESTOQUE
    '   1- Nulo
    '   2- Baixo
    '   3- Regular
    '   4- Excesso
    '   5- Mínimo
    '   6- Máximo


    '---------------------------------------------------
    Public Function DEFINIR_ESTADO_DO_PRODUTO(ByVal Minimo50 As Integer, ByVal Estoque50 As Integer, ByVal Maximo50 As Integer, ByVal Alerta50 As Integer) As String

        Dim Resultado As String = ""
        ' Strictly between the limits, stock at or below Alerta50 is "Baixo", above it "Regular";
        ' minimum 10, maximum 100, alert 20: stock 15 gives "Baixo", 50 gives "Regular".
        If Minimo50 < Estoque50 And Estoque50 < Maximo50 Then
            '--temos  quantidades em estoque que ainda não atingiram o máximo
            '-- e nem tão pouco Baixam do mçinimo
            If Estoque50 > Alerta50 Then
                '--esta situação é totalmente normal
                Resultado = "Regular"
            Else
                '--este é o caso, Alerta de Stocjk
                Resultado = "Baixo"
            End If
        Else
            '-- 1 --Nulo
            If Estoque50 = 0 Then
                ' Reached only when stock is not strictly inside the limits, so zero stock with
                ' minimum 0 gives "Nulo".
                Resultado = "Nulo"
            Else
                If Minimo50 = Estoque50 And Estoque50 = Maximo50 Then
                    '--Acontece de tudo estar igual para indefinir
                    '-- Exemplo uma, entrada de 100 seguido de um
                    '-- Saida imediata de 100
                    Resultado = "Indefinido"
                Else
                    '--vamos estudar cad caso
                    If Minimo50 < Estoque50 Then
                        If Maximo50 > Estoque50 Then
                            '-- para os produtos que tem um stock minimo de 100 e máximo 500
                            '-- uma entrada de 105 e um estoque de 110 são considerados
                            '-- regular. pois seguindo a lógica tem um minimo de 5% já recuperado
                            Resultado = "Regular"
                        Else
                            ' Stock above the minimum and not below the maximum: minimum 100,
                            ' maximum 500, stock 600 gives "Excesso", 500 gives "Máximo".
                            If Maximo50 < Estoque50 Then
                                Resultado = "Excesso"
                            Else
                                Resultado = "Máximo"
                            End If
                        End If
                    Else
                        ' Stock at or under the minimum: below it is "Baixo", equal is "Mínimo".
                        If Minimo50 > Estoque50 Then
                            Resultado = "Baixo"
                        Else
                            Resultado = "Mínimo"
                        End If
                    End If
                End If
            End If
        End If
        ' Every path assigns a value, so the result is never empty.
        Return Resultado
    End Function
    '---------------------------------------------------
    Public Function QUANTAS_UNIDADES_DE_PRODUTO_JA_FORAM_VENDIDAS_SEM_CONTAR_OS_DEVOVIDOS(ByVal CodigoProduto50 As String) As Integer
        Dim Resultado As Integer = 0
        Dim cn As New oledbConnection
        Dim cmd As New oledb.oledbcommand
        cn.ConnectionString = dalbenia.String_de_Conexao
        cn.Open()
        ' Lines flagged UsadoNaNc are left out of the total.
        Dim Filtro As String = " WHERE UsadoNaNc = False AND CodigoProduto = ?"
        Dim SQL As String = "SELECT SUM(Quantidade) FROM tb03DetalheVendaMercadorias" & Filtro & ""
        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        ' OLE DB binds "?" by position, not by name; Nothing is sent as an empty string.
        cmd.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        Dim dr As OleDbDataReader
        '--Ja posso recuperar o total
        dr = cmd.ExecuteReader
        dr.Read()
        ' SUM over no matching rows returns NULL, which leaves the result at 0.
        If Not IsDBNull(dr(0)) Then
            Resultado = dr(0)
        End If
        cn.Close()
        Return Resultado
    End Function
    '---------------------------------------------------
    Public Function QUANTAS_UNIDADES_DE_PRODUTO_JA_FORAM_VENDIDAS_CONTANDO_OS_DEVOLVIDO(ByVal CodigoProduto50 As String) As Integer

        Dim cn As New oledbConnection

        Dim cmd As New oledb.oledbcommand
        cn.ConnectionString = dalbenia.String_de_Conexao
        cn.Open()
        '--o filtro do estado do documento faz com que só se contem as vendas que
        '-- não estão anuladas e, por conta disso, podem ter havido algumas devoluções
        Dim Filtro As String = " WHERE D.UsadoNaNc = False AND D.CodigoProduto = ?"
        ' Lines from documents in state 'A' are dropped; the join ties each line to its sale.
        Dim FiltroVenda As String = " and V.EstadoDoDocumento <>'A'" & " AND V.CodigoVenda = D.CodigoVenda"
        Dim SQLWHERE As String = Filtro & FiltroVenda
        Dim SQLFROM As String = "tb03VendasMercadoria as V, tb03DetalheVendaMercadorias as D"
        Dim SQLCAMPOS As String = "V.CodigoVenda, D.Quantidade"
        Dim SQL As String = "SELECT " & SQLCAMPOS & " FROM " & SQLFROM & "" & SQLWHERE & ""
        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        Dim dr As OleDbDataReader
        '--Ja posso recuperar o total
        dr = cmd.ExecuteReader
        Dim Quantidade As Integer
        Dim TT As Integer = 0
        ' Quantities are summed here rather than in SQL; no rows gives 0.
        While dr.Read
            Quantidade = dr(1)
            TT += Quantidade
        End While
        cn.Close()
        Return TT
    End Function
End Module
