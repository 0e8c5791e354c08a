''' <summary>
''' Exercises the Tim form, opened as a user would through MenuItem2 on Thuoc. The constructor
''' clicks that menu inside MessagesWhile, so a message box raised while Tim opens is closed instead
''' of blocking. It then keeps My.Forms.Tim in f. Tests set KCH, press BtTang or BtGiam, and read
''' Ketqua and TextT1a to TextT4a. The expected sizes show the input cut to a multiple of ten, so
''' 1085 is read as 1080 and 1248 as 1240.
''' </summary>
Public Class TimTests
    Private f As Tim

    Sub New()
        My.Forms.Thuoc.Show()
        MessagesWhile(Sub()
                          My.Forms.Thuoc.MenuItem2.PerformClick()
                          f = My.Forms.Tim
                      End Sub)
    End Sub

    <Fact>
    Sub Tang_steps_up_from_above_the_rounded_input_until_every_checked_ruler_is_good()
        f.Thuoc1a.Checked = True : f.Thuoc2a.Checked = True : f.Thuoc3a.Checked = True : f.Thuoc4a.Checked = True
        ' 1080 reads good on all four rulers, so (+) must start above it.
        f.KCH.Text = "1085"
        f.BtTang.PerformClick()
        ' From 1085 the search skips 1080, which already reads good. The first size found where
        ' all four checked rulers read good is 2100.
        Assert.Equal("Kích thước chọn :  2100 (mm)", f.Ketqua.Text)
        Assert.Equal("Kiếp bổn-Tài chí - TỐT", f.TextT1a.Text)
        Assert.Equal("NGHĨA-Đại cát - TỐT", f.TextT2a.Text)
        Assert.Equal("Quí nhân-Trung tín - TỐT", f.TextT3a.Text)
        Assert.Equal("NGHĨA-Sao Cự Môn - TỐT", f.TextT4a.Text)
    End Sub

    <Fact>
    Sub Giam_accepts_the_rounded_input_and_blanks_unchecked_rulers()
        f.Thuoc1a.Checked = True : f.Thuoc2a.Checked = True : f.Thuoc3a.Checked = False : f.Thuoc4a.Checked = False
        ' Seeding "old" shows that Tim resets unchecked rulers to "...", while Thuoc keeps them.
        f.TextT3a.Text = "old" : f.TextT4a.Text = "old"
        f.KCH.Text = "1248"
        f.BtGiam.PerformClick()
        ' 1248 is cut to 1240. BtGiam keeps that value because both checked rulers already read
        ' good there.
        Assert.Equal("Kích thước chọn :  1240 (mm)", f.Ketqua.Text)
        Assert.Equal("Kiếp bổn-Tài chí - TỐT", f.TextT1a.Text)
        Assert.Equal("VƯỢNG-Thiên đức - TỐT", f.TextT2a.Text)
        Assert.Equal("...", f.TextT3a.Text)
        Assert.Equal("...", f.TextT4a.Text)
    End Sub

    <Fact>
    Sub Clearing_or_a_negative_size_shows_the_message()
        ' Setting the text alone raises the message, so checking happens on each text change. An
        ' empty or negative value gives one box, and 12 gives none.
        Assert.Equal(1, MessagesWhile(Sub() f.KCH.Text = ""))
        Assert.Equal(0, MessagesWhile(Sub() f.KCH.Text = "12"))
        Assert.Equal(1, MessagesWhile(Sub() f.KCH.Text = "-25"))
    End Sub

    <Fact>
    Sub Menus_show_Thuoc_and_Gthieu()
        My.Forms.Thuoc.Hide()
        My.Forms.Gthieu.Hide()
        f.MenuItem1.PerformClick()
        Assert.True(My.Forms.Thuoc.Visible)
        f.MenuItem3.PerformClick()
        Assert.True(My.Forms.Gthieu.Visible)
    End Sub
End Class
