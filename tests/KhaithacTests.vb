Imports System.Reflection

''' <summary>
''' Drives khaithac from a main form opened on a fresh copy of the sample data. March over both
''' levels gives 173=10 in BaocaoTests, and the sums here are checked against that.
''' </summary>
Module KhaithacTests
    ' Opens khaithac from the start on the sample data, sets it up, presses Thực hiện, then runs check.
    Sub Khaithac(setup As Action(Of khaithac), Optional check As Action(Of khaithac) = Nothing)
        Dim f = Batdau("3", "2021", 0)
        Modal(Of khaithac)(AddressOf f.Bkhaithac.PerformClick,
            Sub(k)
                setup(k)
                ' With cexcel checked, the setup presses Bthuchien itself inside a nested Modal
                ' that waits for the save dialog, so it is not pressed again here.
                If Not k.cexcel.Checked Then k.Bthuchien.PerformClick()
                If check IsNot Nothing Then check(k)
            End Sub)
    End Sub

    ''' <summary>
    ''' Both years are fixed at 2021; WrongPeriodRunsNothing overwrites Ttunam after this call.
    ''' </summary>
    Sub Khoang(k As khaithac, tuthang As String, denthang As String)
        k.Ttuthang.Text = tuthang : k.Ttunam.Text = "2021" : k.Tdenthang.Text = denthang : k.Tdennam.Text = "2021"
    End Sub

    <Test>
    Sub RangeGroupedByArticleAddsTheMonthsOfBothLevels()
        Khaithac(Sub(k) Khoang(k, "2", "4"),
            Sub(k)
                ' February has no file and is skipped; March and April are added together.
                Equal("123=2 134=1 168=2 173=15 999=1", Dong(k.ReportViewer1))
                ' Worked sums: 173=15 is March's 10 over both levels plus 5 from April, and 999=1
                ' comes only from April's level-1 file.
                Dim dt = Bang(k.ReportViewer1)
                Equal("Tội trộm cắp tài sản|", dt.Select("cot2='173'")(0)("cot1") & "|" & dt.Select("cot2='999'")(0)("cot1").ToString)
                k.Bp1.PerformClick()
                ' A second press of Bp1 must leave capbaocao as it was, trailing vbCrLf included.
                k.Bp1.PerformClick()
                Equal("Cộng dồn  Hai cấp" & vbCrLf, Thamso(k.ReportViewer1, "capbaocao"))
                Equal("Từ tháng 2/2021 đến tháng 4/2021", Thamso(k.ReportViewer1, "thoigian"))
                Dim luoi = k.ReportViewer1.Controls.OfType(Of DataGridView).Single()
                ' The viewer stub shows only the fields that the loaded .rdlc declares for
                ' DataSet1, so these names show the report file in use: C3 to C30 after Bp1, C31
                ' to C57 after Bp2.
                Equal("cot2 cot1 C3 C30", String.Join(" ", luoi.Columns(0).Name, luoi.Columns(1).Name, luoi.Columns(2).Name, luoi.Columns(luoi.ColumnCount - 1).Name))
                k.Bp2.PerformClick()
                Equal("C31 C57", luoi.Columns(2).Name & " " & luoi.Columns(luoi.ColumnCount - 1).Name)
                Equal("Cộng dồn  Hai cấp" & vbCrLf, Thamso(k.ReportViewer1, "capbaocao"))
            End Sub)
    End Sub

    <Test>
    Sub GroupsByChapterAndByUnitOnOneLevel()
        Khaithac(Sub(k)
                     Khoang(k, "3", "4")
                     ' Level 0 over March and April groups into XIV=2, which is 123 and 134 once
                     ' each, and XVI=9, which is 168=2 plus 173=7.
                     k.Ccap.Text = "Cấp tỉnh"
                     k.ckieuin.Text = "In theo chương"
                 End Sub,
                 Sub(k) Equal("XIV=2 XVI=9", Dong(k.ReportViewer1)))
        Khaithac(Sub(k)
                     Khoang(k, "3", "4")
                     k.Ccap.Text = "Cấp huyện"
                     ' Level 1's ten rows over the two months, 7 in March and 3 in April, split as
                     ' 9 for unit 01 and 1 for unit 02.
                     k.ckieuin.Text = "In theo đơn vị"
                 End Sub,
                 Sub(k)
                     Equal("01=9 02=1", Dong(k.ReportViewer1))
                     Dim dt = Bang(k.ReportViewer1)
                     Equal("Công an huyện Tây", dt.Select("cot2='02'")(0)("cot1"))
                 End Sub)
    End Sub

    <Test>
    Sub FiltersByUnitArticleAndChapter()
        Khaithac(Sub(k)
                     Khoang(k, "3", "4")
                     k.Tdonvi.Text = "50"
                 End Sub, Sub(k) Equal("134=1 173=7", Dong(k.ReportViewer1)))
        Khaithac(Sub(k)
                     Khoang(k, "3", "4")
                     ' The article filter keeps the full both-level total of 15 for the range.
                     k.Tdieuluat.Text = "173"
                 End Sub, Sub(k) Equal("173=15", Dong(k.ReportViewer1)))
        Khaithac(Sub(k)
                     Khoang(k, "3", "4")
                     k.Tchuong.Text = "XIV"
                 End Sub, Sub(k) Equal("123=2 134=1", Dong(k.ReportViewer1)))
    End Sub

    <Test>
    Sub HalfYearReadsOnlyItsOwnFile()
        Khaithac(Sub(k)
                     ' The half year must give 168=8 173=20, the same sums as chinh's month 13 at
                     ' level 0, and not March plus April.
                     k.RadioButton13.Checked = True
                     k.mnam.Text = "2021"
                     k.Ccap.Text = "Cấp tỉnh"
                 End Sub,
                 Sub(k)
                     Equal("168=8 173=20", Dong(k.ReportViewer1))
                     k.Bp2.PerformClick()
                     Equal("6 tháng  2021|.Cấp tỉnh", Thamso(k.ReportViewer1, "thoigian") & "|" & Thamso(k.ReportViewer1, "capbaocao"))
                 End Sub)
    End Sub

    <Test>
    Sub ExcelSheetIsWrittenWithItsRowsIntoANewFileOnly()
        Dim tep As String = Nothing
        Dim luu = Sub(k As khaithac)
                      Khoang(k, "3", "4")
                      k.Ccap.Text = "Cấp tỉnh"
                      k.cexcel.Checked = True
                      k.SaveFileDialog1.FileName = _thumuc & "kq.xlsx"
                      tep = _thumuc & "kq.xlsx"
                      ' Modal(Of Form) takes the first new visible form, here the save dialog, and
                      ' presses its Save button. The OleDb stub writes the INTO sheet through
                      ' MiniExcel and throws when the target already exists.
                      Modal(Of Form)(AddressOf k.Bthuchien.PerformClick, Sub(d) d.Controls.OfType(Of Button).Single(Function(b) b.Text = "Save").PerformClick())
                  End Sub
        Khaithac(luu,
            Sub(k)
                Equal("Đã thực hiện xong!", Thongbao.Last)
                ' Sheet tonghop must hold level 0's March and April sums under the header cot2,
                ' cot1, C3 through C57.
                Dim rows = MiniExcelLibs.MiniExcel.Query(tep, useHeaderRow:=True, sheetName:="tonghop").Cast(Of IDictionary(Of String, Object)).ToList()
                Equal("cot2 cot1 C3 C57", String.Join(" ", rows(0).Keys.Take(3)) & " " & rows(0).Keys.Last())
                Equal("123=1 134=1 168=2 173=7", String.Join(" ", rows.OrderBy(Function(r) r("cot2").ToString).Select(Function(r) r("cot2") & "=" & r("C3"))))
            End Sub)
        ' Where the file exists, the run is refused, with no word of success, and leaves it as it is
        ' (the dialog's overwrite question is taken as answered yes).
        Khaithac(Sub(k)
                     ' An empty file is planted at the target path, and with OverwritePrompt off
                     ' the dialog saves without asking.
                     IO.File.WriteAllText(_thumuc & "kq.xlsx", "")
                     k.SaveFileDialog1.OverwritePrompt = False
                     ' Thongbao still holds this test's first success message, so it is cleared
                     ' for the Contains check below.
                     Thongbao.Clear()
                     luu(k)
                 End Sub,
                 Sub(k)
                     Equal("Tên file không hợp lệ hoặc đã tồn tại!|False", Thongbao.Last & "|" & Thongbao.Contains("Đã thực hiện xong!"))
                     Equal(0L, New IO.FileInfo(tep).Length)
                 End Sub)
    End Sub

    <Test>
    Sub WrongPeriodRunsNothing()
        ' Past month 14; the half and full years (13, 14) in a month range; a year that is no number.
        For Each ky In {"4|15|2021", "1|14|2021", "3|4|năm"}
            ' Each case is split into the from month, the to month and the from year.
            Dim p = ky.Split("|"c)
            Khaithac(Sub(k)
                         Khoang(k, p(0), p(1))
                         k.Ttunam.Text = p(2)
                     End Sub,
                Sub(k)
                    Equal("Xem lại kỳ thống kê!- Kết quả sẽ không chính xác", Thongbao.Last, ky)
                    Equal(0, k.ReportViewer1.LocalReport.DataSources.Count)
                    Equal(False, k.Bp1.Enabled)
                End Sub)
        Next
    End Sub

    <Test>
    Sub PeriodBoxesTakeDigitsAndBackspaceOnly()
        Khaithac(Sub(k)
                     ' OnKeyPress is protected, so it is called by reflection to raise each box's
                     ' KeyPress handlers; Handled set to True marks a refused key, and ChrW(8) is
                     ' Backspace.
                     Dim bam = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
                     For Each o In {k.Ttuthang, k.Ttunam, k.Tdenthang, k.Tdennam}
                         Dim chu As New KeyPressEventArgs("a"c), so As New KeyPressEventArgs("7"c), xoa As New KeyPressEventArgs(ChrW(8))
                         bam.Invoke(o, {chu}) : bam.Invoke(o, {so}) : bam.Invoke(o, {xoa})
                         Equal("True False False", chu.Handled & " " & so.Handled & " " & xoa.Handled, o.Name)
                     Next
                 End Sub)
    End Sub
End Module
