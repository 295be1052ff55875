<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainform
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Me.TelerikMetroBlueTheme1 = New Telerik.WinControls.Themes.TelerikMetroBlueTheme()
        Me.RadTileElement1 = New Telerik.WinControls.UI.RadTileElement()
        Me.RadTileElement2 = New Telerik.WinControls.UI.RadTileElement()
        Me.RadTileElement3 = New Telerik.WinControls.UI.RadTileElement()
        Me.RadLiveTileElement1 = New Telerik.WinControls.UI.RadLiveTileElement()
        Me.TileGroupElement1 = New Telerik.WinControls.UI.TileGroupElement()
        Me.Metro = New Telerik.WinControls.UI.RadPanorama()
        Me.TileGroupElement2 = New Telerik.WinControls.UI.TileGroupElement()
        Me.OpenFile = New Telerik.WinControls.UI.RadTileElement()
        Me.RadLiveTileElement2 = New Telerik.WinControls.UI.RadLiveTileElement()
        Me.LiveTileFrameElement3 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.LiveTileFrameElement4 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.LiveTileFrameElement5 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.LiveTileFrameElement6 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.LiveTileFrameElement7 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.LiveTileFrameElement8 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.RadLiveTileElement4 = New Telerik.WinControls.UI.RadLiveTileElement()
        Me.LiveTileFrameElement1 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.LiveTileFrameElement2 = New Telerik.WinControls.UI.LiveTileFrameElement()
        Me.RadLiveTileElement3 = New Telerik.WinControls.UI.RadLiveTileElement()
        Me.Dock = New Telerik.WinControls.UI.Docking.RadDock()
        Me.TextureView = New Telerik.WinControls.UI.Docking.DocumentWindow()
        Me.Texturebox = New System.Windows.Forms.PictureBox()
        Me.TextureZoom = New Telerik.WinControls.UI.RadTrackBar()
        Me.RadSplitContainer1 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.ToolTabStrip1 = New Telerik.WinControls.UI.Docking.ToolTabStrip()
        Me.ToolWindow1 = New Telerik.WinControls.UI.Docking.ToolWindow()
        Me.RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBlockSize = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtBlockType = New Telerik.WinControls.UI.RadTextBox()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.DataBlock_List = New Telerik.WinControls.UI.RadListControl()
        Me.ToolTabStrip3 = New Telerik.WinControls.UI.Docking.ToolTabStrip()
        Me.ToolWindow2 = New Telerik.WinControls.UI.Docking.ToolWindow()
        Me.toggleAllTextures = New Telerik.WinControls.UI.RadToggleButton()
        Me.StartProcess = New Telerik.WinControls.UI.RadButton()
        Me.RadGroupBox4 = New Telerik.WinControls.UI.RadGroupBox()
        Me.spineditorWidth = New Telerik.WinControls.UI.RadSpinEditor()
        Me.spineditorHeight = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.DocumentContainer1 = New Telerik.WinControls.UI.Docking.DocumentContainer()
        Me.DocumentTabStrip1 = New Telerik.WinControls.UI.Docking.DocumentTabStrip()
        Me.Notify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.RadStatusStrip1 = New Telerik.WinControls.UI.RadStatusStrip()
        Me.RadLabelElement1 = New Telerik.WinControls.UI.RadLabelElement()
        Me.RadLabelElement2 = New Telerik.WinControls.UI.RadLabelElement()
        CType(Me.Metro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Dock.SuspendLayout()
        Me.TextureView.SuspendLayout()
        CType(Me.Texturebox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextureZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadSplitContainer1.SuspendLayout()
        CType(Me.ToolTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolTabStrip1.SuspendLayout()
        Me.ToolWindow1.SuspendLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox2.SuspendLayout()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlockSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlockType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.DataBlock_List, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolTabStrip3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolTabStrip3.SuspendLayout()
        Me.ToolWindow2.SuspendLayout()
        CType(Me.toggleAllTextures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartProcess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox4.SuspendLayout()
        CType(Me.spineditorWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spineditorHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DocumentContainer1.SuspendLayout()
        CType(Me.DocumentTabStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DocumentTabStrip1.SuspendLayout()
        CType(Me.RadStatusStrip1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadTileElement1
        '
        Me.RadTileElement1.AccessibleDescription = "RadTileElement1"
        Me.RadTileElement1.AccessibleName = "RadTileElement1"
        Me.RadTileElement1.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.RadTileElement1.Name = "RadTileElement1"
        Me.RadTileElement1.Text = "RadTileElement1"
        Me.RadTileElement1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadTileElement2
        '
        Me.RadTileElement2.AccessibleDescription = "RadTileElement2"
        Me.RadTileElement2.AccessibleName = "RadTileElement2"
        Me.RadTileElement2.Column = 1
        Me.RadTileElement2.Name = "RadTileElement2"
        Me.RadTileElement2.Text = "RadTileElement2"
        Me.RadTileElement2.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadTileElement3
        '
        Me.RadTileElement3.AccessibleDescription = "RadTileElement3"
        Me.RadTileElement3.AccessibleName = "RadTileElement3"
        Me.RadTileElement3.Column = 2
        Me.RadTileElement3.Name = "RadTileElement3"
        Me.RadTileElement3.Text = "RadTileElement3"
        Me.RadTileElement3.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadLiveTileElement1
        '
        Me.RadLiveTileElement1.AccessibleDescription = "RadLiveTileElement1"
        Me.RadLiveTileElement1.AccessibleName = "RadLiveTileElement1"
        Me.RadLiveTileElement1.AutoSize = False
        Me.RadLiveTileElement1.Bounds = New System.Drawing.Rectangle(0, 0, 90, 90)
        Me.RadLiveTileElement1.Column = 6
        Me.RadLiveTileElement1.Name = "RadLiveTileElement1"
        Me.RadLiveTileElement1.Text = "RadLiveTileElement1"
        Me.RadLiveTileElement1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'TileGroupElement1
        '
        Me.TileGroupElement1.AccessibleDescription = "HD Studio 13"
        Me.TileGroupElement1.AccessibleName = "HD Studio 13"
        Me.TileGroupElement1.AngleTransform = 0.0!
        Me.TileGroupElement1.AutoSize = False
        Me.TileGroupElement1.BackColor = System.Drawing.Color.White
        Me.TileGroupElement1.Bounds = New System.Drawing.Rectangle(0, 0, 847, 222)
        Me.TileGroupElement1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadTileElement1, Me.RadTileElement2, Me.RadTileElement3, Me.RadLiveTileElement1})
        Me.TileGroupElement1.Name = "TileGroupElement1"
        Me.TileGroupElement1.Text = "HD Studio 13"
        Me.TileGroupElement1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'Metro
        '
        Me.Metro.BackColor = System.Drawing.Color.White
        Me.Metro.Dock = System.Windows.Forms.DockStyle.Top
        Me.Metro.Groups.AddRange(New Telerik.WinControls.RadItem() {Me.TileGroupElement2})
        Me.Metro.Location = New System.Drawing.Point(0, 0)
        Me.Metro.Name = "Metro"
        Me.Metro.PanelImage = CType(resources.GetObject("Metro.PanelImage"), System.Drawing.Image)
        Me.Metro.ShowGroups = True
        Me.Metro.Size = New System.Drawing.Size(784, 122)
        Me.Metro.TabIndex = 0
        Me.Metro.Text = "HD Studio 13 Metro"
        Me.Metro.ThemeName = "TelerikMetroBlue"
        '
        'TileGroupElement2
        '
        Me.TileGroupElement2.AccessibleDescription = "HD Studio 13"
        Me.TileGroupElement2.AccessibleName = "HD Studio 13"
        Me.TileGroupElement2.AutoSize = False
        Me.TileGroupElement2.Bounds = New System.Drawing.Rectangle(0, 0, 783, 110)
        Me.TileGroupElement2.CellSize = New System.Drawing.Size(150, 100)
        Me.TileGroupElement2.Items.AddRange(New Telerik.WinControls.RadItem() {Me.OpenFile, Me.RadLiveTileElement2, Me.RadLiveTileElement4})
        Me.TileGroupElement2.Margin = New System.Windows.Forms.Padding(0, 5, 25, 0)
        Me.TileGroupElement2.Name = "TileGroupElement2"
        Me.TileGroupElement2.NumberOfColors = 2
        Me.TileGroupElement2.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        Me.TileGroupElement2.Text = "HD Studio 13"
        Me.TileGroupElement2.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'OpenFile
        '
        Me.OpenFile.AccessibleDescription = "Open"
        Me.OpenFile.AccessibleName = "Open"
        Me.OpenFile.AutoSize = False
        Me.OpenFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.OpenFile.BackgroundImage = Nothing
        Me.OpenFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.OpenFile.Bounds = New System.Drawing.Rectangle(0, 0, 134, 62)
        Me.OpenFile.Image = CType(resources.GetObject("OpenFile.Image"), System.Drawing.Image)
        Me.OpenFile.Name = "OpenFile"
        Me.OpenFile.Text = "Open"
        Me.OpenFile.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OpenFile.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadLiveTileElement2
        '
        Me.RadLiveTileElement2.AutoSize = False
        Me.RadLiveTileElement2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.RadLiveTileElement2.Bounds = New System.Drawing.Rectangle(0, 0, 286, 62)
        Me.RadLiveTileElement2.Column = 1
        Me.RadLiveTileElement2.Items.AddRange(New Telerik.WinControls.RadItem() {Me.LiveTileFrameElement3, Me.LiveTileFrameElement4, Me.LiveTileFrameElement5, Me.LiveTileFrameElement6, Me.LiveTileFrameElement7, Me.LiveTileFrameElement8})
        Me.RadLiveTileElement2.Name = "RadLiveTileElement2"
        Me.RadLiveTileElement2.Text = ""
        Me.RadLiveTileElement2.TransitionType = CType(3, Telerik.WinControls.UI.ContentTransitionType)
        Me.RadLiveTileElement2.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement3
        '
        Me.LiveTileFrameElement3.AccessibleDescription = "Northwind co."
        Me.LiveTileFrameElement3.AccessibleName = "Northwind co."
        Me.LiveTileFrameElement3.Name = "LiveTileFrameElement3"
        Me.LiveTileFrameElement3.Text = "Northwind co."
        Me.LiveTileFrameElement3.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement4
        '
        Me.LiveTileFrameElement4.AccessibleDescription = "Modhaven (Elia)"
        Me.LiveTileFrameElement4.AccessibleName = "Modhaven (Elia)"
        Me.LiveTileFrameElement4.Name = "LiveTileFrameElement4"
        Me.LiveTileFrameElement4.Text = "Modhaven (Elia)"
        Me.LiveTileFrameElement4.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement5
        '
        Me.LiveTileFrameElement5.AccessibleDescription = "Tavio"
        Me.LiveTileFrameElement5.AccessibleName = "Tavio"
        Me.LiveTileFrameElement5.Name = "LiveTileFrameElement5"
        Me.LiveTileFrameElement5.Text = "Tavio"
        Me.LiveTileFrameElement5.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement6
        '
        Me.LiveTileFrameElement6.AccessibleDescription = "Mr. Daren Holt"
        Me.LiveTileFrameElement6.AccessibleName = "Mr. Daren Holt"
        Me.LiveTileFrameElement6.Name = "LiveTileFrameElement6"
        Me.LiveTileFrameElement6.Text = "Mr. Daren Holt"
        Me.LiveTileFrameElement6.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement7
        '
        Me.LiveTileFrameElement7.AccessibleDescription = "Pixelkey77"
        Me.LiveTileFrameElement7.AccessibleName = "Pixelkey77"
        Me.LiveTileFrameElement7.Name = "LiveTileFrameElement7"
        Me.LiveTileFrameElement7.Text = "Pixelkey77"
        Me.LiveTileFrameElement7.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement8
        '
        Me.LiveTileFrameElement8.AccessibleDescription = "Mr. Kiran Voss"
        Me.LiveTileFrameElement8.AccessibleName = "Mr. Kiran Voss"
        Me.LiveTileFrameElement8.Name = "LiveTileFrameElement8"
        Me.LiveTileFrameElement8.Text = "Mr. Kiran Voss"
        Me.LiveTileFrameElement8.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadLiveTileElement4
        '
        Me.RadLiveTileElement4.AutoSize = False
        Me.RadLiveTileElement4.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.RadLiveTileElement4.BackgroundImage = Nothing
        Me.RadLiveTileElement4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.RadLiveTileElement4.Bounds = New System.Drawing.Rectangle(0, 0, 323, 62)
        Me.RadLiveTileElement4.Column = 3
        Me.RadLiveTileElement4.Image = Nothing
        Me.RadLiveTileElement4.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadLiveTileElement4.Items.AddRange(New Telerik.WinControls.RadItem() {Me.LiveTileFrameElement1, Me.LiveTileFrameElement2})
        Me.RadLiveTileElement4.Name = "RadLiveTileElement4"
        Me.RadLiveTileElement4.Text = ""
        Me.RadLiveTileElement4.TextAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadLiveTileElement4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadLiveTileElement4.TransitionType = Telerik.WinControls.UI.ContentTransitionType.FadeIn
        Me.RadLiveTileElement4.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement1
        '
        Me.LiveTileFrameElement1.AccessibleDescription = "Fans Page"
        Me.LiveTileFrameElement1.AccessibleName = "Fans Page"
        Me.LiveTileFrameElement1.Name = "LiveTileFrameElement1"
        Me.LiveTileFrameElement1.Text = "Fans Page"
        Me.LiveTileFrameElement1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'LiveTileFrameElement2
        '
        Me.LiveTileFrameElement2.AccessibleDescription = "Corvin Dale"
        Me.LiveTileFrameElement2.AccessibleName = "Corvin Dale"
        Me.LiveTileFrameElement2.Name = "LiveTileFrameElement2"
        Me.LiveTileFrameElement2.Text = "Corvin Dale"
        Me.LiveTileFrameElement2.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadLiveTileElement3
        '
        Me.RadLiveTileElement3.AccessibleDescription = "RadLiveTileElement2"
        Me.RadLiveTileElement3.AccessibleName = "RadLiveTileElement2"
        Me.RadLiveTileElement3.AutoSize = False
        Me.RadLiveTileElement3.Bounds = New System.Drawing.Rectangle(0, 0, 323, 62)
        Me.RadLiveTileElement3.Column = 2
        Me.RadLiveTileElement3.Name = "RadLiveTileElement3"
        Me.RadLiveTileElement3.Text = "RadLiveTileElement2"
        Me.RadLiveTileElement3.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'Dock
        '
        Me.Dock.ActiveWindow = Me.ToolWindow1
        Me.Dock.Controls.Add(Me.RadSplitContainer1)
        Me.Dock.Controls.Add(Me.DocumentContainer1)
        Me.Dock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dock.IsCleanUpTarget = True
        Me.Dock.Location = New System.Drawing.Point(0, 122)
        Me.Dock.MainDocumentContainer = Me.DocumentContainer1
        Me.Dock.Name = "Dock"
        Me.Dock.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.Dock.RootElement.Padding = New System.Windows.Forms.Padding(5)
        Me.Dock.Size = New System.Drawing.Size(784, 583)
        Me.Dock.TabIndex = 4
        Me.Dock.TabStop = False
        Me.Dock.Text = "Dock"
        Me.Dock.ThemeName = "TelerikMetroBlue"
        '
        'TextureView
        '
        Me.TextureView.Controls.Add(Me.Texturebox)
        Me.TextureView.Controls.Add(Me.TextureZoom)
        Me.TextureView.Location = New System.Drawing.Point(5, 30)
        Me.TextureView.Name = "TextureView"
        Me.TextureView.PreviousDockState = Telerik.WinControls.UI.Docking.DockState.TabbedDocument
        Me.TextureView.Size = New System.Drawing.Size(560, 538)
        Me.TextureView.Text = "Texture View"
        '
        'Texturebox
        '
        Me.Texturebox.BackgroundImage = CType(resources.GetObject("Texturebox.BackgroundImage"), System.Drawing.Image)
        Me.Texturebox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Texturebox.Cursor = System.Windows.Forms.Cursors.Cross
        Me.Texturebox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Texturebox.Location = New System.Drawing.Point(0, 0)
        Me.Texturebox.Name = "Texturebox"
        Me.Texturebox.Size = New System.Drawing.Size(560, 512)
        Me.Texturebox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Texturebox.TabIndex = 0
        Me.Texturebox.TabStop = False
        '
        'TextureZoom
        '
        Me.TextureZoom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextureZoom.Location = New System.Drawing.Point(0, 512)
        Me.TextureZoom.Maximum = 3
        Me.TextureZoom.Minimum = -3
        Me.TextureZoom.Name = "TextureZoom"
        Me.TextureZoom.Size = New System.Drawing.Size(560, 26)
        Me.TextureZoom.SlideAreaWidth = 1
        Me.TextureZoom.SliderAreaColor1 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.TextureZoom.SliderAreaColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.TextureZoom.TabIndex = 2
        Me.TextureZoom.Text = "TextureZoom"
        Me.TextureZoom.ThemeName = "TelerikMetroBlue"
        Me.TextureZoom.ThumbWidth = 15
        Me.TextureZoom.TicksColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(210, Byte), Integer))
        '
        'RadSplitContainer1
        '
        Me.RadSplitContainer1.Controls.Add(Me.ToolTabStrip1)
        Me.RadSplitContainer1.Controls.Add(Me.ToolTabStrip3)
        Me.RadSplitContainer1.IsCleanUpTarget = True
        Me.RadSplitContainer1.Location = New System.Drawing.Point(5, 5)
        Me.RadSplitContainer1.Name = "RadSplitContainer1"
        Me.RadSplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.RadSplitContainer1.Size = New System.Drawing.Size(200, 573)
        Me.RadSplitContainer1.SplitterWidth = 4
        Me.RadSplitContainer1.TabIndex = 4
        Me.RadSplitContainer1.TabStop = False
        Me.RadSplitContainer1.ThemeName = "TelerikMetroBlue"
        '
        'ToolTabStrip1
        '
        Me.ToolTabStrip1.CanUpdateChildIndex = True
        Me.ToolTabStrip1.Controls.Add(Me.ToolWindow1)
        Me.ToolTabStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolTabStrip1.Name = "ToolTabStrip1"
        Me.ToolTabStrip1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.ToolTabStrip1.SelectedIndex = 0
        Me.ToolTabStrip1.Size = New System.Drawing.Size(200, 361)
        Me.ToolTabStrip1.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(0.0!, 0.1344464!)
        Me.ToolTabStrip1.SizeInfo.SplitterCorrection = New System.Drawing.Size(0, 86)
        Me.ToolTabStrip1.TabIndex = 1
        Me.ToolTabStrip1.TabStop = False
        Me.ToolTabStrip1.ThemeName = "TelerikMetroBlue"
        '
        'ToolWindow1
        '
        Me.ToolWindow1.Caption = Nothing
        Me.ToolWindow1.Controls.Add(Me.RadGroupBox2)
        Me.ToolWindow1.Controls.Add(Me.RadGroupBox1)
        Me.ToolWindow1.Location = New System.Drawing.Point(1, 30)
        Me.ToolWindow1.Name = "ToolWindow1"
        Me.ToolWindow1.PreviousDockState = Telerik.WinControls.UI.Docking.DockState.Docked
        Me.ToolWindow1.Size = New System.Drawing.Size(198, 329)
        Me.ToolWindow1.Text = "Data Blocks"
        '
        'RadGroupBox2
        '
        Me.RadGroupBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadGroupBox2.Controls.Add(Me.RadLabel2)
        Me.RadGroupBox2.Controls.Add(Me.txtBlockSize)
        Me.RadGroupBox2.Controls.Add(Me.RadLabel1)
        Me.RadGroupBox2.Controls.Add(Me.txtBlockType)
        Me.RadGroupBox2.HeaderText = "Block Info"
        Me.RadGroupBox2.Location = New System.Drawing.Point(4, 225)
        Me.RadGroupBox2.Name = "RadGroupBox2"
        Me.RadGroupBox2.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox2.Size = New System.Drawing.Size(191, 101)
        Me.RadGroupBox2.TabIndex = 2
        Me.RadGroupBox2.Text = "Block Info"
        Me.RadGroupBox2.ThemeName = "TelerikMetroBlue"
        '
        'RadLabel2
        '
        Me.RadLabel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RadLabel2.Location = New System.Drawing.Point(8, 67)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(33, 18)
        Me.RadLabel2.TabIndex = 5
        Me.RadLabel2.Text = "SIZE :"
        Me.RadLabel2.TextAlignment = System.Drawing.ContentAlignment.TopRight
        '
        'txtBlockSize
        '
        Me.txtBlockSize.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtBlockSize.Enabled = False
        Me.txtBlockSize.Location = New System.Drawing.Point(47, 67)
        Me.txtBlockSize.Name = "txtBlockSize"
        Me.txtBlockSize.ReadOnly = True
        Me.txtBlockSize.Size = New System.Drawing.Size(138, 23)
        Me.txtBlockSize.TabIndex = 4
        Me.txtBlockSize.TabStop = False
        Me.txtBlockSize.ThemeName = "TelerikMetroBlue"
        '
        'RadLabel1
        '
        Me.RadLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RadLabel1.Location = New System.Drawing.Point(5, 32)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(36, 18)
        Me.RadLabel1.TabIndex = 1
        Me.RadLabel1.Text = "TYPE :"
        '
        'txtBlockType
        '
        Me.txtBlockType.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtBlockType.Enabled = False
        Me.txtBlockType.Location = New System.Drawing.Point(47, 32)
        Me.txtBlockType.Name = "txtBlockType"
        Me.txtBlockType.ReadOnly = True
        Me.txtBlockType.Size = New System.Drawing.Size(138, 23)
        Me.txtBlockType.TabIndex = 0
        Me.txtBlockType.TabStop = False
        Me.txtBlockType.ThemeName = "TelerikMetroBlue"
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadGroupBox1.Controls.Add(Me.DataBlock_List)
        Me.RadGroupBox1.HeaderText = "Block List"
        Me.RadGroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox1.Size = New System.Drawing.Size(191, 215)
        Me.RadGroupBox1.TabIndex = 0
        Me.RadGroupBox1.Text = "Block List"
        Me.RadGroupBox1.ThemeName = "TelerikMetroBlue"
        '
        'DataBlock_List
        '
        Me.DataBlock_List.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataBlock_List.AutoScroll = True
        Me.DataBlock_List.Location = New System.Drawing.Point(5, 21)
        Me.DataBlock_List.Name = "DataBlock_List"
        Me.DataBlock_List.Size = New System.Drawing.Size(181, 189)
        Me.DataBlock_List.TabIndex = 1
        Me.DataBlock_List.Text = "Data Blocks"
        Me.DataBlock_List.ThemeName = "TelerikMetroBlue"
        '
        'ToolTabStrip3
        '
        Me.ToolTabStrip3.CanUpdateChildIndex = True
        Me.ToolTabStrip3.Controls.Add(Me.ToolWindow2)
        Me.ToolTabStrip3.Location = New System.Drawing.Point(0, 365)
        Me.ToolTabStrip3.Name = "ToolTabStrip3"
        Me.ToolTabStrip3.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.ToolTabStrip3.SelectedIndex = 0
        Me.ToolTabStrip3.Size = New System.Drawing.Size(200, 208)
        Me.ToolTabStrip3.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(0.0!, -0.1344464!)
        Me.ToolTabStrip3.SizeInfo.SplitterCorrection = New System.Drawing.Size(0, -86)
        Me.ToolTabStrip3.TabIndex = 2
        Me.ToolTabStrip3.TabStop = False
        Me.ToolTabStrip3.ThemeName = "TelerikMetroBlue"
        '
        'ToolWindow2
        '
        Me.ToolWindow2.Caption = Nothing
        Me.ToolWindow2.Controls.Add(Me.toggleAllTextures)
        Me.ToolWindow2.Controls.Add(Me.StartProcess)
        Me.ToolWindow2.Controls.Add(Me.RadGroupBox4)
        Me.ToolWindow2.Location = New System.Drawing.Point(1, 30)
        Me.ToolWindow2.Name = "ToolWindow2"
        Me.ToolWindow2.PreviousDockState = Telerik.WinControls.UI.Docking.DockState.Docked
        Me.ToolWindow2.Size = New System.Drawing.Size(198, 176)
        Me.ToolWindow2.Text = "HD Process"
        '
        'toggleAllTextures
        '
        Me.toggleAllTextures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.toggleAllTextures.Location = New System.Drawing.Point(4, 108)
        Me.toggleAllTextures.Margin = New System.Windows.Forms.Padding(5)
        Me.toggleAllTextures.Name = "toggleAllTextures"
        Me.toggleAllTextures.Size = New System.Drawing.Size(191, 30)
        Me.toggleAllTextures.TabIndex = 30
        Me.toggleAllTextures.Text = "Change All Textures"
        Me.toggleAllTextures.ThemeName = "TelerikMetroBlue"
        '
        'StartProcess
        '
        Me.StartProcess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StartProcess.Location = New System.Drawing.Point(4, 145)
        Me.StartProcess.Margin = New System.Windows.Forms.Padding(5)
        Me.StartProcess.Name = "StartProcess"
        Me.StartProcess.Size = New System.Drawing.Size(191, 27)
        Me.StartProcess.TabIndex = 29
        Me.StartProcess.Text = "Start Process"
        Me.StartProcess.ThemeName = "TelerikMetroBlue"
        '
        'RadGroupBox4
        '
        Me.RadGroupBox4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadGroupBox4.Controls.Add(Me.spineditorWidth)
        Me.RadGroupBox4.Controls.Add(Me.spineditorHeight)
        Me.RadGroupBox4.Controls.Add(Me.RadLabel4)
        Me.RadGroupBox4.Controls.Add(Me.RadLabel5)
        Me.RadGroupBox4.HeaderText = "Size"
        Me.RadGroupBox4.Location = New System.Drawing.Point(4, 3)
        Me.RadGroupBox4.Name = "RadGroupBox4"
        Me.RadGroupBox4.RootElement.Padding = New System.Windows.Forms.Padding(2, 18, 2, 2)
        Me.RadGroupBox4.Size = New System.Drawing.Size(191, 97)
        Me.RadGroupBox4.TabIndex = 25
        Me.RadGroupBox4.Text = "Size"
        Me.RadGroupBox4.ThemeName = "TelerikMetroBlue"
        '
        'spineditorWidth
        '
        Me.spineditorWidth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spineditorWidth.Increment = New Decimal(New Integer() {128, 0, 0, 0})
        Me.spineditorWidth.Location = New System.Drawing.Point(99, 29)
        Me.spineditorWidth.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.spineditorWidth.Minimum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.spineditorWidth.Name = "spineditorWidth"
        Me.spineditorWidth.Size = New System.Drawing.Size(80, 23)
        Me.spineditorWidth.TabIndex = 11
        Me.spineditorWidth.TabStop = False
        Me.spineditorWidth.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.spineditorWidth.ThemeName = "TelerikMetroBlue"
        Me.spineditorWidth.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'spineditorHeight
        '
        Me.spineditorHeight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spineditorHeight.Increment = New Decimal(New Integer() {128, 0, 0, 0})
        Me.spineditorHeight.Location = New System.Drawing.Point(99, 65)
        Me.spineditorHeight.Maximum = New Decimal(New Integer() {4096, 0, 0, 0})
        Me.spineditorHeight.Minimum = New Decimal(New Integer() {128, 0, 0, 0})
        Me.spineditorHeight.Name = "spineditorHeight"
        Me.spineditorHeight.Size = New System.Drawing.Size(80, 23)
        Me.spineditorHeight.TabIndex = 12
        Me.spineditorHeight.TabStop = False
        Me.spineditorHeight.TextAlignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.spineditorHeight.ThemeName = "TelerikMetroBlue"
        Me.spineditorHeight.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(7, 30)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(90, 18)
        Me.RadLabel4.TabIndex = 8
        Me.RadLabel4.Text = "TEXTURE‌ Width :"
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(4, 67)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(93, 18)
        Me.RadLabel5.TabIndex = 10
        Me.RadLabel5.Text = "TEXTURE‌ Height :"
        '
        'DocumentContainer1
        '
        Me.DocumentContainer1.Controls.Add(Me.DocumentTabStrip1)
        Me.DocumentContainer1.Name = "DocumentContainer1"
        Me.DocumentContainer1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.DocumentContainer1.RootElement.Padding = New System.Windows.Forms.Padding(5)
        Me.DocumentContainer1.SizeInfo.SizeMode = Telerik.WinControls.UI.Docking.SplitPanelSizeMode.Fill
        Me.DocumentContainer1.TabIndex = 2
        Me.DocumentContainer1.ThemeName = "TelerikMetroBlue"
        '
        'DocumentTabStrip1
        '
        Me.DocumentTabStrip1.CanUpdateChildIndex = True
        Me.DocumentTabStrip1.Controls.Add(Me.TextureView)
        Me.DocumentTabStrip1.Location = New System.Drawing.Point(0, 0)
        Me.DocumentTabStrip1.Name = "DocumentTabStrip1"
        Me.DocumentTabStrip1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.DocumentTabStrip1.SelectedIndex = 0
        Me.DocumentTabStrip1.Size = New System.Drawing.Size(570, 573)
        Me.DocumentTabStrip1.TabIndex = 0
        Me.DocumentTabStrip1.TabStop = False
        Me.DocumentTabStrip1.ThemeName = "TelerikMetroBlue"
        '
        'Notify
        '
        Me.Notify.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Notify.BalloonTipTitle = "HD Studio 13"
        Me.Notify.Icon = CType(resources.GetObject("Notify.Icon"), System.Drawing.Icon)
        Me.Notify.Text = "HD Studio 13"
        Me.Notify.Visible = True
        '
        'RadStatusStrip1
        '
        Me.RadStatusStrip1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadLabelElement1, Me.RadLabelElement2})
        Me.RadStatusStrip1.Location = New System.Drawing.Point(0, 705)
        Me.RadStatusStrip1.Name = "RadStatusStrip1"
        Me.RadStatusStrip1.Size = New System.Drawing.Size(784, 25)
        Me.RadStatusStrip1.TabIndex = 5
        Me.RadStatusStrip1.Text = "RadStatusStrip1"
        Me.RadStatusStrip1.ThemeName = "TelerikMetroBlue"
        '
        'RadLabelElement1
        '
        Me.RadLabelElement1.AccessibleDescription = "All right reserved for Corvin Dale"
        Me.RadLabelElement1.AccessibleName = "All right reserved for Corvin Dale"
        Me.RadLabelElement1.Name = "RadLabelElement1"
        Me.RadStatusStrip1.SetSpring(Me.RadLabelElement1, False)
        Me.RadLabelElement1.Text = "All right reserved for Corvin Dale"
        Me.RadLabelElement1.TextWrap = True
        Me.RadLabelElement1.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'RadLabelElement2
        '
        Me.RadLabelElement2.AccessibleDescription = "ReleaseNote"
        Me.RadLabelElement2.AccessibleName = "ReleaseNote"
        Me.RadLabelElement2.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.RadLabelElement2.Name = "RadLabelElement2"
        Me.RadStatusStrip1.SetSpring(Me.RadLabelElement2, False)
        Me.RadLabelElement2.Text = "ReleaseNote"
        Me.RadLabelElement2.TextWrap = True
        Me.RadLabelElement2.Visibility = Telerik.WinControls.ElementVisibility.Visible
        '
        'Mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 730)
        Me.Controls.Add(Me.Dock)
        Me.Controls.Add(Me.RadStatusStrip1)
        Me.Controls.Add(Me.Metro)
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 768)
        Me.Name = "Mainform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HD Studio 13"
        CType(Me.Metro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Dock.ResumeLayout(False)
        Me.TextureView.ResumeLayout(False)
        CType(Me.Texturebox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextureZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadSplitContainer1.ResumeLayout(False)
        CType(Me.ToolTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolTabStrip1.ResumeLayout(False)
        Me.ToolWindow1.ResumeLayout(False)
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox2.ResumeLayout(False)
        Me.RadGroupBox2.PerformLayout()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlockSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlockType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        CType(Me.DataBlock_List, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolTabStrip3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolTabStrip3.ResumeLayout(False)
        Me.ToolWindow2.ResumeLayout(False)
        CType(Me.toggleAllTextures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartProcess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox4.ResumeLayout(False)
        Me.RadGroupBox4.PerformLayout()
        CType(Me.spineditorWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spineditorHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DocumentContainer1.ResumeLayout(False)
        CType(Me.DocumentTabStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DocumentTabStrip1.ResumeLayout(False)
        CType(Me.RadStatusStrip1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TelerikMetroBlueTheme1 As Telerik.WinControls.Themes.TelerikMetroBlueTheme
    Friend WithEvents RadTileElement1 As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents RadTileElement2 As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents RadTileElement3 As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents RadLiveTileElement1 As Telerik.WinControls.UI.RadLiveTileElement
    Friend WithEvents TileGroupElement1 As Telerik.WinControls.UI.TileGroupElement
    Friend WithEvents Metro As Telerik.WinControls.UI.RadPanorama
    Friend WithEvents TileGroupElement2 As Telerik.WinControls.UI.TileGroupElement
    Friend WithEvents OpenFile As Telerik.WinControls.UI.RadTileElement
    Friend WithEvents RadLiveTileElement2 As Telerik.WinControls.UI.RadLiveTileElement
    Friend WithEvents RadLiveTileElement4 As Telerik.WinControls.UI.RadLiveTileElement
    Friend WithEvents RadLiveTileElement3 As Telerik.WinControls.UI.RadLiveTileElement
    Friend WithEvents LiveTileFrameElement1 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents LiveTileFrameElement2 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents Dock As Telerik.WinControls.UI.Docking.RadDock
    Friend WithEvents DocumentContainer1 As Telerik.WinControls.UI.Docking.DocumentContainer
    Friend WithEvents ToolWindow1 As Telerik.WinControls.UI.Docking.ToolWindow
    Friend WithEvents ToolTabStrip1 As Telerik.WinControls.UI.Docking.ToolTabStrip
    Friend WithEvents DocumentTabStrip1 As Telerik.WinControls.UI.Docking.DocumentTabStrip
    Friend WithEvents TextureView As Telerik.WinControls.UI.Docking.DocumentWindow
    Friend WithEvents Notify As System.Windows.Forms.NotifyIcon
    Friend WithEvents Texturebox As System.Windows.Forms.PictureBox
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents DataBlock_List As Telerik.WinControls.UI.RadListControl
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBlockSize As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBlockType As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents LiveTileFrameElement3 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents LiveTileFrameElement4 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents LiveTileFrameElement5 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents LiveTileFrameElement6 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents LiveTileFrameElement7 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents LiveTileFrameElement8 As Telerik.WinControls.UI.LiveTileFrameElement
    Friend WithEvents TextureZoom As Telerik.WinControls.UI.RadTrackBar
    Friend WithEvents ToolWindow2 As Telerik.WinControls.UI.Docking.ToolWindow
    Friend WithEvents RadGroupBox4 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spineditorWidth As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents spineditorHeight As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents ToolTabStrip3 As Telerik.WinControls.UI.Docking.ToolTabStrip
    Friend WithEvents StartProcess As Telerik.WinControls.UI.RadButton
    Friend WithEvents toggleAllTextures As Telerik.WinControls.UI.RadToggleButton
    Friend WithEvents RadStatusStrip1 As Telerik.WinControls.UI.RadStatusStrip
    Friend WithEvents RadLabelElement1 As Telerik.WinControls.UI.RadLabelElement
    Friend WithEvents RadLabelElement2 As Telerik.WinControls.UI.RadLabelElement

End Class
