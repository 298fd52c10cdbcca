Module Module1
    ''' <summary>
    ''' Built once from the startup folder; the other paths below start empty.
    ''' </summary>
    Public Property Caminho_do_Banco As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Application.StartupPath & "/Escola.accdb'"
    Public Property Nsabi As String = ""
    Public Property PastaDeFotos As String = ""
    Public Property PastaDeCopias As String = ""
    Public Property CaminhoDoBanco As String = ""

End Module
