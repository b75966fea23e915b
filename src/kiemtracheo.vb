''' <summary>
''' Cross-checks B10 column totals against totals in other reports for each unit, and lists
''' mismatches in noidungloi, which can be saved to a text file and opened. Button1 reads unit codes
''' from dsdv. For each unit it sums every rule's b10 column from _bang in one query, then compares
''' each sum with the matching column total in the other report's data file. It relies on _fdata,
''' _bang, _ky, _nam, _xdonvi and _thumuc being set beforehand.
''' </summary>
Public Class kiemtracheo
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Both the B02 and B03 data files for this period and unit must exist before any check
        ' runs.
        If System.IO.File.Exists(_thumuc & "\data\B02" & _ky & _nam & ".t" & _xdonvi) = False Or System.IO.File.Exists(_thumuc & "\data\B03" & _ky & _nam & ".t" & _xdonvi) = False Then
            MsgBox("Chưa nhập dữ liệu Biểu 02 hoặc Biểu 03")
            Exit Sub
        End If
        Dim sqla As String
        thongbao.Text = "Đang tính toán..."
        thongbao.Refresh()
        Dim k, m As Long
        Dim cadmincmd As New OleDb.OleDbCommand
        Dim mdv(100) As String
        Dim cn As OleDb.OleDbConnection
        cn = New OleDb.OleDbConnection(_fdata)
        cn.Open()

        sqla = "SELECT ma FROM dsdv where "
        ' A _bang starting with t selects unit codes of 50 and above; any other selects codes
        ' below 50. mdv holds up to 101 codes.
        If Mid(_bang, 1, 1) = "t" Then sqla = sqla & "val(ma)>=50" Else sqla = sqla & "val(ma)<50"
        cadmincmd = New OleDb.OleDbCommand(sqla, cn)
        Dim rd As OleDb.OleDbDataReader = cadmincmd.ExecuteReader()
        Dim j As Integer = 0
        While rd.Read
            mdv(j) = Trim(rd("ma").ToString)
            j = j + 1
        End While

        cadmincmd.Dispose()
        rd.Close()

        Dim vthuc As New DataTable
        Dim hangc As New DataTable
        Dim hangd As New DataTable

        Dim adap As New OleDb.OleDbDataAdapter("select * from kiemtracheo", cn)
        adap.Fill(vthuc)
        For kk = 0 To j - 1
            ' m is reset for each unit because the inner loop reuses it for the other sum. VB
            ' fixes a For bound when the loop starts, so that reuse does not shorten the loop.
            m = vthuc.Rows.Count

            ' The dummy first column lets every sum begin with a comma, e.g. two rules yield
            ' select 1 as t,sum(...) as t0,sum(...) as t1.
            sqla = "select 1 as t"

            For i = 0 To m - 1
                sqla = sqla & ",sum(" & _bang & "." & vthuc(i).Item("b10").ToString & ") as t" & i.ToString
            Next
            sqla = sqla & " from " & _bang & " where dv=?"
            Dim adap1 As New OleDb.OleDbDataAdapter(sqla, cn)
            adap1.SelectCommand.Parameters.AddWithValue("@dv", mdv(kk))
            adap1.Fill(hangc)

            ' SUM over no matching rows returns null, which is stored as 0 in Vb10.
            For i = 0 To m - 1
                If Not hangc(0).Item("t" + i.ToString).ToString = Nothing Then
                    vthuc(i).Item("Vb10") = hangc(0).Item("t" + i.ToString)
                Else
                    vthuc(i).Item("Vb10") = 0
                End If
            Next
            Dim ketnoi As OleDb.OleDbConnection

            For i = 0 To m - 1

                Dim connect As String = _sdriver & "Data Source=" + _thumuc + "data\" + vthuc(i).Item("bieu").ToString + _ky + _nam + ".t" + _xdonvi
                ketnoi = New OleDb.OleDbConnection(connect)
                ketnoi.Open()
                ' The other table's name is _bang's first letter plus the rule's bang value,
                ' inside the file named by bieu, period and unit.
                sqla = "select sum(" + vthuc(i).Item("bkhac").ToString + ") as tong from " + Mid(_bang, 1, 1) + vthuc(i).Item("bang").ToString + " where dv=?"
                Dim adap2 As New OleDb.OleDbDataAdapter(sqla, ketnoi)
                adap2.SelectCommand.Parameters.AddWithValue("@dv", mdv(kk))
                adap2.Fill(hangd)
                If Not vthuc(i).Item("vb10").ToString = Nothing Then
                    ' Both sums are converted to Long, so fractional totals are rounded before
                    ' the comparison.
                    k = vthuc(i).Item("vb10").ToString
                Else
                    k = 0
                End If
                If Not hangd(0).Item("tong").ToString = Nothing Then
                    m = hangd(0).Item("tong").ToString
                Else
                    m = 0
                End If
                ' Each mismatch adds one line naming the unit, the B10 column and the other
                ' report's column.
                If k <> m Then
                    noidungloi.Text = noidungloi.Text + "Đơn vị " + mdv(kk) + ": B10(" + vthuc(i).Item("b10").ToString + ")<>" + vthuc(i).Item("bieu").ToString + "(" + vthuc(i).Item("bkhac").ToString + ")" + vbCrLf
                End If
                adap2.Dispose()
                hangd.Dispose()
                ' Fill appends rows, so hangd is cleared after each rule to keep row 0 the current
                ' sum; hangc is cleared per unit for the same reason.
                hangd.Clear()
                ketnoi.Close()
            Next
            adap1.Dispose()
            hangc.Clear()
            hangc.Dispose()
        Next kk
        cadmincmd.Dispose()
        adap.Dispose()
        vthuc.Dispose()
        vthuc.Clear()
        cn.Close()
        thongbao.Text = "Đã xong!"
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub kiemtracheo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        noidungloi.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' False overwrites test.txt rather than appending, so it holds only the current error
        ' list.
        Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(_thumuc + "test.txt", False)

        objWriter.WriteLine(noidungloi.Text)

        ' Flush and close the file.
        objWriter.Flush()
        objWriter.Close()

        System.Diagnostics.Process.Start("notepad.exe", _thumuc + "test.txt")
    End Sub
End Class
