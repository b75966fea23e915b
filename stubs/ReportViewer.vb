' Stand-in for the report viewer control (Microsoft.Reporting.WinForms), which is not served
' here. It is no report renderer: it reads the parameters and the fields of data set DataSet1
' that the .rdlc file at ReportPath declares, and shows the parameters' values and the rows of
' the data source "DataSet1" in those fields' columns.
Imports System.Collections.ObjectModel
Imports System.Xml

Namespace Global.Microsoft.Reporting.WinForms
    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public Property Values As New List(Of String)
        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
        Default Public Overloads ReadOnly Property Item(name As String) As ReportDataSource
            Get
                Return Me.FirstOrDefault(Function(d) d.Name = name)
            End Get
        End Property
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public ReadOnly Property Parameters As New List(Of ReportParameter)

        ' The report definition: names of its parameters, and the fields of DataSet1.
        Friend Function Declared(tag As String) As List(Of String)
            Dim doc As New XmlDocument
            doc.Load(ReportPath.Replace("\", IO.Path.DirectorySeparatorChar))
            Dim names As New List(Of String)
            For Each el As XmlElement In doc.GetElementsByTagName(tag)
                If tag = "ReportParameter" OrElse CType(el.ParentNode.ParentNode, XmlElement).GetAttribute("Name") = "DataSet1" Then
                    names.Add(el.GetAttribute("Name"))
                End If
            Next
            Return names
        End Function

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim names = Declared("ReportParameter")
            For Each p In parameters
                If Not names.Contains(p.Name) Then
                    Throw New ArgumentException("The report parameter '" & p.Name & "' is not declared in " & ReportPath)
                End If
                Me.Parameters.RemoveAll(Function(q) q.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl
        Public Property ProcessingMode As ProcessingMode
        Public Property LocalReport As New LocalReport
        Private ReadOnly header As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Top, .Height = 90}
        Private ReadOnly body As New DataGridView With {.ReadOnly = True, .Dock = DockStyle.Fill, .AllowUserToAddRows = False}

        Public Sub New()
            Controls.Add(body)
            Controls.Add(header)
        End Sub

        Public Sub Reset()
            LocalReport = New LocalReport
            header.Clear()
            body.DataSource = Nothing
        End Sub

        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        ' Shows the parameters' values, then the rows of DataSet1 in the declared fields' columns.
        Public Sub RefreshReport()
            header.Lines = LocalReport.Parameters.Select(Function(p) p.Name & ": " & String.Join(", ", p.Values)).ToArray()
            Dim source = LocalReport.DataSources("DataSet1")
            Dim table As DataTable = If(source Is Nothing, New DataTable, CType(source.Value, DataTable))
            body.DataSource = New DataView(table).ToTable(False, LocalReport.Declared("Field").ToArray())
        End Sub
    End Class
End Namespace
