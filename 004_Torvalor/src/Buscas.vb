Imports System.IO

''' <summary>
''' Look-ups and fills over one table of an Access database, called by name where Torvalor is
''' imported. Each opens its own connection from the connection string St50.
''' </summary>
Public Module Buscas

    ''' <summary>
    ''' Shows every row and column of the table in the grid.
    ''' </summary>
    Public Sub PREENCHER_GRELHA_APARTIR_DE_UMA_TABELA(ByVal Grelha50 As DataGridView, ByVal St50 As String, ByVal Tabela50 As String)
        Grelha50.DataSource = LER(St50, "SELECT * FROM [" & Tabela50 & "]")
    End Sub

    ''' <summary>
    ''' Replaces the items of the combo with the values of one field of the table, in table order.
    ''' </summary>
    Public Sub PREENCHER_COMBO_BOX(ByVal Combo50 As ComboBox, ByVal St50 As String, ByVal Tabela50 As String, ByVal Campo50 As String)
        Combo50.Items.Clear()
        For Each Linha As DataRow In LER(St50, "SELECT [" & Campo50 & "] FROM [" & Tabela50 & "]").Rows
            Combo50.Items.Add(Linha(0).ToString)
        Next
    End Sub

    ''' <summary>
    ''' The whole-number code of the row whose text field equals the combo's text; 0 when no row
    ''' has it.
    ''' </summary>
    Public Function BUSCAR_UM_CODIGO_INTEIRO_DO_ITEM_DESTE_COMBO_BOX(ByVal Combo50 As ComboBox, ByVal St50 As String, ByVal Tabela50 As String, ByVal CampoCodigo50 As String, ByVal CampoTexto50 As String) As Integer
        Dim Codigo As Object = BUSCAR_VALOR(St50, Tabela50, CampoCodigo50, CampoTexto50, Combo50.Text)
        If Codigo Is Nothing Then Return 0
        Return CInt(Codigo)
    End Function

    ''' <summary>
    ''' The next number for the field: one more than the greatest, 1 on an empty table.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO(ByVal St50 As String, ByVal Tabela50 As String, ByVal Campo50 As String) As Integer
        Dim Maior As Object = LER(St50, "SELECT MAX([" & Campo50 & "]) FROM [" & Tabela50 & "]").Rows(0)(0)
        If IsDBNull(Maior) Then Return 1
        Return CInt(Maior) + 1
    End Function

    ''' <summary>
    ''' The Yes/No field of the first row whose condition field equals the text; False when no row
    ''' has it.
    ''' </summary>
    Public Function BUSCAR_BOOLEANO_POR_UM_texto(ByVal St50 As String, ByVal Tabela50 As String, ByVal CampoBooleano50 As String, ByVal CampoCondicao50 As String, ByVal Valor50 As String) As Boolean
        Dim Booleano As Object = BUSCAR_VALOR(St50, Tabela50, CampoBooleano50, CampoCondicao50, Valor50)
        Return Booleano IsNot Nothing AndAlso Not IsDBNull(Booleano) AndAlso CBool(Booleano)
    End Function

    ''' <summary>
    ''' The text field of the first row whose condition field equals the text; "" when no row has
    ''' it, the field is empty or the database cannot be read (FrmRegisto11 started with no
    ''' connection in its footer looks its module up all the same).
    ''' </summary>
    Public Function BUSCAR_TEXTO_POR_UM_TEXTO(ByVal St50 As String, ByVal Tabela50 As String, ByVal Campo50 As String, ByVal CampoCondicao50 As String, ByVal Valor50 As String) As String
        Try
            Return Convert.ToString(BUSCAR_VALOR(St50, Tabela50, Campo50, CampoCondicao50, Valor50))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A number as the client types it, with a decimal comma ("1500,50"), as the number Access
    ''' stores (1500.5).
    ''' </summary>
    Public Function NUMERO_DECIMAL_DO_CLIENTE_PARA_NUMERO_DO_ACCESS(ByVal Numero50 As String) As Double
        Return Double.Parse(Numero50.Replace(",", "."), Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Asks for a picture file on this computer and shows it in the picture box; nothing changes
    ''' when the dialog is cancelled.
    ''' </summary>
    Public Sub BUSCAR_A_FOTO_NO_MEU_PC_E_CARREGA_LA_NO_PICTURE_BOX(ByVal Quadro50 As PictureBox)
        Using Procurador As New OpenFileDialog
            Procurador.Title = "Seleccionar a foto"
            Procurador.Filter = "Imagens (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif|Todos os ficheiros (*.*)|*.*"
            If Procurador.ShowDialog() = DialogResult.OK Then
                Quadro50.Image = IMAGEM(File.ReadAllBytes(Procurador.FileName))
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Stores the picture of the picture box (as PNG bytes, or Null when it holds none) in the
    ''' picture field of the row whose code field is Codigo50. True when that one row changed.
    ''' </summary>
    Public Function Actalizar_Foto_Num_Banco_com_quadro(ByVal St50 As String, ByVal Tabela50 As String, ByVal CampoFoto50 As String, ByVal Quadro50 As PictureBox, ByVal CampoCodigo50 As String, ByVal Codigo50 As Integer) As Boolean
        Dim Foto As Object = DBNull.Value
        If Quadro50.Image IsNot Nothing Then
            Using Fluxo As New MemoryStream
                Quadro50.Image.Save(Fluxo, Imaging.ImageFormat.Png)
                Foto = Fluxo.ToArray
            End Using
        End If
        Return EXECUTAR(St50, "UPDATE [" & Tabela50 & "] SET [" & CampoFoto50 & "] = ? WHERE [" & CampoCodigo50 & "] = ?", Foto, Codigo50) = 1
    End Function

    ''' <summary>
    ''' The picture stored in the picture field of the row whose code field is Codigo50; Nothing
    ''' when there is no such row or it holds no picture.
    ''' </summary>
    Public Function BUSCAR_UMA_FOTO_NO_ACCESS_por_filtro_inteiro(ByVal St50 As String, ByVal Tabela50 As String, ByVal CampoFoto50 As String, ByVal CampoCodigo50 As String, ByVal Codigo50 As Integer) As Image
        Dim Foto As Object = BUSCAR_VALOR(St50, Tabela50, CampoFoto50, CampoCodigo50, Codigo50)
        If Foto Is Nothing OrElse IsDBNull(Foto) Then Return Nothing
        Return IMAGEM(CType(Foto, Byte()))
    End Function

    ''' <summary>
    ''' The field of the first row whose condition field equals the value; Nothing when no row has it.
    ''' </summary>
    Private Function BUSCAR_VALOR(ByVal St50 As String, ByVal Tabela50 As String, ByVal Campo50 As String, ByVal CampoCondicao50 As String, ByVal Valor50 As Object) As Object
        Dim Registos As DataTable = LER(St50, "SELECT [" & Campo50 & "] FROM [" & Tabela50 & "] WHERE [" & CampoCondicao50 & "] = ?", Valor50)
        If Registos.Rows.Count = 0 Then Return Nothing
        Return Registos.Rows(0)(0)
    End Function

    ''' <summary>
    ''' A picture read from its file bytes (the stream stays open, as the picture needs it).
    ''' </summary>
    Private Function IMAGEM(ByVal Bytes50 As Byte()) As Image
        Return Image.FromStream(New MemoryStream(Bytes50))
    End Function

End Module
