''' <summary>
''' Exercises the Thuoc form through its shared default instance, which the constructor shows so
''' that each test finds it open. Tests set a size in KKT, press BtTra and read TextT1 to TextT4,
''' with MessagesWhile counting message boxes: none for a valid size, one for a non-numeric or
''' negative one. My.Forms instances outlive each test, so every test sets the checkbox states it
''' relies on.
''' </summary>
Public Class ThuocTests
    Sub New()
        My.Forms.Thuoc.Show()
    End Sub

    <Fact>
    Sub Tinh_reads_each_checked_ruler_and_keeps_unchecked_ones()
        Dim f = My.Forms.Thuoc
        f.Thuoc1.Checked = True : f.Thuoc2.Checked = True : f.Thuoc3.Checked = True : f.Thuoc4.Checked = True
        f.KKT.Text = "1000"
        ' With all four rulers checked, a size of 1000 fills every box and raises no message.
        Assert.Equal(0, MessagesWhile(Sub() f.BtTra.PerformClick()))
        Assert.Equal("Ly đạo-Quan quỉ - XẤU", f.TextT1.Text)
        Assert.Equal("QUAN-Thuận khoa - TỐT", f.TextT2.Text)
        Assert.Equal("Tể tướng-Thi thơ - TỐT", f.TextT3.Text)
        Assert.Equal("TÀI-Sao Tham Lang - TỐT", f.TextT4.Text)

        ' Unchecking Thuoc2 before recalculating at 2000 shows that TextT2 keeps its 1000 result
        ' while TextT1 changes.
        f.Thuoc2.Checked = False
        f.KKT.Text = "2000"
        f.BtTra.PerformClick()
        Assert.Equal("Kiếp sát-Thối khẩu - XẤU", f.TextT1.Text)
        Assert.Equal("QUAN-Thuận khoa - TỐT", f.TextT2.Text)
    End Sub

    <Fact>
    Sub Tinh_without_a_positive_number_shows_the_message_and_changes_no_ruler()
        Dim f = My.Forms.Thuoc
        f.Thuoc1.Checked = True
        ' This marker proves that rejected input leaves the box untouched.
        f.TextT1.Text = "..."
        f.KKT.Text = "abc"
        Assert.Equal(1, MessagesWhile(Sub() f.BtTra.PerformClick()))
        Assert.Equal("...", f.TextT1.Text)
        f.KKT.Text = "-1000"
        Assert.Equal(1, MessagesWhile(Sub() f.BtTra.PerformClick()))
        Assert.Equal("...", f.TextT1.Text)
    End Sub

    <Fact>
    Sub Menus_show_Tim_and_Gthieu()
        MessagesWhile(Sub() My.Forms.Tim.Hide())
        My.Forms.Gthieu.Hide()
        ' Both forms are hidden first, so each Visible check can only pass because of its menu
        ' click.
        My.Forms.Thuoc.MenuItem2.PerformClick()
        Assert.True(My.Forms.Tim.Visible)
        My.Forms.Thuoc.MenuItem3.PerformClick()
        Assert.True(My.Forms.Gthieu.Visible)
    End Sub
End Class
