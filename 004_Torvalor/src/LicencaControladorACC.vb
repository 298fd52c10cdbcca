''' <summary>
''' The licence of a software module as stored in the database (table tb00Licencas, one row per
''' licence registered). The state is computed from the rows: the latest licence of the module
''' runs TempoDachave days from its registration date, and is in order (Esta_em_dia) while days
''' remain. With no licence stored, or a database that cannot be read, the fields are empty and
''' the licence is not valid.
''' </summary>
Public Class LicencaControladorACC

    Public Property Codigo_Modulo As String = ""
    Public Property Serial As String = ""
    Public Property Data_Registo_Serial As String = ""
    Public Property Data_Expiracao As String = ""
    ''' <summary>Days the latest licence runs for.</summary>
    Public Property TempoDachave As Integer
    ''' <summary>Days the licence before the latest one ran for (0 when there was none).</summary>
    Public Property TempoUltimaChave As Integer
    ''' <summary>Days left until the latest licence expires, never below 0.</summary>
    Public Property Tempo_Restante As Integer
    Public Property Esta_em_dia As Boolean

    ''' <summary>
    ''' The licence of the module. MultiEmpresa50 names the company in a multi-company install;
    ''' one database holds one company here, so it does not narrow the search.
    ''' </summary>
    Public Shared Function BUSCAR_POR_CODIGO_DO_MODULO(ByVal StringDeConexao50 As String, ByVal CodigoModulo50 As String, Optional ByVal MultiEmpresa50 As String = "") As LicencaControladorACC
        Dim licenca As New LicencaControladorACC
        Dim linhas As DataRowCollection
        Try
            linhas = LER(StringDeConexao50, "SELECT CodigoModulo, Serial, DataRegisto, TempoDaChave FROM tb00Licencas WHERE CodigoModulo = ? ORDER BY DataRegisto DESC, Codigo DESC", CodigoModulo50).Rows
        Catch ex As Exception
            Return licenca
        End Try
        If linhas.Count = 0 Then Return licenca
        Dim registo As Date = linhas(0)("DataRegisto")
        Dim expiracao As Date = registo.Date.AddDays(linhas(0)("TempoDaChave"))
        licenca.Codigo_Modulo = linhas(0)("CodigoModulo")
        licenca.Serial = linhas(0)("Serial")
        licenca.TempoDachave = linhas(0)("TempoDaChave")
        licenca.Data_Registo_Serial = registo.ToShortDateString()
        licenca.Data_Expiracao = expiracao.ToShortDateString()
        licenca.Tempo_Restante = Math.Max(0, (expiracao - Date.Today).Days)
        licenca.Esta_em_dia = licenca.Tempo_Restante > 0
        If linhas.Count > 1 Then licenca.TempoUltimaChave = linhas(1)("TempoDaChave")
        Return licenca
    End Function

    ''' <summary>
    ''' Writes the licence notice of the module into the label: the name, and until when the
    ''' licence is valid, or that there is no valid licence ("TESTE - " in front while testing).
    ''' Returns whether a valid licence was shown.
    ''' </summary>
    Public Shared Function APRESENTAR(ByVal StringDeConexao50 As String, ByVal CodigoModulo50 As String, ByVal Legenda50 As Label, ByVal EstamosEmTeste50 As Boolean, ByVal Nome50 As String) As Boolean
        Dim licenca As LicencaControladorACC = BUSCAR_POR_CODIGO_DO_MODULO(StringDeConexao50, CodigoModulo50)
        Dim aviso As String = Nome50 & " - " & If(licenca.Esta_em_dia,
            "Licença do módulo " & CodigoModulo50 & " válida até " & licenca.Data_Expiracao & " (" & licenca.Tempo_Restante & " dias)",
            "Sem licença válida do módulo " & CodigoModulo50)
        Legenda50.Text = If(EstamosEmTeste50, "TESTE - ", "") & aviso
        Return licenca.Esta_em_dia
    End Function

    ''' <summary>
    ''' The installation date: the registration date of the first licence stored. With none
    ''' stored there is no installation date, and the empty date (Nothing) is returned.
    ''' </summary>
    Public Shared Function BUSCAR_DATA_DE_INSTALACAO(ByVal StringDeConexao50 As String) As Date
        Return BUSCAR_DATA(StringDeConexao50, "SELECT DataRegisto FROM tb00Licencas ORDER BY DataRegisto")
    End Function

    ''' <summary>
    ''' The first date the query gives (the dates the licence check rests on); the empty date
    ''' (Nothing) when it gives none.
    ''' </summary>
    Public Shared Function BUSCAR_DATA(ByVal StringDeConexao50 As String, ByVal Sql50 As String) As Date
        Dim linhas As DataRowCollection = LER(StringDeConexao50, Sql50).Rows
        Return If(linhas.Count = 0, Nothing, CDate(linhas(0)(0)))
    End Function

    ''' <summary>
    ''' Stores a licence of the module registered today for the given days, under its serial.
    ''' </summary>
    Public Shared Sub GRAVAR(ByVal StringDeConexao50 As String, ByVal CodigoModulo50 As String, ByVal Serial50 As String, ByVal Dias50 As Integer)
        EXECUTAR(StringDeConexao50, "INSERT INTO tb00Licencas (CodigoModulo, Serial, DataRegisto, TempoDaChave) VALUES (?, ?, ?, ?)", CodigoModulo50, Serial50, Date.Now, Dias50)
    End Sub

End Class
