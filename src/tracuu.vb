''' <summary>
''' Look-up of unit codes: lists ma and noidung of chung.mdb's dv for the level that _bang names,
''' and hands the chosen ma back through _xgiatri. Closed without a choice, _xgiatri stays.
''' </summary>
Public Class tracuu
    Protected Overridable Function Truyvan() As String
        ' The same split of the units that kiemtracheo makes: a table starting with "t" holds the
        ' units coded 50 and above, haicap holds all of them, any other the units below 50.
        Dim dieukien As String = "val(ma)<50"
        If Mid(_bang, 1, 1) = "t" Then dieukien = "val(ma)>=50"
        If _bang = "haicap" Then dieukien = "1=1"
        Return "SELECT ma,noidung FROM dv where " & dieukien & " order by ma"
    End Function

    ' The list is read each time the dialog is shown, since _bang or _xpara may have changed.
    Private Sub tracuu_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Dim dt As New DataTable
        Dim adt As New OleDb.OleDbDataAdapter(Truyvan(), New OleDb.OleDbConnection(_fchung))
        adt.Fill(dt)
        dluoi.DataSource = dt
    End Sub

    Private Sub Bchon_Click(sender As Object, e As EventArgs) Handles Bchon.Click
        If dluoi.CurrentRow IsNot Nothing Then _xgiatri = dluoi.CurrentRow.Cells("ma").Value.ToString
        Me.Close()
    End Sub

    Private Sub dluoi_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dluoi.CellDoubleClick
        Bchon.PerformClick()
    End Sub
End Class
