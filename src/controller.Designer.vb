<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class controller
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(controller))
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.britenessCheckBox = New System.Windows.Forms.CheckBox()
        Me.imgsCheckBox = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CpyImgesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.inntervlTextBox = New System.Windows.Forms.TextBox()
        Me.FavritCheckBox = New System.Windows.Forms.CheckBox()
        Me.FavriteTextBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColorDialog1
        '
        Me.ColorDialog1.SolidColorOnly = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.DarkBlue
        Me.CheckBox1.Location = New System.Drawing.Point(273, 109)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(131, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Save current color"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.DarkBlue
        Me.CheckBox2.Location = New System.Drawing.Point(273, 178)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox2.TabIndex = 7
        Me.CheckBox2.Text = "Start with Windows"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'britenessCheckBox
        '
        Me.britenessCheckBox.AutoSize = True
        Me.britenessCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.britenessCheckBox.ForeColor = System.Drawing.Color.DarkBlue
        Me.britenessCheckBox.Location = New System.Drawing.Point(273, 132)
        Me.britenessCheckBox.Name = "britenessCheckBox"
        Me.britenessCheckBox.Size = New System.Drawing.Size(161, 17)
        Me.britenessCheckBox.TabIndex = 9
        Me.britenessCheckBox.Text = "Save current brightness"
        Me.britenessCheckBox.UseVisualStyleBackColor = True
        '
        'imgsCheckBox
        '
        Me.imgsCheckBox.AutoSize = True
        Me.imgsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imgsCheckBox.ForeColor = System.Drawing.Color.DarkBlue
        Me.imgsCheckBox.Location = New System.Drawing.Point(273, 201)
        Me.imgsCheckBox.Name = "imgsCheckBox"
        Me.imgsCheckBox.Size = New System.Drawing.Size(181, 17)
        Me.imgsCheckBox.TabIndex = 10
        Me.imgsCheckBox.Text = "View images seconds delay"
        Me.imgsCheckBox.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(814, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CpyImgesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'CpyImgesToolStripMenuItem
        '
        Me.CpyImgesToolStripMenuItem.Name = "CpyImgesToolStripMenuItem"
        Me.CpyImgesToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.CpyImgesToolStripMenuItem.Text = "Import Images"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'inntervlTextBox
        '
        Me.inntervlTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.inntervlTextBox.Location = New System.Drawing.Point(455, 200)
        Me.inntervlTextBox.Name = "inntervlTextBox"
        Me.inntervlTextBox.Size = New System.Drawing.Size(28, 18)
        Me.inntervlTextBox.TabIndex = 173
        Me.inntervlTextBox.Text = "5"
        Me.inntervlTextBox.Visible = False
        '
        'FavritCheckBox
        '
        Me.FavritCheckBox.AutoSize = True
        Me.FavritCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FavritCheckBox.ForeColor = System.Drawing.Color.DarkBlue
        Me.FavritCheckBox.Location = New System.Drawing.Point(273, 222)
        Me.FavritCheckBox.Name = "FavritCheckBox"
        Me.FavritCheckBox.Size = New System.Drawing.Size(110, 17)
        Me.FavritCheckBox.TabIndex = 175
        Me.FavritCheckBox.Text = "Use one image"
        Me.FavritCheckBox.UseVisualStyleBackColor = True
        '
        'FavriteTextBox
        '
        Me.FavriteTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.FavriteTextBox.Location = New System.Drawing.Point(389, 221)
        Me.FavriteTextBox.Name = "FavriteTextBox"
        Me.FavriteTextBox.ReadOnly = True
        Me.FavriteTextBox.Size = New System.Drawing.Size(297, 18)
        Me.FavriteTextBox.TabIndex = 176
        Me.FavriteTextBox.Visible = False
        '
        'controller
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(814, 352)
        Me.Controls.Add(Me.FavriteTextBox)
        Me.Controls.Add(Me.FavritCheckBox)
        Me.Controls.Add(Me.inntervlTextBox)
        Me.Controls.Add(Me.imgsCheckBox)
        Me.Controls.Add(Me.britenessCheckBox)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Enabled = False
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.DarkBlue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "controller"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "      Settings"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents britenessCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents imgsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CpyImgesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents inntervlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FavritCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FavriteTextBox As System.Windows.Forms.TextBox
End Class
