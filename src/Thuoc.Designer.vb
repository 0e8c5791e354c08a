<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Thuoc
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
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Tieude = New System.Windows.Forms.Label
        Me.Diachi1 = New System.Windows.Forms.Label
        Me.Diachi2 = New System.Windows.Forms.Label
        Me.KT = New System.Windows.Forms.Label
        Me.KKT = New System.Windows.Forms.TextBox
        Me.BtTra = New System.Windows.Forms.Button
        Me.Thuoc1 = New System.Windows.Forms.CheckBox
        Me.TextT1 = New System.Windows.Forms.Label
        Me.TextT2 = New System.Windows.Forms.Label
        Me.Thuoc2 = New System.Windows.Forms.CheckBox
        Me.TextT4 = New System.Windows.Forms.Label
        Me.Thuoc4 = New System.Windows.Forms.CheckBox
        Me.TextT3 = New System.Windows.Forms.Label
        Me.Thuoc3 = New System.Windows.Forms.CheckBox
        Me.MM = New System.Windows.Forms.Label
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem3)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = False
        Me.MenuItem1.Text = "Tra thước"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "Cung tốt"
        '
        'Tieude
        '
        Me.Tieude.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Tieude.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Tieude.Location = New System.Drawing.Point(4, 3)
        Me.Tieude.Name = "Tieude"
        Me.Tieude.Size = New System.Drawing.Size(231, 23)
        Me.Tieude.Text = "TRA THƯỚC LỖ BAN"
        Me.Tieude.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Diachi1
        '
        Me.Diachi1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Diachi1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Diachi1.Location = New System.Drawing.Point(1, 21)
        Me.Diachi1.Name = "Diachi1"
        Me.Diachi1.Size = New System.Drawing.Size(238, 16)
        Me.Diachi1.Text = "Designed by Nguyễn Văn An - 0900.000.000"
        Me.Diachi1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Diachi2
        '
        Me.Diachi2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Diachi2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Diachi2.Location = New System.Drawing.Point(0, 35)
        Me.Diachi2.Name = "Diachi2"
        Me.Diachi2.Size = New System.Drawing.Size(238, 16)
        Me.Diachi2.Text = "Websites : http://thuoc.example"
        Me.Diachi2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'KT
        '
        Me.KT.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.KT.Location = New System.Drawing.Point(2, 63)
        Me.KT.Name = "KT"
        Me.KT.Size = New System.Drawing.Size(78, 20)
        Me.KT.Text = "Kích thước :"
        '
        'KKT
        '
        Me.KKT.Location = New System.Drawing.Point(78, 63)
        Me.KKT.MaxLength = 6
        Me.KKT.Name = "KKT"
        Me.KKT.Size = New System.Drawing.Size(52, 21)
        Me.KKT.TabIndex = 5
        Me.KKT.Text = "0000"
        '
        'BtTra
        '
        Me.BtTra.Location = New System.Drawing.Point(179, 63)
        Me.BtTra.Name = "BtTra"
        Me.BtTra.Size = New System.Drawing.Size(56, 21)
        Me.BtTra.TabIndex = 6
        Me.BtTra.Text = "Tính"
        '
        'Thuoc1
        '
        Me.Thuoc1.Checked = True
        Me.Thuoc1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Thuoc1.Location = New System.Drawing.Point(4, 104)
        Me.Thuoc1.Name = "Thuoc1"
        Me.Thuoc1.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc1.TabIndex = 7
        Me.Thuoc1.Text = "Thước 1 (429.3mm) Đo Mộc :"
        '
        'TextT1
        '
        Me.TextT1.Location = New System.Drawing.Point(27, 122)
        Me.TextT1.Name = "TextT1"
        Me.TextT1.Size = New System.Drawing.Size(203, 18)
        Me.TextT1.Text = "..."
        '
        'TextT2
        '
        Me.TextT2.Location = New System.Drawing.Point(27, 161)
        Me.TextT2.Name = "TextT2"
        Me.TextT2.Size = New System.Drawing.Size(203, 18)
        Me.TextT2.Text = "..."
        '
        'Thuoc2
        '
        Me.Thuoc2.Checked = True
        Me.Thuoc2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Thuoc2.Location = New System.Drawing.Point(4, 143)
        Me.Thuoc2.Name = "Thuoc2"
        Me.Thuoc2.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc2.TabIndex = 10
        Me.Thuoc2.Text = "Thước 2 (387.5mm) Đo Thổ  :"
        '
        'TextT4
        '
        Me.TextT4.Location = New System.Drawing.Point(27, 239)
        Me.TextT4.Name = "TextT4"
        Me.TextT4.Size = New System.Drawing.Size(203, 18)
        Me.TextT4.Text = "..."
        '
        'Thuoc4
        '
        Me.Thuoc4.Location = New System.Drawing.Point(4, 221)
        Me.Thuoc4.Name = "Thuoc4"
        Me.Thuoc4.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc4.TabIndex = 15
        Me.Thuoc4.Text = "Thước 4 (480.0mm)  :"
        '
        'TextT3
        '
        Me.TextT3.Location = New System.Drawing.Point(27, 200)
        Me.TextT3.Name = "TextT3"
        Me.TextT3.Size = New System.Drawing.Size(203, 18)
        Me.TextT3.Text = "..."
        '
        'Thuoc3
        '
        Me.Thuoc3.Location = New System.Drawing.Point(4, 182)
        Me.Thuoc3.Name = "Thuoc3"
        Me.Thuoc3.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc3.TabIndex = 14
        Me.Thuoc3.Text = "Thước 3 (520.0mm)  :"
        '
        'MM
        '
        Me.MM.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.MM.Location = New System.Drawing.Point(133, 63)
        Me.MM.Name = "MM"
        Me.MM.Size = New System.Drawing.Size(43, 20)
        Me.MM.Text = "(mm)"
        Me.MM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "G.Thiệu"
        '
        'Thuoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.MM)
        Me.Controls.Add(Me.TextT4)
        Me.Controls.Add(Me.Thuoc4)
        Me.Controls.Add(Me.TextT3)
        Me.Controls.Add(Me.Thuoc3)
        Me.Controls.Add(Me.TextT2)
        Me.Controls.Add(Me.Thuoc2)
        Me.Controls.Add(Me.TextT1)
        Me.Controls.Add(Me.Thuoc1)
        Me.Controls.Add(Me.BtTra)
        Me.Controls.Add(Me.KKT)
        Me.Controls.Add(Me.KT)
        Me.Controls.Add(Me.Diachi2)
        Me.Controls.Add(Me.Diachi1)
        Me.Controls.Add(Me.Tieude)
        Me.Menu = Me.mainMenu1
        Me.Name = "Thuoc"
        Me.Text = "Thước Lỗ Ban"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tieude As System.Windows.Forms.Label
    Friend WithEvents Diachi1 As System.Windows.Forms.Label
    Friend WithEvents Diachi2 As System.Windows.Forms.Label
    Friend WithEvents KT As System.Windows.Forms.Label
    Friend WithEvents KKT As System.Windows.Forms.TextBox
    Friend WithEvents BtTra As System.Windows.Forms.Button
    Friend WithEvents Thuoc1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextT1 As System.Windows.Forms.Label
    Friend WithEvents TextT2 As System.Windows.Forms.Label
    Friend WithEvents Thuoc2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextT4 As System.Windows.Forms.Label
    Friend WithEvents Thuoc4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextT3 As System.Windows.Forms.Label
    Friend WithEvents Thuoc3 As System.Windows.Forms.CheckBox
    Friend WithEvents MM As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
End Class
