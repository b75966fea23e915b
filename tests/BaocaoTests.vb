''' <summary>
''' Checks the report path from end to end. Each case copies the sample data through Batdau, presses
''' chinh's Bbaocao inside Modal, and reads the viewer's DataSet1 through Dong, which lists cot2=C3
''' sorted by cot2 as text. The level index 0, 1 or 2 makes Chonky pick tdata, hdata or haicap, so
''' the both-levels sums are the other two added. For example, 173 is 4 plus 6, giving 10, while 134
''' and 168 come only from level 0 and 123 only from level 1.
''' </summary>
Module BaocaoTests
    ' Opens the period's report from the start's button for a level, and hands the form to check.
    Sub Baocao(thang As String, cap As Integer, check As Action(Of baocao))
        Dim f = Batdau(thang, "2021", cap)
        Modal(Of baocao)(AddressOf f.Bbaocao.PerformClick, check)
    End Sub

    <Test>
    Sub EachLevelReportsItsRowsSummedByArticle()
        Baocao("3", 0,
            Sub(b)
                Equal("134=1 168=2 173=4", Dong(b.ReportViewer1))
                Dim dt = Bang(b.ReportViewer1)
                Equal("Tội trộm cắp tài sản", dt.Select("cot2='173'")(0)("cot1"))
                Equal("Thành phố Mẫu, ngày " & Now.ToString("dd/MM/yyyy"), b.Tngaybc.Text)
                ' Button1 must fill the three parameters, and ngayky must equal the date text that
                ' Tngaybc already shows.
                b.Button1.PerformClick()
                Equal("Thống kê cấp tỉnh|Từ ngày 01/03/2021 đến ngày 31/03/2021|" & b.Tngaybc.Text,
                      String.Join("|", {"capbaocao", "thoigian", "ngayky"}.Select(Function(n) Thamso(b.ReportViewer1, n))))
                b.Button3.PerformClick()
                ' After Button3, the grid's third column, just past cot2 and cot1, must be C31.
                Equal("C31", b.ReportViewer1.Controls.OfType(Of DataGridView).Single().Columns(2).Name)
                b.Button2.PerformClick()
                Equal(False, b.Visible)
            End Sub)
        Baocao("3", 1, Sub(b) Equal("123=1 173=6", Dong(b.ReportViewer1)))
        ' Both levels: haicap is rebuilt from tdata and hdata first.
        Baocao("3", 2,
            Sub(b)
                Equal("123=1 134=1 168=2 173=10", Dong(b.ReportViewer1))
                b.Button1.PerformClick()
                Equal("Thống kê cấp tỉnh + huyện", Thamso(b.ReportViewer1, "capbaocao"))
            End Sub)
    End Sub

    <Test>
    Sub ArticleMissingFromDlKeepsItsRowWithNoName()
        Baocao("4", 1,
            Sub(b)
                Equal("173=2 999=1", Dong(b.ReportViewer1))
                Dim dt = Bang(b.ReportViewer1)
                Equal("", dt.Select("cot2='999'")(0)("cot1").ToString)
            End Sub)
    End Sub

    <Test>
    Sub EachPressOpensTheScreenAfresh()
        Dim f = Batdau("3", "2021", 2)
        Modal(Of baocao)(AddressOf f.Bbaocao.PerformClick, Sub(b) Equal("123=1 134=1 168=2 173=10", Dong(b.ReportViewer1)))
        ' Month 13 at level 0 must give the half year's own sums, not March's, so Chonky runs
        ' again on each press.
        f.Tthang.Text = "13" : f.Ccap.SelectedIndex = 0
        Modal(Of baocao)(AddressOf f.Bbaocao.PerformClick, Sub(b) Equal("168=8 173=20", Dong(b.ReportViewer1)))
        For Each lan In {1, 2}
            Modal(Of khaithac)(AddressOf f.Bkhaithac.PerformClick,
                Sub(k)
                    Equal(True, k.Bthuchien.Enabled)
                    KhaithacTests.Khoang(k, "3", "3")
                    k.Bthuchien.PerformClick()
                End Sub)
        Next
    End Sub
End Module
