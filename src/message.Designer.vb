<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class message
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(message))
        Dim TileItemElement17 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement18 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement19 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement20 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame7 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement21 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement22 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame8 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement23 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement24 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemFrame9 As DevExpress.XtraEditors.TileItemFrame = New DevExpress.XtraEditors.TileItemFrame()
        Dim TileItemElement25 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement26 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox1.Location = New System.Drawing.Point(2, 138)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(108, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Don't Show again"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'TileControl1
        '
        Me.TileControl1.Groups.Add(Me.TileGroup2)
        Me.TileControl1.Location = New System.Drawing.Point(-3, 0)
        Me.TileControl1.MaxId = 9
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.Size = New System.Drawing.Size(396, 135)
        Me.TileControl1.TabIndex = 4
        '
        'TileGroup2
        '
        Me.TileGroup2.Items.Add(Me.TileItem1)
        Me.TileGroup2.Name = "TileGroup2"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.Transparent
        Me.TileItem1.AppearanceItem.Normal.ForeColor = System.Drawing.Color.White
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseForeColor = True
        TileItemElement17.Image = CType(resources.GetObject("TileItemElement17.Image"), System.Drawing.Image)
        TileItemElement17.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement17.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement17.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement17.Text = "Want to add your own extensions?"
        TileItemElement17.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement17.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement18.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement18.Text = "Click to find out more!"
        TileItemElement18.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement18.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement17)
        Me.TileItem1.Elements.Add(TileItemElement18)
        TileItemFrame7.AnimateBackgroundImage = True
        TileItemFrame7.AnimateImage = True
        TileItemFrame7.AnimateText = True
        TileItemFrame7.BackgroundImage = CType(resources.GetObject("TileItemFrame7.BackgroundImage"), System.Drawing.Image)
        TileItemElement19.Appearance.Normal.BackColor = System.Drawing.Color.DeepSkyBlue
        TileItemElement19.Appearance.Normal.BorderColor = System.Drawing.Color.Silver
        TileItemElement19.Appearance.Normal.Options.UseBackColor = True
        TileItemElement19.Appearance.Normal.Options.UseBorderColor = True
        TileItemElement19.Image = CType(resources.GetObject("TileItemElement19.Image"), System.Drawing.Image)
        TileItemElement19.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement19.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement19.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement19.Text = "Want to add your own extensions?"
        TileItemElement19.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement19.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement20.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement20.Text = "Click to find out more!"
        TileItemElement20.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement20.TextLocation = New System.Drawing.Point(0, 0)
        TileItemFrame7.Elements.Add(TileItemElement19)
        TileItemFrame7.Elements.Add(TileItemElement20)
        TileItemFrame7.Image = CType(resources.GetObject("TileItemFrame7.Image"), System.Drawing.Image)
        TileItemFrame7.Interval = 5000
        TileItemFrame7.Tag = "extension"
        TileItemFrame7.UseBackgroundImage = True
        TileItemFrame7.UseImage = True
        TileItemFrame7.UseText = True
        TileItemFrame8.AnimateBackgroundImage = True
        TileItemFrame8.AnimateImage = True
        TileItemFrame8.AnimateText = True
        TileItemFrame8.BackgroundImage = CType(resources.GetObject("TileItemFrame8.BackgroundImage"), System.Drawing.Image)
        TileItemElement21.Appearance.Normal.BackColor = System.Drawing.Color.CornflowerBlue
        TileItemElement21.Appearance.Normal.Options.UseBackColor = True
        TileItemElement21.Appearance.Normal.Options.UseBorderColor = True
        TileItemElement21.Appearance.Normal.Options.UseImage = True
        TileItemElement21.Image = CType(resources.GetObject("TileItemElement21.Image"), System.Drawing.Image)
        TileItemElement21.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement21.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement21.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileItemElement21.Text = "Want to help FenteRio?"
        TileItemElement21.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement21.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement22.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement22.Text = "Click to find out more!"
        TileItemElement22.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement22.TextLocation = New System.Drawing.Point(0, 0)
        TileItemFrame8.Elements.Add(TileItemElement21)
        TileItemFrame8.Elements.Add(TileItemElement22)
        TileItemFrame8.Image = CType(resources.GetObject("TileItemFrame8.Image"), System.Drawing.Image)
        TileItemFrame8.Interval = 10000
        TileItemFrame8.Tag = "money"
        TileItemFrame8.UseBackgroundImage = True
        TileItemFrame8.UseImage = True
        TileItemFrame8.UseText = True
        TileItemFrame9.AnimateBackgroundImage = True
        TileItemFrame9.AnimateImage = True
        TileItemFrame9.AnimateText = True
        TileItemFrame9.BackgroundImage = CType(resources.GetObject("TileItemFrame9.BackgroundImage"), System.Drawing.Image)
        TileItemElement23.Appearance.Normal.BackColor = System.Drawing.Color.Gold
        TileItemElement23.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileItemElement23.Appearance.Normal.Options.UseBackColor = True
        TileItemElement23.Appearance.Normal.Options.UseForeColor = True
        TileItemElement23.Image = CType(resources.GetObject("TileItemElement23.Image"), System.Drawing.Image)
        TileItemElement23.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileItemElement23.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement23.Text = "Want to browse privately?"
        TileItemElement23.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement23.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement24.Appearance.Normal.BackColor = System.Drawing.Color.Gold
        TileItemElement24.Appearance.Normal.Options.UseBackColor = True
        TileItemElement24.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement24.Text = "Click to enable private browsing!"
        TileItemElement24.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement24.TextLocation = New System.Drawing.Point(0, 0)
        TileItemFrame9.Elements.Add(TileItemElement23)
        TileItemFrame9.Elements.Add(TileItemElement24)
        TileItemFrame9.Image = CType(resources.GetObject("TileItemFrame9.Image"), System.Drawing.Image)
        TileItemFrame9.Interval = 5000
        TileItemFrame9.Tag = "private"
        TileItemFrame9.UseBackgroundImage = True
        TileItemFrame9.UseImage = True
        TileItemFrame9.UseText = True
        Me.TileItem1.Frames.Add(TileItemFrame7)
        Me.TileItem1.Frames.Add(TileItemFrame8)
        Me.TileItem1.Frames.Add(TileItemFrame9)
        Me.TileItem1.Id = 8
        Me.TileItem1.IsLarge = True
        Me.TileItem1.Name = "TileItem1"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(285, 129)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 29)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "View Changelog"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'message
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 157)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TileControl1)
        Me.Controls.Add(Me.CheckBox1)
        Me.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.FormClient
        Me.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.FormClient
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(409, 195)
        Me.Name = "message"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Red Apple Alert!"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
