''' <summary>
''' Checks the tips window's rotating tile: the frame it starts on, that it advances by itself, and
''' what a click does on each frame. NextFrame calls the tile's private frame timer handler through
''' reflection, so a test can reach a frame without waiting for the timer. One step reaches the
''' donate frame, and two reach the private browsing frame.
''' </summary>
Public Class TipsTests

    Private Sub NextFrame(tip As DevExpress.XtraEditors.TileItem)
        tip.GetType().GetMethod("FrameTimer_Tick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tip, {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheTipTileRotatesOnItsOwn()
        UI(Sub()
               Start()
               Dim tip = Forms.message.TileItem1
               Assert.Equal("extension", tip.CurrentFrame.Tag)
               ' This allows 8 seconds, not WaitFor's default 10, for the tile to move on from the
               ' extension frame to the money frame.
               WaitFor(Function() CStr(tip.CurrentFrame.Tag) = "money", 8)
           End Sub)
    End Sub

    ''' <summary>
    ''' A click acts on the frame showing: the extension tip opens the community window, the donate
    ''' tip the donate page, the private tip private browsing.
    ''' </summary>
    <Fact>
    Public Sub TheTipTileActsOnTheFrameShowing()
        UI(Sub()
               Start()
               Dim tips = Forms.message
               ClickTile(tips.TileControl1, tips.TileItem1)
               Assert.True(Forms.extensions2.Visible)
               ' Acting on a frame also disposes the tips window, not merely hiding it.
               Assert.True(tips.IsDisposed)
           End Sub)
        UI(Sub()
               Dim main = Start()
               Dim tips = Forms.message
               NextFrame(tips.TileItem1)
               ClickTile(tips.TileControl1, tips.TileItem1)
               WaitForPage(main, "http://studio.example/redapple-donate")
               Assert.True(tips.IsDisposed)
           End Sub)
        UI(Sub()
               Dim main = Start()
               Dim tips = Forms.message
               NextFrame(tips.TileItem1)
               NextFrame(tips.TileItem1)
               ' The private browsing frame raises one message box, and once it is answered the
               ' menu item that enables private browsing is disabled.
               Answering({"OK"}, Sub() ClickTile(tips.TileControl1, tips.TileItem1))
               Assert.False(main.EnablePrivateBrowsingToolStripMenuItem.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub ShowsTheChangelogAndCanStayAway()
        UI(Sub()
               Start()
               ' Opening the changelog leaves onoff at its default of On.
               Forms.message.Button1.PerformClick()
               Assert.True(Forms.change.Visible)
               Assert.Equal("On", Settings.onoff)
           End Sub)
        UI(Sub()
               Start()
               ' The box is ticked and then the window is closed, so the setting is expected to be
               ' stored as the window closes.
               Forms.message.CheckBox1.Checked = True
               Forms.message.Close()
               Assert.Equal("Off", Settings.onoff)
           End Sub)
    End Sub

End Class
