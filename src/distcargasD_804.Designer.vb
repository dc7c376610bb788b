<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class distcargasD_804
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(distcargasD_804))
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.btncalc_804 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.barra_804 = New C1.Win.C1Ribbon.RibbonProgressBar()
        Me.RibbonLabel2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.tabdatos_804 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnclt2_804 = New System.Windows.Forms.Button()
        Me.btnedit2_804 = New System.Windows.Forms.Button()
        Me.btndel2_804 = New System.Windows.Forms.Button()
        Me.btnadd2_804 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txte_804 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtp_804 = New System.Windows.Forms.TextBox()
        Me.grid2_804 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnclt_804 = New System.Windows.Forms.Button()
        Me.btnedit_804 = New System.Windows.Forms.Button()
        Me.btndel_804 = New System.Windows.Forms.Button()
        Me.btnadd_804 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txti_804 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtx_804 = New System.Windows.Forms.TextBox()
        Me.grid1_804 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txta_804 = New System.Windows.Forms.TextBox()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtres_804 = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.C1ThemeController1 = New C1.Win.C1Themes.C1ThemeController()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabdatos_804, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabdatos_804.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grid2_804, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grid1_804, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.AutoSizeElement = C1.Framework.AutoSizeElement.Width
        Me.C1StatusBar1.LeftPaneItems.Add(Me.btncalc_804)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonButton1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.barra_804)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 484)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonLabel2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton3)
        Me.C1StatusBar1.Size = New System.Drawing.Size(788, 22)
        Me.C1ThemeController1.SetTheme(Me.C1StatusBar1, "VS2013Light")
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Custom
        '
        'btncalc_804
        '
        Me.btncalc_804.Name = "btncalc_804"
        Me.btncalc_804.SmallImage = CType(resources.GetObject("btncalc_804.SmallImage"), System.Drawing.Image)
        '
        'RibbonButton1
        '
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.SmallImage = CType(resources.GetObject("RibbonButton1.SmallImage"), System.Drawing.Image)
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Results: Not available"
        '
        'barra_804
        '
        Me.barra_804.Name = "barra_804"
        '
        'RibbonLabel2
        '
        Me.RibbonLabel2.Name = "RibbonLabel2"
        Me.RibbonLabel2.Text = "MKS"
        '
        'RibbonButton2
        '
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.SmallImage = CType(resources.GetObject("RibbonButton2.SmallImage"), System.Drawing.Image)
        '
        'RibbonButton3
        '
        Me.RibbonButton3.Name = "RibbonButton3"
        Me.RibbonButton3.SmallImage = CType(resources.GetObject("RibbonButton3.SmallImage"), System.Drawing.Image)
        '
        'tabdatos_804
        '
        Me.tabdatos_804.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tabdatos_804.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tabdatos_804.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabdatos_804.Controls.Add(Me.C1DockingTabPage1)
        Me.tabdatos_804.Controls.Add(Me.C1DockingTabPage2)
        Me.tabdatos_804.HotTrack = True
        Me.tabdatos_804.Location = New System.Drawing.Point(0, 0)
        Me.tabdatos_804.Name = "tabdatos_804"
        Me.tabdatos_804.Size = New System.Drawing.Size(788, 485)
        Me.tabdatos_804.TabIndex = 1
        Me.tabdatos_804.TabLayout = C1.Win.C1Command.ButtonLayoutEnum.TextBelowImage
        Me.tabdatos_804.TabSizeMode = C1.Win.C1Command.TabSizeModeEnum.FixedSize
        Me.tabdatos_804.TabsShowFocusCues = False
        Me.tabdatos_804.TabsSpacing = 2
        Me.tabdatos_804.TabStyle = C1.Win.C1Command.TabStyleEnum.VisualStudio
        Me.C1ThemeController1.SetTheme(Me.tabdatos_804, "VS2013Light")
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage1.Image = CType(resources.GetObject("C1DockingTabPage1.Image"), System.Drawing.Image)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(60, 1)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(727, 483)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Geometry"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.C1ThemeController1.SetTheme(Me.GroupBox1, "(default)")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnclt2_804)
        Me.GroupBox3.Controls.Add(Me.btnedit2_804)
        Me.GroupBox3.Controls.Add(Me.btndel2_804)
        Me.GroupBox3.Controls.Add(Me.btnadd2_804)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txte_804)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtp_804)
        Me.GroupBox3.Controls.Add(Me.grid2_804)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 230)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(302, 180)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Loads"
        Me.C1ThemeController1.SetTheme(Me.GroupBox3, "(default)")
        '
        'btnclt2_804
        '
        Me.btnclt2_804.Image = CType(resources.GetObject("btnclt2_804.Image"), System.Drawing.Image)
        Me.btnclt2_804.Location = New System.Drawing.Point(270, 110)
        Me.btnclt2_804.Name = "btnclt2_804"
        Me.btnclt2_804.Size = New System.Drawing.Size(24, 21)
        Me.btnclt2_804.TabIndex = 5
        Me.C1ThemeController1.SetTheme(Me.btnclt2_804, "(default)")
        Me.btnclt2_804.UseVisualStyleBackColor = True
        '
        'btnedit2_804
        '
        Me.btnedit2_804.Image = CType(resources.GetObject("btnedit2_804.Image"), System.Drawing.Image)
        Me.btnedit2_804.Location = New System.Drawing.Point(270, 83)
        Me.btnedit2_804.Name = "btnedit2_804"
        Me.btnedit2_804.Size = New System.Drawing.Size(24, 21)
        Me.btnedit2_804.TabIndex = 4
        Me.C1ThemeController1.SetTheme(Me.btnedit2_804, "(default)")
        Me.btnedit2_804.UseVisualStyleBackColor = True
        '
        'btndel2_804
        '
        Me.btndel2_804.Image = CType(resources.GetObject("btndel2_804.Image"), System.Drawing.Image)
        Me.btndel2_804.Location = New System.Drawing.Point(270, 56)
        Me.btndel2_804.Name = "btndel2_804"
        Me.btndel2_804.Size = New System.Drawing.Size(24, 21)
        Me.btndel2_804.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.btndel2_804, "(default)")
        Me.btndel2_804.UseVisualStyleBackColor = True
        '
        'btnadd2_804
        '
        Me.btnadd2_804.Image = CType(resources.GetObject("btnadd2_804.Image"), System.Drawing.Image)
        Me.btnadd2_804.Location = New System.Drawing.Point(270, 29)
        Me.btnadd2_804.Name = "btnadd2_804"
        Me.btnadd2_804.Size = New System.Drawing.Size(24, 21)
        Me.btnadd2_804.TabIndex = 2
        Me.C1ThemeController1.SetTheme(Me.btnadd2_804, "(default)")
        Me.btnadd2_804.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "P [T]"
        Me.C1ThemeController1.SetTheme(Me.Label4, "(default)")
        '
        'txte_804
        '
        Me.txte_804.Location = New System.Drawing.Point(152, 149)
        Me.txte_804.Name = "txte_804"
        Me.txte_804.Size = New System.Drawing.Size(53, 20)
        Me.txte_804.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.txte_804, "(default)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(110, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "e [cm]"
        Me.C1ThemeController1.SetTheme(Me.Label5, "(default)")
        '
        'txtp_804
        '
        Me.txtp_804.Location = New System.Drawing.Point(42, 149)
        Me.txtp_804.Name = "txtp_804"
        Me.txtp_804.Size = New System.Drawing.Size(53, 20)
        Me.txtp_804.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.txtp_804, "(default)")
        '
        'grid2_804
        '
        Me.grid2_804.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grid2_804.AllowEditing = False
        Me.grid2_804.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.grid2_804.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.grid2_804.BackColor = System.Drawing.Color.White
        Me.grid2_804.ColumnInfo = resources.GetString("grid2_804.ColumnInfo")
        Me.grid2_804.ForeColor = System.Drawing.Color.Black
        Me.grid2_804.Location = New System.Drawing.Point(9, 29)
        Me.grid2_804.Name = "grid2_804"
        Me.grid2_804.Rows.Count = 2
        Me.grid2_804.Rows.DefaultSize = 19
        Me.grid2_804.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grid2_804.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.Rows
        Me.grid2_804.Size = New System.Drawing.Size(255, 110)
        Me.grid2_804.StyleInfo = resources.GetString("grid2_804.StyleInfo")
        Me.grid2_804.TabIndex = 6
        Me.C1ThemeController1.SetTheme(Me.grid2_804, "VS2013Light")
        Me.grid2_804.Tree.LineColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(399, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(314, 225)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnclt_804)
        Me.GroupBox2.Controls.Add(Me.btnedit_804)
        Me.GroupBox2.Controls.Add(Me.btndel_804)
        Me.GroupBox2.Controls.Add(Me.btnadd_804)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txti_804)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtx_804)
        Me.GroupBox2.Controls.Add(Me.grid1_804)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txta_804)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(302, 205)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dimensions"
        Me.C1ThemeController1.SetTheme(Me.GroupBox2, "(default)")
        '
        'btnclt_804
        '
        Me.btnclt_804.Image = CType(resources.GetObject("btnclt_804.Image"), System.Drawing.Image)
        Me.btnclt_804.Location = New System.Drawing.Point(270, 136)
        Me.btnclt_804.Name = "btnclt_804"
        Me.btnclt_804.Size = New System.Drawing.Size(24, 21)
        Me.btnclt_804.TabIndex = 6
        Me.C1ThemeController1.SetTheme(Me.btnclt_804, "(default)")
        Me.btnclt_804.UseVisualStyleBackColor = True
        '
        'btnedit_804
        '
        Me.btnedit_804.Image = CType(resources.GetObject("btnedit_804.Image"), System.Drawing.Image)
        Me.btnedit_804.Location = New System.Drawing.Point(270, 109)
        Me.btnedit_804.Name = "btnedit_804"
        Me.btnedit_804.Size = New System.Drawing.Size(24, 21)
        Me.btnedit_804.TabIndex = 5
        Me.C1ThemeController1.SetTheme(Me.btnedit_804, "(default)")
        Me.btnedit_804.UseVisualStyleBackColor = True
        '
        'btndel_804
        '
        Me.btndel_804.Image = CType(resources.GetObject("btndel_804.Image"), System.Drawing.Image)
        Me.btndel_804.Location = New System.Drawing.Point(270, 82)
        Me.btndel_804.Name = "btndel_804"
        Me.btndel_804.Size = New System.Drawing.Size(24, 21)
        Me.btndel_804.TabIndex = 4
        Me.C1ThemeController1.SetTheme(Me.btndel_804, "(default)")
        Me.btndel_804.UseVisualStyleBackColor = True
        '
        'btnadd_804
        '
        Me.btnadd_804.Image = CType(resources.GetObject("btnadd_804.Image"), System.Drawing.Image)
        Me.btnadd_804.Location = New System.Drawing.Point(270, 55)
        Me.btnadd_804.Name = "btnadd_804"
        Me.btnadd_804.Size = New System.Drawing.Size(24, 21)
        Me.btnadd_804.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.btnadd_804, "(default)")
        Me.btnadd_804.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(117, 178)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "I [cm4]"
        Me.C1ThemeController1.SetTheme(Me.Label3, "(default)")
        '
        'txti_804
        '
        Me.txti_804.Location = New System.Drawing.Point(162, 175)
        Me.txti_804.Name = "txti_804"
        Me.txti_804.Size = New System.Drawing.Size(53, 20)
        Me.txti_804.TabIndex = 2
        Me.txti_804.Text = "1"
        Me.C1ThemeController1.SetTheme(Me.txti_804, "(default)")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "X [cm]"
        Me.C1ThemeController1.SetTheme(Me.Label2, "(default)")
        '
        'txtx_804
        '
        Me.txtx_804.Location = New System.Drawing.Point(49, 175)
        Me.txtx_804.Name = "txtx_804"
        Me.txtx_804.Size = New System.Drawing.Size(53, 20)
        Me.txtx_804.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.txtx_804, "(default)")
        '
        'grid1_804
        '
        Me.grid1_804.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grid1_804.AllowEditing = False
        Me.grid1_804.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.grid1_804.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.grid1_804.BackColor = System.Drawing.Color.White
        Me.grid1_804.ColumnInfo = resources.GetString("grid1_804.ColumnInfo")
        Me.grid1_804.ForeColor = System.Drawing.Color.Black
        Me.grid1_804.Location = New System.Drawing.Point(9, 55)
        Me.grid1_804.Name = "grid1_804"
        Me.grid1_804.Rows.Count = 2
        Me.grid1_804.Rows.DefaultSize = 19
        Me.grid1_804.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grid1_804.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.Rows
        Me.grid1_804.Size = New System.Drawing.Size(255, 110)
        Me.grid1_804.StyleInfo = resources.GetString("grid1_804.StyleInfo")
        Me.grid1_804.TabIndex = 7
        Me.C1ThemeController1.SetTheme(Me.grid1_804, "VS2013Light")
        Me.grid1_804.Tree.LineColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "A [cm]"
        Me.C1ThemeController1.SetTheme(Me.Label1, "(default)")
        '
        'txta_804
        '
        Me.txta_804.Location = New System.Drawing.Point(49, 19)
        Me.txta_804.Name = "txta_804"
        Me.txta_804.Size = New System.Drawing.Size(53, 20)
        Me.txta_804.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.txta_804, "(default)")
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox4)
        Me.C1DockingTabPage2.Image = CType(resources.GetObject("C1DockingTabPage2.Image"), System.Drawing.Image)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(60, 1)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(727, 483)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Results"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.txtres_804)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.C1ThemeController1.SetTheme(Me.GroupBox4, "(default)")
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(480, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(233, 200)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'txtres_804
        '
        Me.txtres_804.Location = New System.Drawing.Point(15, 19)
        Me.txtres_804.Name = "txtres_804"
        Me.txtres_804.Size = New System.Drawing.Size(388, 341)
        Me.txtres_804.TabIndex = 1
        Me.txtres_804.Text = ""
        '
        'Timer1
        '
        '
        'distcargasD_804
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabdatos_804)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "distcargasD_804"
        Me.Text = "Distcargas D"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabdatos_804, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabdatos_804.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grid2_804, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grid1_804, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents tabdatos_804 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents C1ThemeController1 As C1.Win.C1Themes.C1ThemeController
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txta_804 As System.Windows.Forms.TextBox
    Friend WithEvents grid1_804 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txti_804 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtx_804 As System.Windows.Forms.TextBox
    Friend WithEvents btnclt_804 As System.Windows.Forms.Button
    Friend WithEvents btnedit_804 As System.Windows.Forms.Button
    Friend WithEvents btndel_804 As System.Windows.Forms.Button
    Friend WithEvents btnadd_804 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnclt2_804 As System.Windows.Forms.Button
    Friend WithEvents btnedit2_804 As System.Windows.Forms.Button
    Friend WithEvents btndel2_804 As System.Windows.Forms.Button
    Friend WithEvents btnadd2_804 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txte_804 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtp_804 As System.Windows.Forms.TextBox
    Friend WithEvents grid2_804 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtres_804 As System.Windows.Forms.RichTextBox
    Friend WithEvents btncalc_804 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents barra_804 As C1.Win.C1Ribbon.RibbonProgressBar
    Friend WithEvents RibbonLabel2 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
