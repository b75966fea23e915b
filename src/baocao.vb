' Loads every row of the table or view named by _bang from the OLE DB source in _fdata when the
' form opens, and binds those rows to the local report viewer as "DataSet1". Two buttons each pick
' a report layout from the folder for form _bieu and pass the same header parameters, then render
' it in print layout. The load step must run first, since it attaches the data and creates the
' adapter that the close button later disposes.
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms
Public Class baocao
    Dim con As New OleDbConnection
    Dim cmd As New OleDbCommand
    Dim sql As String
    Dim reportDataSource As New ReportDataSource
    Dim da As OleDbDataAdapter
    Dim dt As New DataTable

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The layout path is built from the base folder and form code; for example, _thumuc "C:\r"
        ' and _bieu "05" give "C:\r\b05\bcchuan.rdlc". It is set before SetParameters so that the
        ' parameters are checked against this layout.
        ReportViewer1.LocalReport.ReportPath = _thumuc + "\b" + _bieu + "\bcchuan.rdlc"
        Dim rp As ReportParameter
        Dim rplist As New List(Of ReportParameter)
        rp = New ReportParameter("tieude", _tenbieu)
        rplist.Add(rp)
        rp = New ReportParameter("coquan", _xcoquan + " " + _xtendonvi)
        rplist.Add(rp)
        rp = New ReportParameter("thoigian", _tgthongke)
        rplist.Add(rp)
        ' With _bieu "05", this yields "Biểu số 05/2019".
        rp = New ReportParameter("bieuso", "Biểu số " + _bieu + "/2019")
        rplist.Add(rp)
        rp = New ReportParameter("nguoilap", _lapbieu)
        rplist.Add(rp)
        rp = New ReportParameter("lanhdao", _lanhdao)
        rplist.Add(rp)
        rp = New ReportParameter("tnguoilap", _tlapbieu)
        rplist.Add(rp)
        rp = New ReportParameter("tlanhdao", _tlanhdao)
        rplist.Add(rp)
        ' The signing line is read from the text box, so any edit the user makes to it is carried
        ' into the report.
        rp = New ReportParameter("ngayky", Tngaybc.Text)
        rplist.Add(rp)

        rp = New ReportParameter("ccot1", "Tội danh")
        rplist.Add(rp)
        rp = New ReportParameter("ccot2", "Điều luật")
        rplist.Add(rp)

        ' If _bang matches none of the three view names, capbaocao is passed as an empty string.
        Dim tenthongke As String = ""
        If _bang = "vtinh" Then
            tenthongke = "Thống kê cấp tỉnh"
        End If
        If _bang = "vhuyen" Then
            tenthongke = "Thống kê cấp huyện"
        End If
        If _bang = "vhaicap" Then
            tenthongke = "Thống kê cấp tỉnh + huyện"
        End If
        rp = New ReportParameter("capbaocao", tenthongke)
        rplist.Add(rp)

        ' Each parameter name here must be declared in the chosen .rdlc file, or the viewer
        ' rejects the list.
        ReportViewer1.LocalReport.SetParameters(rplist)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Disposes the connection, adapter and table that the load step used; da is only assigned
        ' there.
        con.Close()

        dt.Dispose()
        da.Dispose()
        cmd.Dispose()
        Me.Close()
    End Sub

    Private Sub baocao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Builds the default place-and-date line, for example "X, ngày 05/03/…" when _xdiadanh is
        ' "X".
        Tngaybc.Text = _xdiadanh + ", ngày " + DateTime.Now.ToString("dd/MM/yyyy")


        ReportViewer1.Reset()
        ' Every "]" is removed from the name so it cannot close the bracket early; "v]x" becomes
        ' "[vx]".
        sql = "select * from [" + Replace(_bang, "]", "") + "]"
        con.ConnectionString = _fdata
        ' The connection is closed again once the rows are read, whichever way the window closes.
        con.Open()

        da = New OleDbDataAdapter(sql, con)
        da.Fill(dt)
        con.Close()

        ReportViewer1.Reset()
        ReportViewer1.ProcessingMode = ProcessingMode.Local
        ReportViewer1.LocalReport.DataSources.Clear()
        ' "DataSet1" must match the dataset name used inside both layout files.
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DataSet1", dt))
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' This is the same as Button1 but uses the second layout, so bcchuanp2.rdlc must declare
        ' the same parameter names.
        ReportViewer1.LocalReport.ReportPath = _thumuc + "\b" + _bieu + "\bcchuanp2.rdlc"
        Dim rp As ReportParameter
        Dim rplist As New List(Of ReportParameter)
        rp = New ReportParameter("tieude", _tenbieu)
        rplist.Add(rp)
        rp = New ReportParameter("coquan", _xcoquan + " " + _xtendonvi)
        rplist.Add(rp)
        rp = New ReportParameter("thoigian", _tgthongke)
        rplist.Add(rp)
        rp = New ReportParameter("bieuso", "Biểu số " + _bieu + "/2019")
        rplist.Add(rp)
        rp = New ReportParameter("nguoilap", _lapbieu)
        rplist.Add(rp)
        rp = New ReportParameter("lanhdao", _lanhdao)
        rplist.Add(rp)
        rp = New ReportParameter("tnguoilap", _tlapbieu)
        rplist.Add(rp)
        rp = New ReportParameter("tlanhdao", _tlanhdao)
        rplist.Add(rp)
        rp = New ReportParameter("ngayky", Tngaybc.Text)
        rplist.Add(rp)

        rp = New ReportParameter("ccot1", "Tội danh")
        rplist.Add(rp)
        rp = New ReportParameter("ccot2", "Điều luật")
        rplist.Add(rp)

        Dim tenthongke As String = ""
        If _bang = "vtinh" Then
            tenthongke = "Thống kê cấp tỉnh"
        End If
        If _bang = "vhuyen" Then
            tenthongke = "Thống kê cấp huyện"
        End If
        If _bang = "vhaicap" Then
            tenthongke = "Thống kê cấp tỉnh + huyện"
        End If
        rp = New ReportParameter("capbaocao", tenthongke)
        rplist.Add(rp)

        ReportViewer1.LocalReport.SetParameters(rplist)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
    End Sub
End Class
