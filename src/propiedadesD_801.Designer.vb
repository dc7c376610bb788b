<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class propiedadesD_801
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(propiedadesD_801))
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.btncalc_801 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.barra_801 = New C1.Win.C1Ribbon.RibbonProgressBar()
        Me.RibbonLabel2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.tabdatos_801 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.picbox1_801 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtte_801 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txttw_801 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txttf2_801 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txttf1_801 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtdelta_801 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txth_801 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtb3_801 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtb2_801 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtb1_801 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnsecc101_801 = New System.Windows.Forms.Button()
        Me.btnsecc11_801 = New System.Windows.Forms.Button()
        Me.btnsecc10_801 = New System.Windows.Forms.Button()
        Me.btnsecc9_801 = New System.Windows.Forms.Button()
        Me.btnsecc8_801 = New System.Windows.Forms.Button()
        Me.btnsecc7_801 = New System.Windows.Forms.Button()
        Me.btnsecc6_801 = New System.Windows.Forms.Button()
        Me.btnsecc5_801 = New System.Windows.Forms.Button()
        Me.btnsecc4_801 = New System.Windows.Forms.Button()
        Me.btnsecc3_801 = New System.Windows.Forms.Button()
        Me.btnsecc2_801 = New System.Windows.Forms.Button()
        Me.btnsecc1_801 = New System.Windows.Forms.Button()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.picbox2_801 = New System.Windows.Forms.PictureBox()
        Me.btncopy_801 = New System.Windows.Forms.Button()
        Me.btnsave_801 = New System.Windows.Forms.Button()
        Me.chart1_801 = New C1.Win.C1Chart.C1Chart()
        Me.txtres_801 = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.C1ThemeController1 = New C1.Win.C1Themes.C1ThemeController()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabdatos_801, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabdatos_801.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picbox1_801, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picbox2_801, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart1_801, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.AutoSizeElement = C1.Framework.AutoSizeElement.Width
        Me.C1StatusBar1.LeftPaneItems.Add(Me.btncalc_801)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonButton1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.barra_801)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 484)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonLabel2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton3)
        Me.C1StatusBar1.Size = New System.Drawing.Size(788, 22)
        Me.C1ThemeController1.SetTheme(Me.C1StatusBar1, "VS2013Light")
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Custom
        '
        'btncalc_801
        '
        Me.btncalc_801.Name = "btncalc_801"
        Me.btncalc_801.SmallImage = CType(resources.GetObject("btncalc_801.SmallImage"), System.Drawing.Image)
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
        'barra_801
        '
        Me.barra_801.Name = "barra_801"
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
        'tabdatos_801
        '
        Me.tabdatos_801.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tabdatos_801.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tabdatos_801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabdatos_801.Controls.Add(Me.C1DockingTabPage1)
        Me.tabdatos_801.Controls.Add(Me.C1DockingTabPage2)
        Me.tabdatos_801.HotTrack = True
        Me.tabdatos_801.Location = New System.Drawing.Point(0, 0)
        Me.tabdatos_801.Name = "tabdatos_801"
        Me.tabdatos_801.Size = New System.Drawing.Size(788, 485)
        Me.tabdatos_801.TabIndex = 1
        Me.tabdatos_801.TabLayout = C1.Win.C1Command.ButtonLayoutEnum.Scroll
        Me.tabdatos_801.TabSizeMode = C1.Win.C1Command.TabSizeModeEnum.FillRows
        Me.tabdatos_801.TabsShowFocusCues = False
        Me.tabdatos_801.TabsSpacing = 2
        Me.tabdatos_801.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2010
        Me.C1ThemeController1.SetTheme(Me.tabdatos_801, "VS2013Light")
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
        Me.GroupBox1.Controls.Add(Me.picbox1_801)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.C1ThemeController1.SetTheme(Me.GroupBox1, "(default)")
        '
        'picbox1_801
        '
        Me.picbox1_801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picbox1_801.Image = CType(resources.GetObject("picbox1_801.Image"), System.Drawing.Image)
        Me.picbox1_801.Location = New System.Drawing.Point(541, 19)
        Me.picbox1_801.Name = "picbox1_801"
        Me.picbox1_801.Size = New System.Drawing.Size(172, 182)
        Me.picbox1_801.TabIndex = 2
        Me.picbox1_801.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtte_801)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txttw_801)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txttf2_801)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txttf1_801)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtdelta_801)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txth_801)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtb3_801)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.txtb2_801)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtb1_801)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 169)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(252, 170)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dimensions"
        Me.C1ThemeController1.SetTheme(Me.GroupBox3, "(default)")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(130, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "te [mm]"
        Me.C1ThemeController1.SetTheme(Me.Label9, "(default)")
        '
        'txtte_801
        '
        Me.txtte_801.Location = New System.Drawing.Point(177, 139)
        Me.txtte_801.Name = "txtte_801"
        Me.txtte_801.Size = New System.Drawing.Size(53, 20)
        Me.txtte_801.TabIndex = 8
        Me.C1ThemeController1.SetTheme(Me.txtte_801, "(default)")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "δ [⁰]"
        Me.C1ThemeController1.SetTheme(Me.Label8, "(default)")
        '
        'txttw_801
        '
        Me.txttw_801.Location = New System.Drawing.Point(177, 79)
        Me.txttw_801.Name = "txttw_801"
        Me.txttw_801.Size = New System.Drawing.Size(53, 20)
        Me.txttw_801.TabIndex = 6
        Me.C1ThemeController1.SetTheme(Me.txttw_801, "(default)")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(128, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "tw [mm]"
        Me.C1ThemeController1.SetTheme(Me.Label7, "(default)")
        '
        'txttf2_801
        '
        Me.txttf2_801.Location = New System.Drawing.Point(177, 49)
        Me.txttf2_801.Name = "txttf2_801"
        Me.txttf2_801.Size = New System.Drawing.Size(53, 20)
        Me.txttf2_801.TabIndex = 5
        Me.C1ThemeController1.SetTheme(Me.txttf2_801, "(default)")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(127, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "tf2 [mm]"
        Me.C1ThemeController1.SetTheme(Me.Label6, "(default)")
        '
        'txttf1_801
        '
        Me.txttf1_801.Location = New System.Drawing.Point(177, 19)
        Me.txttf1_801.Name = "txttf1_801"
        Me.txttf1_801.Size = New System.Drawing.Size(53, 20)
        Me.txttf1_801.TabIndex = 4
        Me.C1ThemeController1.SetTheme(Me.txttf1_801, "(default)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(127, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "tf1 [mm]"
        Me.C1ThemeController1.SetTheme(Me.Label5, "(default)")
        '
        'txtdelta_801
        '
        Me.txtdelta_801.Location = New System.Drawing.Point(56, 139)
        Me.txtdelta_801.Name = "txtdelta_801"
        Me.txtdelta_801.Size = New System.Drawing.Size(53, 20)
        Me.txtdelta_801.TabIndex = 7
        Me.C1ThemeController1.SetTheme(Me.txtdelta_801, "(default)")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "h [cm]"
        Me.C1ThemeController1.SetTheme(Me.Label4, "(default)")
        '
        'txth_801
        '
        Me.txth_801.Location = New System.Drawing.Point(56, 109)
        Me.txth_801.Name = "txth_801"
        Me.txth_801.Size = New System.Drawing.Size(53, 20)
        Me.txth_801.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.txth_801, "(default)")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "b3 [cm]"
        Me.C1ThemeController1.SetTheme(Me.Label3, "(default)")
        '
        'txtb3_801
        '
        Me.txtb3_801.Location = New System.Drawing.Point(56, 79)
        Me.txtb3_801.Name = "txtb3_801"
        Me.txtb3_801.Size = New System.Drawing.Size(53, 20)
        Me.txtb3_801.TabIndex = 2
        Me.C1ThemeController1.SetTheme(Me.txtb3_801, "(default)")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "b2 [cm]"
        Me.C1ThemeController1.SetTheme(Me.Label2, "(default)")
        '
        'txtb2_801
        '
        Me.txtb2_801.Location = New System.Drawing.Point(56, 49)
        Me.txtb2_801.Name = "txtb2_801"
        Me.txtb2_801.Size = New System.Drawing.Size(53, 20)
        Me.txtb2_801.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.txtb2_801, "(default)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "b1 [cm]"
        Me.C1ThemeController1.SetTheme(Me.Label1, "(default)")
        '
        'txtb1_801
        '
        Me.txtb1_801.Location = New System.Drawing.Point(56, 19)
        Me.txtb1_801.Name = "txtb1_801"
        Me.txtb1_801.Size = New System.Drawing.Size(53, 20)
        Me.txtb1_801.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.txtb1_801, "(default)")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnsecc101_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc11_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc10_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc9_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc8_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc7_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc6_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc5_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc4_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc3_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc2_801)
        Me.GroupBox2.Controls.Add(Me.btnsecc1_801)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(252, 144)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Section"
        Me.C1ThemeController1.SetTheme(Me.GroupBox2, "(default)")
        '
        'btnsecc101_801
        '
        Me.btnsecc101_801.Image = CType(resources.GetObject("btnsecc101_801.Image"), System.Drawing.Image)
        Me.btnsecc101_801.Location = New System.Drawing.Point(6, 101)
        Me.btnsecc101_801.Name = "btnsecc101_801"
        Me.btnsecc101_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc101_801.TabIndex = 11
        Me.C1ThemeController1.SetTheme(Me.btnsecc101_801, "(default)")
        Me.btnsecc101_801.UseVisualStyleBackColor = True
        '
        'btnsecc11_801
        '
        Me.btnsecc11_801.Image = CType(resources.GetObject("btnsecc11_801.Image"), System.Drawing.Image)
        Me.btnsecc11_801.Location = New System.Drawing.Point(170, 60)
        Me.btnsecc11_801.Name = "btnsecc11_801"
        Me.btnsecc11_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc11_801.TabIndex = 10
        Me.C1ThemeController1.SetTheme(Me.btnsecc11_801, "(default)")
        Me.btnsecc11_801.UseVisualStyleBackColor = True
        '
        'btnsecc10_801
        '
        Me.btnsecc10_801.Image = CType(resources.GetObject("btnsecc10_801.Image"), System.Drawing.Image)
        Me.btnsecc10_801.Location = New System.Drawing.Point(129, 60)
        Me.btnsecc10_801.Name = "btnsecc10_801"
        Me.btnsecc10_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc10_801.TabIndex = 9
        Me.C1ThemeController1.SetTheme(Me.btnsecc10_801, "(default)")
        Me.btnsecc10_801.UseVisualStyleBackColor = True
        '
        'btnsecc9_801
        '
        Me.btnsecc9_801.Image = CType(resources.GetObject("btnsecc9_801.Image"), System.Drawing.Image)
        Me.btnsecc9_801.Location = New System.Drawing.Point(88, 60)
        Me.btnsecc9_801.Name = "btnsecc9_801"
        Me.btnsecc9_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc9_801.TabIndex = 8
        Me.C1ThemeController1.SetTheme(Me.btnsecc9_801, "(default)")
        Me.btnsecc9_801.UseVisualStyleBackColor = True
        '
        'btnsecc8_801
        '
        Me.btnsecc8_801.Image = CType(resources.GetObject("btnsecc8_801.Image"), System.Drawing.Image)
        Me.btnsecc8_801.Location = New System.Drawing.Point(47, 60)
        Me.btnsecc8_801.Name = "btnsecc8_801"
        Me.btnsecc8_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc8_801.TabIndex = 7
        Me.C1ThemeController1.SetTheme(Me.btnsecc8_801, "(default)")
        Me.btnsecc8_801.UseVisualStyleBackColor = True
        '
        'btnsecc7_801
        '
        Me.btnsecc7_801.Image = CType(resources.GetObject("btnsecc7_801.Image"), System.Drawing.Image)
        Me.btnsecc7_801.Location = New System.Drawing.Point(6, 60)
        Me.btnsecc7_801.Name = "btnsecc7_801"
        Me.btnsecc7_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc7_801.TabIndex = 6
        Me.C1ThemeController1.SetTheme(Me.btnsecc7_801, "(default)")
        Me.btnsecc7_801.UseVisualStyleBackColor = True
        '
        'btnsecc6_801
        '
        Me.btnsecc6_801.Image = CType(resources.GetObject("btnsecc6_801.Image"), System.Drawing.Image)
        Me.btnsecc6_801.Location = New System.Drawing.Point(211, 19)
        Me.btnsecc6_801.Name = "btnsecc6_801"
        Me.btnsecc6_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc6_801.TabIndex = 5
        Me.C1ThemeController1.SetTheme(Me.btnsecc6_801, "(default)")
        Me.btnsecc6_801.UseVisualStyleBackColor = True
        '
        'btnsecc5_801
        '
        Me.btnsecc5_801.Image = CType(resources.GetObject("btnsecc5_801.Image"), System.Drawing.Image)
        Me.btnsecc5_801.Location = New System.Drawing.Point(170, 19)
        Me.btnsecc5_801.Name = "btnsecc5_801"
        Me.btnsecc5_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc5_801.TabIndex = 4
        Me.C1ThemeController1.SetTheme(Me.btnsecc5_801, "(default)")
        Me.btnsecc5_801.UseVisualStyleBackColor = True
        '
        'btnsecc4_801
        '
        Me.btnsecc4_801.Image = CType(resources.GetObject("btnsecc4_801.Image"), System.Drawing.Image)
        Me.btnsecc4_801.Location = New System.Drawing.Point(129, 19)
        Me.btnsecc4_801.Name = "btnsecc4_801"
        Me.btnsecc4_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc4_801.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.btnsecc4_801, "(default)")
        Me.btnsecc4_801.UseVisualStyleBackColor = True
        '
        'btnsecc3_801
        '
        Me.btnsecc3_801.Image = CType(resources.GetObject("btnsecc3_801.Image"), System.Drawing.Image)
        Me.btnsecc3_801.Location = New System.Drawing.Point(88, 19)
        Me.btnsecc3_801.Name = "btnsecc3_801"
        Me.btnsecc3_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc3_801.TabIndex = 2
        Me.C1ThemeController1.SetTheme(Me.btnsecc3_801, "(default)")
        Me.btnsecc3_801.UseVisualStyleBackColor = True
        '
        'btnsecc2_801
        '
        Me.btnsecc2_801.Image = CType(resources.GetObject("btnsecc2_801.Image"), System.Drawing.Image)
        Me.btnsecc2_801.Location = New System.Drawing.Point(47, 19)
        Me.btnsecc2_801.Name = "btnsecc2_801"
        Me.btnsecc2_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc2_801.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.btnsecc2_801, "(default)")
        Me.btnsecc2_801.UseVisualStyleBackColor = True
        '
        'btnsecc1_801
        '
        Me.btnsecc1_801.Image = CType(resources.GetObject("btnsecc1_801.Image"), System.Drawing.Image)
        Me.btnsecc1_801.Location = New System.Drawing.Point(6, 19)
        Me.btnsecc1_801.Name = "btnsecc1_801"
        Me.btnsecc1_801.Size = New System.Drawing.Size(35, 35)
        Me.btnsecc1_801.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.btnsecc1_801, "(default)")
        Me.btnsecc1_801.UseVisualStyleBackColor = True
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox4)
        Me.C1DockingTabPage2.Image = CType(resources.GetObject("C1DockingTabPage2.Image"), System.Drawing.Image)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(60, 1)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(727, 483)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Properties"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.picbox2_801)
        Me.GroupBox4.Controls.Add(Me.btncopy_801)
        Me.GroupBox4.Controls.Add(Me.btnsave_801)
        Me.GroupBox4.Controls.Add(Me.chart1_801)
        Me.GroupBox4.Controls.Add(Me.txtres_801)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.C1ThemeController1.SetTheme(Me.GroupBox4, "(default)")
        '
        'picbox2_801
        '
        Me.picbox2_801.Image = CType(resources.GetObject("picbox2_801.Image"), System.Drawing.Image)
        Me.picbox2_801.Location = New System.Drawing.Point(359, 366)
        Me.picbox2_801.Name = "picbox2_801"
        Me.picbox2_801.Size = New System.Drawing.Size(44, 44)
        Me.picbox2_801.TabIndex = 4
        Me.picbox2_801.TabStop = False
        '
        'btncopy_801
        '
        Me.btncopy_801.Image = CType(resources.GetObject("btncopy_801.Image"), System.Drawing.Image)
        Me.btncopy_801.Location = New System.Drawing.Point(682, 329)
        Me.btncopy_801.Name = "btncopy_801"
        Me.btncopy_801.Size = New System.Drawing.Size(31, 35)
        Me.btncopy_801.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.btncopy_801, "(default)")
        Me.btncopy_801.UseVisualStyleBackColor = True
        '
        'btnsave_801
        '
        Me.btnsave_801.Image = CType(resources.GetObject("btnsave_801.Image"), System.Drawing.Image)
        Me.btnsave_801.Location = New System.Drawing.Point(322, 375)
        Me.btnsave_801.Name = "btnsave_801"
        Me.btnsave_801.Size = New System.Drawing.Size(31, 35)
        Me.btnsave_801.TabIndex = 2
        Me.C1ThemeController1.SetTheme(Me.btnsave_801, "(default)")
        Me.btnsave_801.UseVisualStyleBackColor = True
        '
        'chart1_801
        '
        Me.chart1_801.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.chart1_801.Location = New System.Drawing.Point(409, 19)
        Me.chart1_801.Name = "chart1_801"
        Me.chart1_801.PropBag = resources.GetString("chart1_801.PropBag")
        Me.chart1_801.Size = New System.Drawing.Size(304, 304)
        Me.chart1_801.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.chart1_801, "(default)")
        '
        'txtres_801
        '
        Me.txtres_801.Location = New System.Drawing.Point(15, 19)
        Me.txtres_801.Name = "txtres_801"
        Me.txtres_801.Size = New System.Drawing.Size(388, 341)
        Me.txtres_801.TabIndex = 0
        Me.txtres_801.Text = ""
        '
        'Timer1
        '
        '
        'propiedadesD_801
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabdatos_801)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "propiedadesD_801"
        Me.Text = "Propiedades D"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabdatos_801, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabdatos_801.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.picbox1_801, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.picbox2_801, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart1_801, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents tabdatos_801 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1ThemeController1 As C1.Win.C1Themes.C1ThemeController
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents picbox1_801 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsecc101_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc11_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc10_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc9_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc8_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc7_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc6_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc5_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc4_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc3_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc2_801 As System.Windows.Forms.Button
    Friend WithEvents btnsecc1_801 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtb1_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtte_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txttw_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txttf2_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txttf1_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtdelta_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txth_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtb3_801 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtb2_801 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtres_801 As System.Windows.Forms.RichTextBox
    Friend WithEvents chart1_801 As C1.Win.C1Chart.C1Chart
    Friend WithEvents picbox2_801 As System.Windows.Forms.PictureBox
    Friend WithEvents btncopy_801 As System.Windows.Forms.Button
    Friend WithEvents btnsave_801 As System.Windows.Forms.Button
    Friend WithEvents btncalc_801 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents barra_801 As C1.Win.C1Ribbon.RibbonProgressBar
    Friend WithEvents RibbonLabel2 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonButton1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton3 As C1.Win.C1Ribbon.RibbonButton
End Class
