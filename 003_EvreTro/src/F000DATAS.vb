' Writes the current date and time into TabelaData through OLE DB, reads it back, and has buttons
' that try out date helpers from Torvalor.Tempo. Each data method opens its own connection from
' Caminho_do_Banco, runs one command and then closes it, so calls share no connection state.
' Button4 inserts, Button3 and Button6 read one value, and Button5 lists rows into DataGridView1.
Imports System.Data
Imports System.Data.OleDb


Public Class F000DATAS

    Private Sub INSERIR_DATA(ByVal Data50 As Date)

        Dim CONEX As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        Dim SQLTXT As String
        CONEX.ConnectionString = Caminho_do_Banco
        CONEX.Open()
        SQLTXT = "INSERT INTO TabelaData (DataCompleta) Values (?)"
        ' OLE DB parameters are matched by position, not by name, so "?" only fills the slot in
        ' the SQL text.
        COMANDO.Parameters.AddWithValue("?", Data50)

        COMANDO.CommandText = SQLTXT
        COMANDO.CommandType = CommandType.Text

        COMANDO.Connection = CONEX

        Dim LEITOR As OleDbDataReader
        LEITOR = COMANDO.ExecuteReader()

        MessageBox.Show("ADICIONADO COM SUCESSO")

        CONEX.Close()

    End Sub
    Private Function BUSCAR_UMA_DATA(ByVal dATA50 As Date) As Date

        Dim CONEX As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        Dim SQLTXT As String
        CONEX.ConnectionString = Caminho_do_Banco
        CONEX.Open()

        Dim CONDICAO As String
        CONDICAO = " WHERE DataCompleta > '" & dATA50 & "'"

        CONDICAO = ""

        ' CONDICAO is empty by this point, so the query has no WHERE clause. dATA50 has no effect,
        ' and the result is DataCompleta from whichever row the reader yields first.
        SQLTXT = "SELECT DataCompleta FROM TabelaData" & CONDICAO & ""

        COMANDO.CommandText = SQLTXT
        COMANDO.CommandType = CommandType.Text

        COMANDO.Connection = CONEX

        Try
            Dim LEITOR As OleDbDataReader
            LEITOR = COMANDO.ExecuteReader()

            ' If the table has no rows, Read returns False and the date stays empty (Nothing).
            If LEITOR.Read() Then
                BUSCAR_UMA_DATA = LEITOR(0)
            End If
        Finally
            ' Finally closes the connection whether reading succeeds or throws.
            CONEX.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the rows whose DataCompleta is later than dATA50, each one as a Ntangua holding
    ''' Codigo and the date. Rows stored before the given moment are left out.
    ''' </summary>
    Public Function LISTAR(ByVal dATA50 As Date) As List(Of Torvalor.Ntangua)
        Dim CONEX As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        Dim SQLTXT As String
        Dim COD As Integer

        CONEX.ConnectionString = Caminho_do_Banco
        CONEX.Open()

        Dim CONDICAO As String
        CONDICAO = " WHERE DataCompleta > ?"
        COMANDO.Parameters.AddWithValue("?", dATA50)

        SQLTXT = "SELECT Codigo, DataCompleta FROM TabelaData" & CONDICAO & ""
        COMANDO.CommandText = SQLTXT

        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEX
        Dim LEITOR As OleDbDataReader
        LEITOR = COMANDO.ExecuteReader()

        LISTAR = New List(Of Torvalor.Ntangua)

        While LEITOR.Read
            Dim DT3 As Date
            ' The indexes follow the SELECT: 0 is Codigo and 1 is DataCompleta. A DBNull in either
            ' column throws on conversion.
            COD = LEITOR(0)
            DT3 = LEITOR(1)

            Dim OBJ3 As New Torvalor.Ntangua()
            OBJ3.Codigo = COD
            OBJ3.Data = DT3

            LISTAR.Add(OBJ3)

        End While

        CONEX.Close()

        ' Every call also rebinds the grid, even when the caller ignores the returned list, as
        ' Button5 does.
        DataGridView1.DataSource = LISTAR

    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dF As DateTime = Now
        MessageBox.Show(dF)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim DF As Date = Now.Date
        MessageBox.Show(DF)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim DATAA As Date

        DATAA = Now
        MessageBox.Show(DATAA)
        INSERIR_DATA(DATAA)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim DATAA As Date
        Dim DATA50 As Date

        DATAA = Now
        DATA50 = BUSCAR_UMA_DATA(DATAA)
        MessageBox.Show(DATA50)

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim dATA As Date

        dATA = Now

        LISTAR(dATA)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim dATA As Date

        dATA = Now

        ' On an empty table the result keeps the Date default of midnight, so Hour shows 0.
        MessageBox.Show(BUSCAR_UMA_DATA(dATA).Hour)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim NT_DATA As Date = Torvalor.Tempo.Criar_data_Completa_Em_DATA(Now.Date, 10, 10, 10)
        MessageBox.Show(NT_DATA)
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim hrEntrada As String
        Dim hrSaida As String

        Dim minutoEntrada As String
        Dim minutoSaida As String

        ' The boxes are read as HH:MM text. For "08:45", Left gives "08" and Right gives "45".
        ' With "8:45", the hours would come out as "8:".
        hrEntrada = Microsoft.VisualBasic.Left(textoDataEntrada.Text, 2)
        hrSaida = Microsoft.VisualBasic.Left(textoDataSaida.Text, 2)
        minutoEntrada = Microsoft.VisualBasic.Right(textoDataEntrada.Text, 2)


        Dim soma As Integer
        minutoSaida = Microsoft.VisualBasic.Right(textoDataSaida.Text, 2)
        Dim unidade As String = "M"

        ' The fifth argument is the unit "M". The integer result goes to legendaMinutos and to a
        ' message box.
        soma = Torvalor.Tempo.DIFERENCA_DE_TEMPO_ENTRE_DUAS_HORAS_DO_MESMO_DIA(hrEntrada, minutoEntrada, hrSaida, minutoSaida, unidade)

        legendaMinutos.Text = soma

        MessageBox.Show(soma)

    End Sub


    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click

        Dim DATA00 As Date = Now.Date

        Dim DATA50 As Date = Torvalor.Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(DATA00, 14, 20, 22)
        MessageBox.Show("Data de hoje: " & DATA00)
        MessageBox.Show("Nova data completa: " & DATA50)
    End Sub
End Class
