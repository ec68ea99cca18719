<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KCSE
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KCSE))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.Office2007StartButton1 = New DevComponents.DotNetBar.Office2007StartButton()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.SoulsComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.DifficultyComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.UnlocksComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.MissionScoreComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.HeinrichLifeComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.HeinrichFuryComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.GretchenLifeComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.GretchenFuryComboBox = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DimGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007VistaGlass
        '
        'RibbonControl1
        '
        Me.RibbonControl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RibbonControl1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonControl1.BackgroundStyle.Class = ""
        Me.RibbonControl1.CaptionVisible = True
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl1.Location = New System.Drawing.Point(5, 1)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.VistaGlass
        Me.RibbonControl1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        '
        '
        '
        Me.RibbonControl1.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton1, Me.ButtonItem1})
        Me.RibbonControl1.Size = New System.Drawing.Size(414, 166)
        Me.RibbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonControl1.TabGroupHeight = 14
        Me.RibbonControl1.TabIndex = 0
        Me.RibbonControl1.Text = "RibbonControl1"
        '
        'Office2007StartButton1
        '
        Me.Office2007StartButton1.AutoExpandOnClick = True
        Me.Office2007StartButton1.CanCustomize = False
        Me.Office2007StartButton1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.Office2007StartButton1.Image = CType(resources.GetObject("Office2007StartButton1.Image"), System.Drawing.Image)
        Me.Office2007StartButton1.ImagePaddingHorizontal = 2
        Me.Office2007StartButton1.ImagePaddingVertical = 2
        Me.Office2007StartButton1.Name = "Office2007StartButton1"
        Me.Office2007StartButton1.ShowSubItems = False
        Me.Office2007StartButton1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.Office2007StartButton1.Text = "&File"
        '
        'ItemContainer1
        '
        '
        '
        '
        Me.ItemContainer1.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer4})
        '
        'ItemContainer2
        '
        '
        '
        '
        Me.ItemContainer2.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.ItemSpacing = 0
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3})
        '
        'ItemContainer3
        '
        '
        '
        '
        Me.ItemContainer3.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem3, Me.ButtonItem4})
        '
        'ButtonItem3
        '
        Me.ButtonItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem3.Image = CType(resources.GetObject("ButtonItem3.Image"), System.Drawing.Image)
        Me.ButtonItem3.ImagePaddingHorizontal = 0
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.SubItemsExpandWidth = 24
        Me.ButtonItem3.Text = "&Open..."
        '
        'ButtonItem4
        '
        Me.ButtonItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem4.Image = CType(resources.GetObject("ButtonItem4.Image"), System.Drawing.Image)
        Me.ButtonItem4.ImagePaddingHorizontal = 4
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.SubItemsExpandWidth = 24
        Me.ButtonItem4.Text = "&Save..."
        '
        'ItemContainer4
        '
        '
        '
        '
        Me.ItemContainer4.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem13})
        '
        'ButtonItem13
        '
        Me.ButtonItem13.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem13.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem13.Image = CType(resources.GetObject("ButtonItem13.Image"), System.Drawing.Image)
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.SubItemsExpandWidth = 24
        Me.ButtonItem13.Text = "E&xit"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "&Open"
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Black
        '
        '
        '
        Me.ReflectionImage1.BackgroundStyle.Class = ""
        Me.ReflectionImage1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(0, 46)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.ReflectionEnabled = False
        Me.ReflectionImage1.Size = New System.Drawing.Size(436, 116)
        Me.ReflectionImage1.TabIndex = 1
        '
        'SoulsComboBox
        '
        Me.SoulsComboBox.DisplayMember = "Text"
        Me.SoulsComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.SoulsComboBox.FormattingEnabled = True
        Me.SoulsComboBox.ItemHeight = 14
        Me.SoulsComboBox.Items.AddRange(New Object() {Me.ComboItem1})
        Me.SoulsComboBox.Location = New System.Drawing.Point(36, 202)
        Me.SoulsComboBox.Name = "SoulsComboBox"
        Me.SoulsComboBox.Size = New System.Drawing.Size(150, 20)
        Me.SoulsComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SoulsComboBox.TabIndex = 1
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "2000000000 (Max)"
        '
        'DifficultyComboBox
        '
        Me.DifficultyComboBox.DisplayMember = "Text"
        Me.DifficultyComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.DifficultyComboBox.FormattingEnabled = True
        Me.DifficultyComboBox.ItemHeight = 14
        Me.DifficultyComboBox.Items.AddRange(New Object() {Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6})
        Me.DifficultyComboBox.Location = New System.Drawing.Point(253, 202)
        Me.DifficultyComboBox.Name = "DifficultyComboBox"
        Me.DifficultyComboBox.Size = New System.Drawing.Size(150, 20)
        Me.DifficultyComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DifficultyComboBox.TabIndex = 2
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Page"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Squire"
        '
        'ComboItem4
        '
        Me.ComboItem4.ImagePosition = System.Windows.Forms.HorizontalAlignment.Center
        Me.ComboItem4.Text = "Knight"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Hexen Knight"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Witchslayer"
        '
        'UnlocksComboBox
        '
        Me.UnlocksComboBox.DisplayMember = "Text"
        Me.UnlocksComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.UnlocksComboBox.FormattingEnabled = True
        Me.UnlocksComboBox.ItemHeight = 14
        Me.UnlocksComboBox.Items.AddRange(New Object() {Me.ComboItem7})
        Me.UnlocksComboBox.Location = New System.Drawing.Point(36, 269)
        Me.UnlocksComboBox.Name = "UnlocksComboBox"
        Me.UnlocksComboBox.Size = New System.Drawing.Size(150, 20)
        Me.UnlocksComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UnlocksComboBox.TabIndex = 3
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Unlock All"
        '
        'MissionScoreComboBox
        '
        Me.MissionScoreComboBox.DisplayMember = "Text"
        Me.MissionScoreComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.MissionScoreComboBox.FormattingEnabled = True
        Me.MissionScoreComboBox.ItemHeight = 14
        Me.MissionScoreComboBox.Items.AddRange(New Object() {Me.ComboItem8})
        Me.MissionScoreComboBox.Location = New System.Drawing.Point(253, 269)
        Me.MissionScoreComboBox.Name = "MissionScoreComboBox"
        Me.MissionScoreComboBox.Size = New System.Drawing.Size(150, 20)
        Me.MissionScoreComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MissionScoreComboBox.TabIndex = 4
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Max Score"
        '
        'HeinrichLifeComboBox
        '
        Me.HeinrichLifeComboBox.DisplayMember = "Text"
        Me.HeinrichLifeComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.HeinrichLifeComboBox.FormattingEnabled = True
        Me.HeinrichLifeComboBox.ItemHeight = 14
        Me.HeinrichLifeComboBox.Items.AddRange(New Object() {Me.ComboItem9})
        Me.HeinrichLifeComboBox.Location = New System.Drawing.Point(36, 378)
        Me.HeinrichLifeComboBox.Name = "HeinrichLifeComboBox"
        Me.HeinrichLifeComboBox.Size = New System.Drawing.Size(150, 20)
        Me.HeinrichLifeComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HeinrichLifeComboBox.TabIndex = 5
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Max/Infinite"
        '
        'HeinrichFuryComboBox
        '
        Me.HeinrichFuryComboBox.DisplayMember = "Text"
        Me.HeinrichFuryComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.HeinrichFuryComboBox.FormattingEnabled = True
        Me.HeinrichFuryComboBox.ItemHeight = 14
        Me.HeinrichFuryComboBox.Items.AddRange(New Object() {Me.ComboItem11})
        Me.HeinrichFuryComboBox.Location = New System.Drawing.Point(36, 445)
        Me.HeinrichFuryComboBox.Name = "HeinrichFuryComboBox"
        Me.HeinrichFuryComboBox.Size = New System.Drawing.Size(150, 20)
        Me.HeinrichFuryComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HeinrichFuryComboBox.TabIndex = 6
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "Max/Infinite"
        '
        'GretchenLifeComboBox
        '
        Me.GretchenLifeComboBox.DisplayMember = "Text"
        Me.GretchenLifeComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.GretchenLifeComboBox.FormattingEnabled = True
        Me.GretchenLifeComboBox.ItemHeight = 14
        Me.GretchenLifeComboBox.Items.AddRange(New Object() {Me.ComboItem10})
        Me.GretchenLifeComboBox.Location = New System.Drawing.Point(253, 378)
        Me.GretchenLifeComboBox.Name = "GretchenLifeComboBox"
        Me.GretchenLifeComboBox.Size = New System.Drawing.Size(150, 20)
        Me.GretchenLifeComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GretchenLifeComboBox.TabIndex = 7
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "Max/Infinite"
        '
        'GretchenFuryComboBox
        '
        Me.GretchenFuryComboBox.DisplayMember = "Text"
        Me.GretchenFuryComboBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.GretchenFuryComboBox.FormattingEnabled = True
        Me.GretchenFuryComboBox.ItemHeight = 14
        Me.GretchenFuryComboBox.Items.AddRange(New Object() {Me.ComboItem12})
        Me.GretchenFuryComboBox.Location = New System.Drawing.Point(253, 445)
        Me.GretchenFuryComboBox.Name = "GretchenFuryComboBox"
        Me.GretchenFuryComboBox.Size = New System.Drawing.Size(150, 20)
        Me.GretchenFuryComboBox.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.GretchenFuryComboBox.TabIndex = 8
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "Max/Not Infinite"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label1.Location = New System.Drawing.Point(33, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Souls:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label2.Location = New System.Drawing.Point(250, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Difficulty:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label3.Location = New System.Drawing.Point(33, 250)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Unlocks:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label4.Location = New System.Drawing.Point(250, 250)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 16)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Mission Score:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label5.Location = New System.Drawing.Point(33, 359)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Life:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label6.Location = New System.Drawing.Point(33, 426)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Fury:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label7.Location = New System.Drawing.Point(250, 359)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Life:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label8.Location = New System.Drawing.Point(250, 426)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Fury:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label9.Location = New System.Drawing.Point(33, 329)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 16)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Heinrich:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Label10.Location = New System.Drawing.Point(250, 329)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Gretchen:"
        '
        'KCSE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(424, 492)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GretchenFuryComboBox)
        Me.Controls.Add(Me.GretchenLifeComboBox)
        Me.Controls.Add(Me.HeinrichFuryComboBox)
        Me.Controls.Add(Me.HeinrichLifeComboBox)
        Me.Controls.Add(Me.MissionScoreComboBox)
        Me.Controls.Add(Me.UnlocksComboBox)
        Me.Controls.Add(Me.DifficultyComboBox)
        Me.Controls.Add(Me.ReflectionImage1)
        Me.Controls.Add(Me.SoulsComboBox)
        Me.Controls.Add(Me.RibbonControl1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(424, 492)
        Me.MinimumSize = New System.Drawing.Size(424, 492)
        Me.Name = "KCSE"
        Me.Opacity = 0.95R
        Me.Text = "Knights Contract Save Editor v3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents Office2007StartButton1 As DevComponents.DotNetBar.Office2007StartButton
    Friend WithEvents ItemContainer1 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer2 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemContainer3 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainer4 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents SoulsComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents DifficultyComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents UnlocksComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents MissionScoreComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents HeinrichLifeComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents HeinrichFuryComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GretchenLifeComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GretchenFuryComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem

End Class
