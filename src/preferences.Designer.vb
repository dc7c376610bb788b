<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class preferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(preferences))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnapply = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.opcion6 = New System.Windows.Forms.RadioButton()
        Me.opcion5 = New System.Windows.Forms.RadioButton()
        Me.opcion4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.opcion3 = New System.Windows.Forms.RadioButton()
        Me.opcion2 = New System.Windows.Forms.RadioButton()
        Me.opcion1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnapply)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(276, 124)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'btnapply
        '
        Me.btnapply.Location = New System.Drawing.Point(191, 19)
        Me.btnapply.Name = "btnapply"
        Me.btnapply.Size = New System.Drawing.Size(75, 23)
        Me.btnapply.TabIndex = 2
        Me.btnapply.Text = "Apply"
        Me.btnapply.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.opcion6)
        Me.GroupBox3.Controls.Add(Me.opcion5)
        Me.GroupBox3.Controls.Add(Me.opcion4)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 71)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(170, 46)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Theme"
        '
        'opcion6
        '
        Me.opcion6.AutoSize = True
        Me.opcion6.Location = New System.Drawing.Point(112, 19)
        Me.opcion6.Name = "opcion6"
        Me.opcion6.Size = New System.Drawing.Size(53, 17)
        Me.opcion6.TabIndex = 2
        Me.opcion6.TabStop = True
        Me.opcion6.Text = "White"
        Me.opcion6.UseVisualStyleBackColor = True
        '
        'opcion5
        '
        Me.opcion5.AutoSize = True
        Me.opcion5.Location = New System.Drawing.Point(58, 19)
        Me.opcion5.Name = "opcion5"
        Me.opcion5.Size = New System.Drawing.Size(48, 17)
        Me.opcion5.TabIndex = 1
        Me.opcion5.TabStop = True
        Me.opcion5.Text = "Light"
        Me.opcion5.UseVisualStyleBackColor = True
        '
        'opcion4
        '
        Me.opcion4.AutoSize = True
        Me.opcion4.Location = New System.Drawing.Point(6, 19)
        Me.opcion4.Name = "opcion4"
        Me.opcion4.Size = New System.Drawing.Size(46, 17)
        Me.opcion4.TabIndex = 0
        Me.opcion4.TabStop = True
        Me.opcion4.Text = "Blue"
        Me.opcion4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.opcion3)
        Me.GroupBox2.Controls.Add(Me.opcion2)
        Me.GroupBox2.Controls.Add(Me.opcion1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(170, 46)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Units"
        '
        'opcion3
        '
        Me.opcion3.AutoSize = True
        Me.opcion3.Location = New System.Drawing.Point(114, 19)
        Me.opcion3.Name = "opcion3"
        Me.opcion3.Size = New System.Drawing.Size(35, 17)
        Me.opcion3.TabIndex = 2
        Me.opcion3.TabStop = True
        Me.opcion3.Text = "SI"
        Me.opcion3.UseVisualStyleBackColor = True
        '
        'opcion2
        '
        Me.opcion2.AutoSize = True
        Me.opcion2.Location = New System.Drawing.Point(64, 19)
        Me.opcion2.Name = "opcion2"
        Me.opcion2.Size = New System.Drawing.Size(40, 17)
        Me.opcion2.TabIndex = 1
        Me.opcion2.TabStop = True
        Me.opcion2.Text = "US"
        Me.opcion2.UseVisualStyleBackColor = True
        '
        'opcion1
        '
        Me.opcion1.AutoSize = True
        Me.opcion1.Location = New System.Drawing.Point(6, 19)
        Me.opcion1.Name = "opcion1"
        Me.opcion1.Size = New System.Drawing.Size(48, 17)
        Me.opcion1.TabIndex = 0
        Me.opcion1.TabStop = True
        Me.opcion1.Text = "MKS"
        Me.opcion1.UseVisualStyleBackColor = True
        '
        'preferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 149)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "preferences"
        Me.Text = "Gallalia SDS - Preferences"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnapply As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents opcion6 As System.Windows.Forms.RadioButton
    Friend WithEvents opcion5 As System.Windows.Forms.RadioButton
    Friend WithEvents opcion4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents opcion3 As System.Windows.Forms.RadioButton
    Friend WithEvents opcion2 As System.Windows.Forms.RadioButton
    Friend WithEvents opcion1 As System.Windows.Forms.RadioButton
End Class
