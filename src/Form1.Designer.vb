<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnablePrivateBrowsingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickLinksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SocialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstagramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PintrestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TumblrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YoutubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ABCNewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CNNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FoxNewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NBCNewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NCAAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NFLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NHLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MLBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NBAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WNBAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookmarkPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtensionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ADBlockerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MediaFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeveloperConsoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NetworkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedAppleHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFavoriteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddCurrentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnback = New System.Windows.Forms.ToolStripButton()
        Me.btnrefresh = New System.Windows.Forms.ToolStripButton()
        Me.btnforward = New System.Windows.Forms.ToolStripButton()
        Me.btnhome = New System.Windows.Forms.ToolStripButton()
        Me.btnadd = New System.Windows.Forms.ToolStripButton()
        Me.btnremove = New System.Windows.Forms.ToolStripButton()
        Me.btnfavorites = New System.Windows.Forms.ToolStripButton()
        Me.btnhistory = New System.Windows.Forms.ToolStripButton()
        Me.btnHTMLview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.txturl = New System.Windows.Forms.ToolStripTextBox()
        Me.txtengine = New System.Windows.Forms.ToolStripTextBox()
        Me.cmbsearchengines = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.lsturl = New System.Windows.Forms.ListBox()
        Me.lstname = New System.Windows.Forms.ListBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.FastColoredTextBox1 = New FastColoredTextBoxNS.FastColoredTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Timer30 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker()
        Me.KryptonPanel.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.SplitContainer1)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 74)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(1100, 601)
        Me.KryptonPanel.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.QuickLinksToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1100, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddWindowToolStripMenuItem, Me.AddTabToolStripMenuItem, Me.CloseTabToolStripMenuItem, Me.EnablePrivateBrowsingToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveHTMLToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.AboutToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "File"
        '
        'AddWindowToolStripMenuItem
        '
        Me.AddWindowToolStripMenuItem.Name = "AddWindowToolStripMenuItem"
        Me.AddWindowToolStripMenuItem.Text = "Add Window"
        '
        'AddTabToolStripMenuItem
        '
        Me.AddTabToolStripMenuItem.Name = "AddTabToolStripMenuItem"
        Me.AddTabToolStripMenuItem.Text = "Add Tab"
        '
        'CloseTabToolStripMenuItem
        '
        Me.CloseTabToolStripMenuItem.Name = "CloseTabToolStripMenuItem"
        Me.CloseTabToolStripMenuItem.Text = "Close Tab"
        '
        'EnablePrivateBrowsingToolStripMenuItem
        '
        Me.EnablePrivateBrowsingToolStripMenuItem.Name = "EnablePrivateBrowsingToolStripMenuItem"
        Me.EnablePrivateBrowsingToolStripMenuItem.Text = "Enable Private Browsing"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveHTMLToolStripMenuItem
        '
        Me.SaveHTMLToolStripMenuItem.Name = "SaveHTMLToolStripMenuItem"
        Me.SaveHTMLToolStripMenuItem.Text = "Save HTML"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Text = "Print Preview"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'QuickLinksToolStripMenuItem
        '
        Me.QuickLinksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SocialToolStripMenuItem, Me.NewsToolStripMenuItem, Me.SportsToolStripMenuItem})
        Me.QuickLinksToolStripMenuItem.Name = "QuickLinksToolStripMenuItem"
        Me.QuickLinksToolStripMenuItem.Text = "Quick Links"
        '
        'SocialToolStripMenuItem
        '
        Me.SocialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FacebookToolStripMenuItem, Me.InstagramToolStripMenuItem, Me.PintrestToolStripMenuItem, Me.TumblrToolStripMenuItem, Me.TwitterToolStripMenuItem, Me.YoutubeToolStripMenuItem})
        Me.SocialToolStripMenuItem.Name = "SocialToolStripMenuItem"
        Me.SocialToolStripMenuItem.Text = "Social"
        '
        'NewsToolStripMenuItem
        '
        Me.NewsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ABCNewsToolStripMenuItem, Me.CNNToolStripMenuItem, Me.FoxNewsToolStripMenuItem, Me.NBCNewsToolStripMenuItem})
        Me.NewsToolStripMenuItem.Name = "NewsToolStripMenuItem"
        Me.NewsToolStripMenuItem.Text = "News"
        '
        'SportsToolStripMenuItem
        '
        Me.SportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NCAAToolStripMenuItem, Me.NFLToolStripMenuItem, Me.NHLToolStripMenuItem, Me.MLBToolStripMenuItem, Me.NBAToolStripMenuItem, Me.WNBAToolStripMenuItem})
        Me.SportsToolStripMenuItem.Name = "SportsToolStripMenuItem"
        Me.SportsToolStripMenuItem.Text = "Sports"
        '
        'FacebookToolStripMenuItem
        '
        Me.FacebookToolStripMenuItem.Name = "FacebookToolStripMenuItem"
        Me.FacebookToolStripMenuItem.Text = "Facebook"
        '
        'InstagramToolStripMenuItem
        '
        Me.InstagramToolStripMenuItem.Name = "InstagramToolStripMenuItem"
        Me.InstagramToolStripMenuItem.Text = "Instagram"
        '
        'PintrestToolStripMenuItem
        '
        Me.PintrestToolStripMenuItem.Name = "PintrestToolStripMenuItem"
        Me.PintrestToolStripMenuItem.Text = "Pintrest"
        '
        'TumblrToolStripMenuItem
        '
        Me.TumblrToolStripMenuItem.Name = "TumblrToolStripMenuItem"
        Me.TumblrToolStripMenuItem.Text = "Tumblr"
        '
        'TwitterToolStripMenuItem
        '
        Me.TwitterToolStripMenuItem.Name = "TwitterToolStripMenuItem"
        Me.TwitterToolStripMenuItem.Text = "Twitter"
        '
        'YoutubeToolStripMenuItem
        '
        Me.YoutubeToolStripMenuItem.Name = "YoutubeToolStripMenuItem"
        Me.YoutubeToolStripMenuItem.Text = "Youtube"
        '
        'ABCNewsToolStripMenuItem
        '
        Me.ABCNewsToolStripMenuItem.Name = "ABCNewsToolStripMenuItem"
        Me.ABCNewsToolStripMenuItem.Text = "ABC News"
        '
        'CNNToolStripMenuItem
        '
        Me.CNNToolStripMenuItem.Name = "CNNToolStripMenuItem"
        Me.CNNToolStripMenuItem.Text = "CNN"
        '
        'FoxNewsToolStripMenuItem
        '
        Me.FoxNewsToolStripMenuItem.Name = "FoxNewsToolStripMenuItem"
        Me.FoxNewsToolStripMenuItem.Text = "Fox News"
        '
        'NBCNewsToolStripMenuItem
        '
        Me.NBCNewsToolStripMenuItem.Name = "NBCNewsToolStripMenuItem"
        Me.NBCNewsToolStripMenuItem.Text = "NBC News"
        '
        'NCAAToolStripMenuItem
        '
        Me.NCAAToolStripMenuItem.Name = "NCAAToolStripMenuItem"
        Me.NCAAToolStripMenuItem.Text = "NCAA"
        '
        'NFLToolStripMenuItem
        '
        Me.NFLToolStripMenuItem.Name = "NFLToolStripMenuItem"
        Me.NFLToolStripMenuItem.Text = "NFL"
        '
        'NHLToolStripMenuItem
        '
        Me.NHLToolStripMenuItem.Name = "NHLToolStripMenuItem"
        Me.NHLToolStripMenuItem.Text = "NHL"
        '
        'MLBToolStripMenuItem
        '
        Me.MLBToolStripMenuItem.Name = "MLBToolStripMenuItem"
        Me.MLBToolStripMenuItem.Text = "MLB"
        '
        'NBAToolStripMenuItem
        '
        Me.NBAToolStripMenuItem.Name = "NBAToolStripMenuItem"
        Me.NBAToolStripMenuItem.Text = "NBA"
        '
        'WNBAToolStripMenuItem
        '
        Me.WNBAToolStripMenuItem.Name = "WNBAToolStripMenuItem"
        Me.WNBAToolStripMenuItem.Text = "WNBA"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.HistoryToolStripMenuItem, Me.BookmarkPageToolStripMenuItem, Me.ExtensionsToolStripMenuItem, Me.ADBlockerToolStripMenuItem, Me.ZoomToolStripMenuItem, Me.OpenPDFToolStripMenuItem, Me.MediaFileToolStripMenuItem, Me.DeveloperConsoleToolStripMenuItem, Me.NetworkToolStripMenuItem, Me.PropertiesToolStripMenuItem, Me.DonateToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'BookmarkPageToolStripMenuItem
        '
        Me.BookmarkPageToolStripMenuItem.Name = "BookmarkPageToolStripMenuItem"
        Me.BookmarkPageToolStripMenuItem.Text = "Bookmark Page"
        '
        'ExtensionsToolStripMenuItem
        '
        Me.ExtensionsToolStripMenuItem.Name = "ExtensionsToolStripMenuItem"
        Me.ExtensionsToolStripMenuItem.Text = "Extensions"
        '
        'ADBlockerToolStripMenuItem
        '
        Me.ADBlockerToolStripMenuItem.Name = "ADBlockerToolStripMenuItem"
        Me.ADBlockerToolStripMenuItem.Text = "ADBlocker"
        '
        'ZoomToolStripMenuItem
        '
        Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
        Me.ZoomToolStripMenuItem.Text = "Zoom"
        '
        'OpenPDFToolStripMenuItem
        '
        Me.OpenPDFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.OpenPDFToolStripMenuItem.Name = "OpenPDFToolStripMenuItem"
        Me.OpenPDFToolStripMenuItem.Text = "Open PDF"
        '
        'MediaFileToolStripMenuItem
        '
        Me.MediaFileToolStripMenuItem.Name = "MediaFileToolStripMenuItem"
        Me.MediaFileToolStripMenuItem.Text = "Media File"
        Me.MediaFileToolStripMenuItem.Visible = False
        '
        'DeveloperConsoleToolStripMenuItem
        '
        Me.DeveloperConsoleToolStripMenuItem.Name = "DeveloperConsoleToolStripMenuItem"
        Me.DeveloperConsoleToolStripMenuItem.Text = "Developer Console"
        '
        'NetworkToolStripMenuItem
        '
        Me.NetworkToolStripMenuItem.Name = "NetworkToolStripMenuItem"
        Me.NetworkToolStripMenuItem.Text = "Network +"
        Me.NetworkToolStripMenuItem.Visible = False
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Text = "Properties"
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        Me.DonateToolStripMenuItem.Text = "Donate"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "Open PDF File"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RedAppleHelpToolStripMenuItem, Me.LegalToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'RedAppleHelpToolStripMenuItem
        '
        Me.RedAppleHelpToolStripMenuItem.Name = "RedAppleHelpToolStripMenuItem"
        Me.RedAppleHelpToolStripMenuItem.Text = "Red Apple Help"
        '
        'LegalToolStripMenuItem
        '
        Me.LegalToolStripMenuItem.Name = "LegalToolStripMenuItem"
        Me.LegalToolStripMenuItem.Text = "Legal"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check For Updates"
        '
        'AddFavoriteToolStripMenuItem
        '
        Me.AddFavoriteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddManualToolStripMenuItem, Me.AddCurrentToolStripMenuItem})
        Me.AddFavoriteToolStripMenuItem.Name = "AddFavoriteToolStripMenuItem"
        Me.AddFavoriteToolStripMenuItem.Text = "Add Favorite"
        '
        'AddManualToolStripMenuItem
        '
        Me.AddManualToolStripMenuItem.Name = "AddManualToolStripMenuItem"
        Me.AddManualToolStripMenuItem.Text = "Add Manual"
        '
        'AddCurrentToolStripMenuItem
        '
        Me.AddCurrentToolStripMenuItem.Name = "AddCurrentToolStripMenuItem"
        Me.AddCurrentToolStripMenuItem.Text = "Add Current"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'DeleteAllToolStripMenuItem
        '
        Me.DeleteAllToolStripMenuItem.Name = "DeleteAllToolStripMenuItem"
        Me.DeleteAllToolStripMenuItem.Text = "Delete All"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Add to Favorites"
        '
        'OpenHistoryToolStripMenuItem
        '
        Me.OpenHistoryToolStripMenuItem.Name = "OpenHistoryToolStripMenuItem"
        Me.OpenHistoryToolStripMenuItem.Text = "Open History"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnback, Me.btnrefresh, Me.btnforward, Me.btnhome, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.txturl, Me.ToolStripSeparator2, Me.btnadd, Me.btnremove, Me.ToolStripSeparator3, Me.btnfavorites, Me.btnhistory, Me.btnHTMLview, Me.ToolStripSeparator4, Me.ToolStripLabel2, Me.cmbsearchengines, Me.ToolStripLabel3, Me.txtengine, Me.ToolStripSeparator5})
        ' Its items are wider than the window: they wrap onto a second row, not into the overflow menu.
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1100, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnback
        '
        Me.btnback.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnback.Name = "btnback"
        Me.btnback.Text = "Back"
        '
        'btnrefresh
        '
        Me.btnrefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Text = "Refresh"
        '
        'btnforward
        '
        Me.btnforward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnforward.Name = "btnforward"
        Me.btnforward.Text = "Forward"
        '
        'btnhome
        '
        Me.btnhome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnhome.Name = "btnhome"
        Me.btnhome.Text = "Home"
        '
        'btnadd
        '
        Me.btnadd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Text = "Add Tab"
        '
        'btnremove
        '
        Me.btnremove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnremove.Name = "btnremove"
        Me.btnremove.Text = "Remove Tab"
        '
        'btnfavorites
        '
        Me.btnfavorites.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnfavorites.Name = "btnfavorites"
        Me.btnfavorites.Text = "Favorites"
        '
        'btnhistory
        '
        Me.btnhistory.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnhistory.Name = "btnhistory"
        Me.btnhistory.Text = "History"
        '
        'btnHTMLview
        '
        Me.btnHTMLview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnHTMLview.Name = "btnHTMLview"
        Me.btnHTMLview.Text = "HTML"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Zoom In"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "Zoom Out"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "Address:"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = "Engine:"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "Search:"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "Zoom:"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Text = "Done"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'txturl
        '
        Me.txturl.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txturl.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txturl.Name = "txturl"
        Me.txturl.Size = New System.Drawing.Size(400, 25)
        ' Mono sizes a ToolStripTextBox from its text: its box keeps the designed width as its minimum.
        Me.txturl.TextBox.MinimumSize = New System.Drawing.Size(400, 0)
        '
        'cmbsearchengines
        '
        Me.cmbsearchengines.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsearchengines.Name = "cmbsearchengines"
        Me.cmbsearchengines.Size = New System.Drawing.Size(100, 25)
        '
        'txtengine
        '
        Me.txtengine.Name = "txtengine"
        Me.txtengine.Size = New System.Drawing.Size(150, 25)
        Me.txtengine.TextBox.MinimumSize = New System.Drawing.Size(150, 0)
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(1100, 25)
        Me.ToolStrip3.TabIndex = 3
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.ToolStripLabel5, Me.ToolStripLabel4, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 675)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1100, 25)
        Me.ToolStrip2.TabIndex = 4
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 22)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.MenuStrip2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.KryptonLabel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1100, 601)
        Me.SplitContainer1.SplitterDistance = 220
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ListBox2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.MenuStrip3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.KryptonLabel2)
        Me.SplitContainer2.Size = New System.Drawing.Size(876, 601)
        Me.SplitContainer2.SplitterDistance = 650
        Me.SplitContainer2.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer3.Panel1.Controls.Add(Me.TabControl1)
        Me.SplitContainer3.Panel2.Controls.Add(Me.FastColoredTextBox1)
        Me.SplitContainer3.Size = New System.Drawing.Size(650, 601)
        Me.SplitContainer3.SplitterDistance = 380
        Me.SplitContainer3.TabIndex = 0
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonLabel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(220, 22)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Text = "Favorites"
        Me.KryptonLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(196, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 22)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "X"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFavoriteToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.DeleteAllToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 22)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(220, 24)
        Me.MenuStrip2.TabIndex = 1
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 46)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(220, 555)
        Me.ListBox1.TabIndex = 2
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonLabel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(220, 22)
        Me.KryptonLabel2.TabIndex = 0
        Me.KryptonLabel2.Text = "History"
        Me.KryptonLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(196, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "X"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MenuStrip3
        '
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenHistoryToolStripMenuItem})
        Me.MenuStrip3.Location = New System.Drawing.Point(0, 22)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(220, 24)
        Me.MenuStrip3.TabIndex = 1
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'ListBox2
        '
        Me.ListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(0, 46)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(220, 555)
        Me.ListBox2.TabIndex = 2
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(170, 26)
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.ItemSize = New System.Drawing.Size(200, 24)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(650, 380)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'FastColoredTextBox1
        '
        Me.FastColoredTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FastColoredTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.FastColoredTextBox1.Name = "FastColoredTextBox1"
        Me.FastColoredTextBox1.Size = New System.Drawing.Size(650, 217)
        Me.FastColoredTextBox1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Location = New System.Drawing.Point(1078, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Location = New System.Drawing.Point(600, 28)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Location = New System.Drawing.Point(1078, 28)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(0, 100)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(20, 20)
        Me.ListBox3.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(20, 100)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(20, 20)
        Me.ListBox4.Visible = False
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Location = New System.Drawing.Point(40, 100)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(20, 20)
        Me.ListBox5.Visible = False
        '
        'lsturl
        '
        Me.lsturl.FormattingEnabled = True
        Me.lsturl.Location = New System.Drawing.Point(60, 100)
        Me.lsturl.Name = "lsturl"
        Me.lsturl.Size = New System.Drawing.Size(20, 20)
        Me.lsturl.Visible = False
        '
        'lstname
        '
        Me.lstname.FormattingEnabled = True
        Me.lstname.Location = New System.Drawing.Point(80, 100)
        Me.lstname.Name = "lstname"
        Me.lstname.Size = New System.Drawing.Size(20, 20)
        Me.lstname.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(100, 100)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(20, 20)
        Me.TextBox1.Visible = False
        '
        'Timer30
        '
        Me.Timer30.Interval = 500
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "Red Apple"
        Me.NotifyIcon1.Visible = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 700)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.KryptonPanel)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.ListBox5)
        Me.Controls.Add(Me.lsturl)
        Me.Controls.Add(Me.lstname)
        Me.Controls.Add(Me.TextBox1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Red Apple"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.KryptonPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Private WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnablePrivateBrowsingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuickLinksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SocialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookmarkPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtensionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedAppleHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnback As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnrefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnforward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnhome As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txturl As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnadd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnremove As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnfavorites As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnhistory As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHTMLview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbsearchengines As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtengine As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents AddFavoriteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddCurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents FastColoredTextBox1 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents lsturl As System.Windows.Forms.ListBox
    Friend WithEvents lstname As System.Windows.Forms.ListBox

End Class
