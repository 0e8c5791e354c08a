''' <summary>
''' Introduction screen, opened from the menu item G.Thiệu on Thuoc and Tim.
''' </summary>
Public Class Gthieu
End Class
