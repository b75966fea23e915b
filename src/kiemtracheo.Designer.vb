<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kiemtracheo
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.noidungloi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.thongbao = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(37, 320)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 34)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Kiểm tra lỗi"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'noidungloi
        '
        Me.noidungloi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noidungloi.Location = New System.Drawing.Point(46, 72)
        Me.noidungloi.Margin = New System.Windows.Forms.Padding(2)
        Me.noidungloi.Multiline = True
        Me.noidungloi.Name = "noidungloi"
        Me.noidungloi.ReadOnly = True
        Me.noidungloi.Size = New System.Drawing.Size(448, 228)
        Me.noidungloi.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(61, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Nội dung lỗi"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(400, 320)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 35)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Thoát"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'thongbao
        '
        Me.thongbao.AutoSize = True
        Me.thongbao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.thongbao.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.thongbao.Location = New System.Drawing.Point(142, 10)
        Me.thongbao.Name = "thongbao"
        Me.thongbao.Size = New System.Drawing.Size(74, 16)
        Me.thongbao.TabIndex = 5
        Me.thongbao.Text = "Thông báo"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(213, 321)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(102, 34)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Notepad"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'kiemtracheo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 388)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.thongbao)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.noidungloi)
        Me.Controls.Add(Me.Button1)
        Me.Name = "kiemtracheo"
        Me.Text = "kiemtracheo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents noidungloi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents thongbao As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
