''' <summary>
''' Main form: takes the data folder, the period and the level, sets the globals that the
''' screens read, and opens each screen.
''' </summary>
Public Class chinh
    Private Sub chinh_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The data folder may be given as the first argument. _fchung is built again from it.
        If My.Application.CommandLineArgs.Count > 0 Then
            _thumuc = My.Application.CommandLineArgs(0)
            If Not _thumuc.EndsWith("\") And Not _thumuc.EndsWith("/") Then _thumuc = _thumuc & "\"
        End If
        _fchung = _sdriver & "Data Source=" & _thumuc & "chung\chung.mdb"
        ' The unit's own names and the signers are kept in chung.mdb's table thongtin.
        _xdonvi = htracuu("donvi", _fchung, "thongtin", "1=1")
        _xtendonvi = htracuu("tendonvi", _fchung, "thongtin", "1=1")
        _xcoquan = htracuu("coquan", _fchung, "thongtin", "1=1")
        _xdiadanh = htracuu("diadanh", _fchung, "thongtin", "1=1")
        _tenbieu = htracuu("tenbieu", _fchung, "thongtin", "1=1")
        _lapbieu = htracuu("lapbieu", _fchung, "thongtin", "1=1")
        _tlapbieu = htracuu("tlapbieu", _fchung, "thongtin", "1=1")
        _lanhdao = htracuu("lanhdao", _fchung, "thongtin", "1=1")
        _tlanhdao = htracuu("tlanhdao", _fchung, "thongtin", "1=1")
        Me.Text = _tenbieu & " - " & _xcoquan & " " & _xtendonvi
        Tthang.Text = Now.Month.ToString
        Tnam.Text = Now.Year.ToString
        Ccap.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Sets the period's globals from the month (1 to 12, 13 the half year, 14 the full year) and
    ''' the year. The period's file is copied from the blank template when it does not exist yet.
    ''' Returns the level's table, or Nothing when the period is wrong.
    ''' </summary>
    Function Chonky() As String
        Dim thang As Integer = Val(Tthang.Text)
        Dim nam As Integer = Val(Tnam.Text)
        If thang < 1 Or thang > 14 Or nam < 2000 Or nam > 2099 Then
            MsgBox("Xem lại kỳ thống kê!")
            Return Nothing
        End If
        _ky = thang.ToString("00")
        _nam = (nam - 2000).ToString("00")
        Select Case thang
            Case 13
                _tgthongke = "6 tháng năm " & nam
            Case 14
                _tgthongke = "12 tháng năm " & nam
            Case Else
                _tgthongke = "Từ ngày 01/" & _ky & "/" & nam & " đến ngày " & LastDayOfMonth(New DateTime(nam, thang, 1)).ToString("dd/MM/yyyy")
        End Select
        Dim tep As String = _thumuc & "data\B" & _bieu & _ky & _nam & ".t" & _xdonvi
        If Not IO.File.Exists(tep) Then IO.File.Copy(_thumuc & "data\B" & _bieu & "mau.mdb", tep)
        _fdata = _sdriver & "Data Source=" & tep
        Return {"tdata", "hdata", "haicap"}(Ccap.SelectedIndex)
    End Function

    Private Sub Bnhap_Click(sender As Object, e As EventArgs) Handles Bnhap.Click
        Dim bang As String = Chonky()
        If bang Is Nothing Then Exit Sub
        _bang = bang
        Using f As New nhap : f.ShowDialog() : End Using
    End Sub

    Private Sub Bkhaithac_Click(sender As Object, e As EventArgs) Handles Bkhaithac.Click
        If Chonky() Is Nothing Then Exit Sub
        Using f As New khaithac : f.ShowDialog() : End Using
    End Sub

    Private Sub Bkiemtra_Click(sender As Object, e As EventArgs) Handles Bkiemtra.Click
        Dim bang As String = Chonky()
        If bang Is Nothing Then Exit Sub
        ' kiemtracheo picks the units and the other forms' tables by the first letter of _bang.
        _bang = If(bang = "tdata", "tdata", "hdata")
        Using f As New kiemtracheo : f.ShowDialog() : End Using
    End Sub

    Private Sub Bbaocao_Click(sender As Object, e As EventArgs) Handles Bbaocao.Click
        Dim bang As String = Chonky()
        If bang Is Nothing Then Exit Sub
        If bang = "haicap" Then cong2cap()
        _bang = bang
        tbaocao()
        _bang = {"vtinh", "vhuyen", "vhaicap"}(Ccap.SelectedIndex)
        Using f As New baocao : f.ShowDialog() : End Using
    End Sub

    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub
End Class
