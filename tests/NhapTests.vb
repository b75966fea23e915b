''' <summary>
''' Drives the data-entry form through one full session and checks both its controls and the rows in
''' the period's B10 file. Saving, stepping, deleting and the grid panel all run in one modal
''' session, so each step depends on the records the earlier steps left. The other tests open an
''' existing level-1 period, and check how unit and article codes are validated and looked up
''' through the tracuu and tradl forms.
''' </summary>
Module NhapTests
    <Test>
    Sub NhapSavesChangesStepsAndDeletesInANewPeriod()
        Dim f = Batdau("5", "2021", 0)
        Modal(Of nhap)(AddressOf f.Bnhap.PerformClick,
            Sub(n)
                ' Period "5", "2021" maps to B100521.t01; this path uses a backslash where the
                ' error-check tests use a slash.
                Equal(_sdriver & "Data Source=" & _thumuc & "data\B100521.t01", _fdata)
                Equal("Thống kê cấp tỉnh", n.Text)
                n.dv.Text = "50"
                Equal("Phòng Cảnh sát hình sự", n.Ltendv.Text)
                n.Tdl.Text = "173"
                Equal("Tội trộm cắp tài sản", n.Ltendl.Text)
                n.TextBox1.Text = "4"
                n.Bghi.PerformClick()
                ' The first save gives id 1.
                Equal("1", n.Tid.Text)
                ' An empty count box is stored as 0.
                Equal("4|0", String.Join("|", Doc(_fdata, "select C3, C4 from tdata").Rows(0).ItemArray))
                n.TextBox1.Text = "7"
                ' Saving again updates the same row: after the delete below only one row is left,
                ' so no second 173 row was added.
                n.Bghi.PerformClick()
                Equal("7", Doc(_fdata, "select C3 from tdata").Rows(0)(0).ToString)
                ' Bdongmoi keeps the unit and clears the article, id and count.
                n.Bdongmoi.PerformClick()
                Equal("50|||", n.dv.Text & "|" & n.Tdl.Text & "|" & n.Tid.Text & "|" & n.TextBox1.Text)
                n.Tdl.Text = "168"
                n.TextBox1.Text = "2"
                ' The user's press moves the focus to the button first, leaving the article box.
                n.Bthem.Select()
                n.Bthem.PerformClick()
                ' Bthem clears the unit as well.
                Equal("", n.dv.Text)
                n.First.PerformClick()
                Equal("173", n.Tdl.Text)
                n.Forward.PerformClick()
                Equal("168|2", n.Tdl.Text & "|" & n.TextBox1.Text)
                n.Forward.PerformClick()
                Equal("Bản ghi cuối!", Thongbao.Last)
                ' Stepping past the last record only shows the message, so Previous lands on 173;
                ' Bxoa deletes 173 and the form moves to 168.
                n.Previous.PerformClick()
                n.Bxoa.PerformClick()
                Equal("168", String.Join("|", Doc(_fdata, "select dl from tdata").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
                Equal("168", n.Tdl.Text)
                ' The grid panel: back to the chosen row's record, save a changed row, filter by unit.
                n.Bshowdata.PerformClick()
                Equal(True, n.thung.Visible)
                ' Row 0 is the only record left, 168.
                n.dluoi.CurrentCell = n.dluoi.Rows(0).Cells(0)
                n.bthungt.PerformClick()
                Equal("False|168", n.thung.Visible & "|" & n.Tdl.Text)
                n.Bshowdata.PerformClick()
                ' Grid column index 2 is C3, as the query below confirms.
                n.dluoi.CurrentCell = n.dluoi.Rows(0).Cells(2)
                n.dluoi.Rows(0).Cells(2).Value = 9
                n.Button2.PerformClick()
                Equal("9", Doc(_fdata, "select C3 from tdata").Rows(0)(0).ToString)
                n.ldv.Text = "51"
                n.Button1.PerformClick()
                ' Filtering on unit 51 leaves no rows, and unit 50 leaves the one record.
                Equal(0, CType(n.dluoi.DataSource, DataTable).DefaultView.Count)
                n.ldv.Text = "50"
                n.Button1.PerformClick()
                Equal(1, CType(n.dluoi.DataSource, DataTable).DefaultView.Count)
                n.Bthoat.PerformClick()
            End Sub)
    End Sub

    <Test>
    Sub StartOpensAnExistingPeriodAsItIs()
        Dim f = Batdau("3", "2021", 1)
        Modal(Of nhap)(AddressOf f.Bnhap.PerformClick,
            Sub(n)
                Equal("Thống kê cấp huyện", n.Text)
                ' An existing period opens on its first record instead of on an empty form.
                Equal("01|173|6", n.dv.Text & "|" & n.Tdl.Text & "|" & n.TextBox1.Text)
                n.Last.PerformClick()
                Equal("02|123", n.dv.Text & "|" & n.Tdl.Text)
            End Sub)
    End Sub

    <Test>
    Sub UnitCodesAreCheckedAndLookedUp()
        Dim f = Batdau("3", "2021", 0)
        Modal(Of nhap)(AddressOf f.Bnhap.PerformClick,
            Sub(n)
                n.dv.Select()
                n.dv.Text = "77"
                ' Leaving the unit box with 77, a code not in the level's list, shows the message
                ' and returns focus to the box.
                n.Tdl.Select()
                Equal("Nhập không đúng đơn vị!", Thongbao.Last)
                Equal(True, n.ActiveControl Is n.dv)
                ' An empty code opens tracuu on the level's units; its choice fills the code and name.
                n.dv.Text = ""
                Modal(Of tracuu)(Sub() n.Tdl.Select(),
                    Sub(t)
                        ' Level 0 lists units 50 and 51; choosing row 1 picks 51.
                        Equal("50|51", String.Join("|", t.dluoi.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ma").Value)))
                        t.dluoi.CurrentCell = t.dluoi.Rows(1).Cells(0)
                        t.Bchon.PerformClick()
                    End Sub)
                Equal("51|Phòng Cảnh sát kinh tế", n.dv.Text & "|" & n.Ltendv.Text)
                n.Tdl.Text = ""
                ' An empty article code opens tradl when the focus leaves the box; pressing Bchon
                ' without moving takes its current row, which gives 123.
                Modal(Of tradl)(Sub() n.TextBox1.Select(), Sub(t) t.Bchon.PerformClick())
                Equal("123|Tội giết người", n.Tdl.Text & "|" & n.Ltendl.Text)
            End Sub)
    End Sub
End Module
