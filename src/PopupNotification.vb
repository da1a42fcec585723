''' <summary>
''' Shows a borderless 300 by 80 form in the bottom-right corner of the primary screen's working
''' area as a coloured notification with an icon, a bold title, the form's Text and an optional
''' close mark. NotificationType picks the title, colours and icon, which OnPaint decodes from the
''' base64 fields on each paint. OnMouseMove tracks whether the pointer is over the close area and
''' repaints, and OnMouseDown disposes the form when a click lands there. ShowAnimation and
''' HideAnimation slide the window in and out through the user32 AnimateWindow call.
''' </summary>
Class PopupNotification
    Inherits Form
    ''' <summary>
    ''' Imported from user32; dwtime is the animation length in milliseconds and dwflags a bitwise
    ''' Or of animation flags, as ShowAnimation and HideAnimation pass them.
    ''' </summary>
    Public Declare Function AnimateWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal dwtime As Integer, ByVal dwflags As Integer) As Boolean
    ''' <summary>
    ''' Icon decoded during the latest paint; OnPaint disposes the one it replaces and draws no icon
    ''' while this is still Nothing.
    ''' </summary>
    Private Image As Image
    ''' <summary>
    ''' Set by OnPaint for each type and used both for the outline and for the filled circle behind
    ''' the close mark on hover.
    ''' </summary>
    Private BorderColor As Color
    ''' <summary>
    ''' Written only by OnMouseMove and read by OnMouseDown to close and by OnPaint to highlight; it
    ''' keeps its last value when the pointer leaves the form.
    ''' </summary>
    Private IsOverClose As Boolean
    Private NotificationText As String

    ''' <summary>
    ''' Selects the title, colours and icon that OnPaint uses; Error is bracketed because it is a
    ''' Visual Basic keyword.
    ''' </summary>
    Public Enum Type
        Notice
        Success
        Warning
        [Error]
        Help
    End Enum

    ''' <summary>
    ''' Each of these five fields holds base64 text that OnPaint decodes into Image for one Type
    ''' value: Comment for Notice, Accept for Success, Exclamation for Warning, [Error] for Error
    ''' and Help for Help.
    ''' </summary>
    Private Comment As Object = "iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAABGdBTUEAAK/INwWK6QAAABl0RVh0U29mdHdhcmUAQWRvYmUgSW1hZ2VSZWFkeXHJZTwAAAEvSURBVDjLY/j//z8DJZiBagZEtO8QAuKlQPwTiP/jwbuAWAWbARtXHrz1//efv//xgS0n74MMuQ3EbHADgBweIP7z99+//x++/fv/8tO//88+/vv/5P2//w/f/ft/782//7df/f1/5xXE8OoFx0GGmCEbIJcz9QBY8gVQ47MP//4/Bmp+8Pbf/7tQzddf/P1/9RnEgM5VZ0EGeGM14ClQ86N3UM2v//2/9RKi+QpQ88UnuA2AewHk/PtAW++8/vv/JlDzted//18Gar7wBGTAH7ABtYtOgAywxBqIIEOQAcg1Fx7/BRuMFoicuKLxDyzK5u64Cjfo/ecfYD5Q/DLWaMSGgQrvPH/3FabxOxDXEp0SgYp7Z267AtL4BYgLSUrKQA1KQHwPiFPolxcGzAAA94sPIr7iagsAAAAASUVORK5CYII="
    Private [Error] As Object = "iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAABGdBTUEAAK/INwWK6QAAABl0RVh0U29mdHdhcmUAQWRvYmUgSW1hZ2VSZWFkeXHJZTwAAAIsSURBVDjLpVNLSJQBEP7+h6uu62vLVAJDW1KQTMrINQ1vPQzq1GOpa9EppGOHLh0kCEKL7JBEhVCHihAsESyJiE4FWShGRmauu7KYiv6Pma+DGoFrBQ7MzGFmPr5vmDFIYj1mr1WYfrHPovA9VVOqbC7e/1rS9ZlrAVDYHig5WB0oPtBI0TNrUiC5yhP9jeF4X8NPcWfopoY48XT39PjjXeF0vWkZqOjd7LJYrmGasHPCCJbHwhS9/F8M4s8baid764Xi0Ilfp5voorpJfn2wwx/r3l77TwZUvR+qajXVn8PnvocYfXYH6k2ioOaCpaIdf11ivDcayyiMVudsOYqFb60gARJYHG9DbqQFmSVNjaO3K2NpAeK90ZCqtgcrjkP9aUCXp0moetDFEeRXnYCKXhm+uTW0CkBFu4JlxzZkFlbASz4CQGQVBFeEwZm8geyiMuRVntzsL3oXV+YMkvjRsydC1U+lhwZsWXgHb+oWVAEzIwvzyVlk5igsi7DymmHlHsFQR50rjl+981Jy1Fw6Gu0ObTtnU+cgs28AKgDiy+Awpj5OACBAhZ/qh2HOo6i+NeA73jUAML4/qWux8mt6NjW1w599CS9xb0mSEqQBEDAtwqALUmBaG5FV3oYPnTHMjAwetlWksyByaukxQg2wQ9FlccaK/OXA3/uAEUDp3rNIDQ1ctSk6kHh1/jRFoaL4M4snEMeD73gQx4M4PsT1IZ5AfYH68tZY7zv/ApRMY9mnuVMvAAAAAElFTkSuQmCC"
    Private Exclamation As Object = "iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAABGdBTUEAAK/INwWK6QAAABl0RVh0U29mdHdhcmUAQWRvYmUgSW1hZ2VSZWFkeXHJZTwAAAJPSURBVDjLpZPLS5RhFMYfv9QJlelTQZwRb2OKlKuINuHGLlBEBEOLxAu46oL0F0QQFdWizUCrWnjBaDHgThCMoiKkhUONTqmjmDp2GZ0UnWbmfc/ztrC+GbM2dXbv4ZzfeQ7vefKMMfifyP89IbevNNCYdkN2kawkCZKfSPZTOGTf6Y/m1uflKlC3LvsNTWArr9BT2LAf+W73dn5jHclIBFZyfYWU3or7T4K7AJmbl/yG7EtX1BQXNTVCYgtgbAEAYHlqYHlrsTEVQWr63RZFuqsfDAcdQPrGRR/JF5nKGm9xUxMyr0YBAEXXHgIANq/3ADQobD2J9fAkNiMTMSFb9z8ambMAQER3JC1XttkYGGZXoyZEGyTHRuBuPgBTUu7VSnUAgAUAWutOV2MjZGkehgYUA6O5A0AlkAyRnotiX3MLlFKduYCqAtuGXpyH0XQmOj+TIURt51OzURTYZdBKV2UBSsOIcRp/TVTT4ewK6idECAihtUKOArWcjq/B8tQ6UkUR31+OYXP4sTOdisivrkMyHodWejlXwcC38Fvs8dY5xaIId89VlJy7ACpCNCFCuOp8+BJ6A631gANQSg1mVmOxxGQYRW2nHMha4B5WA3chsv22T5/B13AIicWZmNZ6cMchTXUe81Okzz54pLi0uQWp+TmkZqMwxsBV74Or3od4OISPr0e3SHa3PX0f3HXKofNH/UIG9pZ5PeUth+CyS2EMkEqs4fPEOBJLsyske48/+xD8oxcAYPzs4QaS7RR2kbLTTOTQieczfzfTv8QPldGvTGoF6/8AAAAASUVORK5CYII="
    Private Accept As Object = "iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAABGdBTUEAAK/INwWK6QAAABl0RVh0U29mdHdhcmUAQWRvYmUgSW1hZ2VSZWFkeXHJZTwAAAKfSURBVDjLpZPrS1NhHMf9O3bOdmwDCWREIYKEUHsVJBI7mg3FvCxL09290jZj2EyLMnJexkgpLbPUanNOberU5taUMnHZUULMvelCtWF0sW/n7MVMEiN64AsPD8/n83uucQDi/id/DBT4Dolypw/qsz0pTMbj/WHpiDgsdSUyUmeiPt2+V7SrIM+bSss8ySGdR4abQQv6lrui6VxsRonrGCS9VEjSQ9E7CtiqdOZ4UuTqnBHO1X7YXl6Daa4yGq7vWO1D40wVDtj4kWQbn94myPGkCDPdSesczE2sCZShwl8CzcwZ6NiUs6n2nYX99T1cnKqA2EKui6+TwphA5k4yqMayopU5mANV3lNQTBdCMVUA9VQh3GuDMHiVcLCS3J4jSLhCGmKCjBEx0xlshjXYhApfMZRP5CyYD+UkG08+xt+4wLVQZA1tzxthm2tEfD3JxARH7QkbD1ZuozaggdZbxK5kAIsf5qGaKMTY2lAU/rH5HW3PLsEwUYy+YCcERmIjJpDcpzb6l7th9KtQ69fi09ePUej9l7cx2DJbD7UrG3r3afQHOyCo+V3QQzE35pvQvnAZukk5zL5qRL59jsKbPzdheXoBZc4saFhBS6AO7V4zqCpiawuptwQG+UAa7Ct3UT0hh9p9EnXT5Vh6t4C22QaUDh6HwnECOmcO7K+6kW49DKqS2DrEZCtfuI+9GrNHg4fMHVSO5kE7nAPVkAxKBxcOzsajpS4Yh4ohUPPWKTUh3PaQEptIOr6BiJjcZXCwktaAGfrRIpwblqOV3YKdhfXOIvBLeREWpnd8ynsaSJoyESFphwTtfjN6X1jRO2+FxWtCWksqBApeiFIR9K6fiTpPiigDoadqCEag5YUFKl6Yrciw0VOlhOivv/Ff8wtn0KzlebrUYwAAAABJRU5ErkJggg=="
    Private Help As Object = "iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAABGdBTUEAAK/INwWK6QAAABl0RVh0U29mdHdhcmUAQWRvYmUgSW1hZ2VSZWFkeXHJZTwAAAKkSURBVDjLpZPdT5JhGMb9W+BPaK3matVqndXWOOigA6fmJ9DUcrUMlrN0mNMsKTUznQpq6pyKAm8CIogmypcg8GIiX8rHRHjhVbPt6o01nMvZWge/k3vP9duuZ/edAyDnf/hjoCMP2Vr3gUDj3CdV6zT1xZ6iFDaKnLEkBFOmPfaZArWT5sw60iFP+BAbOzTcQSqDZzsNRyCNkcVoaGghzDlVQKylOHJrMrUZ2Yf52y6kc36IxpyoH1lHF7EBgyMKV4jCJ5U/1UVscU4IZOYEa3I1HtwI01hwxlDLhDoJD/wxGr5YGmOLAdRIrVCuhmD3JdA6SQabx12srGB0KSpc86ew4olDOGjH4x4z0gdHDD9+c4TaQQtq+k2Yt0egXYugTmoVZgV9cyHSxXTtJjZR3WNCVfcK/NE0ppYDUNu2QTMCtS0IbrsOrVMOWL27eNJtJLOCDoWXdgeTEEosqPxoBK/TwDzWY9rowy51gJ1dGr2zLpS2aVH5QQ+Hbw88sZ7OClrGXbQrkMTTAQu4HXqUv9eh7J0OSfo7tiIU+GItilpUuM/AF2tg98eR36Q+FryQ2kjbVhximQu8dgPKxPMoeTuH4tfqDIWvCBQ2KlDQKEe9dBlGTwR36+THFZg+QoUxAL0jgsoOQzYYS+wjskcjTzSToVAkA7Hqg4Spc6tm4vgT+eIFVvmb+eCSMwLlih/cNg0KmpRoGzdl+BXOb5jAsMYNjSWAm9VjwesPR1knFilPNMu510CkdPZtqK1BvJQsoaRZjqLGaTzv1UNp9EJl9uNqxefU5QdDnFNX+Y5Qxrn9bDLUR6zjqzsMizeWYdG5gy6ZDbk8aehiuYRz5jHdeDTKvlY1IrhSMUxe4g9SuVwpdaFsgDxf2i84V9zH/us1/is/AdevBaK9Tb3EAAAAAElFTkSuQmCC"

    ''' <summary>
    ''' Takes effect on the next paint only, since the setter does not call Invalidate; set it
    ''' before showing the form or invalidate afterwards.
    ''' </summary>
    Property NotificationType() As Type
        Get
            Return _NotificationType
        End Get
        Set(ByVal value As Type)
            _NotificationType = value
        End Set
    End Property
    Private _NotificationType As Type
    ''' <summary>
    ''' Controls both drawing the close mark and closing on click; like NotificationType, changing
    ''' it does not repaint by itself.
    ''' </summary>
    Property ShowCloseButton() As Boolean
        Get
            Return _ShowCloseButton
        End Get
        Set(ByVal value As Boolean)
            _ShowCloseButton = value
        End Set
    End Property
    Private _ShowCloseButton As Boolean
    ''' <summary>
    ''' The form is disposed rather than hidden, so it cannot be shown again after the close mark is
    ''' clicked.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        If ShowCloseButton Then
            If IsOverClose Then
                Dispose()
            End If
        End If
        MyBase.OnMouseDown(e)
    End Sub
    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        ' The close hit area is strictly between Width-20 and Width-10 across and 4 and 16 down;
        ' at the default width 300 that is x 281 to 289 and y 5 to 15, inside the 16 by 16 hover
        ' circle at x 278 to 293.
        If e.X > Width - 20 AndAlso e.X < Width - 10 Then
            If e.Y > 4 AndAlso e.Y < 16 Then
                IsOverClose = True
            Else
                IsOverClose = False
            End If
        Else
            IsOverClose = False
        End If

        ' Repaints on every move so the hover circle follows the pointer; DoubleBuffered, set in
        ' New, keeps these frequent repaints from flickering.
        Invalidate()
        MyBase.OnMouseMove(e)
    End Sub
    Public Sub New()
        ShowCloseButton = True
        NotificationType = Type.Notice
        DoubleBuffered = True
        ShowIcon = False
        ShowInTaskbar = False
        ForeColor = Color.DimGray
        Font = New Font("Arial", 10)
        Me.Size = New Size(300, 80)
        ' Manual start position lets the Location set below take effect.
        StartPosition = FormStartPosition.Manual
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Uses the size set above, so Size must come first; for example a working area ending at
        ' right 1920 and bottom 1040 puts the form at (1620, 960).
        Location = New Point(Screen.PrimaryScreen.WorkingArea.Right - Me.Width, Screen.PrimaryScreen.WorkingArea.Bottom - Me.Height)
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim graphic As Graphics = e.Graphics
        ' Clears with the BackColor from before the Select below; the fill further down then
        ' paints the colour of the current type.
        graphic.Clear(BackColor)
        graphic.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Every Type value sets the text, both colours and Image. Any other value keeps what the
        ' last paint set. An Image that a paint replaces is disposed.
        Dim previous As Image = Image
        Select Case NotificationType
            Case Type.Notice
                NotificationText = "NOTICE"
                BackColor = Color.FromArgb(227, 247, 252)
                BorderColor = Color.FromArgb(142, 217, 246)
                Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(Convert.FromBase64String(Comment)))
            Case Type.Success
                NotificationText = "SUCCESS"
                BackColor = Color.FromArgb(233, 255, 217)
                BorderColor = Color.FromArgb(166, 202, 138)
                Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(Convert.FromBase64String(Accept)))
            Case Type.Warning
                NotificationText = "WARNING"
                BackColor = Color.FromArgb(255, 248, 196)
                BorderColor = Color.FromArgb(242, 199, 121)
                Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(Convert.FromBase64String(Exclamation)))
            Case Type.Error
                NotificationText = "ERROR"
                BackColor = Color.FromArgb(255, 236, 236)
                BorderColor = Color.FromArgb(245, 172, 166)
                Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(Convert.FromBase64String([Error])))
            Case Type.Help
                NotificationText = "HELP"
                BackColor = Color.FromArgb(230, 230, 230)
                BorderColor = Color.FromArgb(180, 180, 180)
                Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(Convert.FromBase64String(Help)))
        End Select
        ' Only the icon from the previous paint is disposed; the newly decoded one stays in Image
        ' and is drawn below.
        If previous IsNot Nothing AndAlso previous IsNot Image Then previous.Dispose()
        '=======Draw The Backgournd========
        graphic.DrawRectangle(New Pen(BorderColor), New Rectangle(0, 0, Width - 1, Height - 1))
        graphic.FillRectangle(New SolidBrush(BackColor), New Rectangle(0, 0, Width - 1, Height - 1))
        ' Without an icon the title starts at x 10; with one, the 20 by 20 icon sits at (10, 5)
        ' and the title starts at x 30 beside it.
        If Image Is Nothing Then
            graphic.DrawString(Text, Font, New SolidBrush(ForeColor), New Rectangle(15, 30, Width - 15, Height - 15))
            graphic.DrawString(NotificationText, New Font(Font.FontFamily, Font.Size, FontStyle.Bold), New SolidBrush(ForeColor), New Point(10, 5))
        Else
            graphic.DrawImage(Image, 10, 5, 20, 20)
            graphic.DrawString(Text, Font, New SolidBrush(ForeColor), New Rectangle(15, 30, Width - 15, Height - 15))
            graphic.DrawString(NotificationText, New Font(Font.FontFamily, Font.Size, FontStyle.Bold), New SolidBrush(ForeColor), New Point(30, 5))
        End If
        ' Close mark and hover circle are placed from Width, matching the hit test in OnMouseMove,
        ' so both follow the right edge if the form is resized.
        If ShowCloseButton Then
            If IsOverClose Then
                '=====Draw Close Button Border When Hover=====
                graphic.FillEllipse(New SolidBrush(BorderColor), New Rectangle(Width - 22, 2, 16, 16))
            End If
            graphic.DrawString("r", New Font("Marlett", 7, FontStyle.Bold), New SolidBrush(ForeColor), New Rectangle(Width - 20, 7, Width, Height))
        End If
        MyBase.OnPaint(e)
    End Sub
    ''' <summary>
    ''' Reading Handle creates the window when needed so AnimateWindow can slide it in over 2000 ms
    ''' before Show marks the form visible.
    ''' </summary>
    Public Sub ShowAnimation()
        AnimateWindow(Me.Handle, 2000, &H40000 Or &H8)
        Show()
    End Sub
    Public Sub HideAnimation()
        ' Animates the window out over 2000 ms but neither closes nor disposes the form.
        AnimateWindow(Me.Handle, 2000, &H10000 Or &H40000 Or &H4)
    End Sub
End Class
