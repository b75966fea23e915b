''' <summary>
''' Runs the error check on the sample period "3", "2021" and asserts on the lines it lists. Kiemtra
''' takes a setup action that runs after Batdau has prepared the period and before the form opens,
''' so each test can edit the period's data files first. File names are the table plus the two-digit
''' month and year, so this period reads B100321.t01, B020321.t01 and B030321.t01. Each expected
''' line gives the unit and the two table columns that disagree.
''' </summary>
Module KiemtracheoTests
    ' Opens kiemtracheo from the start on the sample period, presses Kiểm tra lỗi, then runs check.
    Sub Kiemtra(cap As Integer, chuanbi As Action, check As Action(Of kiemtracheo))
        ' The level is passed on unchanged; the tests use 0 and 1, which check different units and
        ' table pairs.
        Dim f = Batdau("3", "2021", cap)
        chuanbi()
        Modal(Of kiemtracheo)(AddressOf f.Bkiemtra.PerformClick,
            Sub(k)
                k.Button1.PerformClick()
                check(k)
            End Sub)
    End Sub

    <Test>
    Sub ListsTheDifferingUnitAndColumnsThenNotepad()
        Kiemtra(0, Sub()
                   End Sub,
            Sub(k)
                Equal("Đơn vị 51: B10(C3)<>B02(C5)" & vbCrLf, k.noidungloi.Text)
                Equal("Đã xong!", k.thongbao.Text)
                ' Puts the stubs folder, four levels above the test binaries, at the front of PATH
                ' with a Unix separator, so the program that Button2 starts is found there; the
                ' check below expects test.txt in _thumuc to hold the listed text plus one
                ' newline.
                Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath(AppDomain.CurrentDomain.BaseDirectory & "../../../../stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
                k.Button2.PerformClick()
                Equal(k.noidungloi.Text & Environment.NewLine, IO.File.ReadAllText(_thumuc & "test.txt"))
            End Sub)
    End Sub

    <Test>
    Sub MissingB02FileChecksNothing()
        Kiemtra(0, Sub() IO.File.Delete(_thumuc & "data/B020321.t01"),
            Sub(k)
                ' With the B02 file gone nothing is compared: the message is shown, the list stays
                ' empty and thongbao keeps its starting text.
                Equal("Chưa nhập dữ liệu Biểu 02 hoặc Biểu 03", Thongbao.Last)
                Equal("|Thông báo", k.noidungloi.Text & "|" & k.thongbao.Text)
            End Sub)
    End Sub

    <Test>
    Sub HuyenLevelTakesItsUnitsAndTables()
        ' At level 1 the unit is 02, and B10's C4 is checked against B03's C7 instead of the
        ' level-0 pair.
        Kiemtra(1, Sub()
                   End Sub,
                Sub(k) Equal("Đơn vị 02: B10(C4)<>B03(C7)" & vbCrLf, k.noidungloi.Text))
    End Sub

    <Test>
    Sub UnitWithNoRowsCountsZero()
        ' Unit 51 loses its B10 rows and its B03 rows: C3 is 0 against B02's 1, C4 is 0 against 0.
        Kiemtra(0, Sub()
                       For Each bieu In {"B10", "B03"}
                           ' Each connection string is _sdriver plus the data source path, the
                           ' same form that _fdata has in the entry tests.
                           Doc(_sdriver & "Data Source=" & _thumuc & "data/" & bieu & "0321.t01", "delete from tdata where dv='51'")
                       Next
                   End Sub,
                Sub(k) Equal("Đơn vị 51: B10(C3)<>B02(C5)" & vbCrLf, k.noidungloi.Text))
    End Sub

    <Test>
    Sub TotalsPastTheIntegerRangeAreCompared()
        ' Unit 51's C3 is three thousand million in B10 and in B02's C5: they agree.
        Kiemtra(0, Sub()
                       ' 3000000000 is above Integer.MaxValue (2147483647), so equal totals this
                       ' large must still compare as equal rather than overflow or differ.
                       Doc(_sdriver & "Data Source=" & _thumuc & "data/B100321.t01", "update tdata set C3=3000000000 where dv='51'")
                       Doc(_sdriver & "Data Source=" & _thumuc & "data/B020321.t01", "update tdata set C5=3000000000 where dv='51'")
                   End Sub,
                Sub(k) Equal("|Đã xong!", k.noidungloi.Text & "|" & k.thongbao.Text))
    End Sub
End Module
