' A data-entry form over OleDb that loads every row of the table named by _bang into a DataSet and
' shows one row at a time in the dv, Tdl and Tid boxes plus the numbered boxes textbox1..textboxN.
' Inserts, updates and deletes go back with positional parameters. After each write the table is
' refilled with the msql query built in nhap_Load, so Load must run before any save, delete or
' grid action. CurrentRow is the shared index that navigation, saving and ShowData all use. A grid
' panel (thung, dluoi) shows the same table, and Button2 and Button3 write its current row
' directly.
Imports System.ComponentModel
Imports System.Data.OleDb
Public Class nhap
    ''' <summary>
    ''' Holds the one table named by _bang. Every refill clears and refills that same table, so
    ''' ShowData, navigation and the grid all read from it.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Zero-based index into ds.Tables(_bang).Rows of the row currently shown in the boxes.
    ''' </summary>
    Dim CurrentRow As Integer
    ''' <summary>
    ''' Built once in nhap_Load and reused by every refill, so the column set stays fixed while the
    ''' form is open.
    ''' </summary>
    Dim msql As String
    Dim bgmoi As Boolean = False
    Dim con As New OleDbConnection

    Private Sub nhap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim adt As New OleDbDataAdapter

        ' The title is chosen from the first two characters of _bang; for any other prefix the
        ' title stays as it was.
        If Mid(_bang, 1, 2) = "hd" Then Me.Text = "Thống kê cấp huyện"
        If Mid(_bang, 1, 2) = "td" Then Me.Text = "Thống kê cấp tỉnh"
        If Mid(_bang, 1, 2) = "ha" Then Me.Text = "Thống kê cấp tỉnh + huyện"


        dv.Text = ""
        ' Box i shows column C(i+2). For example, with _sltruong = 3, label1..label3 read C3, C4
        ' and C5. The name lookup needs controls named label1..labelN and textbox1..textboxN
        ' directly on the form.
        For i As Integer = 1 To _sltruong
            Me.Controls("label" & i.ToString).Text = "C" & (i + 2)
            Me.Controls("textbox" & i.ToString).Text = ""
        Next
        ' Only direct children of the form are scanned, so a TextBox inside a container never gets
        ' the digit filter.
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is TextBox Then
                If Mid(ctrl.Name, 1, 7) = "TextBox" Then
                    AddHandler ctrl.KeyPress, AddressOf txt_KeyPress
                End If
            End If
        Next

        con.ConnectionString = _fdata
        CurrentRow = 0
        con.Open()
        msql = "select dv,dl"
        ' With _sltruong = 2 the query is "select dv,dl,c3 as c3,c4 as c4,id from <_bang>". The id
        ' column therefore sits at index _sltruong+2, which the grid code relies on.
        For i As Integer = 3 To _sltruong + 2
            msql = msql & ",c" & i.ToString & " as c" & i.ToString
        Next
        msql = msql & ",id from " & _bang

        adt = New OleDb.OleDbDataAdapter(msql, con)
        adt.Fill(ds, _bang)
        adt.Dispose()
        ShowData(CurrentRow)
        con.Close()
    End Sub
    ''' <summary>
    ''' Copies row vitri into the boxes. An index outside the table throws inside the Try and is
    ''' shown in a message box, which can leave the boxes partly filled.
    ''' </summary>
    Private Sub ShowData(ByVal vitri As Integer)
        If ds.Tables(_bang).Rows.Count > 0 Then
            Try
                dv.Text = ds.Tables(_bang).Rows(vitri)("dv").ToString
                Tdl.Text = ds.Tables(_bang).Rows(vitri)("dl").ToString
                Tid.Text = ds.Tables(_bang).Rows(vitri)("id").ToString
                For i As Integer = 1 To _sltruong
                    ' The name "C"&n finds the alias "c"&n because DataRow lookup by column name
                    ' falls back to a case-insensitive match.
                    Me.Controls("textbox" & i.ToString).Text = ds.Tables(_bang).Rows(vitri).Item("C" & (i + 2).ToString).ToString
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
            ' With an empty table every box is blanked. Tid is then empty, so the next save is an
            ' insert.
            dv.Text = Nothing
            Tdl.Text = Nothing
            Tid.Text = Nothing
            For i As Integer = 1 To _sltruong
                Me.Controls("textbox" & i.ToString).Text = Nothing
            Next
        End If
    End Sub
    Private Sub First_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles First.Click
        CurrentRow = 0
        ShowData(CurrentRow)
    End Sub
    Private Sub Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Previous.Click
        ' Stops at the first row with a message instead of wrapping around.
        If CurrentRow <> 0 Then
            CurrentRow -= 1
            ShowData(CurrentRow)
        Else
            MsgBox("Bản ghi đầu!")
        End If
    End Sub

    Private Sub Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Forward.Click
        If CurrentRow = ds.Tables(_bang).Rows.Count - 1 Then
            MsgBox("Bản ghi cuối!")
            Exit Sub
        Else
            CurrentRow += 1
            ShowData(CurrentRow)
        End If

    End Sub

    Private Sub Last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Last.Click
        ' On an empty table this gives -1, but ShowData then takes its Count = 0 branch and only
        ' blanks the boxes.
        CurrentRow = ds.Tables(_bang).Rows.Count - 1
        ShowData(CurrentRow)
    End Sub
    Private Sub nhap_down(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter and Down move focus forward and Up moves it back by sending Tab or Shift+Tab.
        ' SuppressKeyPress keeps the key itself from reaching the focused box.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Down Or e.KeyData = Keys.Up Then
            e.SuppressKeyPress = True
            If e.KeyData = Keys.Up Then
                SendKeys.Send("+{TAB}")
            Else
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub
    Private Sub txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only digits and backspace are accepted in the count boxes.
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then
            Else
                e.Handled = True
            End If
        End If
    End Sub
    ' Runs a save or delete on the shared connection. Where it fails, the connection is closed
    ' before the error goes on, so that the next save or delete can open it.
    Private Sub Chaylenh(ByVal cmd As OleDbCommand)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            con.Close()
            ' Throw rethrows the original exception, so the caller's refill and ShowData steps are
            ' skipped.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Saves the shown record: an empty Tid means insert, otherwise update by id. Nothing happens
    ''' when dv is empty. OleDb binds each ? by position, so the parameters must be added in exactly
    ''' the order the columns appear in the SQL.
    ''' </summary>
    Private Sub Bghi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bghi.Click
        Dim lsetval As String
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim adt As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter()
        If dv.Text <> Nothing Then
            '========Thêm mới========
            If Tid.Text = Nothing Then
                lsetval = "insert into " & _bang & " (dv,dl"
                For i As Integer = 1 To _sltruong
                    lsetval = lsetval & ",C" & (i + 2).ToString
                Next
                ' With _sltruong = 2 this builds "insert into T (dv,dl,C3,C4) values(?,?,?,?)",
                ' which takes four parameters.
                lsetval = lsetval & ") values(?,?"
                For i As Integer = 1 To _sltruong
                    ' An empty numbered box is written back as "0" before it is bound, so every C
                    ' column receives a value.
                    If String.IsNullOrEmpty(Me.Controls("textbox" & i.ToString).Text) Then Me.Controls("textbox" & i.ToString).Text = "0"
                    lsetval = lsetval & ",?"
                Next
                lsetval = lsetval & ")"
                con.Open()
                cmd = New OleDbCommand(lsetval, con)
                cmd.Parameters.AddWithValue("?", dv.Text)
                cmd.Parameters.AddWithValue("?", Tdl.Text)
                For i As Integer = 1 To _sltruong
                    cmd.Parameters.AddWithValue("?", Me.Controls("textbox" & i.ToString).Text)
                Next
                Chaylenh(cmd)
                cmd.Dispose()
                ds.Dispose()
                adt.Dispose()
                ds.Clear()
                adt = New OleDb.OleDbDataAdapter(msql, con)
                adt.Fill(ds, _bang)
                adt.Dispose()
                con.Close()
                ' Shows the last row of the refill. The select has no ORDER BY, so which row that
                ' is depends on the order the provider returns.
                CurrentRow = ds.Tables(_bang).Rows.Count - 1
                ShowData(CurrentRow)
                '========Update========
            Else
                lsetval = "update " & _bang & " set dv=?,dl=?"
                For i As Integer = 1 To _sltruong
                    If String.IsNullOrEmpty(Me.Controls("textbox" & i.ToString).Text) Then Me.Controls("textbox" & i.ToString).Text = "0"
                    lsetval = lsetval & ",C" & (i + 2).ToString & "=?"
                Next
                lsetval = lsetval & " where id=?"
                con.Open()
                cmd = New OleDbCommand(lsetval, con)
                cmd.Parameters.AddWithValue("?", dv.Text)
                cmd.Parameters.AddWithValue("?", Tdl.Text)
                For i As Integer = 1 To _sltruong
                    cmd.Parameters.AddWithValue("?", Me.Controls("textbox" & i.ToString).Text)
                Next
                ' The id parameter is added last to match the final ? in the where clause.
                cmd.Parameters.AddWithValue("?", Tid.Text)
                Chaylenh(cmd)
                cmd.Dispose()
                ds.Dispose()
                adt.Dispose()
                ds.Clear()
                adt = New OleDb.OleDbDataAdapter(msql, con)
                adt.Fill(ds, _bang)
                adt.Dispose()
                con.Close()
                ' CurrentRow is kept, so the same position is shown again after the refill.
                ShowData(CurrentRow)
            End If
        End If
    End Sub
    Private Sub dv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dv.TextChanged
        ' The name label follows every edit. An empty lookup result leaves the label blank, which
        ' dv_Validating treats as an invalid entry.
        Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
    End Sub
    Private Sub dv_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dv.Validating
        ' An empty box opens the tracuu dialog, and whatever the dialog leaves in _xgiatri becomes
        ' the box text. A value with no match cancels validation, so focus stays in the box.
        If dv.Text.Trim = Nothing Then
            _xgiatri = ""
            tracuu.ShowDialog()
            dv.Text = _xgiatri
        Else
            Ltendv.Text = htracuu(dv.Text, _fchung, "dv", "1=1").Trim
            If Ltendv.Text = Nothing Then
                MsgBox("Nhập không đúng đơn vị!")
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub Tdl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdl.TextChanged
        Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
    End Sub
    Private Sub Tdl_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Tdl.Validating
        If Tdl.Text.Trim = Nothing Then
            _xgiatri = ""
            ' _xpara is set before tradl opens, and tradl runs with that query.
            _xpara = "SELECT ma,noidung FROM [dl]"
            tradl.ShowDialog()
            Tdl.Text = _xgiatri
        Else
            Ltendl.Text = htracuu(Tdl.Text, _fchung, "dl", " 1=1").Trim
            If Ltendl.Text = Nothing Then
                MsgBox("Nhập không đúng điều luật!")
                e.Cancel = True
            Else
                Dim j As Integer
                ' Compares the trimmed dv and dl pair against every loaded row. A match counts
                ' when entering a new record, or when it is a different row from the one shown. It
                ' only warns and does not cancel, so the pair can still be saved.
                For j = 0 To ds.Tables(_bang).Rows.Count - 1
                    If RTrim(ds.Tables(_bang).Rows(j).Item("dv").ToString) = RTrim(dv.Text) And _
                     RTrim(ds.Tables(_bang).Rows(j).Item("dl").ToString) = RTrim(Tdl.Text) Then
                        If Tid.Text = Nothing Or j <> CurrentRow Then
                            MsgBox("Đã nhập điều luật này rồi!")
                            Exit For
                        End If
                    End If
                Next
            End If
        End If
    End Sub
    Private Sub Bshowdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bshowdata.Click
        ' The grid needs data and a saved current record. It binds the whole table with dv and dl
        ' frozen, and the id column is read-only so grid edits cannot change the key.
        If ds.Tables(_bang).Rows.Count > 0 And Tid.Text <> Nothing Then
            dluoi.DataSource = ds.Tables(_bang)
            dluoi.Columns(0).Frozen = True
            dluoi.Columns(1).Frozen = True
            dluoi.Columns(_sltruong + 2).ReadOnly = True
            dluoi.Columns(_sltruong + 2).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(0).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.Columns(1).DefaultCellStyle.BackColor = Color.AntiqueWhite
            dluoi.ColumnHeadersDefaultCellStyle.BackColor = Color.AntiqueWhite
            thung.Visible = True
            dluoi.Focus()
        Else
            MsgBox("Không có dữ liệu hoặc chưa ghi lại thông tin")
        End If
    End Sub
    Private Sub bthungt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CurrentRow = dluoi.CurrentRow.Index
        ShowData(CurrentRow)
        thung.Visible = False
    End Sub
    Private Sub Bxoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bxoa.Click
        Dim lsetval As String
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim adt As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter()
        ' Deletes only a saved record, then shows the first row of the refill. The message appears
        ' before the refill runs.
        If Tid.Text <> Nothing Then
            lsetval = "delete from " & _bang & " where id=?"
            con.Open()
            cmd = New OleDbCommand(lsetval, con)
            cmd.Parameters.AddWithValue("?", Tid.Text)
            Chaylenh(cmd)
            cmd.Dispose()
            ds.Dispose()
            adt.Dispose()
            ds.Clear()
            MsgBox("Một bản ghi đã bị xoá!")
            adt = New OleDb.OleDbDataAdapter(msql, con)
            adt.Fill(ds, _bang)
            adt.Dispose()
            con.Close()
            CurrentRow = 0
            ShowData(0)
        End If
    End Sub
    Private Sub Bdongmoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bdongmoi.Click
        ' A new, unsaved entry (empty Tid) is saved first. Then everything except dv is cleared,
        ' so another row for the same dv can be typed straight away.
        If Tid.Text = Nothing Then
            Bghi_Click(sender, e)
        End If
        Tdl.Clear()
        Tid.Clear()
        For i As Integer = 1 To _sltruong
            Me.Controls("textbox" & i.ToString).Text = ""
        Next
        If dv.Text <> Nothing Then
            Tdl.Select()
        Else
            dv.Select()
        End If
        Tid.Text = Nothing
    End Sub
    Private Sub Bthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthoat.Click
        ' Closing also saves a pending new entry first; Bghi_Click does nothing when dv is empty.
        If Tid.Text = Nothing Then
            Bghi_Click(sender, e)
        End If
        ds.Dispose()
        ds.Clear()
        con.Close()
        Me.Close()
    End Sub
    Private Sub Bthem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bthem.Click
        ' Same as Bdongmoi_Click, except that dv is cleared too and focus goes to dv.
        If Tid.Text = Nothing Then
            Bghi_Click(sender, e)
        End If
        dv.Clear()
        Tdl.Clear()
        Tid.Clear()
        For i As Integer = 1 To _sltruong
            Me.Controls("textbox" & i.ToString).Text = ""
        Next
        dv.Select()
        Tid.Text = Nothing
    End Sub
    Private Sub bthungt_Click_1(sender As Object, e As EventArgs) Handles bthungt.Click
        Dim id1 As String
        ' Finds the DataSet index by matching the grid row's id rather than its position, so
        ' sorting or filtering in the grid does not shift it. If no id matches, CurrentRow stays
        ' unchanged.
        Dim dong As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        id1 = dong.Cells(_sltruong + 2).Value.ToString
        For i = 0 To ds.Tables(_bang).Rows.Count - 1
            If ds.Tables(_bang).Rows(i).Item("id").ToString = id1 Then
                CurrentRow = i
            End If
        Next
        ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the grid's current row to the table: an existing id is updated and an empty id is
    ''' inserted. Grid cell i-1 holds column Ci, so C3 is cell 2. A failure is reported as a
    ''' message, and the table is refilled either way.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim lsetval As String
        Dim vals As New List(Of String)
        Dim cmd As OleDbCommand = New OleDbCommand()
        Dim adt As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter()
        Dim dong As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        con = New OleDbConnection(_fdata)
        con.Open()
        ' con is replaced by a new connection on _fdata, which the later Save and Delete calls
        ' then use.
        Dim id1 As String = dong.Cells(_sltruong + 2).Value.ToString
        If id1 <> Nothing Then
            lsetval = "update " & _bang & " set dv=?,dl=?"
            vals.Add(dong.Cells(0).Value.ToString)
            vals.Add(dong.Cells(1).Value.ToString)
            For i = 3 To _sltruong + 2
                lsetval = lsetval & ",C" & i.ToString & "=?"
                vals.Add(dong.Cells(i - 1).Value.ToString)
            Next
            lsetval = lsetval & " where id = ?"
            vals.Add(id1)
        Else
            lsetval = "insert into " & _bang & "(dv,dl"
            For i = 3 To _sltruong + 2
                lsetval = lsetval & ",C" & i.ToString
            Next
            lsetval = lsetval & ") values (?,?"
            vals.Add(dong.Cells(0).Value.ToString)
            vals.Add(dong.Cells(1).Value.ToString)
            For i = 3 To _sltruong + 2
                ' On insert an empty cell is stored as "0", while on update cells are passed
                ' through unchanged. id1 is reused here only to hold each cell value.
                If dong.Cells(i - 1).Value.ToString = Nothing Then
                    id1 = "0"
                Else
                    id1 = dong.Cells(i - 1).Value.ToString
                End If
                lsetval = lsetval & ",?"
                vals.Add(id1)
            Next
            lsetval = lsetval & ")"

        End If
        Try
            cmd = New OleDbCommand(lsetval, con)
            For Each v As String In vals
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            MsgBox("Một bản ghi đã được cập nhật!")
        Catch ex As Exception
            MsgBox("Dữ liệu chưa hợp lệ!")
        End Try
        ' The refill reloads the same table object the grid is bound to, so the grid shows the new
        ' contents without rebinding.
        ds.Clear()
        adt = New OleDb.OleDbDataAdapter(msql, con)
        adt.Fill(ds, _bang)
        con.Close()
        cmd.Dispose()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim dong As DataGridViewRow = dluoi.Rows(dluoi.CurrentRow.Index)
        Dim q As String
        Dim id1 As String = dong.Cells(_sltruong + 2).Value.ToString
        ' A grid row that has never been saved has an empty id and is ignored.
        If id1 <> Nothing Then
            Dim cmd As OleDbCommand = New OleDbCommand()
            Dim adt As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter()
            con = New OleDbConnection(_fdata)
            con.Open()
            q = "delete from " & _bang & " where id=?"
            Try
                cmd = New OleDbCommand(q, con)
                cmd.Parameters.AddWithValue("?", id1)
                cmd.ExecuteNonQuery()
                MsgBox("Một bản ghi đã xóa!")
            Catch ex As Exception
                MsgBox("Dữ liệu chưa hợp lệ!")
            End Try

            ds.Clear()
            adt = New OleDb.OleDbDataAdapter(msql, con)
            adt.Fill(ds, _bang)
            adt.Dispose()
            con.Close()
            cmd.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Builds a RowFilter on the DefaultView that the bound grid shows. Single quotes are doubled
    ''' so they stay inside the literal. With ldv "A" and ldong empty the filter is " dv='A'"; with
    ''' both empty it is " true ", which shows every row.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ql As String = " true "
        ' When only ldong is filled the filter becomes " true  and dl='x'", which still filters by
        ' dl alone.
        If ldv.Text <> Nothing Then ql = " dv='" & ldv.Text.Replace("'", "''") & "'"
        If ldong.Text <> Nothing Then ql = ql & " and dl='" & ldong.Text.Replace("'", "''") & "'"
        ds.Tables(_bang).DefaultView.RowFilter = ql
        dluoi.Refresh()
    End Sub
End Class
