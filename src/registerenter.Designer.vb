<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registerenter
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(registerenter))
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim TileItemElement11 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame5 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement13 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame6 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement14 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement15 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl5.Location = New System.Drawing.Point(176, 102)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(18, 16)
        ToolTipTitleItem2.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = CType(resources.GetObject("ToolTipTitleItem2.Image"), System.Drawing.Image)
        ToolTipTitleItem2.Text = "Your Serial Key"
        ToolTipItem1.Text = "???"
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LabelControl5.SuperTip = SuperToolTip1
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "???"
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.Location = New System.Drawing.Point(12, 210)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(612, 20)
        ToolTipTitleItem5.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Image = CType(resources.GetObject("ToolTipTitleItem5.Image"), System.Drawing.Image)
        ToolTipTitleItem5.Text = "To add a key paste one here!"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Paste your key that was emailed to your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "email addre" & _
            "ss!"
        SuperToolTip2.Items.Add(ToolTipTitleItem5)
        SuperToolTip2.Items.Add(ToolTipItem4)
        Me.TextEdit1.SuperTip = SuperToolTip2
        Me.TextEdit1.TabIndex = 0
        Me.TextEdit1.ToolTip = "Please paste your code into this text box and click activate to get Media File!"
        Me.TextEdit1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.TextEdit1.ToolTipTitle = "Place Codes Here!"
        Me.TextEdit1.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 180)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(161, 24)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Paste Serial Here:"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(638, 208)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(94, 23)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "Activate"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.LabelControl2.Location = New System.Drawing.Point(1, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(178, 33)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "License Status:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.0!)
        Me.LabelControl3.Location = New System.Drawing.Point(185, 19)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(27, 24)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "???"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 20.0!)
        Me.LabelControl4.Location = New System.Drawing.Point(1, 88)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(169, 33)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "License Serial:"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(179, 181)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(94, 23)
        Me.SimpleButton2.TabIndex = 7
        Me.SimpleButton2.Text = "Renew License"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(1, 51)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "???"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(1, 127)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "???"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(279, 181)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(123, 23)
        Me.SimpleButton3.TabIndex = 10
        Me.SimpleButton3.Text = "Activate New Product"
        '
        'TileControl1
        '
        Me.TileControl1.Groups.Add(Me.TileGroup2)
        Me.TileControl1.ItemSize = 150
        Me.TileControl1.Location = New System.Drawing.Point(531, 19)
        Me.TileControl1.MaxId = 1
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.Size = New System.Drawing.Size(201, 183)
        Me.TileControl1.TabIndex = 11
        Me.TileControl1.Text = "TileControl1"
        Me.TileControl1.Visible = False
        '
        'TileGroup2
        '
        Me.TileGroup2.Items.Add(Me.TileItem1)
        Me.TileGroup2.Name = "TileGroup2"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Black
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseBorderColor = True
        TileItemElement11.Appearance.Normal.BackColor = System.Drawing.SystemColors.MenuHighlight
        TileItemElement11.Appearance.Normal.BackColor2 = System.Drawing.SystemColors.MenuHighlight
        TileItemElement11.Appearance.Normal.Options.UseBackColor = True
        TileItemElement11.Image = CType(resources.GetObject("TileItemElement11.Image"), System.Drawing.Image)
        TileItemElement11.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement11.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement11.Text = "Purchase  License"
        TileItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement11.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement11)
        TileItemFrame5.AnimateBackgroundImage = True
        TileItemFrame5.AnimateImage = True
        TileItemFrame5.AnimateText = True
        TileItemElement12.Appearance.Normal.BackColor = System.Drawing.SystemColors.MenuHighlight
        TileItemElement12.Appearance.Normal.BackColor2 = System.Drawing.SystemColors.MenuHighlight
        TileItemElement12.Appearance.Normal.Options.UseBackColor = True
        TileItemElement12.Image = CType(resources.GetObject("TileItemElement12.Image"), System.Drawing.Image)
        TileItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement12.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement12.Text = "Purchase  License"
        TileItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement12.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement13.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement13.Text = "Media File"
        TileItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement13.TextLocation = New System.Drawing.Point(0, 0)
        TileItemFrame5.Elements.Add(TileItemElement12)
        TileItemFrame5.Elements.Add(TileItemElement13)
        TileItemFrame5.Image = CType(resources.GetObject("TileItemFrame5.Image"), System.Drawing.Image)
        TileItemFrame5.UseBackgroundImage = True
        TileItemFrame5.UseImage = True
        TileItemFrame5.UseText = True
        TileItemFrame6.AnimateBackgroundImage = True
        TileItemFrame6.AnimateImage = True
        TileItemFrame6.AnimateText = True
        TileItemElement14.Appearance.Normal.BackColor = System.Drawing.SystemColors.MenuHighlight
        TileItemElement14.Appearance.Normal.BackColor2 = System.Drawing.SystemColors.MenuHighlight
        TileItemElement14.Appearance.Normal.Options.UseBackColor = True
        TileItemElement14.Image = CType(resources.GetObject("TileItemElement14.Image"), System.Drawing.Image)
        TileItemElement14.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement14.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement14.Text = "Purchase  License"
        TileItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement14.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement15.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement15.Text = "Media File"
        TileItemElement15.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement15.TextLocation = New System.Drawing.Point(0, 0)
        TileItemFrame6.Elements.Add(TileItemElement14)
        TileItemFrame6.Elements.Add(TileItemElement15)
        TileItemFrame6.Image = CType(resources.GetObject("TileItemFrame6.Image"), System.Drawing.Image)
        TileItemFrame6.UseBackgroundImage = True
        TileItemFrame6.UseImage = True
        TileItemFrame6.UseText = True
        Me.TileItem1.Frames.Add(TileItemFrame5)
        Me.TileItem1.Frames.Add(TileItemFrame6)
        Me.TileItem1.Id = 0
        Me.TileItem1.Name = "TileItem1"
        Me.TileItem1.TextShowMode = DevExpress.XtraEditors.TileItemContentShowMode.Always
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(421, -2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.Visible = False
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(408, 181)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(81, 23)
        Me.SimpleButton4.TabIndex = 13
        Me.SimpleButton4.Text = "Activate Trial"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(12, 211)
        Me.TextBox2.MaxLength = 84
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(612, 20)
        Me.TextBox2.TabIndex = 14
        '
        'registerenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 242)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TileControl1)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEdit1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupRibbonTabForm
        Me.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupRibbonTabForm
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(750, 270)
        Me.Name = "registerenter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
