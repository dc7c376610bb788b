<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class empujesD_803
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(empujesD_803))
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.btncalc_803 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.barra_803 = New C1.Win.C1Ribbon.RibbonProgressBar()
        Me.RibbonLabel2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.tabdatos_803 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.check4_803 = New System.Windows.Forms.CheckBox()
        Me.picbox3_803 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtx2_803 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtx1_803 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtp_803 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.check2_803 = New System.Windows.Forms.CheckBox()
        Me.combopuntos_803 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.check3_803 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtkv_803 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtkh_803 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.slider_803 = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtdeltah_803 = New System.Windows.Forms.TextBox()
        Me.picbox2_803 = New System.Windows.Forms.PictureBox()
        Me.btnsoildb_803 = New System.Windows.Forms.Button()
        Me.btnrefresh_803 = New System.Windows.Forms.Button()
        Me.combosuelo_803 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.picbox1_803 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.combobeta_803 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.check1_803 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtteta_803 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtdelta_803 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txthw_803 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtha_803 = New System.Windows.Forms.TextBox()
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblwarn1_803 = New System.Windows.Forms.PictureBox()
        Me.btncopy_803 = New System.Windows.Forms.Button()
        Me.opcion3_803 = New System.Windows.Forms.RadioButton()
        Me.opcion2_803 = New System.Windows.Forms.RadioButton()
        Me.opcion1_803 = New System.Windows.Forms.RadioButton()
        Me.chart1_803 = New C1.Win.C1Chart.C1Chart()
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblwarn2_803 = New System.Windows.Forms.PictureBox()
        Me.txtres_803 = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.C1ThemeController1 = New C1.Win.C1Themes.C1ThemeController()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabdatos_803, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabdatos_803.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.picbox3_803, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.slider_803, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox2_803, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox1_803, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.lblwarn1_803, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart1_803, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.lblwarn2_803, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1StatusBar1
        '
        CType(Me.C1StatusBar1, C1.Framework.XView).AutoSizeElement = C1.Framework.AutoSizeElement.Width
        Me.C1StatusBar1.LeftPaneItems.Add(Me.btncalc_803)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonButton1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.barra_803)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 484)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonLabel2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton3)
        Me.C1StatusBar1.Size = New System.Drawing.Size(788, 22)
        Me.C1ThemeController1.SetTheme(Me.C1StatusBar1, "VS2013Light")
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Custom
        '
        'btncalc_803
        '
        Me.btncalc_803.Name = "btncalc_803"
        Me.btncalc_803.SmallImage = CType(resources.GetObject("btncalc_803.SmallImage"), System.Drawing.Image)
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
        'barra_803
        '
        Me.barra_803.Name = "barra_803"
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
        'tabdatos_803
        '
        Me.tabdatos_803.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tabdatos_803.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tabdatos_803.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabdatos_803.Controls.Add(Me.C1DockingTabPage1)
        Me.tabdatos_803.Controls.Add(Me.C1DockingTabPage2)
        Me.tabdatos_803.Controls.Add(Me.C1DockingTabPage3)
        Me.tabdatos_803.HotTrack = True
        Me.tabdatos_803.Location = New System.Drawing.Point(0, 0)
        Me.tabdatos_803.Name = "tabdatos_803"
        Me.tabdatos_803.Size = New System.Drawing.Size(788, 485)
        Me.tabdatos_803.TabIndex = 1
        Me.tabdatos_803.TabLayout = C1.Win.C1Command.ButtonLayoutEnum.ScrollingLayout
        Me.tabdatos_803.TabSizeMode = C1.Win.C1Command.TabSizeModeEnum.Fill
        Me.tabdatos_803.TabsShowFocusCues = False
        Me.tabdatos_803.TabsSpacing = 2
        Me.tabdatos_803.TabStyle = C1.Win.C1Command.TabStyleEnum.VS2010
        Me.C1ThemeController1.SetTheme(Me.tabdatos_803, "VS2013Light")
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage1.Image = CType(resources.GetObject("C1DockingTabPage1.Image"), System.Drawing.Image)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(60, 1)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(727, 483)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Analysis"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.picbox1_803)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.C1ThemeController1.SetTheme(Me.GroupBox1, "(default)")
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.check4_803)
        Me.GroupBox6.Controls.Add(Me.picbox3_803)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.txtx2_803)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.txtx1_803)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.txtp_803)
        Me.GroupBox6.Location = New System.Drawing.Point(288, 245)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(304, 120)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Loads"
        Me.C1ThemeController1.SetTheme(Me.GroupBox6, "(default)")
        '
        'check4_803
        '
        Me.check4_803.AutoSize = True
        Me.check4_803.Location = New System.Drawing.Point(120, 82)
        Me.check4_803.Name = "check4_803"
        Me.check4_803.Size = New System.Drawing.Size(15, 14)
        Me.check4_803.TabIndex = 2
        Me.C1ThemeController1.SetTheme(Me.check4_803, "(default)")
        Me.check4_803.UseVisualStyleBackColor = True
        '
        'picbox3_803
        '
        Me.picbox3_803.Image = CType(resources.GetObject("picbox3_803.Image"), System.Drawing.Image)
        Me.picbox3_803.Location = New System.Drawing.Point(154, 19)
        Me.picbox3_803.Name = "picbox3_803"
        Me.picbox3_803.Size = New System.Drawing.Size(142, 92)
        Me.picbox3_803.TabIndex = 10
        Me.picbox3_803.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "x2 [m]"
        Me.C1ThemeController1.SetTheme(Me.Label17, "(default)")
        '
        'txtx2_803
        '
        Me.txtx2_803.Location = New System.Drawing.Point(61, 79)
        Me.txtx2_803.Name = "txtx2_803"
        Me.txtx2_803.Size = New System.Drawing.Size(53, 20)
        Me.txtx2_803.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.txtx2_803, "(default)")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(20, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "x1 [m]"
        Me.C1ThemeController1.SetTheme(Me.Label16, "(default)")
        '
        'txtx1_803
        '
        Me.txtx1_803.Location = New System.Drawing.Point(61, 49)
        Me.txtx1_803.Name = "txtx1_803"
        Me.txtx1_803.Size = New System.Drawing.Size(53, 20)
        Me.txtx1_803.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.txtx1_803, "(default)")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "P [T/m2]"
        Me.C1ThemeController1.SetTheme(Me.Label15, "(default)")
        '
        'txtp_803
        '
        Me.txtp_803.Location = New System.Drawing.Point(61, 19)
        Me.txtp_803.Name = "txtp_803"
        Me.txtp_803.Size = New System.Drawing.Size(53, 20)
        Me.txtp_803.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.txtp_803, "(default)")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.check2_803)
        Me.GroupBox3.Controls.Add(Me.combopuntos_803)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.slider_803)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtdeltah_803)
        Me.GroupBox3.Controls.Add(Me.picbox2_803)
        Me.GroupBox3.Controls.Add(Me.btnsoildb_803)
        Me.GroupBox3.Controls.Add(Me.btnrefresh_803)
        Me.GroupBox3.Controls.Add(Me.combosuelo_803)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 137)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(276, 228)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Parameters"
        Me.C1ThemeController1.SetTheme(Me.GroupBox3, "(default)")
        '
        'check2_803
        '
        Me.check2_803.AutoSize = True
        Me.check2_803.Location = New System.Drawing.Point(100, 22)
        Me.check2_803.Name = "check2_803"
        Me.check2_803.Size = New System.Drawing.Size(15, 14)
        Me.check2_803.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.check2_803, "(default)")
        Me.check2_803.UseVisualStyleBackColor = True
        '
        'combopuntos_803
        '
        Me.combopuntos_803.FormattingEnabled = True
        Me.combopuntos_803.Items.AddRange(New Object() {"5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.combopuntos_803.Location = New System.Drawing.Point(47, 19)
        Me.combopuntos_803.Name = "combopuntos_803"
        Me.combopuntos_803.Size = New System.Drawing.Size(47, 21)
        Me.combopuntos_803.TabIndex = 0
        Me.combopuntos_803.Text = "5"
        Me.C1ThemeController1.SetTheme(Me.combopuntos_803, "(default)")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 26)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Calc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "points"
        Me.C1ThemeController1.SetTheme(Me.Label7, "(default)")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.check3_803)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.txtkv_803)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.txtkh_803)
        Me.GroupBox5.Location = New System.Drawing.Point(14, 172)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(254, 48)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "earthquake"
        Me.C1ThemeController1.SetTheme(Me.GroupBox5, "(default)")
        '
        'check3_803
        '
        Me.check3_803.AutoSize = True
        Me.check3_803.Location = New System.Drawing.Point(90, 22)
        Me.check3_803.Name = "check3_803"
        Me.check3_803.Size = New System.Drawing.Size(15, 14)
        Me.check3_803.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.check3_803, "(default)")
        Me.check3_803.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(122, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "kv"
        Me.C1ThemeController1.SetTheme(Me.Label14, "(default)")
        '
        'txtkv_803
        '
        Me.txtkv_803.Location = New System.Drawing.Point(147, 19)
        Me.txtkv_803.Name = "txtkv_803"
        Me.txtkv_803.Size = New System.Drawing.Size(53, 20)
        Me.txtkv_803.TabIndex = 2
        Me.txtkv_803.Text = "0"
        Me.C1ThemeController1.SetTheme(Me.txtkv_803, "(default)")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "kh"
        Me.C1ThemeController1.SetTheme(Me.Label13, "(default)")
        '
        'txtkh_803
        '
        Me.txtkh_803.Location = New System.Drawing.Point(31, 19)
        Me.txtkh_803.Name = "txtkh_803"
        Me.txtkh_803.Size = New System.Drawing.Size(53, 20)
        Me.txtkh_803.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.txtkh_803, "(default)")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(204, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Kp"
        Me.C1ThemeController1.SetTheme(Me.Label12, "(default)")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(126, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(20, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Ko"
        Me.C1ThemeController1.SetTheme(Me.Label11, "(default)")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(45, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(20, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Ka"
        Me.C1ThemeController1.SetTheme(Me.Label10, "(default)")
        '
        'slider_803
        '
        Me.slider_803.LargeChange = 1
        Me.slider_803.Location = New System.Drawing.Point(42, 110)
        Me.slider_803.Name = "slider_803"
        Me.slider_803.Size = New System.Drawing.Size(185, 45)
        Me.slider_803.TabIndex = 6
        Me.C1ThemeController1.SetTheme(Me.slider_803, "(default)")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Δ/H"
        Me.C1ThemeController1.SetTheme(Me.Label9, "(default)")
        '
        'txtdeltah_803
        '
        Me.txtdeltah_803.Location = New System.Drawing.Point(47, 83)
        Me.txtdeltah_803.Name = "txtdeltah_803"
        Me.txtdeltah_803.Size = New System.Drawing.Size(53, 20)
        Me.txtdeltah_803.TabIndex = 5
        Me.txtdeltah_803.Text = "-1.0"
        Me.C1ThemeController1.SetTheme(Me.txtdeltah_803, "(default)")
        '
        'picbox2_803
        '
        Me.picbox2_803.Image = CType(resources.GetObject("picbox2_803.Image"), System.Drawing.Image)
        Me.picbox2_803.Location = New System.Drawing.Point(213, 46)
        Me.picbox2_803.Name = "picbox2_803"
        Me.picbox2_803.Size = New System.Drawing.Size(56, 46)
        Me.picbox2_803.TabIndex = 6
        Me.picbox2_803.TabStop = False
        '
        'btnsoildb_803
        '
        Me.btnsoildb_803.Image = CType(resources.GetObject("btnsoildb_803.Image"), System.Drawing.Image)
        Me.btnsoildb_803.Location = New System.Drawing.Point(175, 46)
        Me.btnsoildb_803.Name = "btnsoildb_803"
        Me.btnsoildb_803.Size = New System.Drawing.Size(32, 32)
        Me.btnsoildb_803.TabIndex = 4
        Me.C1ThemeController1.SetTheme(Me.btnsoildb_803, "(default)")
        Me.btnsoildb_803.UseVisualStyleBackColor = True
        '
        'btnrefresh_803
        '
        Me.btnrefresh_803.Image = CType(resources.GetObject("btnrefresh_803.Image"), System.Drawing.Image)
        Me.btnrefresh_803.Location = New System.Drawing.Point(137, 46)
        Me.btnrefresh_803.Name = "btnrefresh_803"
        Me.btnrefresh_803.Size = New System.Drawing.Size(32, 32)
        Me.btnrefresh_803.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.btnrefresh_803, "(default)")
        Me.btnrefresh_803.UseVisualStyleBackColor = True
        '
        'combosuelo_803
        '
        Me.combosuelo_803.DropDownWidth = 140
        Me.combosuelo_803.FormattingEnabled = True
        Me.combosuelo_803.Location = New System.Drawing.Point(47, 51)
        Me.combosuelo_803.Name = "combosuelo_803"
        Me.combosuelo_803.Size = New System.Drawing.Size(80, 21)
        Me.combosuelo_803.TabIndex = 2
        Me.combosuelo_803.Text = "Select"
        Me.C1ThemeController1.SetTheme(Me.combosuelo_803, "(default)")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Soil"
        Me.C1ThemeController1.SetTheme(Me.Label8, "(default)")
        '
        'picbox1_803
        '
        Me.picbox1_803.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picbox1_803.Image = CType(resources.GetObject("picbox1_803.Image"), System.Drawing.Image)
        Me.picbox1_803.Location = New System.Drawing.Point(573, 19)
        Me.picbox1_803.Name = "picbox1_803"
        Me.picbox1_803.Size = New System.Drawing.Size(140, 156)
        Me.picbox1_803.TabIndex = 1
        Me.picbox1_803.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.combobeta_803)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.check1_803)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtteta_803)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtdelta_803)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txthw_803)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtha_803)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(296, 112)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dimensions"
        Me.C1ThemeController1.SetTheme(Me.GroupBox2, "(default)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(142, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "β [⁰]"
        Me.C1ThemeController1.SetTheme(Me.Label5, "(default)")
        '
        'combobeta_803
        '
        Me.combobeta_803.FormattingEnabled = True
        Me.combobeta_803.Items.AddRange(New Object() {"0φ", "1/3φ", "1/2φ", "2/3φ", "1φ"})
        Me.combobeta_803.Location = New System.Drawing.Point(174, 80)
        Me.combobeta_803.Name = "combobeta_803"
        Me.combobeta_803.Size = New System.Drawing.Size(47, 21)
        Me.combobeta_803.TabIndex = 5
        Me.combobeta_803.Text = "0φ"
        Me.C1ThemeController1.SetTheme(Me.combobeta_803, "(default)")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(227, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 26)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "friction angle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wall-soil"
        Me.C1ThemeController1.SetTheme(Me.Label6, "(default)")
        '
        'check1_803
        '
        Me.check1_803.AutoSize = True
        Me.check1_803.Location = New System.Drawing.Point(111, 52)
        Me.check1_803.Name = "check1_803"
        Me.check1_803.Size = New System.Drawing.Size(15, 14)
        Me.check1_803.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.check1_803, "(default)")
        Me.check1_803.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(142, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "θ [⁰]"
        Me.C1ThemeController1.SetTheme(Me.Label4, "(default)")
        '
        'txtteta_803
        '
        Me.txtteta_803.Location = New System.Drawing.Point(174, 49)
        Me.txtteta_803.Name = "txtteta_803"
        Me.txtteta_803.Size = New System.Drawing.Size(53, 20)
        Me.txtteta_803.TabIndex = 4
        Me.txtteta_803.Text = "0"
        Me.C1ThemeController1.SetTheme(Me.txtteta_803, "(default)")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(142, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "δ [⁰]"
        Me.C1ThemeController1.SetTheme(Me.Label3, "(default)")
        '
        'txtdelta_803
        '
        Me.txtdelta_803.Location = New System.Drawing.Point(174, 19)
        Me.txtdelta_803.Name = "txtdelta_803"
        Me.txtdelta_803.Size = New System.Drawing.Size(53, 20)
        Me.txtdelta_803.TabIndex = 3
        Me.txtdelta_803.Text = "0"
        Me.C1ThemeController1.SetTheme(Me.txtdelta_803, "(default)")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Hw [m]"
        Me.C1ThemeController1.SetTheme(Me.Label2, "(default)")
        '
        'txthw_803
        '
        Me.txthw_803.Location = New System.Drawing.Point(52, 49)
        Me.txthw_803.Name = "txthw_803"
        Me.txthw_803.Size = New System.Drawing.Size(53, 20)
        Me.txthw_803.TabIndex = 2
        Me.C1ThemeController1.SetTheme(Me.txthw_803, "(default)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ha [m]"
        Me.C1ThemeController1.SetTheme(Me.Label1, "(default)")
        '
        'txtha_803
        '
        Me.txtha_803.Location = New System.Drawing.Point(52, 19)
        Me.txtha_803.Name = "txtha_803"
        Me.txtha_803.Size = New System.Drawing.Size(53, 20)
        Me.txtha_803.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.txtha_803, "(default)")
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.Controls.Add(Me.GroupBox4)
        Me.C1DockingTabPage2.Image = CType(resources.GetObject("C1DockingTabPage2.Image"), System.Drawing.Image)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(60, 1)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(727, 483)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "Pressure"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.chart1_803)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.C1ThemeController1.SetTheme(Me.GroupBox4, "(default)")
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblwarn1_803)
        Me.GroupBox7.Controls.Add(Me.btncopy_803)
        Me.GroupBox7.Controls.Add(Me.opcion3_803)
        Me.GroupBox7.Controls.Add(Me.opcion2_803)
        Me.GroupBox7.Controls.Add(Me.opcion1_803)
        Me.GroupBox7.Location = New System.Drawing.Point(463, 19)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(250, 93)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Component"
        Me.C1ThemeController1.SetTheme(Me.GroupBox7, "(default)")
        '
        'lblwarn1_803
        '
        Me.lblwarn1_803.Location = New System.Drawing.Point(158, 19)
        Me.lblwarn1_803.Name = "lblwarn1_803"
        Me.lblwarn1_803.Size = New System.Drawing.Size(39, 39)
        Me.lblwarn1_803.TabIndex = 7
        Me.lblwarn1_803.TabStop = False
        '
        'btncopy_803
        '
        Me.btncopy_803.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btncopy_803.Image = CType(resources.GetObject("btncopy_803.Image"), System.Drawing.Image)
        Me.btncopy_803.Location = New System.Drawing.Point(213, 19)
        Me.btncopy_803.Name = "btncopy_803"
        Me.btncopy_803.Size = New System.Drawing.Size(31, 30)
        Me.btncopy_803.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.btncopy_803, "(default)")
        Me.btncopy_803.UseVisualStyleBackColor = False
        '
        'opcion3_803
        '
        Me.opcion3_803.AutoSize = True
        Me.opcion3_803.Location = New System.Drawing.Point(6, 65)
        Me.opcion3_803.Name = "opcion3_803"
        Me.opcion3_803.Size = New System.Drawing.Size(74, 17)
        Me.opcion3_803.TabIndex = 2
        Me.opcion3_803.TabStop = True
        Me.opcion3_803.Text = "Surcharge"
        Me.C1ThemeController1.SetTheme(Me.opcion3_803, "(default)")
        Me.opcion3_803.UseVisualStyleBackColor = True
        '
        'opcion2_803
        '
        Me.opcion2_803.AutoSize = True
        Me.opcion2_803.Location = New System.Drawing.Point(6, 42)
        Me.opcion2_803.Name = "opcion2_803"
        Me.opcion2_803.Size = New System.Drawing.Size(84, 17)
        Me.opcion2_803.TabIndex = 1
        Me.opcion2_803.TabStop = True
        Me.opcion2_803.Text = "Soil dynamic"
        Me.C1ThemeController1.SetTheme(Me.opcion2_803, "(default)")
        Me.opcion2_803.UseVisualStyleBackColor = True
        '
        'opcion1_803
        '
        Me.opcion1_803.AutoSize = True
        Me.opcion1_803.Location = New System.Drawing.Point(6, 19)
        Me.opcion1_803.Name = "opcion1_803"
        Me.opcion1_803.Size = New System.Drawing.Size(70, 17)
        Me.opcion1_803.TabIndex = 0
        Me.opcion1_803.TabStop = True
        Me.opcion1_803.Text = "Soil static"
        Me.C1ThemeController1.SetTheme(Me.opcion1_803, "(default)")
        Me.opcion1_803.UseVisualStyleBackColor = True
        '
        'chart1_803
        '
        Me.chart1_803.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.chart1_803.Location = New System.Drawing.Point(6, 19)
        Me.chart1_803.Name = "chart1_803"
        Me.chart1_803.PropBag = resources.GetString("chart1_803.PropBag")
        Me.chart1_803.Size = New System.Drawing.Size(451, 451)
        Me.chart1_803.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.chart1_803, "(default)")
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.Controls.Add(Me.GroupBox8)
        Me.C1DockingTabPage3.Image = CType(resources.GetObject("C1DockingTabPage3.Image"), System.Drawing.Image)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(60, 1)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(727, 483)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "Note"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblwarn2_803)
        Me.GroupBox8.Controls.Add(Me.txtres_803)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.C1ThemeController1.SetTheme(Me.GroupBox8, "(default)")
        '
        'lblwarn2_803
        '
        Me.lblwarn2_803.Location = New System.Drawing.Point(409, 19)
        Me.lblwarn2_803.Name = "lblwarn2_803"
        Me.lblwarn2_803.Size = New System.Drawing.Size(39, 39)
        Me.lblwarn2_803.TabIndex = 2
        Me.lblwarn2_803.TabStop = False
        '
        'txtres_803
        '
        Me.txtres_803.Location = New System.Drawing.Point(15, 19)
        Me.txtres_803.Name = "txtres_803"
        Me.txtres_803.Size = New System.Drawing.Size(388, 341)
        Me.txtres_803.TabIndex = 1
        Me.txtres_803.Text = ""
        '
        'empujesD_803
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabdatos_803)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "empujesD_803"
        Me.Text = "Empujes D"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabdatos_803, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabdatos_803.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.picbox3_803, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.slider_803, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox2_803, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox1_803, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.lblwarn1_803, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart1_803, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.lblwarn2_803, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents tabdatos_803 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents C1ThemeController1 As C1.Win.C1Themes.C1ThemeController
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtha_803 As System.Windows.Forms.TextBox
    Friend WithEvents check1_803 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtteta_803 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtdelta_803 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txthw_803 As System.Windows.Forms.TextBox
    Friend WithEvents picbox1_803 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsoildb_803 As System.Windows.Forms.Button
    Friend WithEvents btnrefresh_803 As System.Windows.Forms.Button
    Friend WithEvents combosuelo_803 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents picbox2_803 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents slider_803 As System.Windows.Forms.TrackBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtdeltah_803 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents check3_803 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtkv_803 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtkh_803 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents picbox3_803 As System.Windows.Forms.PictureBox
    Friend WithEvents txtx2_803 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtx1_803 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtp_803 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents check4_803 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents combobeta_803 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btncopy_803 As System.Windows.Forms.Button
    Friend WithEvents opcion3_803 As System.Windows.Forms.RadioButton
    Friend WithEvents opcion2_803 As System.Windows.Forms.RadioButton
    Friend WithEvents opcion1_803 As System.Windows.Forms.RadioButton
    Friend WithEvents chart1_803 As C1.Win.C1Chart.C1Chart
    Friend WithEvents btncalc_803 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents barra_803 As C1.Win.C1Ribbon.RibbonProgressBar
    Friend WithEvents RibbonLabel2 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtres_803 As System.Windows.Forms.RichTextBox
    Friend WithEvents check2_803 As System.Windows.Forms.CheckBox
    Friend WithEvents combopuntos_803 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblwarn1_803 As System.Windows.Forms.PictureBox
    Friend WithEvents lblwarn2_803 As System.Windows.Forms.PictureBox
End Class
