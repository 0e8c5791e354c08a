<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gthieu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tieudeb = New System.Windows.Forms.Label()
        Me.Noidung = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Tieudeb
        '
        Me.Tieudeb.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Tieudeb.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Tieudeb.Location = New System.Drawing.Point(4, 3)
        Me.Tieudeb.Name = "Tieudeb"
        Me.Tieudeb.Size = New System.Drawing.Size(231, 23)
        Me.Tieudeb.Text = "GIỚI THIỆU"
        Me.Tieudeb.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Noidung
        '
        Me.Noidung.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.Noidung.Location = New System.Drawing.Point(4, 32)
        Me.Noidung.Name = "Noidung"
        Me.Noidung.Size = New System.Drawing.Size(231, 230)
        Me.Noidung.Text = "Chương trình đo kích thước theo thước Lỗ Ban." & vbCrLf & vbCrLf & _
            "Tra thước: nhập kích thước (mm), chọn thước và bấm Tính. Mỗi thước được chọn cho biết " & _
            "cung và TỐT hay XẤU: Thước 1 (429.3mm) Đo Mộc, Thước 2 (387.5mm) Đo Thổ, Thước 3 (520.0mm), " & _
            "Thước 4 (480.0mm)." & vbCrLf & vbCrLf & _
            "Cung tốt: nhập kích thước chuẩn, bấm (+) hoặc (-) để tăng hoặc giảm từng 10mm đến kích " & _
            "thước gần nhất đều TỐT trên mọi thước được chọn."
        '
        'Gthieu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Noidung)
        Me.Controls.Add(Me.Tieudeb)
        Me.Name = "Gthieu"
        Me.Text = "Thước Lỗ Ban"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tieudeb As System.Windows.Forms.Label
    Friend WithEvents Noidung As System.Windows.Forms.Label
End Class
