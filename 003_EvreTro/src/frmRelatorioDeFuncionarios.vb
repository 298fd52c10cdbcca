' Shows the employee list in a ReportViewer, using the RDLC report embedded in the assembly. The
' data comes from FuncionariosLIstaRELATORIOac01.Listar on form load. The button changes which
' export formats the viewer offers.
Imports Microsoft.Reporting.WinForms

Public Class frmRelatorioDeFuncionarios

    Private Sub frmRelatorioDeFuncionarios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dataSet As ReportDataSource
        Dim Lista_as_Carregar_Relatorio_AC01 As New List(Of FuncionariosLIstaRELATORIOac01)

        Lista_as_Carregar_Relatorio_AC01 = FuncionariosLIstaRELATORIOac01.Listar

        'Limpar para gerir a memória
        ReportViewer1.LocalReport.DataSources.Clear()

        'ADICIONAR IMAGEM
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "EvreTro.MapaDeFuncionarios.rdlc"
        ' The name "DataSetListaF01" must match the dataset name in the report definition, or the
        ' report finds no data.
        dataSet = New ReportDataSource("DataSetListaF01", Lista_as_Carregar_Relatorio_AC01)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        'Adicionar o relatorio no conjunto do data Source
        ReportViewer1.LocalReport.DataSources.Add(dataSet)

        'Abstrair no conjunto
        dataSet.Value = Lista_as_Carregar_Relatorio_AC01

        ReportViewer1.SetDisplayMode(DisplayMode.Normal)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Each rendering extension the local report offers is checked; only the one named "WORD"
        ' is changed.
        For Each renderer As RenderingExtension In ReportViewer1.LocalReport.ListRenderingExtensions

            If renderer.Name.Trim = "WORD" Then
                MessageBox.Show(renderer.Name.Trim)

                ' "optionally hide extension"
                Dim ft As System.Reflection.FieldInfo = renderer.GetType.GetField("m_isVisible", (System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance))
                ft.SetValue(renderer, False)
            End If
        Next
    End Sub
End Class
