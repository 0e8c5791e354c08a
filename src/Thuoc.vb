''' <summary>
''' Converts a length typed into KKT into readings on up to four measuring rulers, chosen by the
''' Thuoc1–Thuoc4 check boxes, and writes each reading to the matching TextT1–TextT4 box when BtTra
''' is clicked. Each ruler function splits its own total length into S1 equal major sections and
''' S1*SS1 minor sections. It uses WholeSteps to count how many whole sections fit into the length,
''' wraps that count around the ruler and looks up one label per scale. The result joins the major
''' label, the minor label and a TỐT or XẤU tag that depends only on the minor section. Main starts
''' the form's message loop, and two menu items open the Tim and Gthieu forms.
''' </summary>
Public Class Thuoc

    'Main
    Public Shared Sub Main()
        ' Runs the default instance of this form as the application's main window; the call
        ' returns only when that form closes.
        Application.Run(My.Forms.Thuoc)
    End Sub

    ''' <summary>
    ''' Returns the whole number of times B fits into A by subtracting the fractional part (A/B Mod
    ''' 1) from the quotient, truncating toward zero. For A = 100 and B = 53.6625 the quotient 1.863
    ''' gives 1. The difference is already whole, so CInt does no rounding, but a quotient beyond
    ''' Integer range throws OverflowException.
    ''' </summary>
    Function WholeSteps(ByRef A As Double, ByRef B As Double) As Integer
        Return CInt(A / B - A / B Mod 1)
    End Function

    ''' <summary>
    ''' Reads length A on a ruler of total 429.3 split into 8 major sections of 53.6625 and 32 minor
    ''' sections of 13.415625. For A = 100, 100/53.6625 gives 1 whole section, so T1 = 2.
    ''' 100/13.415625 gives 7, so T2 = 8, which is outside the good list and yields XẤU. Lengths
    ''' longer than the ruler wrap around through Mod.
    ''' </summary>
    Function TT1(ByVal A As Integer) As String
        Dim T1, T2 As Integer '1 là quan san, 2 la ly san
        Dim lx, ld As Double
        '----thuoc mộc
        Dim S1Thuoc As Double = 429.3
        Dim S1 As Integer = 8
        Dim SS1 As Integer = 4
        Dim S1quan As String
        Dim S2quan As String
        '------
        lx = S1Thuoc / S1
        ld = S1Thuoc / (S1 * SS1)
        '----------tim quan san
        T1 = WholeSteps(A, lx) Mod S1 + 1
        ' The minor index uses the finer step ld and wraps at SS1*S1, so here T2 runs 1..32.
        T2 = WholeSteps(A, ld) Mod (SS1 * S1) + 1
        '-----------tim ly san
        Select Case T1
            Case 1 : S1quan = "Tài đức"
            Case 2 : S1quan = "Bệnh hại"
            Case 3 : S1quan = "Ly đạo"
            Case 4 : S1quan = "Ích lợi"
            Case 5 : S1quan = "Quan Thuận"
            Case 6 : S1quan = "Kiếp sát"
            Case 7 : S1quan = "Lục hại"
            Case 8 : S1quan = "Kiếp bổn"
        End Select
        Select Case T2
            Case 1 : S2quan = "Tài đức"
            Case 2 : S2quan = "Bảo khố"
            Case 3 : S2quan = "Lục hạp"
            Case 4 : S2quan = "Nghinh phúc"
            Case 5 : S2quan = "Thối tài"
            Case 6 : S2quan = "Công sự"
            Case 7 : S2quan = "Lao chấp"
            Case 8 : S2quan = "Cô quả"
            Case 9 : S2quan = "Trường bệnh"
            Case 10 : S2quan = "Kiếp tài"
            Case 11 : S2quan = "Quan quỉ"
            Case 12 : S2quan = "Thất thoát"
            Case 13 : S2quan = "Thêm đinh"
            Case 14 : S2quan = "Ích lợi"
            Case 15 : S2quan = "Quí tử"
            Case 16 : S2quan = "Đại cát"
            Case 17 : S2quan = "Thuận khoa"
            Case 18 : S2quan = "Hoạnh tài"
            Case 19 : S2quan = "Tấn đức"
            Case 20 : S2quan = "Phú quí"
            Case 21 : S2quan = "Tử biệt"
            Case 22 : S2quan = "Thối khẩu"
            Case 23 : S2quan = "Ly hương"
            Case 24 : S2quan = "Thất tài"
            Case 25 : S2quan = "Tại chí"
            Case 26 : S2quan = "Tử tuyệt"
            Case 27 : S2quan = "Lâm bệnh"
            Case 28 : S2quan = "Khẩu thiệt"
            Case 29 : S2quan = "Tài chí"
            Case 30 : S2quan = "Đăng khoa"
            Case 31 : S2quan = "Tấn bửu"
            Case 32 : S2quan = "Hưng vượng"
        End Select
        ' Only the minor section decides the tag. Sections 1–4, 13–20 and 29–32 are tagged TỐT, in
        ' bands of four, and all others are XẤU.
        Select Case T2
            Case 1, 2, 3, 4, _
            13, 14, 15, 16, 17, 18, 19, 20, 29, 30, 31, 32
                Return S1quan & "-" & S2quan & " - TỐT"
            Case Else
                Return S1quan & "-" & S2quan & " - XẤU"
        End Select
    End Function
    ''' <summary>
    ''' Works the same way as TT1, on a ruler of 387.5 with 10 major sections of 38.75 and 40 minor
    ''' sections of 9.6875. For A = 100, 100/38.75 gives 2, so T1 = 3. 100/9.6875 gives 10, so T2 =
    ''' 11, which is in the good list and yields TỐT.
    ''' </summary>
    Function TT2(ByVal A As Integer) As String
        Dim T1, T2 As Integer  '1 là quan san, 2 la ly san
        Dim lx, ld As Double
        '----thuoc mộc
        Dim S1Thuoc As Double = 387.5
        Dim S1 As Integer = 10
        Dim SS1 As Integer = 4
        Dim S1quan As String
        Dim S2quan As String
        '------
        lx = S1Thuoc / S1
        ld = S1Thuoc / (S1 * SS1)
        '----------tim quan san
        T1 = WholeSteps(A, lx) Mod S1 + 1
        T2 = WholeSteps(A, ld) Mod (SS1 * S1) + 1
        '-----------tim ly san
        Select Case T1
            Case 1 : S1quan = "ĐINH"
            Case 2 : S1quan = "HẠI"
            Case 3 : S1quan = "VƯỢNG"
            Case 4 : S1quan = "KHỔ"
            Case 5 : S1quan = "NGHĨA"
            Case 6 : S1quan = "QUAN"
            Case 7 : S1quan = "TỬ"
            Case 8 : S1quan = "HƯNG"
            Case 9 : S1quan = "THẤT"
            Case 10 : S1quan = "TÀI"
        End Select

        Select Case T2
            Case 1 : S2quan = "Phúc tinh"
            Case 2 : S2quan = "Cập đệ"
            Case 3 : S2quan = "Tài vượng"
            Case 4 : S2quan = "Đăng khoa"
            Case 5 : S2quan = "Khẩu thiệt"
            Case 6 : S2quan = "Lâm bệnh"
            Case 7 : S2quan = "Tử tuyệt"
            Case 8 : S2quan = "Tại chí"
            Case 9 : S2quan = "Thiên đức"
            Case 10 : S2quan = "Hỷ sự"
            Case 11 : S2quan = "Tiến bảo"
            Case 12 : S2quan = "Nạp phúc"
            Case 13 : S2quan = "Thất thoát"
            Case 14 : S2quan = "Quan quỉ"
            Case 15 : S2quan = "Kiếp tài"
            Case 16 : S2quan = "Vô tự"
            Case 17 : S2quan = "Đại cát"
            Case 18 : S2quan = "Tài vượng"
            Case 19 : S2quan = "Ích lợi"
            Case 20 : S2quan = "Thiên khố"
            Case 21 : S2quan = "Phú quí"
            Case 22 : S2quan = "Tấn bảo"
            Case 23 : S2quan = "Tài lộc"
            Case 24 : S2quan = "Thuận khoa"
            Case 25 : S2quan = "Ly hương"
            Case 26 : S2quan = "Tử biệt"
            Case 27 : S2quan = "Thối đinh"
            Case 28 : S2quan = "Thất tài"
            Case 29 : S2quan = "Đăng khoa"
            Case 30 : S2quan = "Quí tử"
            Case 31 : S2quan = "Thêm đinh"
            Case 32 : S2quan = "Hưng vượng"
            Case 33 : S2quan = "Cô quả"
            Case 34 : S2quan = "Lao chấp"
            Case 35 : S2quan = "Công sự"
            Case 36 : S2quan = "Thối tài"
            Case 37 : S2quan = "Nghinh phúc"
            Case 38 : S2quan = "Lục hạp"
            Case 39 : S2quan = "Tiến bảo"
            Case 40 : S2quan = "Tài đức"
        End Select
        ' Sections 1–4, 9–12, 17–24, 29–32 and 37–40 are tagged TỐT; every other minor section is
        ' XẤU.
        Select Case T2
            Case 1, 2, 3, 4, 9, 10, 11, 12, 17, 18, 19, _
            20, 21, 22, 23, 24, 29, 30, 31, 32, 37, 38, 39, 40
                Return S1quan & "-" & S2quan & " - TỐT"
            Case Else
                Return S1quan & "-" & S2quan & " - XẤU"
        End Select
    End Function
    ''' <summary>
    ''' Uses a ruler of 520 with 8 major sections of 65 and 40 minor sections of 13, since SS1 is 5
    ''' here. For A = 100, 100/65 gives 1, so T1 = 2. 100/13 gives 7, so T2 = 8, which is tagged
    ''' XẤU.
    ''' </summary>
    Function TT3(ByVal A As Integer) As String
        Dim T1, T2 As Integer  '1 là quan san, 2 la ly san
        Dim lx, ld As Double
        '----thuoc mộc
        Dim S1Thuoc As Double = 520.0#
        Dim S1 As Integer = 8
        Dim SS1 As Integer = 5
        Dim S1quan As String
        Dim S2quan As String
        '------
        lx = S1Thuoc / S1
        ld = S1Thuoc / (S1 * SS1)
        '----------tim quan san
        T1 = WholeSteps(A, lx) Mod S1 + 1
        T2 = WholeSteps(A, ld) Mod (SS1 * S1) + 1
        '-----------tim ly san
        Select Case T1
            Case 1 : S1quan = "Quí nhân"
            Case 2 : S1quan = "Hiểm hoạ"
            Case 3 : S1quan = "Thiên tai"
            Case 4 : S1quan = "Thiên tài"
            Case 5 : S1quan = "Nhân lộc"
            Case 6 : S1quan = "Cô quả"
            Case 7 : S1quan = "Thiên tác"
            Case 8 : S1quan = "Tể tướng"
        End Select
        Select Case T2
            Case 1 : S2quan = "Quyền lộc"
            Case 2 : S2quan = "Trung tín"
            Case 3 : S2quan = "Xác quan"
            Case 4 : S2quan = "Phát đạt"
            Case 5 : S2quan = "Thông minh"
            Case 6 : S2quan = "Tán thành"
            Case 7 : S2quan = "Thời nhân"
            Case 8 : S2quan = "Bất hiếu"
            Case 9 : S2quan = "Tai hoạ"
            Case 10 : S2quan = "Trường bệnh"
            Case 11 : S2quan = "Hoàn tử"
            Case 12 : S2quan = "Quan tài"
            Case 13 : S2quan = "Thân bệnh"
            Case 14 : S2quan = "Thối tài"
            Case 15 : S2quan = "Cô quả"
            Case 16 : S2quan = "Thi thơ"
            Case 17 : S2quan = "Văn học"
            Case 18 : S2quan = "Thanh quí"
            Case 19 : S2quan = "Tác lộc"
            Case 20 : S2quan = "Thiên lộc"
            Case 21 : S2quan = "Tử tôn"
            Case 22 : S2quan = "Phú quí"
            Case 23 : S2quan = "Tấn bửu"
            Case 24 : S2quan = "Tháp thiên"
            Case 25 : S2quan = "Văn chương"
            Case 26 : S2quan = "Bạo nghịch"
            Case 27 : S2quan = "Vô vọng"
            Case 28 : S2quan = "Ly tán"
            Case 29 : S2quan = "Tửu thực"
            Case 30 : S2quan = "Dâm dục"
            Case 31 : S2quan = "Phòng bệnh"
            Case 32 : S2quan = "Chiêu ôn"
            Case 33 : S2quan = "Ôn tai"
            Case 34 : S2quan = "Ngục tù"
            Case 35 : S2quan = "Quan tài"
            Case 36 : S2quan = "Đại tài"
            Case 37 : S2quan = "Thi thơ"
            Case 38 : S2quan = "Hoạch tài"
            Case 39 : S2quan = "Hiếu tử"
            Case 40 : S2quan = "Quí nhân"
        End Select
        ' Here the good bands are five sections wide: 1–5, 16–25 and 36–40 are TỐT.
        Select Case T2
            Case 1, 2, 3, 4, 5, 16, 17, 18, 19, 20, 21, _
            22, 23, 24, 25, 36, 37, 38, 39, 40
                Return S1quan & "-" & S2quan & " - TỐT"
            Case Else
                Return S1quan & "-" & S2quan & " - XẤU"
        End Select
    End Function
    ''' <summary>
    ''' Uses a ruler of 480 with 8 sections. SS1 = 1 makes ld equal lx (60), so T1 and T2 are always
    ''' the same index, and the two lookups pair the matching entries of both lists. For A = 100,
    ''' 100/60 gives 1, so T1 = T2 = 2, which is tagged XẤU.
    ''' </summary>
    Function TT4(ByVal A As Integer) As String
        Dim T1, T2 As Integer  '1 là quan san, 2 la ly san
        Dim lx, ld As Double
        '----thuoc mộc
        Dim S1Thuoc As Double = 480.0#
        Dim S1 As Integer = 8
        Dim SS1 As Integer = 1
        Dim S1quan As String
        Dim S2quan As String
        '----
        lx = S1Thuoc / S1
        ld = S1Thuoc / (S1 * SS1)
        '----------tim quan san
        T1 = WholeSteps(A, lx) Mod S1 + 1
        T2 = WholeSteps(A, ld) Mod (SS1 * S1) + 1
        '-----------tim ly san
        Select Case T1
            Case 1 : S1quan = "TÀI"
            Case 2 : S1quan = "BỆNH"
            Case 3 : S1quan = "LÝ"
            Case 4 : S1quan = "NGHĨA"
            Case 5 : S1quan = "QUAN"
            Case 6 : S1quan = "KIẾP"
            Case 7 : S1quan = "HẠI"
            Case 8 : S1quan = "BỔN"
        End Select
        Select Case T2
            Case 1 : S2quan = "Sao Tham Lang"
            Case 2 : S2quan = "Sao Phá Quân"
            Case 3 : S2quan = "Sao Vũ Khúc"
            Case 4 : S2quan = "Sao Cự Môn"
            Case 5 : S2quan = "Sao Văn Khúc"
            Case 6 : S2quan = "Sao Liêm Trinh"
            Case 7 : S2quan = "Sao Lộc Tồn"
            Case 8 : S2quan = "Sao Tả Phụ"
        End Select
        ' Only indices 1, 3, 4 and 8 are tagged TỐT.
        Select Case T2
            Case 1, 3, 4, 8
                Return S1quan & "-" & S2quan & " - TỐT"
            Case Else
                Return S1quan & "-" & S2quan & " - XẤU"
        End Select
    End Function

    Private Sub BtTra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtTra.Click
        ' Val returns 0 for empty or non-numeric text and reads only the leading number, so "12ab"
        ' counts as 12. A result of zero or below shows the message and updates no ruler.
        If Val(KKT.Text) <= 0 Then
            MsgBox("Nhập lại số liệu")
        End If

        ' Each checked ruler is computed on its own; an unchecked ruler's text box keeps whatever
        ' it showed before. CInt rounds half to even, so 12.5 becomes 12 and 13.5 becomes 14. A
        ' positive value below 0.5, such as 0.3, passes the check but reaches the ruler as 0,
        ' landing in section 1.
        If (Thuoc1.Checked = True) And (Val(KKT.Text) > 0) Then
            TextT1.Text = TT1(CInt(Val(KKT.Text)))
        End If
        If (Thuoc2.Checked = True) And (Val(KKT.Text) > 0) Then
            TextT2.Text = TT2(CInt(Val(KKT.Text)))
        End If
        If (Thuoc3.Checked = True) And (Val(KKT.Text) > 0) Then
            TextT3.Text = TT3(CInt(Val(KKT.Text)))
        End If
        If (Thuoc4.Checked = True) And (Val(KKT.Text) > 0) Then
            TextT4.Text = TT4(CInt(Val(KKT.Text)))
        End If
    End Sub

    ''' <summary>
    ''' Shows the default instance of the Tim form without blocking, so this form stays usable while
    ''' it is open.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        My.Forms.Tim.Show()
    End Sub

    ''' <summary>
    ''' Shows the default instance of the Gthieu form without blocking, like the Tim menu item.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        My.Forms.Gthieu.Show()
    End Sub
End Class
