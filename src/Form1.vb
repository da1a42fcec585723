' Declares a Krypton-styled form's controls and components as WithEvents fields, so that handlers
' elsewhere in the partial class can attach to them with Handles clauses. Besides the controls, it
' holds a small amount of form state: a registry key path, an integer kept in FAV, and the current
' zoom percentage. FAV is read and written only through the FAVset and getFAV pair in the
' cross-thread region. Nothing here creates or lays out the controls, so each field stays Nothing
' until other code assigns it.
Imports System.Threading

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' The menu items from here through WNBA are Friend, so any code in the same assembly can reach
    ''' them, unlike the two Private KryptonLabel fields further down.
    ''' </summary>
    Friend WithEvents FacebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstagramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PintrestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TumblrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YoutubeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ABCNewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CNNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FoxNewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NBCNewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NCAAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NFLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NHLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MLBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NBAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WNBAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Private WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Private WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer, so a Tick handler bound through Handles runs on the UI thread and can
    ''' touch the controls directly.
    ''' </summary>
    Friend WithEvents Timer30 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ADBlockerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents MediaFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents OpenPDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeveloperConsoleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetworkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Five BackgroundWorker components. Their DoWork handlers run on thread-pool threads, while
    ''' ProgressChanged and RunWorkerCompleted are raised through the synchronization context
    ''' captured by RunWorkerAsync, which is the UI thread when the call comes from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker5 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Internet Explorer's FEATURE_BROWSER_EMULATION key under HKEY_CURRENT_USER, where Form1_Load
    ''' sets the browser version that the program's pages render with.
    ''' </summary>
    Private Const BrowserKeyPath As String = "\Software\Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION"
    ''' <summary>
    ''' Backing value for FAVset and getFAV. It starts at 0 until FAVset is first called.
    ''' </summary>
    Private FAV As Integer
    ''' <summary>
    ''' The zoom level of the current page in percent.
    ''' </summary>
    Private zoomlevel As Integer = 100

#Region "Cross Thread Access"

    ''' <summary>
    ''' Replaces FAV with the given value without any range check, so a later call overwrites an
    ''' earlier one.
    ''' </summary>
    Public Sub FAVset(ByVal int As Integer)
        FAV = int
    End Sub

    ''' <summary>
    ''' Declared with no As clause, so the return type is Object and the Integer comes back boxed. A
    ''' caller that needs an Integer must convert it, for example with CInt.
    ''' </summary>
    Public Function getFAV()
        Return FAV
    End Function

#End Region

End Class
