' Stores and retrieves a picture held as bytes in the Fotografia column of an OLE DB table. The
' update function reads the file named by a PictureBox's ImageLocation and writes its bytes into
' the rows matched by a filter column and value. The fetch function selects that column for a
' filter value and decodes the bytes into an Image, or returns a placeholder image. Each call
' opens and closes its own connection from the given connection string, and nothing is shared
' between calls. Table and column names are pasted into the SQL text, and only the values travel
' as ? parameters.
Imports System.Data.OleDb
Imports System.IO
Public Class FotografiaNova17

    Public Shared Function Actalizar_Foto_Num_Banco_com_quadro(ByVal String_de_Conexao50 As String, ByVal Nome_da_Tabela50 As String, ByVal Quadro_onde_esta_a_imagem50 As PictureBox, ByVal Nome_Campo_Filtrador50 As String, ByVal Valo_do_Campo_Filtrador50 As String) As Boolean

        Dim Comando As String
        Dim Nova_conexao_com_Abertura As OleDb.OleDbConnection
        ' The result stays False until ExecuteNonQuery finishes, and any exception from opening,
        ' reading or updating propagates to the caller.
        Actalizar_Foto_Num_Banco_com_quadro = False
        '**********************************************************************************************************************************************************************************
        Nova_conexao_com_Abertura = New OleDb.OleDbConnection
        Nova_conexao_com_Abertura.ConnectionString = String_de_Conexao50
        Nova_conexao_com_Abertura.Open()
        '***********************************************************************************************************************************************************************************
        Dim Troco_de_Foto20 As Byte()
        ' Only the file at ImageLocation is read, so a picture assigned through the Image property
        ' with no location cannot be saved this way.
        Dim fs As New FileStream(Quadro_onde_esta_a_imagem50.ImageLocation, FileMode.Open, FileAccess.Read)
        ' ReDim takes an upper bound, so for a 2048-byte file the array runs 0..2047 and holds
        ' exactly the file.
        ReDim Troco_de_Foto20(CInt(fs.Length - 1))
        fs.Read(Troco_de_Foto20, 0, CInt(fs.Length))
        fs.Close()

        '***********************************************************************************************************************************************************************************

        Comando = "UPDATE " & Nome_da_Tabela50 & " SET " & "[Fotografia]" & " = ?" & " WHERE " & Nome_Campo_Filtrador50 & " = ?"

        Dim CMD70 As New OleDb.OleDbCommand(Comando, Nova_conexao_com_Abertura)
        '******************
        CMD70.Parameters.Add(New System.Data.OleDb.OleDbParameter("@Fotografia", System.Data.OleDb.OleDbType.Binary, Troco_de_Foto20.Length)).Value = Troco_de_Foto20
        CMD70.Parameters.Add(New System.Data.OleDb.OleDbParameter("@" & Nome_Campo_Filtrador50, Valo_do_Campo_Filtrador50))

        CMD70.ExecuteNonQuery()
        Actalizar_Foto_Num_Banco_com_quadro = True

        Nova_conexao_com_Abertura.Close()
        '***********************************************************************************************************************************************************************************

    End Function
    Public Shared Function BUSCAR_UMA_FOTO(ByVal String_de_Conexao50 As String, ByVal Nome_da_Tabela50 As String, ByVal Nome_Campo_Filtrador50 As String, ByVal Valo_do_Campo_Filtrador50 As String) As Image
        Dim Nova_conexao_com_Abertura As OleDb.OleDbConnection = Nothing
        Try
            Dim CMD80 As OleDb.OleDbCommand
            Dim sql As String
            Dim dr As OleDb.OleDbDataReader
            Dim Bytedazaro As Byte()
            Dim FotoDaf As Image

            Nova_conexao_com_Abertura = New OleDb.OleDbConnection
            CMD80 = New OleDb.OleDbCommand
            Nova_conexao_com_Abertura.ConnectionString = String_de_Conexao50
            Nova_conexao_com_Abertura.Open()
            CMD80.Connection = Nova_conexao_com_Abertura
            sql = "SELECT Fotografia FROM " & Nome_da_Tabela50 & " where " & Nome_Campo_Filtrador50 & " = ?"
            CMD80.CommandText = sql
            CMD80.CommandType = CommandType.Text
            CMD80.Parameters.AddWithValue("@" & Nome_Campo_Filtrador50, Valo_do_Campo_Filtrador50)
            CMD80.Connection = Nova_conexao_com_Abertura
            '++++++++++
            dr = CMD80.ExecuteReader
            ' If no row matches, or the column is DBNull, the next read throws and the Catch
            ' returns the placeholder.
            dr.Read()
            Bytedazaro = dr("Fotografia")
            FotoDaf = Nothing
            FotoDaf = Image.FromStream(New IO.MemoryStream((Bytedazaro)))
            Nova_conexao_com_Abertura.Close()
            BUSCAR_UMA_FOTO = FotoDaf
        Catch ex As Exception
            Dim foto As Bitmap

            ' Any failure in the Try block, including bytes that are not a valid image, ends here.
            ' If 100Foto.png is missing from the startup folder, this constructor throws out of
            ' the function.
            foto = New Bitmap(System.Windows.Forms.Application.StartupPath + "/" + "100Foto.png")

            BUSCAR_UMA_FOTO = foto


        Finally
            ' This runs on both the success path and the error path, and calling Close on a
            ' connection that is already closed does not throw.
            If Nova_conexao_com_Abertura IsNot Nothing Then Nova_conexao_com_Abertura.Close()
        End Try
    End Function

End Class
