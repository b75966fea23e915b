''' <summary>
''' Builds a cumulative statistics report from per-month data files: it copies the rows of every
''' month in the chosen period into the scratch table tongdata, filtered by unit, article or
''' chapter, then groups and sums them. The period is either a month/year range or a single
''' half-year or full-year period, stored as month 13 or 14, when RadioButton13 or RadioButton14 is
''' checked and a year is typed in mnam. Bthuchien_Click must run first: it sets the fields xcanam,
''' xtunam, xtuthang, cot1 and cot2, binds the grouped result to ReportViewer1 and enables Bp1 and
''' Bp2, which load a layout and set its parameters from those fields. When cexcel is checked, the
''' grouped result goes to a new Excel sheet instead. The lookup buttons fill the filter boxes
''' through shared values that are set before a modal dialog and read after it.
''' </summary>
Public Class khaithac
    ''' <summary>
    ''' Caption text passed as the capbaocao parameter. Each print handler resets it before building
    ''' it again.
    ''' </summary>
    Dim xcapbc As String = "Cộng dồn "
    Dim sql, tky, dk, knhom, cot1, cot2 As String
    ''' <summary>
    ''' These fields are written by Bthuchien_Click and read by the print handlers. xcanam = 0 means
    ''' range mode, and a positive value is the year of a half-year or full-year period.
    ''' </summary>
    Dim xtunam, xdennam, xtuthang, xdenthang, xcanam As Integer
    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub

    Private Sub Bthuchien_Click(sender As Object, e As EventArgs) Handles Bthuchien.Click
        Dim rdo As RadioButton
        Dim dtdata, ftam As String
        ' xcanam is reset on every run, so an empty mnam always gives range mode. The other period
        ' fields are not reset.
        xcanam = 0
        Dim cn As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim mcom As OleDb.OleDbCommand
        Dim dt As System.Data.DataTable
        Dim rds As Microsoft.Reporting.WinForms.ReportDataSource
        ' An empty box is skipped and the field keeps its earlier value. Val reads the number at
        ' the start of the text, 0 where there is none, which the period check below rejects.
        If Ttunam.Text <> Nothing Then xtunam = Val(Ttunam.Text)
        If Tdennam.Text <> Nothing Then xdennam = Val(Tdennam.Text)
        If Ttuthang.Text <> Nothing Then xtuthang = Val(Ttuthang.Text)
        If Tdenthang.Text <> Nothing Then xdenthang = Val(Tdenthang.Text)
        If mnam.Text <> Nothing Then xcanam = Val(mnam.Text)
        ' In year mode both ends of the range are that year. The month comes from the name of the
        ' checked radio button in GroupBox1, and if none is checked the months keep their earlier
        ' values.
        If xcanam > 0 Then 'xu ly ngam
            xtunam = xcanam : xdennam = xcanam
            Dim group As System.Collections.Generic.IEnumerable(Of RadioButton) = GroupBox1.Controls.OfType(Of RadioButton)()
            For Each rdo In group
                If rdo.Checked Then
                    ' "RadioButton" is 11 characters long, so Mid from position 12 takes the
                    ' number after it. For example, "RadioButton14" gives "14", which is converted
                    ' to the Integer 14.
                    xtuthang = Mid(rdo.Name, 12, 2) : xdenthang = xtuthang : Exit For
                End If
            Next
        End If
        ' Months 13 and 14 stand for the half-year and full-year periods, and are allowed in that
        ' mode alone: a month range that reached them would add those totals to its months.
        ' Years before 2019 are rejected, which also keeps the year part of the file name at two
        ' digits.
        If xtuthang < 1 Or xdenthang < 1 Or xtuthang > 14 Or xdenthang > 14 Or (xcanam = 0 And (xtuthang > 12 Or xdenthang > 12)) Or xtunam < 2019 Or xdennam < xtunam Then
            MsgBox("Xem lại kỳ thống kê!- Kết quả sẽ không chính xác")
        Else
            cn = New OleDb.OleDbConnection(_fdata)
            cn.Open()
            'xoa bang tam
            sql = "delete from tongdata"
            mcom = New OleDb.OleDbCommand(sql, cn)
            mcom.ExecuteNonQuery()
            'xu ly khai thac
            dk = " True "
            If Tdonvi.Text <> Nothing Then dk = dk & " and dv='" & Replace(Tdonvi.Text, "'", "''") & "'"
            If Tdieuluat.Text <> Nothing Then dk = dk & " and dl='" & Replace(Tdieuluat.Text, "'", "''") & "'"
            ' The chapter filter keeps rows whose dl code is a ma in chung.mdb's dl table with the
            ' chosen ch. It is combined with the article filter by AND.
            If Tchuong.Text <> Nothing Then
                dk = dk & " and dl in (select ma from dl in '" & _thumuc & "chung\chung.mdb' where ch='" & Replace(Tchuong.Text, "'", "''") & "')"
            End If
            dtdata = _thumuc & "data\B" & _bieu
            ' Only the first year starts at xtuthang and only the last ends at xdenthang. For
            ' example, 11/2019 to 2/2020 visits 11 and 12 of 2019, then 1 and 2 of 2020. In a
            ' single year with the from-month above the to-month, the inner loop runs zero times
            ' and tongdata stays empty.
            For xnam As Integer = xtunam To xdennam
                Dim nu As Integer
                Dim nc As Integer
                If xnam = xtunam Then nu = xtuthang Else nu = 1
                If xnam = xdennam Then nc = xdenthang Else nc = 12
                For xthang As Integer = nu To nc
                    ' The period key is a two-digit month followed by the year minus 2000. March
                    ' 2021 gives "0321", so the file read is _thumuc\data\B<_bieu>0321.t<_xdonvi>.
                    ' The half-year period of 2021 gives "1321".
                    tky = xthang.ToString & (xnam - 2000).ToString
                    If xthang < 10 Then tky = "0" & xthang.ToString & (xnam - 2000).ToString
                    ' Months whose file is absent are skipped without any message.
                    If IO.File.Exists(dtdata & tky & ".t" & _xdonvi) Then
                        'dua du lieu vao bang tam
                        If Ccap.Text <> "Cấp tỉnh" Then
                            sql = "INSERT INTO tongdata select * from [hdata] in '" & dtdata & tky & ".t" & _xdonvi & "' where " & dk
                            mcom = New OleDb.OleDbCommand(sql, cn)
                            mcom.ExecuteNonQuery()
                        End If
                        If Ccap.Text <> "Cấp huyện" Then

                            sql = "INSERT INTO tongdata select * from [tdata] in '" & dtdata & tky & ".t" & _xdonvi & "' where " & dk
                            mcom = New OleDb.OleDbCommand(sql, cn)
                            mcom.ExecuteNonQuery()
                        End If
                    End If
                Next
            Next
            ' mcom still holds the last command run, either the delete or the last insert, and
            ' only that one is disposed here.
            cn.Close()
            mcom.Dispose()
            'Create cau truy van
            Select Case ckieuin.Text
                Case "In theo điều luật"
                    sql = "select [tongdata].dl as cot2,first([dl].noidung) AS cot1"
                    ' The left join keeps article codes that are missing from the dl table, and
                    ' their name is left empty.
                    knhom = " from [tongdata] left join [" & _thumuc & "chung\chung.mdb].[dl] on [tongdata].dl=dl.ma " &
                    "group by [tongdata].dl"
                    cot1 = "Tội danh" : cot2 = "Điều luật"
                Case "In theo chương"
                    sql = "select [vdl].ch as cot2,first(vdl.tench) AS cot1"
                    ' The inner join drops rows whose dl code has no row in vdl, so their counts
                    ' are missing from the chapter totals.
                    knhom = " from [tongdata] inner join [" & _thumuc & "chung\chung.mdb].[vdl] on [tongdata].dl=[vdl].ma " &
                    "group by [vdl].ch"
                    cot1 = "Tên chương" : cot2 = "Chương"
                Case Else
                    sql = "select [tongdata].dv as cot2,first(dsdv.noidung) AS cot1"
                    ' dsdv is read from the _fdata database itself. Units missing from it drop out
                    ' of the result.
                    knhom = " from tongdata INNER JOIN dsdv ON [tongdata].dv = [dsdv].ma " &
                    "GROUP BY [tongdata].dv"
                    cot1 = "Đơn vị" : cot2 = "Mã đơn vị"
            End Select
            ' _sltruong columns are summed starting at C3, and each keeps its own name. With
            ' _sltruong = 4 the sums are C3, C4, C5 and C6.
            For i As Integer = 3 To _sltruong + 2
                sql = sql & ",sum(C" & i.ToString & ") as C" & i.ToString
            Next
            If cexcel.Checked = True Then
                SaveFileDialog1.Filter = "Excel Files (*.xls*)|*.xlsx"
                If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                    ftam = SaveFileDialog1.FileName
                Else
                    Exit Sub
                End If
                ' The connection is opened again because it was closed once the data had been
                ' gathered.
                cn = New OleDb.OleDbConnection(_fdata)
                cn.Open()
                Try
                    ' SELECT INTO creates the sheet tonghop, through the Excel driver, in the file
                    ' chosen, which the dialog has given its .xlsx. It fails if the target already
                    ' holds that sheet, and the error is only shown as a message.
                    sql = sql & " INTO [Excel 12.0 Xml;DATABASE=" & ftam & ";HDR=Yes;].[tonghop] " & knhom
                    mcom = New OleDb.OleDbCommand(sql, cn)
                    mcom.ExecuteNonQuery()
                    MsgBox("Đã thực hiện xong!")
                Catch ex As Exception
                    MsgBox("Tên file không hợp lệ hoặc đã tồn tại!")
                End Try
                cn.Close()
                mcom.Dispose()
            Else
                ' cn is closed here, and Fill opens it and closes it again by itself.
                sql = sql & knhom
                dt = New DataTable
                da = New OleDb.OleDbDataAdapter(sql, cn)
                da.Fill(dt)
                ReportViewer1.Reset()
                ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
                ReportViewer1.LocalReport.DataSources.Clear()
                rds = New Microsoft.Reporting.WinForms.ReportDataSource
                ' The name "DataSet1" must match the dataset named in the rdlc files. No layout is
                ' loaded until Bp1 or Bp2 sets ReportPath, so nothing is shown before then.
                ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", dt))
                Me.ReportViewer1.LocalReport.DataSources.Add(rds)
                ' The print buttons depend on the fields set above, so they are enabled only after
                ' a report run.
                Bp1.Enabled = True
                Bp2.Enabled = True : Bthuchien.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The chosen level decides _bang: tdata, hdata, or "haicap" when the level is empty or
    ''' anything else. After the dialog closes, _xgiatri is copied into Tdonvi.
    ''' </summary>
    Private Sub Bdonvi_Click(sender As Object, e As EventArgs) Handles Bdonvi.Click
        _bang = "haicap"
        If Ccap.Text = "Cấp tỉnh" Then _bang = "tdata"
        If Ccap.Text = "Cấp huyện" Then _bang = "hdata"
        tracuu.ShowDialog()
        Tdonvi.Text = _xgiatri
    End Sub

    Private Sub khaithac_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Grouping by article is the starting choice. Any text other than the two article and
        ' chapter labels falls to the unit grouping.
        ckieuin.Text = "In theo điều luật"
        ReportViewer1.Reset()
    End Sub

    ''' <summary>
    ''' Bp1 and Bp2 differ only in the layout file they load. Most parameters come from the fields
    ''' of the last run. In range mode, though, the period text is read from the text boxes at click
    ''' time, so edits made after the run show up in it.
    ''' </summary>
    Private Sub Bp1_Click(sender As Object, e As EventArgs) Handles Bp1.Click
        ReportViewer1.LocalReport.ReportPath = _thumuc & "\b" & _bieu & "\bcchuan.rdlc"
        xcapbc = "Cộng dồn "
        Dim reportparameter As Microsoft.Reporting.WinForms.ReportParameter
        Dim lstparameter As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("tieude", _tenbieu)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("coquan", _xcoquan & " " & _xtendonvi)
        lstparameter.Add(reportparameter)
        'xu ly ngam
        If xcanam > 0 Then
            ' Month 13 gives "6 tháng" and any other month gives "12 tháng". Str puts a leading
            ' space before a positive number, so 2021 produces "6 tháng  2021". The prefix "Cộng
            ' dồn " is dropped in this mode.
            If xtuthang = 13 Then reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("thoigian", "6 tháng " & Str(xtunam)) Else reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("thoigian", "12 tháng " & Str(xtunam))
            xcapbc = ""
        Else
            reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("thoigian", "Từ tháng " & Ttuthang.Text & "/" & Ttunam.Text & " đến tháng " & Tdenthang.Text & "/" & Tdennam.Text)
        End If
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("bieuso", "Biểu số " & _bieu & "/2019")
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("nguoilap", _lapbieu)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("lanhdao", _lanhdao)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("tnguoilap", _tlapbieu)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("tlanhdao", _tlanhdao)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("ngayky", "")
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("ccot1", cot1)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("ccot2", cot2)
        lstparameter.Add(reportparameter)
        ' Example: with the level empty and unit 05, the caption becomes "Cộng dồn  Hai cấp", a
        ' line break, then "Đơn vị 05" and another break. A chosen level is appended after a dot
        ' with no line break.
        If Ccap.Text <> Nothing Then xcapbc = xcapbc & "." & Ccap.Text Else xcapbc = xcapbc & " Hai cấp" & vbCrLf
        If Tdonvi.Text <> Nothing Then xcapbc = xcapbc & "Đơn vị " & Tdonvi.Text & vbCrLf
        ' The article line is the code, "- ", then the trimmed result of htracuu for that code.
        If Tdieuluat.Text <> Nothing Then xcapbc = xcapbc & Tdieuluat.Text & "- " & htracuu(Tdieuluat.Text, _fchung, "dl", " 1=1").Trim
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("capbaocao", xcapbc)
        lstparameter.Add(reportparameter)
        ' Every name in this list must be a parameter declared in the loaded rdlc file.
        ReportViewer1.LocalReport.SetParameters(lstparameter)
        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

    End Sub

    Private Sub Bp2_Click(sender As Object, e As EventArgs) Handles Bp2.Click
        ' This repeats Bp1's parameters, so any change to the parameters must be made in both
        ' handlers.
        ReportViewer1.LocalReport.ReportPath = _thumuc & "\b" & _bieu & "\bcchuanp2.rdlc"
        xcapbc = "Cộng dồn "
        Dim reportparameter As Microsoft.Reporting.WinForms.ReportParameter
        Dim lstparameter As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("tieude", _tenbieu)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("coquan", _xcoquan & " " & _xtendonvi)
        lstparameter.Add(reportparameter)
        If xcanam > 0 Then
            If xtuthang = 13 Then reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("thoigian", "6 tháng " & Str(xtunam)) Else reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("thoigian", "12 tháng " & Str(xtunam))
            xcapbc = ""
        Else
            reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("thoigian", "Từ tháng " & Ttuthang.Text & "/" & Ttunam.Text & " đến tháng " & Tdenthang.Text & "/" & Tdennam.Text)
        End If
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("bieuso", "Biểu số " & _bieu & "/2019")
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("nguoilap", _lapbieu)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("lanhdao", _lanhdao)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("tnguoilap", _tlapbieu)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("tlanhdao", _tlanhdao)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("ngayky", "")
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("ccot1", cot1)
        lstparameter.Add(reportparameter)
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("ccot2", cot2)
        lstparameter.Add(reportparameter)
        If Ccap.Text <> Nothing Then xcapbc = xcapbc & "." & Ccap.Text Else xcapbc = xcapbc & " Hai cấp" & vbCrLf
        If Tdonvi.Text <> Nothing Then xcapbc = xcapbc & "Đơn vị " & Tdonvi.Text & vbCrLf
        If Tdieuluat.Text <> Nothing Then xcapbc = xcapbc & Tdieuluat.Text & "- " & htracuu(Tdieuluat.Text, _fchung, "dl", " 1=1").Trim
        reportparameter = New Microsoft.Reporting.WinForms.ReportParameter("capbaocao", xcapbc)
        lstparameter.Add(reportparameter)
        ReportViewer1.LocalReport.SetParameters(lstparameter)

        ReportViewer1.RefreshReport()
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' _xgiatri is cleared first, so Tdieuluat is empty unless the dialog sets it. _xpara is
        ' the query whose ma and noidung columns tradl lists.
        _xgiatri = ""
        _xpara = "SELECT ma,noidung FROM [dl]"
        tradl.ShowDialog()
        Tdieuluat.Text = _xgiatri
    End Sub

    Private Sub Ttuthang_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Ttuthang.KeyPress
        ' Backspace and numeric characters pass through. Any other typed key is dropped by setting
        ' Handled. The next three handlers apply the same rule to the other period boxes.
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then
                Exit Sub
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Ttunam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Ttunam.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then
                Exit Sub
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Tdenthang_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tdenthang.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then
                Exit Sub
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Tdennam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Tdennam.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then
                Exit Sub
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        _xgiatri = ""
        ' The aliases give the chapter list the same ma and noidung columns as the article list,
        ' so the one tradl dialog serves both.
        _xpara = "SELECT ch as ma,tench as noidung FROM [ch]"
        tradl.ShowDialog()
        Tchuong.Text = _xgiatri
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Range mode: mnam is cleared so xcanam stays 0 on the next run.
        gcong.Enabled = True : mnam.Enabled = False : mnam.Text = ""
    End Sub

    Private Sub RadioButton13_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged
        ' Year mode: the four range boxes are cleared. CheckedChanged also fires on uncheck, so
        ' switching from 13 to 14 runs both handlers, with the same result.
        gcong.Enabled = False : Ttuthang.Text = "" : Tdenthang.Text = "" : Ttunam.Text = "" : Tdennam.Text = ""
        mnam.Enabled = True
    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged
        gcong.Enabled = False : Ttuthang.Text = "" : Tdenthang.Text = "" : Ttunam.Text = "" : Tdennam.Text = ""
        mnam.Enabled = True
    End Sub


End Class
