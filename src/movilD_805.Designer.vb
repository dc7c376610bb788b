<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class movilD_805
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(movilD_805))
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.btncalc_805 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.barra_805 = New C1.Win.C1Ribbon.RibbonProgressBar()
        Me.RibbonLabel2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.tabdatos_805 = New C1.Win.C1Command.C1DockingTab()
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnadd2_805 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.check3_805 = New System.Windows.Forms.CheckBox()
        Me.check2_805 = New System.Windows.Forms.CheckBox()
        Me.check1_805 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtystr_805 = New System.Windows.Forms.TextBox()
        Me.txtxstr_805 = New System.Windows.Forms.TextBox()
        Me.txtfzstr_805 = New System.Windows.Forms.TextBox()
        Me.txtfystr_805 = New System.Windows.Forms.TextBox()
        Me.txtfxstr_805 = New System.Windows.Forms.TextBox()
        Me.chart1_805 = New C1.Win.C1Chart.C1Chart()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtd2_805 = New System.Windows.Forms.TextBox()
        Me.txtd1_805 = New System.Windows.Forms.TextBox()
        Me.txtb_805 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txty_805 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtx_805 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtfz_805 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtfy_805 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtfx_805 = New System.Windows.Forms.TextBox()
        Me.btnclt_805 = New System.Windows.Forms.Button()
        Me.btnedit_805 = New System.Windows.Forms.Button()
        Me.btndel_805 = New System.Windows.Forms.Button()
        Me.btnadd_805 = New System.Windows.Forms.Button()
        Me.grid1_805 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnsave2_805 = New System.Windows.Forms.Button()
        Me.combotipo_805 = New System.Windows.Forms.ComboBox()
        Me.btnsave1_805 = New System.Windows.Forms.Button()
        Me.txtnombre_805 = New System.Windows.Forms.TextBox()
        Me.btndelete_805 = New System.Windows.Forms.Button()
        Me.combovehiculo_805 = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.C1ThemeController1 = New C1.Win.C1Themes.C1ThemeController()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabdatos_805, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabdatos_805.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart1_805, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.grid1_805, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.AutoSizeElement = C1.Framework.AutoSizeElement.Width
        Me.C1StatusBar1.LeftPaneItems.Add(Me.btncalc_805)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonButton1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonLabel1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.barra_805)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 484)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonLabel2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton2)
        Me.C1StatusBar1.RightPaneItems.Add(Me.RibbonButton3)
        Me.C1StatusBar1.Size = New System.Drawing.Size(788, 22)
        Me.C1ThemeController1.SetTheme(Me.C1StatusBar1, "VS2013Light")
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Custom
        '
        'btncalc_805
        '
        Me.btncalc_805.Name = "btncalc_805"
        Me.btncalc_805.SmallImage = CType(resources.GetObject("btncalc_805.SmallImage"), System.Drawing.Image)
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
        'barra_805
        '
        Me.barra_805.Name = "barra_805"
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
        'tabdatos_805
        '
        Me.tabdatos_805.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tabdatos_805.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tabdatos_805.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabdatos_805.Controls.Add(Me.C1DockingTabPage1)
        Me.tabdatos_805.HotTrack = True
        Me.tabdatos_805.Location = New System.Drawing.Point(0, 0)
        Me.tabdatos_805.Name = "tabdatos_805"
        Me.tabdatos_805.Size = New System.Drawing.Size(788, 485)
        Me.tabdatos_805.TabIndex = 1
        Me.tabdatos_805.TabLayout = C1.Win.C1Command.ButtonLayoutEnum.PageScroll
        Me.tabdatos_805.TabSizeMode = C1.Win.C1Command.TabSizeModeEnum.Fit
        Me.tabdatos_805.TabsShowFocusCues = False
        Me.tabdatos_805.TabsSpacing = 2
        Me.tabdatos_805.TabStyle = C1.Win.C1Command.TabStyleEnum.VS2013
        C1ThemeController1.SetTheme(Me.tabdatos_805, "VS2013Light")
        '
        'C1DockingTabPage1
        '
        Me.C1DockingTabPage1.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage1.Image = CType(resources.GetObject("C1DockingTabPage1.Image"), System.Drawing.Image)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(60, 1)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(727, 483)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "Moving loads"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.chart1_805)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(722, 476)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        C1ThemeController1.SetTheme(Me.GroupBox1, "(default)")
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnadd2_805)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.PictureBox1)
        Me.GroupBox5.Controls.Add(Me.check3_805)
        Me.GroupBox5.Controls.Add(Me.check2_805)
        Me.GroupBox5.Controls.Add(Me.check1_805)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txtystr_805)
        Me.GroupBox5.Controls.Add(Me.txtxstr_805)
        Me.GroupBox5.Controls.Add(Me.txtfzstr_805)
        Me.GroupBox5.Controls.Add(Me.txtfystr_805)
        Me.GroupBox5.Controls.Add(Me.txtfxstr_805)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 343)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(707, 127)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        C1ThemeController1.SetTheme(Me.GroupBox5, "(default)")
        '
        'btnadd2_805
        '
        Me.btnadd2_805.Image = CType(resources.GetObject("btnadd2_805.Image"), System.Drawing.Image)
        Me.btnadd2_805.Location = New System.Drawing.Point(403, 79)
        Me.btnadd2_805.Name = "btnadd2_805"
        Me.btnadd2_805.Size = New System.Drawing.Size(31, 31)
        Me.btnadd2_805.TabIndex = 8
        C1ThemeController1.SetTheme(Me.btnadd2_805, "(default)")
        Me.btnadd2_805.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(242, 52)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(26, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Y = "
        C1ThemeController1.SetTheme(Me.Label16, "(default)")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(242, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "X = "
        C1ThemeController1.SetTheme(Me.Label15, "(default)")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Fz = "
        C1ThemeController1.SetTheme(Me.Label14, "(default)")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Fy = "
        C1ThemeController1.SetTheme(Me.Label13, "(default)")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(499, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(202, 110)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'check3_805
        '
        Me.check3_805.AutoSize = True
        Me.check3_805.Location = New System.Drawing.Point(211, 82)
        Me.check3_805.Name = "check3_805"
        Me.check3_805.Size = New System.Drawing.Size(15, 14)
        Me.check3_805.TabIndex = 5
        C1ThemeController1.SetTheme(Me.check3_805, "(default)")
        Me.check3_805.UseVisualStyleBackColor = True
        '
        'check2_805
        '
        Me.check2_805.AutoSize = True
        Me.check2_805.Location = New System.Drawing.Point(211, 52)
        Me.check2_805.Name = "check2_805"
        Me.check2_805.Size = New System.Drawing.Size(15, 14)
        Me.check2_805.TabIndex = 3
        C1ThemeController1.SetTheme(Me.check2_805, "(default)")
        Me.check2_805.UseVisualStyleBackColor = True
        '
        'check1_805
        '
        Me.check1_805.AutoSize = True
        Me.check1_805.Location = New System.Drawing.Point(211, 22)
        Me.check1_805.Name = "check1_805"
        Me.check1_805.Size = New System.Drawing.Size(15, 14)
        Me.check1_805.TabIndex = 1
        C1ThemeController1.SetTheme(Me.check1_805, "(default)")
        Me.check1_805.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Fx = "
        C1ThemeController1.SetTheme(Me.Label12, "(default)")
        '
        'txtystr_805
        '
        Me.txtystr_805.Location = New System.Drawing.Point(274, 49)
        Me.txtystr_805.Name = "txtystr_805"
        Me.txtystr_805.Size = New System.Drawing.Size(160, 20)
        Me.txtystr_805.TabIndex = 7
        C1ThemeController1.SetTheme(Me.txtystr_805, "(default)")
        '
        'txtxstr_805
        '
        Me.txtxstr_805.Location = New System.Drawing.Point(274, 19)
        Me.txtxstr_805.Name = "txtxstr_805"
        Me.txtxstr_805.Size = New System.Drawing.Size(160, 20)
        Me.txtxstr_805.TabIndex = 6
        C1ThemeController1.SetTheme(Me.txtxstr_805, "(default)")
        '
        'txtfzstr_805
        '
        Me.txtfzstr_805.Location = New System.Drawing.Point(45, 79)
        Me.txtfzstr_805.Name = "txtfzstr_805"
        Me.txtfzstr_805.Size = New System.Drawing.Size(160, 20)
        Me.txtfzstr_805.TabIndex = 4
        C1ThemeController1.SetTheme(Me.txtfzstr_805, "(default)")
        '
        'txtfystr_805
        '
        Me.txtfystr_805.Location = New System.Drawing.Point(45, 49)
        Me.txtfystr_805.Name = "txtfystr_805"
        Me.txtfystr_805.Size = New System.Drawing.Size(160, 20)
        Me.txtfystr_805.TabIndex = 2
        C1ThemeController1.SetTheme(Me.txtfystr_805, "(default)")
        '
        'txtfxstr_805
        '
        Me.txtfxstr_805.Location = New System.Drawing.Point(45, 19)
        Me.txtfxstr_805.Name = "txtfxstr_805"
        Me.txtfxstr_805.Size = New System.Drawing.Size(160, 20)
        Me.txtfxstr_805.TabIndex = 0
        C1ThemeController1.SetTheme(Me.txtfxstr_805, "(default)")
        '
        'chart1_805
        '
        Me.chart1_805.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.chart1_805.Location = New System.Drawing.Point(6, 19)
        Me.chart1_805.Name = "chart1_805"
        Me.chart1_805.PropBag = resources.GetString("chart1_805.PropBag")
        Me.chart1_805.Size = New System.Drawing.Size(462, 142)
        Me.chart1_805.TabIndex = 2
        C1ThemeController1.SetTheme(Me.chart1_805, "(default)")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtd2_805)
        Me.GroupBox4.Controls.Add(Me.txtd1_805)
        Me.GroupBox4.Controls.Add(Me.txtb_805)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.txty_805)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.txtx_805)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.txtfz_805)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.txtfy_805)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.txtfx_805)
        Me.GroupBox4.Controls.Add(Me.btnclt_805)
        Me.GroupBox4.Controls.Add(Me.btnedit_805)
        Me.GroupBox4.Controls.Add(Me.btndel_805)
        Me.GroupBox4.Controls.Add(Me.btnadd_805)
        Me.GroupBox4.Controls.Add(Me.grid1_805)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 167)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(707, 170)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        C1ThemeController1.SetTheme(Me.GroupBox4, "(default)")
        '
        'txtd2_805
        '
        Me.txtd2_805.Location = New System.Drawing.Point(644, 106)
        Me.txtd2_805.Name = "txtd2_805"
        Me.txtd2_805.Size = New System.Drawing.Size(53, 20)
        Me.txtd2_805.TabIndex = 12
        Me.txtd2_805.Text = "0"
        C1ThemeController1.SetTheme(Me.txtd2_805, "(default)")
        '
        'txtd1_805
        '
        Me.txtd1_805.Location = New System.Drawing.Point(644, 76)
        Me.txtd1_805.Name = "txtd1_805"
        Me.txtd1_805.Size = New System.Drawing.Size(53, 20)
        Me.txtd1_805.TabIndex = 11
        Me.txtd1_805.Text = "0"
        C1ThemeController1.SetTheme(Me.txtd1_805, "(default)")
        '
        'txtb_805
        '
        Me.txtb_805.Location = New System.Drawing.Point(644, 46)
        Me.txtb_805.Name = "txtb_805"
        Me.txtb_805.Size = New System.Drawing.Size(53, 20)
        Me.txtb_805.TabIndex = 10
        Me.txtb_805.Text = "0"
        C1ThemeController1.SetTheme(Me.txtb_805, "(default)")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(607, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "d2 = "
        C1ThemeController1.SetTheme(Me.Label11, "(default)")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(607, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "d1 = "
        C1ThemeController1.SetTheme(Me.Label10, "(default)")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(613, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "b = "
        C1ThemeController1.SetTheme(Me.Label9, "(default)")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(641, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Limits [m]"
        C1ThemeController1.SetTheme(Me.Label8, "(default)")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(426, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Y = "
        C1ThemeController1.SetTheme(Me.Label7, "(default)")
        '
        'txty_805
        '
        Me.txty_805.Location = New System.Drawing.Point(458, 139)
        Me.txty_805.Name = "txty_805"
        Me.txty_805.Size = New System.Drawing.Size(53, 20)
        Me.txty_805.TabIndex = 4
        C1ThemeController1.SetTheme(Me.txty_805, "(default)")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(325, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "X = "
        C1ThemeController1.SetTheme(Me.Label6, "(default)")
        '
        'txtx_805
        '
        Me.txtx_805.Location = New System.Drawing.Point(357, 139)
        Me.txtx_805.Name = "txtx_805"
        Me.txtx_805.Size = New System.Drawing.Size(53, 20)
        Me.txtx_805.TabIndex = 3
        C1ThemeController1.SetTheme(Me.txtx_805, "(default)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(219, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Fz = "
        C1ThemeController1.SetTheme(Me.Label5, "(default)")
        '
        'txtfz_805
        '
        Me.txtfz_805.Location = New System.Drawing.Point(255, 139)
        Me.txtfz_805.Name = "txtfz_805"
        Me.txtfz_805.Size = New System.Drawing.Size(53, 20)
        Me.txtfz_805.TabIndex = 2
        C1ThemeController1.SetTheme(Me.txtfz_805, "(default)")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(114, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Fy = "
        C1ThemeController1.SetTheme(Me.Label4, "(default)")
        '
        'txtfy_805
        '
        Me.txtfy_805.Location = New System.Drawing.Point(150, 139)
        Me.txtfy_805.Name = "txtfy_805"
        Me.txtfy_805.Size = New System.Drawing.Size(53, 20)
        Me.txtfy_805.TabIndex = 1
        C1ThemeController1.SetTheme(Me.txtfy_805, "(default)")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Fx = "
        C1ThemeController1.SetTheme(Me.Label3, "(default)")
        '
        'txtfx_805
        '
        Me.txtfx_805.Location = New System.Drawing.Point(45, 139)
        Me.txtfx_805.Name = "txtfx_805"
        Me.txtfx_805.Size = New System.Drawing.Size(53, 20)
        Me.txtfx_805.TabIndex = 0
        C1ThemeController1.SetTheme(Me.txtfx_805, "(default)")
        '
        'btnclt_805
        '
        Me.btnclt_805.Image = CType(resources.GetObject("btnclt_805.Image"), System.Drawing.Image)
        Me.btnclt_805.Location = New System.Drawing.Point(558, 100)
        Me.btnclt_805.Name = "btnclt_805"
        Me.btnclt_805.Size = New System.Drawing.Size(24, 21)
        Me.btnclt_805.TabIndex = 8
        C1ThemeController1.SetTheme(Me.btnclt_805, "(default)")
        Me.btnclt_805.UseVisualStyleBackColor = True
        '
        'btnedit_805
        '
        Me.btnedit_805.Image = CType(resources.GetObject("btnedit_805.Image"), System.Drawing.Image)
        Me.btnedit_805.Location = New System.Drawing.Point(558, 73)
        Me.btnedit_805.Name = "btnedit_805"
        Me.btnedit_805.Size = New System.Drawing.Size(24, 21)
        Me.btnedit_805.TabIndex = 7
        C1ThemeController1.SetTheme(Me.btnedit_805, "(default)")
        Me.btnedit_805.UseVisualStyleBackColor = True
        '
        'btndel_805
        '
        Me.btndel_805.Image = CType(resources.GetObject("btndel_805.Image"), System.Drawing.Image)
        Me.btndel_805.Location = New System.Drawing.Point(558, 46)
        Me.btndel_805.Name = "btndel_805"
        Me.btndel_805.Size = New System.Drawing.Size(24, 21)
        Me.btndel_805.TabIndex = 6
        C1ThemeController1.SetTheme(Me.btndel_805, "(default)")
        Me.btndel_805.UseVisualStyleBackColor = True
        '
        'btnadd_805
        '
        Me.btnadd_805.Image = CType(resources.GetObject("btnadd_805.Image"), System.Drawing.Image)
        Me.btnadd_805.Location = New System.Drawing.Point(558, 19)
        Me.btnadd_805.Name = "btnadd_805"
        Me.btnadd_805.Size = New System.Drawing.Size(24, 21)
        Me.btnadd_805.TabIndex = 5
        C1ThemeController1.SetTheme(Me.btnadd_805, "(default)")
        Me.btnadd_805.UseVisualStyleBackColor = True
        '
        'grid1_805
        '
        Me.grid1_805.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grid1_805.AllowEditing = False
        Me.grid1_805.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.grid1_805.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.grid1_805.BackColor = System.Drawing.Color.White
        Me.grid1_805.ColumnInfo = resources.GetString("grid1_805.ColumnInfo")
        Me.grid1_805.ForeColor = System.Drawing.Color.Black
        Me.grid1_805.Location = New System.Drawing.Point(12, 19)
        Me.grid1_805.Name = "grid1_805"
        Me.grid1_805.Rows.Count = 2
        Me.grid1_805.Rows.DefaultSize = 19
        Me.grid1_805.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grid1_805.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.Columns
        Me.grid1_805.Size = New System.Drawing.Size(540, 110)
        Me.grid1_805.StyleInfo = resources.GetString("grid1_805.StyleInfo")
        Me.grid1_805.TabIndex = 9
        C1ThemeController1.SetTheme(Me.grid1_805, "VS2013Light")
        Me.grid1_805.Tree.LineColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.btndelete_805)
        Me.GroupBox2.Controls.Add(Me.combovehiculo_805)
        Me.GroupBox2.Location = New System.Drawing.Point(474, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(239, 142)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Vehicle"
        C1ThemeController1.SetTheme(Me.GroupBox2, "(default)")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.btnsave2_805)
        Me.GroupBox3.Controls.Add(Me.combotipo_805)
        Me.GroupBox3.Controls.Add(Me.btnsave1_805)
        Me.GroupBox3.Controls.Add(Me.txtnombre_805)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(226, 87)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "new"
        C1ThemeController1.SetTheme(Me.GroupBox3, "(default)")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Type"
        C1ThemeController1.SetTheme(Me.Label2, "(default)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Name"
        C1ThemeController1.SetTheme(Me.Label1, "(default)")
        '
        'btnsave2_805
        '
        Me.btnsave2_805.Image = CType(resources.GetObject("btnsave2_805.Image"), System.Drawing.Image)
        Me.btnsave2_805.Location = New System.Drawing.Point(142, 46)
        Me.btnsave2_805.Name = "btnsave2_805"
        Me.btnsave2_805.Size = New System.Drawing.Size(31, 35)
        Me.btnsave2_805.TabIndex = 3
        C1ThemeController1.SetTheme(Me.btnsave2_805, "(default)")
        Me.btnsave2_805.UseVisualStyleBackColor = True
        '
        'combotipo_805
        '
        Me.combotipo_805.FormattingEnabled = True
        Me.combotipo_805.Items.AddRange(New Object() {"Symmetric", "Arbitrary"})
        Me.combotipo_805.Location = New System.Drawing.Point(47, 50)
        Me.combotipo_805.Name = "combotipo_805"
        Me.combotipo_805.Size = New System.Drawing.Size(74, 21)
        Me.combotipo_805.TabIndex = 1
        Me.combotipo_805.Text = "Symmetric"
        C1ThemeController1.SetTheme(Me.combotipo_805, "(default)")
        '
        'btnsave1_805
        '
        Me.btnsave1_805.Location = New System.Drawing.Point(142, 17)
        Me.btnsave1_805.Name = "btnsave1_805"
        Me.btnsave1_805.Size = New System.Drawing.Size(75, 23)
        Me.btnsave1_805.TabIndex = 2
        Me.btnsave1_805.Text = "Save"
        C1ThemeController1.SetTheme(Me.btnsave1_805, "(default)")
        Me.btnsave1_805.UseVisualStyleBackColor = True
        '
        'txtnombre_805
        '
        Me.txtnombre_805.Location = New System.Drawing.Point(47, 19)
        Me.txtnombre_805.Name = "txtnombre_805"
        Me.txtnombre_805.Size = New System.Drawing.Size(80, 20)
        Me.txtnombre_805.TabIndex = 0
        C1ThemeController1.SetTheme(Me.txtnombre_805, "(default)")
        '
        'btndelete_805
        '
        Me.btndelete_805.Location = New System.Drawing.Point(148, 19)
        Me.btndelete_805.Name = "btndelete_805"
        Me.btndelete_805.Size = New System.Drawing.Size(75, 23)
        Me.btndelete_805.TabIndex = 1
        Me.btndelete_805.Text = "Delete"
        C1ThemeController1.SetTheme(Me.btndelete_805, "(default)")
        Me.btndelete_805.UseVisualStyleBackColor = True
        '
        'combovehiculo_805
        '
        Me.combovehiculo_805.FormattingEnabled = True
        Me.combovehiculo_805.Location = New System.Drawing.Point(6, 21)
        Me.combovehiculo_805.Name = "combovehiculo_805"
        Me.combovehiculo_805.Size = New System.Drawing.Size(136, 21)
        Me.combovehiculo_805.TabIndex = 0
        C1ThemeController1.SetTheme(Me.combovehiculo_805, "(default)")
        '
        'movilD_805
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabdatos_805)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "movilD_805"
        Me.Text = "Movil D"
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabdatos_805, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabdatos_805.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart1_805, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.grid1_805, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents tabdatos_805 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents C1ThemeController1 As C1.Win.C1Themes.C1ThemeController
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnsave2_805 As System.Windows.Forms.Button
    Friend WithEvents combotipo_805 As System.Windows.Forms.ComboBox
    Friend WithEvents btnsave1_805 As System.Windows.Forms.Button
    Friend WithEvents txtnombre_805 As System.Windows.Forms.TextBox
    Friend WithEvents btndelete_805 As System.Windows.Forms.Button
    Friend WithEvents combovehiculo_805 As System.Windows.Forms.ComboBox
    Friend WithEvents chart1_805 As C1.Win.C1Chart.C1Chart
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnclt_805 As System.Windows.Forms.Button
    Friend WithEvents btnedit_805 As System.Windows.Forms.Button
    Friend WithEvents btndel_805 As System.Windows.Forms.Button
    Friend WithEvents btnadd_805 As System.Windows.Forms.Button
    Friend WithEvents grid1_805 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txty_805 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtx_805 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtfz_805 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtfy_805 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtfx_805 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtystr_805 As System.Windows.Forms.TextBox
    Friend WithEvents txtxstr_805 As System.Windows.Forms.TextBox
    Friend WithEvents txtfzstr_805 As System.Windows.Forms.TextBox
    Friend WithEvents txtfystr_805 As System.Windows.Forms.TextBox
    Friend WithEvents txtfxstr_805 As System.Windows.Forms.TextBox
    Friend WithEvents check3_805 As System.Windows.Forms.CheckBox
    Friend WithEvents check2_805 As System.Windows.Forms.CheckBox
    Friend WithEvents check1_805 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtd2_805 As System.Windows.Forms.TextBox
    Friend WithEvents txtd1_805 As System.Windows.Forms.TextBox
    Friend WithEvents txtb_805 As System.Windows.Forms.TextBox
    Friend WithEvents btncalc_805 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonLabel1 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents barra_805 As C1.Win.C1Ribbon.RibbonProgressBar
    Friend WithEvents RibbonLabel2 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnadd2_805 As System.Windows.Forms.Button
End Class
