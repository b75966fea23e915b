<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class chinh
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tthang = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tnam = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Ccap = New System.Windows.Forms.ComboBox()
        Me.Bnhap = New System.Windows.Forms.Button()
        Me.Bkhaithac = New System.Windows.Forms.Button()
        Me.Bkiemtra = New System.Windows.Forms.Button()
        Me.Bbaocao = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tháng (13: 6 tháng, 14: 12 tháng)"
        '
        'Tthang
        '
        Me.Tthang.Location = New System.Drawing.Point(230, 17)
        Me.Tthang.Name = "Tthang"
        Me.Tthang.Size = New System.Drawing.Size(60, 20)
        Me.Tthang.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Năm"
        '
        'Tnam
        '
        Me.Tnam.Location = New System.Drawing.Point(230, 47)
        Me.Tnam.Name = "Tnam"
        Me.Tnam.Size = New System.Drawing.Size(60, 20)
        Me.Tnam.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cấp"
        '
        'Ccap
        '
        Me.Ccap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ccap.Items.AddRange(New Object() {"Cấp tỉnh", "Cấp huyện", "Cấp tỉnh+huyện"})
        Me.Ccap.Location = New System.Drawing.Point(230, 77)
        Me.Ccap.Name = "Ccap"
        Me.Ccap.Size = New System.Drawing.Size(150, 21)
        Me.Ccap.TabIndex = 5
        '
        'Bnhap
        '
        Me.Bnhap.Location = New System.Drawing.Point(20, 120)
        Me.Bnhap.Name = "Bnhap"
        Me.Bnhap.Size = New System.Drawing.Size(170, 30)
        Me.Bnhap.TabIndex = 6
        Me.Bnhap.Text = "Nhập dữ liệu"
        Me.Bnhap.UseVisualStyleBackColor = True
        '
        'Bkhaithac
        '
        Me.Bkhaithac.Location = New System.Drawing.Point(210, 120)
        Me.Bkhaithac.Name = "Bkhaithac"
        Me.Bkhaithac.Size = New System.Drawing.Size(170, 30)
        Me.Bkhaithac.TabIndex = 7
        Me.Bkhaithac.Text = "Khai thác"
        Me.Bkhaithac.UseVisualStyleBackColor = True
        '
        'Bkiemtra
        '
        Me.Bkiemtra.Location = New System.Drawing.Point(20, 160)
        Me.Bkiemtra.Name = "Bkiemtra"
        Me.Bkiemtra.Size = New System.Drawing.Size(170, 30)
        Me.Bkiemtra.TabIndex = 8
        Me.Bkiemtra.Text = "Kiểm tra chéo"
        Me.Bkiemtra.UseVisualStyleBackColor = True
        '
        'Bbaocao
        '
        Me.Bbaocao.Location = New System.Drawing.Point(210, 160)
        Me.Bbaocao.Name = "Bbaocao"
        Me.Bbaocao.Size = New System.Drawing.Size(170, 30)
        Me.Bbaocao.TabIndex = 9
        Me.Bbaocao.Text = "Báo cáo"
        Me.Bbaocao.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Location = New System.Drawing.Point(210, 200)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(170, 30)
        Me.Bthoat.TabIndex = 10
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'chinh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 245)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bbaocao)
        Me.Controls.Add(Me.Bkiemtra)
        Me.Controls.Add(Me.Bkhaithac)
        Me.Controls.Add(Me.Bnhap)
        Me.Controls.Add(Me.Ccap)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tnam)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tthang)
        Me.Controls.Add(Me.Label1)
        Me.Name = "chinh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "chinh"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tthang As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tnam As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Ccap As System.Windows.Forms.ComboBox
    Friend WithEvents Bnhap As System.Windows.Forms.Button
    Friend WithEvents Bkhaithac As System.Windows.Forms.Button
    Friend WithEvents Bkiemtra As System.Windows.Forms.Button
    Friend WithEvents Bbaocao As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
End Class
