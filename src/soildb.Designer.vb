<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class soildb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(soildb))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnclt = New System.Windows.Forms.Button()
        Me.btnedit = New System.Windows.Forms.Button()
        Me.btndel = New System.Windows.Forms.Button()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.txtsigmaa = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtcohesion = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtmu = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtangulophi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtgammas = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtnombre = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grid1 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1ThemeController1 = New C1.Win.C1Themes.C1ThemeController()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnsave)
        Me.GroupBox1.Controls.Add(Me.btnclt)
        Me.GroupBox1.Controls.Add(Me.btnedit)
        Me.GroupBox1.Controls.Add(Me.btndel)
        Me.GroupBox1.Controls.Add(Me.btnadd)
        Me.GroupBox1.Controls.Add(Me.txtsigmaa)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtcohesion)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtmu)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtangulophi)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtgammas)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtnombre)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.grid1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(633, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(552, 19)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(75, 23)
        Me.btnsave.TabIndex = 10
        Me.btnsave.Text = "Save"
        Me.C1ThemeController1.SetTheme(Me.btnsave, "(default)")
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'btnclt
        '
        Me.btnclt.Image = CType(resources.GetObject("btnclt.Image"), System.Drawing.Image)
        Me.btnclt.Location = New System.Drawing.Point(508, 100)
        Me.btnclt.Name = "btnclt"
        Me.btnclt.Size = New System.Drawing.Size(24, 21)
        Me.btnclt.TabIndex = 9
        Me.C1ThemeController1.SetTheme(Me.btnclt, "(default)")
        Me.btnclt.UseVisualStyleBackColor = True
        '
        'btnedit
        '
        Me.btnedit.Image = CType(resources.GetObject("btnedit.Image"), System.Drawing.Image)
        Me.btnedit.Location = New System.Drawing.Point(508, 73)
        Me.btnedit.Name = "btnedit"
        Me.btnedit.Size = New System.Drawing.Size(24, 21)
        Me.btnedit.TabIndex = 8
        Me.C1ThemeController1.SetTheme(Me.btnedit, "(default)")
        Me.btnedit.UseVisualStyleBackColor = True
        '
        'btndel
        '
        Me.btndel.Image = CType(resources.GetObject("btndel.Image"), System.Drawing.Image)
        Me.btndel.Location = New System.Drawing.Point(508, 46)
        Me.btndel.Name = "btndel"
        Me.btndel.Size = New System.Drawing.Size(24, 21)
        Me.btndel.TabIndex = 7
        Me.C1ThemeController1.SetTheme(Me.btndel, "(default)")
        Me.btndel.UseVisualStyleBackColor = True
        '
        'btnadd
        '
        Me.btnadd.Image = CType(resources.GetObject("btnadd.Image"), System.Drawing.Image)
        Me.btnadd.Location = New System.Drawing.Point(508, 19)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(24, 21)
        Me.btnadd.TabIndex = 6
        Me.C1ThemeController1.SetTheme(Me.btnadd, "(default)")
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'txtsigmaa
        '
        Me.txtsigmaa.Location = New System.Drawing.Point(513, 165)
        Me.txtsigmaa.Name = "txtsigmaa"
        Me.txtsigmaa.Size = New System.Drawing.Size(53, 20)
        Me.txtsigmaa.TabIndex = 5
        Me.C1ThemeController1.SetTheme(Me.txtsigmaa, "(default)")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(452, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "σa [T/m2]"
        Me.C1ThemeController1.SetTheme(Me.Label6, "(default)")
        '
        'txtcohesion
        '
        Me.txtcohesion.Location = New System.Drawing.Point(384, 165)
        Me.txtcohesion.Name = "txtcohesion"
        Me.txtcohesion.Size = New System.Drawing.Size(53, 20)
        Me.txtcohesion.TabIndex = 4
        Me.C1ThemeController1.SetTheme(Me.txtcohesion, "(default)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(330, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "c [T/m2]"
        Me.C1ThemeController1.SetTheme(Me.Label5, "(default)")
        '
        'txtmu
        '
        Me.txtmu.Location = New System.Drawing.Point(263, 165)
        Me.txtmu.Name = "txtmu"
        Me.txtmu.Size = New System.Drawing.Size(53, 20)
        Me.txtmu.TabIndex = 3
        Me.C1ThemeController1.SetTheme(Me.txtmu, "(default)")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(244, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "μ"
        Me.C1ThemeController1.SetTheme(Me.Label4, "(default)")
        '
        'txtangulophi
        '
        Me.txtangulophi.Location = New System.Drawing.Point(172, 165)
        Me.txtangulophi.Name = "txtangulophi"
        Me.txtangulophi.Size = New System.Drawing.Size(53, 20)
        Me.txtangulophi.TabIndex = 2
        Me.C1ThemeController1.SetTheme(Me.txtangulophi, "(default)")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(138, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "φ [⁰]"
        Me.C1ThemeController1.SetTheme(Me.Label3, "(default)")
        '
        'txtgammas
        '
        Me.txtgammas.Location = New System.Drawing.Point(69, 165)
        Me.txtgammas.Name = "txtgammas"
        Me.txtgammas.Size = New System.Drawing.Size(53, 20)
        Me.txtgammas.TabIndex = 1
        Me.C1ThemeController1.SetTheme(Me.txtgammas, "(default)")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "γs [T/m3]"
        Me.C1ThemeController1.SetTheme(Me.Label2, "(default)")
        '
        'txtnombre
        '
        Me.txtnombre.Location = New System.Drawing.Point(69, 135)
        Me.txtnombre.Name = "txtnombre"
        Me.txtnombre.Size = New System.Drawing.Size(171, 20)
        Me.txtnombre.TabIndex = 0
        Me.C1ThemeController1.SetTheme(Me.txtnombre, "(default)")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 138)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        Me.C1ThemeController1.SetTheme(Me.Label1, "(default)")
        '
        'grid1
        '
        Me.grid1.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grid1.AllowEditing = False
        Me.grid1.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.grid1.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.grid1.BackColor = System.Drawing.Color.White
        Me.grid1.ColumnInfo = resources.GetString("grid1.ColumnInfo")
        Me.grid1.ForeColor = System.Drawing.Color.Black
        Me.grid1.Location = New System.Drawing.Point(12, 19)
        Me.grid1.Name = "grid1"
        Me.grid1.Rows.Count = 2
        Me.grid1.Rows.DefaultSize = 19
        Me.grid1.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.Columns
        Me.grid1.Size = New System.Drawing.Size(490, 110)
        Me.grid1.StyleInfo = resources.GetString("grid1.StyleInfo")
        Me.grid1.TabIndex = 11
        Me.C1ThemeController1.SetTheme(Me.grid1, "VS2013Light")
        Me.grid1.Tree.LineColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        '
        'soildb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 221)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "soildb"
        Me.Text = "Gallalia SDS - SoilDb"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1ThemeController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grid1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1ThemeController1 As C1.Win.C1Themes.C1ThemeController
    Friend WithEvents txtsigmaa As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtcohesion As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtmu As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtangulophi As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtgammas As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnombre As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnclt As System.Windows.Forms.Button
    Friend WithEvents btnedit As System.Windows.Forms.Button
    Friend WithEvents btndel As System.Windows.Forms.Button
    Friend WithEvents btnadd As System.Windows.Forms.Button
End Class
