''' <summary>
''' Maps a length to named segments on four cyclic scales and searches, in steps of 10, for the
''' nearest length that every selected scale rates TỐT. TT1 to TT4 each split a fixed total length
''' into NHon equal segments and each of those into NLe sub-segments. They use WholeSteps to count
''' how many whole widths fit into the length, and return both names plus a TỐT or XẤU verdict.
''' BtGiam_Click and BtTang_Click round the KCH value to a multiple of 10, then step down or up,
''' calling the TT functions for each checked Thuoc1a to Thuoc4a box until none reports XẤU, and
''' then fill the result boxes.
''' </summary>
Public Class Tim
    ''' <summary>
    ''' Drops the fractional part of A / B, so for positive inputs it gives how many whole B-widths
    ''' fit in A, e.g. 100 / 53.6625 = 1.86 gives 1. Mod on Double keeps the sign of the dividend,
    ''' so a negative quotient is truncated toward zero rather than floored, e.g. -1.5 gives -1.
    ''' </summary>
    Public Function WholeSteps(ByRef A As Double, ByRef B As Double) As Integer
        WholeSteps = (A / B) - ((A / B) Mod 1)
    End Function

    Public Function TT1(ByVal A As Integer) As String
        '<<<<<<<<<<<<<<<<<<<< Chuong trinh Thuoc Lo Ban so 1 >>>>>>>>>>>>>>>>>>>
        Dim SoHon As Integer, SoLe As Integer, KHon As Double, KLe As Double
        Dim NHon As Integer, NLe As Integer
        Dim TThuoc As Double = 429.3
        Dim CHon As String
        Dim CLe As String
        NHon = 8 : NLe = 4
        ' KLe is KHon / NLe, so each major segment holds exactly NLe sub-segments; here the widths
        ' are 53.6625 and 13.415625, and taking both counts Mod their totals makes positions
        ' repeat every TThuoc.
        KHon = TThuoc / NHon : KLe = TThuoc / (NHon * NLe)
        ' For A = 100: 100 / 53.6625 = 1.86 gives 1, 1 Mod 8 = 1, so SoHon = 2; 100 / 13.415625 =
        ' 7.45 gives 7, so SoLe = 8. The +1 turns the 0-based step count into the 1-based case
        ' numbers below.
        SoHon = (WholeSteps(A, KHon) Mod NHon) + 1
        SoLe = (WholeSteps(A, KLe) Mod (NLe * NHon)) + 1

        ' Every case from 1 to NHon is listed, so any non-negative A finds a name; a negative A
        ' can give a case number of zero or less, nothing matches and CHon stays Nothing, which
        ' concatenates as empty text.
        Select Case SoHon
            Case 1 : CHon = "Tài đức"
            Case 2 : CHon = "Bệnh hại"
            Case 3 : CHon = "Ly đạo"
            Case 4 : CHon = "Ích lợi"
            Case 5 : CHon = "Quan Thuận"
            Case 6 : CHon = "Kiếp sát"
            Case 7 : CHon = "Lục hại"
            Case 8 : CHon = "Kiếp bổn"
        End Select

        Select Case SoLe
            Case 1 : CLe = "Tài đức"
            Case 2 : CLe = "Bảo khố"
            Case 3 : CLe = "Lục hạp"
            Case 4 : CLe = "Nghinh phúc"
            Case 5 : CLe = "Thối tài"
            Case 6 : CLe = "Công sự"
            Case 7 : CLe = "Lao chấp"
            Case 8 : CLe = "Cô quả"
            Case 9 : CLe = "Trường bệnh"
            Case 10 : CLe = "Kiếp tài"
            Case 11 : CLe = "Quan quỉ"
            Case 12 : CLe = "Thất thoát"
            Case 13 : CLe = "Thêm đinh"
            Case 14 : CLe = "Ích lợi"
            Case 15 : CLe = "Quí tử"
            Case 16 : CLe = "Đại cát"
            Case 17 : CLe = "Thuận khoa"
            Case 18 : CLe = "Hoạnh tài"
            Case 19 : CLe = "Tấn đức"
            Case 20 : CLe = "Phú quí"
            Case 21 : CLe = "Tử biệt"
            Case 22 : CLe = "Thối khẩu"
            Case 23 : CLe = "Ly hương"
            Case 24 : CLe = "Thất tài"
            Case 25 : CLe = "Tại chí"
            Case 26 : CLe = "Tử tuyệt"
            Case 27 : CLe = "Lâm bệnh"
            Case 28 : CLe = "Khẩu thiệt"
            Case 29 : CLe = "Tài chí"
            Case 30 : CLe = "Đăng khoa"
            Case 31 : CLe = "Tấn bửu"
            Case 32 : CLe = "Hưng vượng"
        End Select

        ' Because the sub-segment width divides the major one, SoLe 1 to 4 lies in major segment
        ' 1, 13 to 16 in 4, 17 to 20 in 5 and 29 to 32 in 8, so the verdict is TỐT exactly when
        ' SoHon is 1, 4, 5 or 8. The name tables never contain XẤU, so callers searching for it
        ' see only this suffix.
        Select Case SoLe
            Case 1, 2, 3, 4, 13, 14, 15, 16, 17, 18, 19, 20, 29, 30, 31, 32
                TT1 = CHon & "-" & CLe & " - TỐT"
            Case Else
                ' For A = 100 this gives Bệnh hại-Cô quả - XẤU.
                TT1 = CHon & "-" & CLe & " - XẤU"
        End Select
    End Function

    Public Function TT2(ByVal A As Integer) As String
        '<<<<<<<<<<<<<<<<<<<< Chuong trinh Thuoc Lo Ban so 2 >>>>>>>>>>>>>>>>>>>
        Dim SoHon As Integer, SoLe As Integer, KHon As Double, KLe As Double
        Dim NHon As Integer, NLe As Integer
        Dim TThuoc As Double = 387.5
        Dim CHon As String
        Dim CLe As String
        NHon = 10 : NLe = 4
        ' Ten major segments of 38.75, each with four sub-segments of 9.6875, 40 in all. For A =
        ' 100: 100 / 38.75 = 2.58 gives SoHon 3, 100 / 9.6875 = 10.32 gives SoLe 11, so the result
        ' is VƯỢNG-Tiến bảo - TỐT.
        KHon = TThuoc / NHon : KLe = TThuoc / (NHon * NLe)
        SoHon = (WholeSteps(A, KHon) Mod NHon) + 1
        SoLe = (WholeSteps(A, KLe) Mod (NLe * NHon)) + 1

        Select Case SoHon
            Case 1 : CHon = "ĐINH"
            Case 2 : CHon = "HẠI"
            Case 3 : CHon = "VƯỢNG"
            Case 4 : CHon = "KHỔ"
            Case 5 : CHon = "NGHĨA"
            Case 6 : CHon = "QUAN"
            Case 7 : CHon = "TỬ"
            Case 8 : CHon = "HƯNG"
            Case 9 : CHon = "THẤT"
            Case 10 : CHon = "TÀI"
        End Select

        Select Case SoLe
            Case 1 : CLe = "Phúc tinh"
            Case 2 : CLe = "Cập đệ"
            Case 3 : CLe = "Tài vượng"
            Case 4 : CLe = "Đăng khoa"
            Case 5 : CLe = "Khẩu thiệt"
            Case 6 : CLe = "Lâm bệnh"
            Case 7 : CLe = "Tử tuyệt"
            Case 8 : CLe = "Tại chí"
            Case 9 : CLe = "Thiên đức"
            Case 10 : CLe = "Hỷ sự"
            Case 11 : CLe = "Tiến bảo"
            Case 12 : CLe = "Nạp phúc"
            Case 13 : CLe = "Thất thoát"
            Case 14 : CLe = "Quan quỉ"
            Case 15 : CLe = "Kiếp tài"
            Case 16 : CLe = "Vô tự"
            Case 17 : CLe = "Đại cát"
            Case 18 : CLe = "Tài vượng"
            Case 19 : CLe = "Ích lợi"
            Case 20 : CLe = "Thiên khố"
            Case 21 : CLe = "Phú quí"
            Case 22 : CLe = "Tấn bảo"
            Case 23 : CLe = "Tài lộc"
            Case 24 : CLe = "Thuận khoa"
            Case 25 : CLe = "Ly hương"
            Case 26 : CLe = "Tử biệt"
            Case 27 : CLe = "Thối đinh"
            Case 28 : CLe = "Thất tài"
            Case 29 : CLe = "Đăng khoa"
            Case 30 : CLe = "Quí tử"
            Case 31 : CLe = "Thêm đinh"
            Case 32 : CLe = "Hưng vượng"
            Case 33 : CLe = "Cô quả"
            Case 34 : CLe = "Lao chấp"
            Case 35 : CLe = "Công sự"
            Case 36 : CLe = "Thối tài"
            Case 37 : CLe = "Nghinh phúc"
            Case 38 : CLe = "Lục hạp"
            Case 39 : CLe = "Tiến bảo"
            Case 40 : CLe = "Tài đức"
        End Select

        ' The good sub-segments form whole groups of four, 1 to 4, 9 to 12, 17 to 24, 29 to 32 and
        ' 37 to 40, so the verdict follows SoHon being 1, 3, 5, 6, 8 or 10.
        Select Case SoLe
            Case 1, 2, 3, 4, 9, 10, 11, 12, 17, 18, 19, 20, 21, 22, 23, 24, 29, 30, 31, 32, 37, 38, 39, 40
                TT2 = CHon & "-" & CLe & " - TỐT"
            Case Else
                TT2 = CHon & "-" & CLe & " - XẤU"
        End Select
    End Function

    Public Function TT3(ByVal A As Integer) As String
        '<<<<<<<<<<<<<<<<<<<< Chuong trinh Thuoc Lo Ban so 3 >>>>>>>>>>>>>>>>>>>
        Dim SoHon As Integer, SoLe As Integer, KHon As Double, KLe As Double
        Dim NHon As Integer, NLe As Integer
        Dim TThuoc As Double = 520.0
        Dim CHon As String
        Dim CLe As String
        NHon = 8 : NLe = 5
        ' Eight segments of 65 with five sub-segments of 13, 40 in all. For A = 100: 100 / 65
        ' gives SoHon 2 and 100 / 13 = 7.69 gives SoLe 8, which is not in the good list, so the
        ' result ends in XẤU.
        KHon = TThuoc / NHon : KLe = TThuoc / (NHon * NLe)
        SoHon = (WholeSteps(A, KHon) Mod NHon) + 1
        SoLe = (WholeSteps(A, KLe) Mod (NLe * NHon)) + 1

        Select Case SoHon
            Case 1 : CHon = "Quí nhân"
            Case 2 : CHon = "Hiểm hoạ"
            Case 3 : CHon = "Thiên tai"
            Case 4 : CHon = "Thiên tài"
            Case 5 : CHon = "Nhân lộc"
            Case 6 : CHon = "Cô quả"
            Case 7 : CHon = "Thiên tác"
            Case 8 : CHon = "Tể tướng"
        End Select

        Select Case SoLe
            Case 1 : CLe = "Quyền lộc"
            Case 2 : CLe = "Trung tín"
            Case 3 : CLe = "Xác quan"
            Case 4 : CLe = "Phát đạt"
            Case 5 : CLe = "Thông minh"
            Case 6 : CLe = "Tán thành"
            Case 7 : CLe = "Thời nhân"
            Case 8 : CLe = "Bất hiếu"
            Case 9 : CLe = "Tai hoạ"
            Case 10 : CLe = "Trường bệnh"
            Case 11 : CLe = "Hoàn tử"
            Case 12 : CLe = "Quan tài"
            Case 13 : CLe = "Thân bệnh"
            Case 14 : CLe = "Thối tài"
            Case 15 : CLe = "Cô quả"
            Case 16 : CLe = "Thi thơ"
            Case 17 : CLe = "Văn học"
            Case 18 : CLe = "Thanh quí"
            Case 19 : CLe = "Tác lộc"
            Case 20 : CLe = "Thiên lộc"
            Case 21 : CLe = "Tử tôn"
            Case 22 : CLe = "Phú quí"
            Case 23 : CLe = "Tấn bửu"
            Case 24 : CLe = "Tháp thiên"
            Case 25 : CLe = "Văn chương"
            Case 26 : CLe = "Bạo nghịch"
            Case 27 : CLe = "Vô vọng"
            Case 28 : CLe = "Ly tán"
            Case 29 : CLe = "Tửu thực"
            Case 30 : CLe = "Dâm dục"
            Case 31 : CLe = "Phòng bệnh"
            Case 32 : CLe = "Chiêu ôn"
            Case 33 : CLe = "Ôn tai"
            Case 34 : CLe = "Ngục tù"
            Case 35 : CLe = "Quan tài"
            Case 36 : CLe = "Đại tài"
            Case 37 : CLe = "Thi thơ"
            Case 38 : CLe = "Hoạch tài"
            Case 39 : CLe = "Hiếu tử"
            Case 40 : CLe = "Quí nhân"
        End Select

        ' Good sub-segments come in groups of five, 1 to 5, 16 to 25 and 36 to 40, matching SoHon
        ' 1, 4, 5 and 8.
        Select Case SoLe
            Case 1, 2, 3, 4, 5, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 36, 37, 38, 39, 40
                TT3 = CHon & "-" & CLe & " - TỐT"
            Case Else
                TT3 = CHon & "-" & CLe & " - XẤU"
        End Select
    End Function

    Public Function TT4(ByVal A As Integer) As String
        '<<<<<<<<<<<<<<<<<<<< Chuong trinh Thuoc Lo Ban so 4 >>>>>>>>>>>>>>>>>>>
        Dim SoHon As Integer, SoLe As Integer, KHon As Double, KLe As Double
        Dim NHon As Integer, NLe As Integer
        Dim TThuoc As Double = 480.0
        Dim CHon As String
        Dim CLe As String
        NHon = 8 : NLe = 1
        ' With NLe = 1 both widths are the same 60, so SoLe always equals SoHon and both names
        ' come from the same position; the verdict is TỐT for positions 1, 3, 4 and 8.
        KHon = TThuoc / NHon : KLe = TThuoc / (NHon * NLe)
        SoHon = (WholeSteps(A, KHon) Mod NHon) + 1
        SoLe = (WholeSteps(A, KLe) Mod (NLe * NHon)) + 1

        Select Case SoHon
            Case 1 : CHon = "TÀI"
            Case 2 : CHon = "BỆNH"
            Case 3 : CHon = "LÝ"
            Case 4 : CHon = "NGHĨA"
            Case 5 : CHon = "QUAN"
            Case 6 : CHon = "KIẾP"
            Case 7 : CHon = "HẠI"
            Case 8 : CHon = "BỔN"
        End Select

        Select Case SoLe
            Case 1 : CLe = "Sao Tham Lang"
            Case 2 : CLe = "Sao Phá Quân"
            Case 3 : CLe = "Sao Vũ Khúc"
            Case 4 : CLe = "Sao Cự Môn"
            Case 5 : CLe = "Sao Văn Khúc"
            Case 6 : CLe = "Sao Liêm Trinh"
            Case 7 : CLe = "Sao Lộc Tồn"
            Case 8 : CLe = "Sao Tả Phụ"
        End Select

        Select Case SoLe
            Case 1, 3, 4, 8
                TT4 = CHon & "-" & CLe & " - TỐT"
            Case Else
                TT4 = CHon & "-" & CLe & " - XẤU"
        End Select
    End Function



    ''' <summary>
    ''' Searches downward, starting with the rounded value itself, for the first length that no
    ''' checked scale rates XẤU. Length 0 gives case 1 on every scale and each case 1 is TỐT, so
    ''' from a non-negative start the search stops at 0 at the latest.
    ''' </summary>
    Private Sub BtGiam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtGiam.Click
        Dim A As Double
        Dim Ck1, Ck2, Ck3, Ck4, Kt As Boolean
        ' Mod 10 removes the units digit and any fraction, e.g. 1234.5 becomes 1230.
        A = Val(KCH.Text) - (Val(KCH.Text) Mod 10)
        Kt = False
        TextT1a.Text = "..." : TextT2a.Text = "..." : TextT3a.Text = "..." : TextT4a.Text = "..."
        Ketqua.Text = "Bấm (+) hoặc (-) để tìm cung tốt !"
        Do While Kt = False
            ' Kt is assumed true for each length and cleared when any checked scale's text
            ' contains XẤU; an unchecked box never blocks, so with no box checked the first length
            ' is accepted.
            Ck1 = True : Ck2 = True : Ck3 = True : Ck4 = True : Kt = True
            If Thuoc1a.Checked And (InStr(TT1(A), "XẤU") > 0) Then
                Ck1 = False
            End If
            If Thuoc2a.Checked And (InStr(TT2(A), "XẤU") > 0) Then
                Ck2 = False
            End If
            If Thuoc3a.Checked And (InStr(TT3(A), "XẤU") > 0) Then
                Ck3 = False
            End If
            If Thuoc4a.Checked And (InStr(TT4(A), "XẤU") > 0) Then
                Ck4 = False
            End If
            If Ck1 = False Or Ck2 = False Or Ck3 = False Or Ck4 = False Then
                Kt = False
            End If
            ' The step also runs on the pass that succeeds, which is why 10 is added back after
            ' the loop.
            A = A - 10
        Loop
        A = A + 10
        Ketqua.Text = "Kích thước chọn : " & Str(A) & " (mm)"

        ' Only checked scales get their text; the others keep the placeholder set before the
        ' search.
        If Thuoc1a.Checked Then
            TextT1a.Text = TT1(A)
        End If
        If Thuoc2a.Checked Then
            TextT2a.Text = TT2(A)
        End If
        If Thuoc3a.Checked Then
            TextT3a.Text = TT3(A)
        End If
        If Thuoc4a.Checked Then
            TextT4a.Text = TT4(A)
        End If

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Thuoc.Show()
    End Sub

    ''' <summary>
    ''' Mirrors BtGiam_Click upward but starts one step above the rounded value, so 1230 and 1234
    ''' both begin at 1240 and the current length is never returned. There is no upper bound; the
    ''' loop runs until a length passes every checked scale.
    ''' </summary>
    Private Sub BtTang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtTang.Click
        Dim A As Double
        Dim Ck1, Ck2, Ck3, Ck4, Kt As Boolean
        A = Val(KCH.Text) - (Val(KCH.Text) Mod 10) + 10
        Kt = False
        TextT1a.Text = "..." : TextT2a.Text = "..." : TextT3a.Text = "..." : TextT4a.Text = "..."
        Ketqua.Text = "Bấm (+) hoặc (-) để tìm cung tốt !"
        Do While Kt = False
            Ck1 = True : Ck2 = True : Ck3 = True : Ck4 = True : Kt = True
            If Thuoc1a.Checked And (InStr(TT1(A), "XẤU") > 0) Then
                Ck1 = False
            End If
            If Thuoc2a.Checked And (InStr(TT2(A), "XẤU") > 0) Then
                Ck2 = False
            End If
            If Thuoc3a.Checked And (InStr(TT3(A), "XẤU") > 0) Then
                Ck3 = False
            End If
            If Thuoc4a.Checked And (InStr(TT4(A), "XẤU") > 0) Then
                Ck4 = False
            End If
            If Ck1 = False Or Ck2 = False Or Ck3 = False Or Ck4 = False Then
                Kt = False
            End If
            A = A + 10
        Loop
        ' Removes the extra step taken on the final, successful pass.
        A = A - 10
        Ketqua.Text = "Kích thước chọn : " & Str(A) & " (mm)"

        If Thuoc1a.Checked Then
            TextT1a.Text = TT1(A)
        End If
        If Thuoc2a.Checked Then
            TextT2a.Text = TT2(A)
        End If
        If Thuoc3a.Checked Then
            TextT3a.Text = TT3(A)
        End If
        If Thuoc4a.Checked Then
            TextT4a.Text = TT4(A)
        End If

    End Sub

    Private Sub KCH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KCH.TextChanged
        ' Val gives 0 for empty or non-numeric text, so this message appears whenever an edit
        ' leaves no leading number or a negative one, for example while the box is cleared before
        ' typing.
        If (Val(KCH.Text) <= 0) Then
            MsgBox("Nhập lại số liệu")
        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Gthieu.Show()
    End Sub
End Class
