<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class extensions2
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(extensions2))
        Dim TileItemElement25 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement26 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement27 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement28 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement29 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement30 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement31 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement32 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement33 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement34 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement35 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement36 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement37 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement38 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement39 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement40 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement41 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement42 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement43 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement44 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement45 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement46 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement47 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement48 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TileControl1 = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup2 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem4 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem5 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem6 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem7 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem8 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem9 = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup3 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem10 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem11 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem12 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem13 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem14 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem15 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem16 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem17 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem18 = New DevExpress.XtraEditors.TileItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList3
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(984, 512)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TileControl1)
        Me.TabPage1.ImageIndex = 3
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(976, 485)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Extension Dashboard"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TileControl1
        '
        Me.TileControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.TileControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileControl1.Groups.Add(Me.TileGroup2)
        Me.TileControl1.Groups.Add(Me.TileGroup3)
        Me.TileControl1.Location = New System.Drawing.Point(3, 3)
        Me.TileControl1.MaxId = 23
        Me.TileControl1.Name = "TileControl1"
        Me.TileControl1.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.TileControl1.Size = New System.Drawing.Size(970, 479)
        Me.TileControl1.TabIndex = 1
        '
        'TileGroup2
        '
        Me.TileGroup2.Items.Add(Me.TileItem1)
        Me.TileGroup2.Items.Add(Me.TileItem2)
        Me.TileGroup2.Items.Add(Me.TileItem3)
        Me.TileGroup2.Items.Add(Me.TileItem4)
        Me.TileGroup2.Items.Add(Me.TileItem5)
        Me.TileGroup2.Items.Add(Me.TileItem6)
        Me.TileGroup2.Items.Add(Me.TileItem7)
        Me.TileGroup2.Items.Add(Me.TileItem8)
        Me.TileGroup2.Items.Add(Me.TileItem9)
        Me.TileGroup2.Name = "TileGroup2"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem1.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem1.BackgroundImage = CType(resources.GetObject("TileItem1.BackgroundImage"), System.Drawing.Image)
        TileItemElement25.Image = CType(resources.GetObject("TileItemElement25.Image"), System.Drawing.Image)
        TileItemElement25.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement25.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement25.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement25.Text = "Weather Extension"
        TileItemElement25.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement26.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement26.Text = "Get Local Weather"
        TileItemElement26.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement26.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem1.Elements.Add(TileItemElement25)
        Me.TileItem1.Elements.Add(TileItemElement26)
        Me.TileItem1.Id = 0
        Me.TileItem1.IsLarge = True
        Me.TileItem1.Name = "TileItem1"
        '
        'TileItem2
        '
        Me.TileItem2.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem2.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TileItem2.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem2.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem2.BackgroundImage = CType(resources.GetObject("TileItem2.BackgroundImage"), System.Drawing.Image)
        TileItemElement27.Image = CType(resources.GetObject("TileItemElement27.Image"), System.Drawing.Image)
        TileItemElement27.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement27.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement27.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement27.Text = "Process Manager Extension"
        TileItemElement27.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement28.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement28.Text = "View task intensive apps"
        TileItemElement28.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement28.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem2.Elements.Add(TileItemElement27)
        Me.TileItem2.Elements.Add(TileItemElement28)
        Me.TileItem2.Id = 1
        Me.TileItem2.IsLarge = True
        Me.TileItem2.Name = "TileItem2"
        '
        'TileItem3
        '
        Me.TileItem3.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem3.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TileItem3.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem3.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem3.BackgroundImage = CType(resources.GetObject("TileItem3.BackgroundImage"), System.Drawing.Image)
        TileItemElement29.Image = CType(resources.GetObject("TileItemElement29.Image"), System.Drawing.Image)
        TileItemElement29.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement29.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement29.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement29.Text = "Pic Capture Extension"
        TileItemElement29.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement30.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement30.Text = "Snip your own pictures"
        TileItemElement30.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement30.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem3.Elements.Add(TileItemElement29)
        Me.TileItem3.Elements.Add(TileItemElement30)
        Me.TileItem3.Id = 2
        Me.TileItem3.IsLarge = True
        Me.TileItem3.Name = "TileItem3"
        '
        'TileItem4
        '
        Me.TileItem4.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem4.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TileItem4.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem4.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem4.BackgroundImage = CType(resources.GetObject("TileItem4.BackgroundImage"), System.Drawing.Image)
        TileItemElement31.Image = CType(resources.GetObject("TileItemElement31.Image"), System.Drawing.Image)
        TileItemElement31.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement31.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement31.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement31.Text = "HTML Editor Extension"
        TileItemElement31.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement32.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement32.Text = "Create HTML5 Websites"
        TileItemElement32.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement32.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem4.Elements.Add(TileItemElement31)
        Me.TileItem4.Elements.Add(TileItemElement32)
        Me.TileItem4.Id = 3
        Me.TileItem4.IsLarge = True
        Me.TileItem4.Name = "TileItem4"
        '
        'TileItem5
        '
        Me.TileItem5.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem5.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TileItem5.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem5.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem5.BackgroundImage = CType(resources.GetObject("TileItem5.BackgroundImage"), System.Drawing.Image)
        TileItemElement33.Image = CType(resources.GetObject("TileItemElement33.Image"), System.Drawing.Image)
        TileItemElement33.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement33.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement33.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement33.Text = "Display Logic Extension"
        TileItemElement33.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement34.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement34.Text = "Get more info on your displays"
        TileItemElement34.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement34.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem5.Elements.Add(TileItemElement33)
        Me.TileItem5.Elements.Add(TileItemElement34)
        Me.TileItem5.Id = 4
        Me.TileItem5.IsLarge = True
        Me.TileItem5.Name = "TileItem5"
        '
        'TileItem6
        '
        Me.TileItem6.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem6.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TileItem6.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem6.AppearanceItem.Normal.Options.UseBorderColor = True
        Me.TileItem6.BackgroundImage = CType(resources.GetObject("TileItem6.BackgroundImage"), System.Drawing.Image)
        TileItemElement35.Image = CType(resources.GetObject("TileItemElement35.Image"), System.Drawing.Image)
        TileItemElement35.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement35.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement35.Text = "Simple Compiler.NET Extension"
        TileItemElement35.TextLocation = New System.Drawing.Point(0, 0)
        TileItemElement36.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement36.Text = "Code, Compile, Deploy"
        TileItemElement36.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
        TileItemElement36.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem6.Elements.Add(TileItemElement35)
        Me.TileItem6.Elements.Add(TileItemElement36)
        Me.TileItem6.Id = 5
        Me.TileItem6.IsLarge = True
        Me.TileItem6.Name = "TileItem6"
        '
        'TileItem7
        '
        Me.TileItem7.BackgroundImage = CType(resources.GetObject("TileItem7.BackgroundImage"), System.Drawing.Image)
        TileItemElement37.Image = CType(resources.GetObject("TileItemElement37.Image"), System.Drawing.Image)
        TileItemElement37.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement37.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement37.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement37.Text = "Submit Extension"
        TileItemElement37.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement37.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem7.Elements.Add(TileItemElement37)
        Me.TileItem7.Id = 8
        Me.TileItem7.Name = "TileItem7"
        '
        'TileItem8
        '
        Me.TileItem8.BackgroundImage = CType(resources.GetObject("TileItem8.BackgroundImage"), System.Drawing.Image)
        TileItemElement38.Image = CType(resources.GetObject("TileItemElement38.Image"), System.Drawing.Image)
        TileItemElement38.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement38.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement38.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement38.Text = "Extension Support"
        TileItemElement38.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement38.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem8.Elements.Add(TileItemElement38)
        Me.TileItem8.Id = 12
        Me.TileItem8.Name = "TileItem8"
        '
        'TileItem9
        '
        Me.TileItem9.BackgroundImage = CType(resources.GetObject("TileItem9.BackgroundImage"), System.Drawing.Image)
        TileItemElement39.Image = CType(resources.GetObject("TileItemElement39.Image"), System.Drawing.Image)
        TileItemElement39.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement39.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement39.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement39.Text = "Search For Extensions Online"
        TileItemElement39.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement39.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem9.Elements.Add(TileItemElement39)
        Me.TileItem9.Id = 13
        Me.TileItem9.IsLarge = True
        Me.TileItem9.Name = "TileItem9"
        '
        'TileGroup3
        '
        Me.TileGroup3.Items.Add(Me.TileItem10)
        Me.TileGroup3.Items.Add(Me.TileItem11)
        Me.TileGroup3.Items.Add(Me.TileItem12)
        Me.TileGroup3.Items.Add(Me.TileItem13)
        Me.TileGroup3.Items.Add(Me.TileItem14)
        Me.TileGroup3.Items.Add(Me.TileItem15)
        Me.TileGroup3.Items.Add(Me.TileItem16)
        Me.TileGroup3.Items.Add(Me.TileItem17)
        Me.TileGroup3.Items.Add(Me.TileItem18)
        Me.TileGroup3.Name = "TileGroup3"
        '
        'TileItem10
        '
        Me.TileItem10.BackgroundImage = CType(resources.GetObject("TileItem10.BackgroundImage"), System.Drawing.Image)
        TileItemElement40.Image = CType(resources.GetObject("TileItemElement40.Image"), System.Drawing.Image)
        TileItemElement40.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement40.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement40.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement40.Text = "N/A"
        TileItemElement40.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement40.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem10.Elements.Add(TileItemElement40)
        Me.TileItem10.Id = 14
        Me.TileItem10.IsLarge = True
        Me.TileItem10.Name = "TileItem10"
        '
        'TileItem11
        '
        Me.TileItem11.BackgroundImage = CType(resources.GetObject("TileItem11.BackgroundImage"), System.Drawing.Image)
        TileItemElement41.Image = CType(resources.GetObject("TileItemElement41.Image"), System.Drawing.Image)
        TileItemElement41.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement41.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement41.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement41.Text = "N/A"
        TileItemElement41.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement41.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem11.Elements.Add(TileItemElement41)
        Me.TileItem11.Id = 15
        Me.TileItem11.IsLarge = True
        Me.TileItem11.Name = "TileItem11"
        '
        'TileItem12
        '
        Me.TileItem12.BackgroundImage = CType(resources.GetObject("TileItem12.BackgroundImage"), System.Drawing.Image)
        TileItemElement42.Image = CType(resources.GetObject("TileItemElement42.Image"), System.Drawing.Image)
        TileItemElement42.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement42.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement42.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement42.Text = "N/A"
        TileItemElement42.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement42.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem12.Elements.Add(TileItemElement42)
        Me.TileItem12.Id = 16
        Me.TileItem12.IsLarge = True
        Me.TileItem12.Name = "TileItem12"
        '
        'TileItem13
        '
        Me.TileItem13.BackgroundImage = CType(resources.GetObject("TileItem13.BackgroundImage"), System.Drawing.Image)
        TileItemElement43.Image = CType(resources.GetObject("TileItemElement43.Image"), System.Drawing.Image)
        TileItemElement43.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement43.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement43.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement43.Text = "N/A"
        TileItemElement43.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement43.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem13.Elements.Add(TileItemElement43)
        Me.TileItem13.Id = 17
        Me.TileItem13.IsLarge = True
        Me.TileItem13.Name = "TileItem13"
        '
        'TileItem14
        '
        Me.TileItem14.BackgroundImage = CType(resources.GetObject("TileItem14.BackgroundImage"), System.Drawing.Image)
        TileItemElement44.Image = CType(resources.GetObject("TileItemElement44.Image"), System.Drawing.Image)
        TileItemElement44.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement44.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement44.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement44.Text = "N/A"
        TileItemElement44.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement44.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem14.Elements.Add(TileItemElement44)
        Me.TileItem14.Id = 18
        Me.TileItem14.IsLarge = True
        Me.TileItem14.Name = "TileItem14"
        '
        'TileItem15
        '
        Me.TileItem15.BackgroundImage = CType(resources.GetObject("TileItem15.BackgroundImage"), System.Drawing.Image)
        TileItemElement45.Image = CType(resources.GetObject("TileItemElement45.Image"), System.Drawing.Image)
        TileItemElement45.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement45.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement45.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement45.Text = "N/A"
        TileItemElement45.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement45.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem15.Elements.Add(TileItemElement45)
        Me.TileItem15.Id = 19
        Me.TileItem15.IsLarge = True
        Me.TileItem15.Name = "TileItem15"
        '
        'TileItem16
        '
        Me.TileItem16.BackgroundImage = CType(resources.GetObject("TileItem16.BackgroundImage"), System.Drawing.Image)
        TileItemElement46.Image = CType(resources.GetObject("TileItemElement46.Image"), System.Drawing.Image)
        TileItemElement46.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement46.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement46.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement46.Text = "N/A"
        TileItemElement46.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement46.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem16.Elements.Add(TileItemElement46)
        Me.TileItem16.Id = 20
        Me.TileItem16.Name = "TileItem16"
        '
        'TileItem17
        '
        Me.TileItem17.BackgroundImage = CType(resources.GetObject("TileItem17.BackgroundImage"), System.Drawing.Image)
        TileItemElement47.Image = CType(resources.GetObject("TileItemElement47.Image"), System.Drawing.Image)
        TileItemElement47.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement47.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement47.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement47.Text = "N/A"
        TileItemElement47.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement47.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem17.Elements.Add(TileItemElement47)
        Me.TileItem17.Id = 21
        Me.TileItem17.Name = "TileItem17"
        '
        'TileItem18
        '
        Me.TileItem18.BackgroundImage = CType(resources.GetObject("TileItem18.BackgroundImage"), System.Drawing.Image)
        TileItemElement48.Image = CType(resources.GetObject("TileItemElement48.Image"), System.Drawing.Image)
        TileItemElement48.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileItemElement48.ImageLocation = New System.Drawing.Point(0, 0)
        TileItemElement48.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.StretchVert
        TileItemElement48.Text = "N/A"
        TileItemElement48.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement48.TextLocation = New System.Drawing.Point(0, 0)
        Me.TileItem18.Elements.Add(TileItemElement48)
        Me.TileItem18.Id = 22
        Me.TileItem18.IsLarge = True
        Me.TileItem18.Name = "TileItem18"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.ImageIndex = 5
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(976, 485)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Community Tab"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, -112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(970, 594)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!)
        Me.Label1.Location = New System.Drawing.Point(-1, 219)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(227, 31)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Community Video"
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "1422498710_5661.ico")
        Me.ImageList3.Images.SetKeyName(1, "1422498730_5666.ico")
        Me.ImageList3.Images.SetKeyName(2, "1422498733_5665.ico")
        Me.ImageList3.Images.SetKeyName(3, "1422498752_5667.ico")
        Me.ImageList3.Images.SetKeyName(4, "1422498754_5662.ico")
        Me.ImageList3.Images.SetKeyName(5, "1422498802_3319.ico")
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!)
        Me.Label2.Location = New System.Drawing.Point(-1, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(205, 31)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Community Tab"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label3.Location = New System.Drawing.Point(4, 145)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(762, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Community Tab is a new feature that is still being developed but will allow users " & _
            "to acces the community in our forums, social media, and other community events."
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.25!)
        Me.Label4.Location = New System.Drawing.Point(545, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(424, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Community Tab VAR (Alpha) Visible = True"
        '
        'extensions2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 512)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "extensions2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Download Extensions | Community"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TileControl1 As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup2 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem2 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem3 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem4 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem5 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem6 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem7 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem8 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem9 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileGroup3 As DevExpress.XtraEditors.TileGroup
    Friend WithEvents TileItem10 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem11 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem12 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem13 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem14 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem15 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem16 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem17 As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileItem18 As DevExpress.XtraEditors.TileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
End Class
