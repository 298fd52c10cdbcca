''' <summary>
''' Sets EstaAberto to True over OLE DB for every tb05CaixasIndividual row whose DataRegistoDiario
''' falls on today's local date. The day runs from midnight inclusive to the next midnight
''' exclusive, both written as invariant MM/dd/yyyy literals between # signs. The SQL is shown in a
''' message box before it runs. True is returned only if at least one row changed, and the
''' connection is closed even when an exception is passed on to the caller.
''' </summary>
Module ModuloCalvalor


    Function REABRIR_TODOAS_CAIXAS_DE_HOJE(StConecaoRemota50 As String) As Boolean

        Dim Hoje As Date = Now.Date
        Dim AMANHA As Date = Hoje.AddDays(1)

        Dim conexao As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()


        conexao.ConnectionString = StConecaoRemota50
        Try
            conexao.Open()

            Dim ConstringClauseWHERE As String = " WHERE DataRegistoDiario >= #" & Hoje.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# AND DataRegistoDiario < #" & AMANHA.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"
            Dim StrSQL As String = "UPDATE tb05CaixasIndividual SET EstaAberto = True" & ConstringClauseWHERE
            MessageBox.Show(StrSQL)

            command.CommandText = StrSQL
            command.CommandType = CommandType.Text
            command.Connection() = conexao
            Dim resultado As Integer = command.ExecuteNonQuery()

            If resultado >= 1 Then
                Return True
            Else
                Return False
            End If
        Finally
            conexao.Close()
        End Try

    End Function


End Module
