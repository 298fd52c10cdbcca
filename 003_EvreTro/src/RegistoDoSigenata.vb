' Collects registration data when constructed. The constructor reads texts from files beside the
' executable through Ficheiro.LER_FICHEIRO and copies them into public properties as the serial,
' the installation date and the last login. It sets the expiry to a fixed date and the months of
' use to zero. Afterwards the properties are plain values, and reading them does not touch the
' files again.
Imports Torvalor

Public Class RegistoDoSigenata

    '''''''''''''''''''''''''DADOS DE EXPIRACAO'''''''''''''''''''''''''
    Public Property Serial_Actual As String
    Public Property Data_de_Instalacao As String
    Public Property Data_Expiracao As String
    Public Property Data_do_ultimo_login As String
    Public Property Tempo_de_uso_em_meses As Integer

    Public Sub New()


        '########################################################################
        Dim DadoFinal As String

        DadoFinal = Ficheiro.LER_FICHEIRO(Application.StartupPath & "/SigenataNsabi.torvalor")

        Dim c As String = Application.StartupPath + "/SigenataNsabi.torvalor"
        Dim DadoFinal1 As String
        DadoFinal1 = Ficheiro.LER_FICHEIRO(Application.StartupPath & "/sigenataNtangwaNtete.torvalor")

        Dim DadoFinal2 As String
        DadoFinal2 = Ficheiro.LER_FICHEIRO(Application.StartupPath & "/sigenataNtangwaNtete.torvalor")

        Dim data_de_Expiracao As String

        data_de_Expiracao = "06-01-1993"

        Dim Serial As New SerialNataDescodificador(DadoFinal)


        ' The raw file text is stored as the serial without trimming or checking.
        Serial_Actual = DadoFinal
        Data_de_Instalacao = DadoFinal1
        Data_Expiracao = data_de_Expiracao
        Data_do_ultimo_login = DadoFinal2

        Tempo_de_uso_em_meses = 0

        Tempo_de_uso_em_meses = 0


    End Sub

    '############################################
    Public Property Tempo_de_uso_em_dias As Integer

End Class
