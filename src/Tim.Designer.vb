<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tim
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.Tieudea = New System.Windows.Forms.Label()
        Me.Diachi1a = New System.Windows.Forms.Label()
        Me.Diachi2a = New System.Windows.Forms.Label()
        Me.CH = New System.Windows.Forms.Label()
        Me.KCH = New System.Windows.Forms.TextBox()
        Me.BtTang = New System.Windows.Forms.Button()
        Me.Thuoc1a = New System.Windows.Forms.CheckBox()
        Me.TextT1a = New System.Windows.Forms.Label()
        Me.TextT2a = New System.Windows.Forms.Label()
        Me.Thuoc2a = New System.Windows.Forms.CheckBox()
        Me.TextT4a = New System.Windows.Forms.Label()
        Me.Thuoc4a = New System.Windows.Forms.CheckBox()
        Me.TextT3a = New System.Windows.Forms.Label()
        Me.Thuoc3a = New System.Windows.Forms.CheckBox()
        Me.MM1 = New System.Windows.Forms.Label()
        Me.BtGiam = New System.Windows.Forms.Button()
        Me.Ketqua = New System.Windows.Forms.Label()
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
        Me.MenuItem1.Text = "Tra thước"
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = False
        Me.MenuItem2.Text = "Cung tốt"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "G.Thiệu"
        '
        'Tieudea
        '
        Me.Tieudea.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Tieudea.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Tieudea.Location = New System.Drawing.Point(4, 3)
        Me.Tieudea.Name = "Tieudea"
        Me.Tieudea.Size = New System.Drawing.Size(231, 23)
        Me.Tieudea.Text = "TÌM CUNG TỐT"
        Me.Tieudea.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Diachi1a
        '
        Me.Diachi1a.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Diachi1a.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Diachi1a.Location = New System.Drawing.Point(1, 21)
        Me.Diachi1a.Name = "Diachi1a"
        Me.Diachi1a.Size = New System.Drawing.Size(238, 16)
        Me.Diachi1a.Text = "Designed by Lê Minh Tuấn - 0900.000.000"
        Me.Diachi1a.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Diachi2a
        '
        Me.Diachi2a.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Diachi2a.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Diachi2a.Location = New System.Drawing.Point(0, 35)
        Me.Diachi2a.Name = "Diachi2a"
        Me.Diachi2a.Size = New System.Drawing.Size(238, 16)
        Me.Diachi2a.Text = "Websites : http://tacgia.example"
        Me.Diachi2a.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CH
        '
        Me.CH.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CH.Location = New System.Drawing.Point(48, 57)
        Me.CH.Name = "CH"
        Me.CH.Size = New System.Drawing.Size(45, 20)
        Me.CH.Text = "Chuẩn"
        '
        'KCH
        '
        Me.KCH.Location = New System.Drawing.Point(91, 57)
        Me.KCH.MaxLength = 6
        Me.KCH.Name = "KCH"
        Me.KCH.Size = New System.Drawing.Size(52, 21)
        Me.KCH.TabIndex = 5
        Me.KCH.Text = "0000"
        '
        'BtTang
        '
        Me.BtTang.Location = New System.Drawing.Point(195, 57)
        Me.BtTang.Name = "BtTang"
        Me.BtTang.Size = New System.Drawing.Size(40, 21)
        Me.BtTang.TabIndex = 6
        Me.BtTang.Text = "(+)"
        '
        'Thuoc1a
        '
        Me.Thuoc1a.Checked = True
        Me.Thuoc1a.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Thuoc1a.Location = New System.Drawing.Point(4, 109)
        Me.Thuoc1a.Name = "Thuoc1a"
        Me.Thuoc1a.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc1a.TabIndex = 7
        Me.Thuoc1a.Text = "Thước 1 (429.3mm) Đo Mộc :"
        '
        'TextT1a
        '
        Me.TextT1a.Location = New System.Drawing.Point(27, 127)
        Me.TextT1a.Name = "TextT1a"
        Me.TextT1a.Size = New System.Drawing.Size(203, 18)
        Me.TextT1a.Text = "..."
        '
        'TextT2a
        '
        Me.TextT2a.Location = New System.Drawing.Point(27, 166)
        Me.TextT2a.Name = "TextT2a"
        Me.TextT2a.Size = New System.Drawing.Size(203, 18)
        Me.TextT2a.Text = "..."
        '
        'Thuoc2a
        '
        Me.Thuoc2a.Checked = True
        Me.Thuoc2a.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Thuoc2a.Location = New System.Drawing.Point(4, 148)
        Me.Thuoc2a.Name = "Thuoc2a"
        Me.Thuoc2a.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc2a.TabIndex = 10
        Me.Thuoc2a.Text = "Thước 2 (387.5mm) Đo Thổ  :"
        '
        'TextT4a
        '
        Me.TextT4a.Location = New System.Drawing.Point(27, 244)
        Me.TextT4a.Name = "TextT4a"
        Me.TextT4a.Size = New System.Drawing.Size(203, 18)
        Me.TextT4a.Text = "..."
        '
        'Thuoc4a
        '
        Me.Thuoc4a.Location = New System.Drawing.Point(4, 226)
        Me.Thuoc4a.Name = "Thuoc4a"
        Me.Thuoc4a.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc4a.TabIndex = 15
        Me.Thuoc4a.Text = "Thước 4 (480.0mm)  :"
        '
        'TextT3a
        '
        Me.TextT3a.Location = New System.Drawing.Point(27, 205)
        Me.TextT3a.Name = "TextT3a"
        Me.TextT3a.Size = New System.Drawing.Size(203, 18)
        Me.TextT3a.Text = "..."
        '
        'Thuoc3a
        '
        Me.Thuoc3a.Location = New System.Drawing.Point(4, 187)
        Me.Thuoc3a.Name = "Thuoc3a"
        Me.Thuoc3a.Size = New System.Drawing.Size(231, 20)
        Me.Thuoc3a.TabIndex = 14
        Me.Thuoc3a.Text = "Thước 3 (520.0mm)  :"
        '
        'MM1
        '
        Me.MM1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.MM1.Location = New System.Drawing.Point(147, 57)
        Me.MM1.Name = "MM1"
        Me.MM1.Size = New System.Drawing.Size(44, 20)
        Me.MM1.Text = "(mm)"
        Me.MM1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtGiam
        '
        Me.BtGiam.Location = New System.Drawing.Point(4, 57)
        Me.BtGiam.Name = "BtGiam"
        Me.BtGiam.Size = New System.Drawing.Size(40, 21)
        Me.BtGiam.TabIndex = 23
        Me.BtGiam.Text = "(-)"
        '
        'Ketqua
        '
        Me.Ketqua.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Ketqua.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ketqua.Location = New System.Drawing.Point(2, 82)
        Me.Ketqua.Name = "Ketqua"
        Me.Ketqua.Size = New System.Drawing.Size(238, 16)
        Me.Ketqua.Text = "Bấm (+) hoặc (-) để tìm cung tốt !"
        Me.Ketqua.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.Ketqua)
        Me.Controls.Add(Me.BtGiam)
        Me.Controls.Add(Me.MM1)
        Me.Controls.Add(Me.TextT4a)
        Me.Controls.Add(Me.Thuoc4a)
        Me.Controls.Add(Me.TextT3a)
        Me.Controls.Add(Me.Thuoc3a)
        Me.Controls.Add(Me.TextT2a)
        Me.Controls.Add(Me.Thuoc2a)
        Me.Controls.Add(Me.TextT1a)
        Me.Controls.Add(Me.Thuoc1a)
        Me.Controls.Add(Me.BtTang)
        Me.Controls.Add(Me.KCH)
        Me.Controls.Add(Me.CH)
        Me.Controls.Add(Me.Diachi2a)
        Me.Controls.Add(Me.Diachi1a)
        Me.Controls.Add(Me.Tieudea)
        Me.Menu = Me.mainMenu1
        Me.Name = "Tim"
        Me.Text = "Thước Lỗ Ban"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tieudea As System.Windows.Forms.Label
    Friend WithEvents Diachi1a As System.Windows.Forms.Label
    Friend WithEvents Diachi2a As System.Windows.Forms.Label
    Friend WithEvents CH As System.Windows.Forms.Label
    Friend WithEvents KCH As System.Windows.Forms.TextBox
    Friend WithEvents BtTang As System.Windows.Forms.Button
    Friend WithEvents Thuoc1a As System.Windows.Forms.CheckBox
    Friend WithEvents TextT1a As System.Windows.Forms.Label
    Friend WithEvents TextT2a As System.Windows.Forms.Label
    Friend WithEvents Thuoc2a As System.Windows.Forms.CheckBox
    Friend WithEvents TextT4a As System.Windows.Forms.Label
    Friend WithEvents Thuoc4a As System.Windows.Forms.CheckBox
    Friend WithEvents TextT3a As System.Windows.Forms.Label
    Friend WithEvents Thuoc3a As System.Windows.Forms.CheckBox
    Friend WithEvents MM1 As System.Windows.Forms.Label
    Friend WithEvents BtGiam As System.Windows.Forms.Button
    Friend WithEvents Ketqua As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
End Class
