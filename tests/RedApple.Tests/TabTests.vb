''' <summary>
''' Drives the main window's tabs through their buttons, menu items and simulated mouse clicks, and
''' checks the tab count, the selection and the address bar that follow. Each test starts the
''' program afresh inside UI, so tabs from one test never reach the next. Clicks go through Raise to
''' the tab control's protected OnMouseClick, at points computed from GetTabRect.
''' </summary>
Public Class TabTests

    <Fact>
    Public Sub AddsAndClosesTabsButTheLastOneStays()
        UI(Sub()
               Dim main = Start()
               main.btnadd.PerformClick()
               main.AddTabToolStripMenuItem.PerformClick()
               ' The start tab, plus one from the button and one from the menu item, makes 3, and
               ' the newest tab, at index 2, is selected.
               Assert.Equal(3, main.TabControl1.TabCount)
               Assert.Same(main.TabControl1.TabPages(2), main.TabControl1.SelectedTab)
               main.btnremove.PerformClick()
               main.CloseTabToolStripMenuItem.PerformClick()
               Assert.Equal(1, main.TabControl1.TabCount)
               ' With one tab left, both close commands leave it in place.
               main.CloseTabToolStripMenuItem.PerformClick()
               main.btnremove.PerformClick()
               Assert.Equal(1, main.TabControl1.TabCount)
           End Sub)
    End Sub

    <Fact>
    Public Sub SwitchingTabsShowsTheTabsAddress()
        UI(Sub()
               Dim main = Start()
               ' addtabhis opens the address in a second tab at index 1. Index 0 keeps the home
               ' page.
               main.addtabhis(main.TabControl1, "http://studio.example/redapple-donate")
               WaitForPage(main, "http://studio.example/redapple-donate")
               main.TabControl1.SelectedIndex = 0
               Assert.Equal("http://fenterio.wix.com/redapple#!starting-page/cnmj", main.txturl.Text)
               main.TabControl1.SelectedIndex = 1
               Assert.Equal("http://studio.example/redapple-donate", main.txturl.Text)
           End Sub)
    End Sub

    ''' <summary>
    ''' The close box is the 16 by 16 square that the tab's close image is drawn in, at its right end.
    ''' </summary>
    <Fact>
    Public Sub TheCloseBoxOnATabClosesItAndOnlyIt()
        UI(Sub()
               Dim main = Start()
               main.btnadd.PerformClick()
               Dim tab As Rectangle = main.TabControl1.GetTabRect(1)
               ' For a tab spanning x 0 to 100, the close box covers 84 to 100. The miss at x 10
               ' lands outside it, and the hit at 100 − 10 = 90 lands inside it.
               Dim miss As New Point(tab.Left + 10, tab.Top + 10)
               Raise(main.TabControl1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, miss.X, miss.Y, 0))
               Assert.Equal(2, main.TabControl1.TabCount)
               Dim box As New Point(tab.Right - 10, tab.Top + 10)
               Raise(main.TabControl1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, box.X, box.Y, 0))
               Assert.Equal(1, main.TabControl1.TabCount)
               tab = main.TabControl1.GetTabRect(0)
               ' The close box on the last remaining tab does nothing.
               Raise(main.TabControl1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, tab.Right - 10, tab.Top + 10, 0))
               Assert.Equal(1, main.TabControl1.TabCount)
           End Sub)
    End Sub

End Class
