' Stand-in for Microsoft's ReportViewer control (Microsoft.Reporting.WinForms; no registry serves
' it), with only the members the program calls. It renders no report and exports nothing: it
' shows the rows of the report's data set in a grid, one column for each field that the body of
' the embedded report definition (.rdlc) shows.
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    ''' <summary>
    ''' The rows (Value, a list of objects) of the report's data set named Name.
    ''' </summary>
    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    ''' <summary>
    ''' An export format the report offers, by name.
    ''' </summary>
    Public Class RenderingExtension
        ' Where the real class keeps whether the format shows in the export menu; callers reach
        ' it by reflection to hide a format.
        Private m_isVisible As Boolean = True

        Public ReadOnly Property Name As String

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property EnableExternalImages As Boolean
        ''' <summary>
        ''' The name of the report definition embedded in the program.
        ''' </summary>
        Public Property ReportEmbeddedResource As String

        ''' <summary>
        ''' The export formats of a local report.
        ''' </summary>
        Public Function ListRenderingExtensions() As RenderingExtension()
            Return {New RenderingExtension("Excel"), New RenderingExtension("PDF"), New RenderingExtension("WORD")}
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly grelha As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public ReadOnly Property LocalReport As New LocalReport

        Public Sub New()
            Controls.Add(grelha)
        End Sub

        ''' <summary>
        ''' The stand-in has one layout for both modes.
        ''' </summary>
        Public Sub SetDisplayMode(ByVal modo As DisplayMode)
        End Sub

        ''' <summary>
        ''' Reads the report definition and shows the rows of the data source named as its data
        ''' set (none when no data source has that name).
        ''' </summary>
        Public Sub RefreshReport()
            Dim definicao As XDocument
            Using fluxo As IO.Stream = GetType(ReportViewer).Assembly.GetManifestResourceStream(LocalReport.ReportEmbeddedResource)
                definicao = XDocument.Load(fluxo)
            End Using
            Dim ns As XNamespace = definicao.Root.Name.Namespace
            Dim conjunto As XElement = definicao.Descendants(ns + "DataSet").First
            Dim campos = conjunto.Descendants(ns + "Field").ToDictionary(Function(c) c.@Name, Function(c) c.Element(ns + "DataField").Value)

            Dim tabela As New DataTable
            For Each campo As Match In Regex.Matches(definicao.Descendants(ns + "Body").First.ToString, "Fields!(\w+)\.Value")
                If Not tabela.Columns.Contains(campo.Groups(1).Value) Then tabela.Columns.Add(campo.Groups(1).Value)
            Next
            Dim fonte As ReportDataSource = LocalReport.DataSources.FirstOrDefault(Function(d) d.Name = conjunto.@Name)
            If fonte IsNot Nothing Then
                For Each linha As Object In CType(fonte.Value, IEnumerable)
                    tabela.Rows.Add(tabela.Columns.Cast(Of DataColumn).Select(Function(c) linha.GetType.GetProperty(campos(c.ColumnName)).GetValue(linha)).ToArray)
                Next
            End If
            grelha.DataSource = tabela
        End Sub

    End Class

End Namespace
