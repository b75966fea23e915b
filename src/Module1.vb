''' <summary>
''' Holds shared settings and small OLE DB helpers. Public fields carry the data folder, connection
''' strings, chosen unit, period and table names for the forms. Each helper opens its own
''' connection, runs its statements and closes it. tbaocao and cong2cap connect through _fdata, so
''' it must be set first.
''' </summary>
Module Module1
    Public _sdriver As String = "Provider=Microsoft.ACE.OLEDB.12.0;"
    Public _thumuc As String = "C:\tkt19\"
    Public _fdata As String
    ''' <summary>
    ''' Built once at start-up, so later changes to _thumuc do not reach it.
    ''' </summary>
    Public _fchung As String = _sdriver & "Data Source=" & _thumuc & "chung\chung.mdb"

    Public _slqt As Integer
    Public _mqt(500) As String
    Public _xgiatri As String
    Public _tgthongke As String
    Public _xdonvi As String, _xtendonvi As String, _xdiadanh As String
    Public _xcoquan As String
    Public _bieu As String = "10"
    Public _sltruong As Integer = 55
    Public _tenbieu As String
    Public _ky As String, _nam As String
    Public _lapbieu As String, _tlapbieu As String, _lanhdao As String, _tlanhdao As String
    Public _bang As String
    Public _xpara As String
    ''' <summary>
    ''' Returns noidung of the first row whose ma equals vma and that also meets dieukien, else an
    ''' empty string. dieukien is pasted into the SQL text, so it must be a valid condition
    ''' expression.
    ''' </summary>
    Public Function htracuu(ByVal vma As String, ByVal duongdan As String, ByVal tenbang As String, ByVal dieukien As String) As String
        Dim gt As String
        Dim cmd As New OleDb.OleDbCommand
        Dim cn As New OleDb.OleDbConnection
        Dim rd As OleDb.OleDbDataReader
        cn.ConnectionString = duongdan
        cn.Open()
        Dim sql As String = "SELECT ma,noidung FROM " & tenbang & " where ma=? and " & dieukien
        cmd = New OleDb.OleDbCommand(sql, cn)
        ' OLE DB binds parameters by position, so only the single ? matters, not the name given
        ' here.
        cmd.Parameters.AddWithValue("@ma", If(vma, ""))
        rd = cmd.ExecuteReader()
        If rd.Read Then
            gt = rd("noidung").ToString
        Else
            gt = ""
        End If
        cmd.Dispose()
        rd.Dispose()
        cn.Close()
        Return gt
    End Function

    Sub Dsquitac(ByVal duongdan As String, ByVal tenbang As String)
        Dim cmd As New OleDb.OleDbCommand()
        Dim cn As New OleDb.OleDbConnection()
        Dim rd As OleDb.OleDbDataReader
        cn.ConnectionString = duongdan
        cn.Open()
        Dim sql As String = "SELECT quitac,diengiai FROM " & tenbang
        cmd = New OleDb.OleDbCommand(sql, cn)
        rd = cmd.ExecuteReader()
        _slqt = 0
        While rd.Read
            _mqt(_slqt) = rd("quitac").ToString
            _slqt += 1
        End While
        cmd.Dispose()
        rd.Dispose()
        cn.Close()
    End Sub

    Sub tbaocao()
        Dim cmd As New OleDb.OleDbCommand
        Dim strsql As String
        Dim cn As New OleDb.OleDbConnection(_fdata)
        cn.Open()
        Using cn
            strsql = "delete from nen" + _bieu
            cmd = New OleDb.OleDbCommand(strsql, cn)
            cmd.ExecuteNonQuery()
            ' The left join keeps every _bang row, with a null noidung where dl has no matching
            ' ma. The nen table for _bieu (e.g. nen10) needs _bang's columns plus one, in the same
            ' order.
            strsql = "INSERT INTO nen" + _bieu + " select [" + _bang + "].*,[dl].noidung as noidung from [" + _bang + "] left join [dl] on [" + _bang + "].dl=[dl].ma"

            cmd = New OleDb.OleDbCommand(strsql, cn)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        End Using
        cn.Close()
    End Sub
    Sub cong2cap()
        Dim cmd As New OleDb.OleDbCommand
        Dim strsql As String
        Dim cn As New OleDb.OleDbConnection(_fdata)
        cn.Open()
        ' Emptying first leaves haicap holding just the tdata rows followed by the hdata rows.
        ' Both tables must share haicap's column layout.
        strsql = "delete from haicap"
        cmd = New OleDb.OleDbCommand(strsql, cn)
        cmd.ExecuteNonQuery()
        strsql = "INSERT INTO haicap select * from [tdata]"
        cmd = New OleDb.OleDbCommand(strsql, cn)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        strsql = "INSERT INTO haicap select * from [hdata]"
        cmd = New OleDb.OleDbCommand(strsql, cn)
        cmd.ExecuteNonQuery()
        cn.Close()
        cmd.Dispose()

    End Sub
    Public Function LastDayOfMonth(sourceDate As DateTime) As DateTime
        ' This holds day 1 of the source month. Moving one month on and subtracting a day gives
        ' that month's last day, e.g. day 15 of a 30-day month yields day 30.
        Dim firstOfNextMonth As New DateTime(sourceDate.Year, sourceDate.Month, 1)
        Return firstOfNextMonth.AddMonths(1).AddDays(-1)
    End Function

End Module
