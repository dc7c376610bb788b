<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gallalia_main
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
        Me.menu_main = New System.Windows.Forms.MenuStrip()
        Me.menutools = New System.Windows.Forms.ToolStripMenuItem()
        Me.menupropiedades = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuempujes = New System.Windows.Forms.ToolStripMenuItem()
        Me.menudistcargas = New System.Windows.Forms.ToolStripMenuItem()
        Me.menumovil = New System.Windows.Forms.ToolStripMenuItem()
        Me.menusoildb = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuhelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.menupreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.menulicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuabout = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel_main = New System.Windows.Forms.Panel()
        Me.menu_main.SuspendLayout()
        Me.SuspendLayout()
        '
        'menu_main
        '
        Me.menu_main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menutools, Me.menuhelp})
        Me.menu_main.Location = New System.Drawing.Point(0, 0)
        Me.menu_main.Name = "menu_main"
        Me.menu_main.Size = New System.Drawing.Size(788, 24)
        Me.menu_main.TabIndex = 0
        '
        'menutools
        '
        Me.menutools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menupropiedades, Me.menuempujes, Me.menudistcargas, Me.menumovil, Me.menusoildb})
        Me.menutools.Name = "menutools"
        Me.menutools.Text = "Tools"
        '
        'menupropiedades
        '
        Me.menupropiedades.Name = "menupropiedades"
        Me.menupropiedades.Text = "Section properties"
        '
        'menuempujes
        '
        Me.menuempujes.Name = "menuempujes"
        Me.menuempujes.Text = "Earth pressures"
        '
        'menudistcargas
        '
        Me.menudistcargas.Name = "menudistcargas"
        Me.menudistcargas.Text = "Load distribution"
        '
        'menumovil
        '
        Me.menumovil.Name = "menumovil"
        Me.menumovil.Text = "Vehicle loads"
        '
        'menusoildb
        '
        Me.menusoildb.Name = "menusoildb"
        Me.menusoildb.Text = "Soil database"
        '
        'menuhelp
        '
        Me.menuhelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menupreferences, Me.menulicense, Me.menuabout})
        Me.menuhelp.Name = "menuhelp"
        Me.menuhelp.Text = "Help"
        '
        'menupreferences
        '
        Me.menupreferences.Name = "menupreferences"
        Me.menupreferences.Text = "Preferences"
        '
        'menulicense
        '
        Me.menulicense.Name = "menulicense"
        Me.menulicense.Text = "License manager"
        '
        'menuabout
        '
        Me.menuabout.Name = "menuabout"
        Me.menuabout.Text = "About"
        '
        'panel_main
        '
        Me.panel_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_main.Location = New System.Drawing.Point(0, 24)
        Me.panel_main.Name = "panel_main"
        Me.panel_main.Size = New System.Drawing.Size(788, 506)
        Me.panel_main.TabIndex = 1
        '
        'gallalia_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 530)
        Me.Controls.Add(Me.panel_main)
        Me.Controls.Add(Me.menu_main)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.menu_main
        Me.MaximizeBox = False
        Me.Name = "gallalia_main"
        Me.Text = "Gallalia SDS - Tools"
        Me.menu_main.ResumeLayout(False)
        Me.menu_main.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents menu_main As System.Windows.Forms.MenuStrip
    Friend WithEvents menutools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menupropiedades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuempujes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menudistcargas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menumovil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menusoildb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuhelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menupreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menulicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuabout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panel_main As System.Windows.Forms.Panel
End Class
