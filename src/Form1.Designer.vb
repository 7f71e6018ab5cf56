<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.drkermouseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hlpmowseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LightermouseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnimizMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.datusedTextBox = New System.Windows.Forms.TextBox()
        Me.dattdyTextBox = New System.Windows.Forms.TextBox()
        Me.WebDateBrowser = New System.Windows.Forms.WebBrowser()
        Me.paidBox = New System.Windows.Forms.CheckBox()
        Me.localregval = New System.Windows.Forms.TextBox()
        Me.autominCheckBox = New System.Windows.Forms.CheckBox()
        Me.imgsCheckBox = New System.Windows.Forms.CheckBox()
        Me.imgsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.imgTime = New System.Windows.Forms.TextBox()
        Me.CntimgsTextBox = New System.Windows.Forms.TextBox()
        Me.inntervlTextBox = New System.Windows.Forms.TextBox()
        Me.lodTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lodeTxt = New System.Windows.Forms.TextBox()
        Me.imgchoicTextBox = New System.Windows.Forms.TextBox()
        Me.FavriteTextBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SttngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LighterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScndsToolStripMenuItem = New System.Windows.Forms.ToolStripComboBox()
        Me.WthWndwsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.onoffToolStripMenuItem = New System.Windows.Forms.ToolStripComboBox()
        Me.xitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.emaleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlockToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HddnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShwToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.colrTextBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.clozCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.slidrTextBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.rndmTimer = New System.Windows.Forms.Timer(Me.components)
        Me.rndmTxt = New System.Windows.Forms.TextBox()
        Me.wnvrsn = New System.Windows.Forms.TextBox()
        Me.AbowtMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColorToolStripMenuItem, Me.drkermouseMenuItem, Me.hlpmowseMenuItem, Me.LightermouseMenuItem, Me.mnimizMenuItem, Me.ShowControlToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(152, 158)
        '
        'ColorToolStripMenuItem
        '
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.ColorToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ColorToolStripMenuItem.Text = "Color"
        '
        'drkermouseMenuItem
        '
        Me.drkermouseMenuItem.Name = "drkermouseMenuItem"
        Me.drkermouseMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.drkermouseMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.drkermouseMenuItem.Text = "Darker"
        '
        'hlpmowseMenuItem
        '
        Me.hlpmowseMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrderToolStripMenuItem, Me.UnlockToolStripMenuItem})
        Me.hlpmowseMenuItem.Name = "hlpmowseMenuItem"
        Me.hlpmowseMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.hlpmowseMenuItem.Text = "Help"
        '
        'OrderToolStripMenuItem
        '
        Me.OrderToolStripMenuItem.Name = "OrderToolStripMenuItem"
        Me.OrderToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.OrderToolStripMenuItem.Text = "Order"
        '
        'UnlockToolStripMenuItem
        '
        Me.UnlockToolStripMenuItem.Name = "UnlockToolStripMenuItem"
        Me.UnlockToolStripMenuItem.Size = New System.Drawing.Size(111, 22)
        Me.UnlockToolStripMenuItem.Text = "Unlock"
        '
        'LightermouseMenuItem
        '
        Me.LightermouseMenuItem.Name = "LightermouseMenuItem"
        Me.LightermouseMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LightermouseMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.LightermouseMenuItem.Text = "Lighter"
        '
        'mnimizMenuItem
        '
        Me.mnimizMenuItem.Name = "mnimizMenuItem"
        Me.mnimizMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.mnimizMenuItem.Text = "Minimize"
        '
        'ShowControlToolStripMenuItem
        '
        Me.ShowControlToolStripMenuItem.Name = "ShowControlToolStripMenuItem"
        Me.ShowControlToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ShowControlToolStripMenuItem.Text = "Settings"
        Me.ShowControlToolStripMenuItem.Visible = False
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(550, 51)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(71, 30)
        Me.ListBox1.TabIndex = 1
        Me.ListBox1.UseTabStops = False
        Me.ListBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'txtTime
        '
        Me.txtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTime.Location = New System.Drawing.Point(501, 61)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(26, 20)
        Me.txtTime.TabIndex = 87
        Me.txtTime.Text = "0"
        Me.txtTime.Visible = False
        '
        'datusedTextBox
        '
        Me.datusedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.datusedTextBox.Location = New System.Drawing.Point(58, 146)
        Me.datusedTextBox.Name = "datusedTextBox"
        Me.datusedTextBox.Size = New System.Drawing.Size(123, 20)
        Me.datusedTextBox.TabIndex = 162
        Me.datusedTextBox.Visible = False
        '
        'dattdyTextBox
        '
        Me.dattdyTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dattdyTextBox.Location = New System.Drawing.Point(39, 107)
        Me.dattdyTextBox.Name = "dattdyTextBox"
        Me.dattdyTextBox.Size = New System.Drawing.Size(123, 20)
        Me.dattdyTextBox.TabIndex = 161
        Me.dattdyTextBox.Visible = False
        '
        'WebDateBrowser
        '
        Me.WebDateBrowser.IsWebBrowserContextMenuEnabled = False
        Me.WebDateBrowser.Location = New System.Drawing.Point(39, 441)
        Me.WebDateBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebDateBrowser.Name = "WebDateBrowser"
        Me.WebDateBrowser.Size = New System.Drawing.Size(184, 73)
        Me.WebDateBrowser.TabIndex = 166
        Me.WebDateBrowser.TabStop = False
        Me.WebDateBrowser.Url = New System.Uri("http://www.vendor.example/dateonly.html", System.UriKind.Absolute)
        Me.WebDateBrowser.Visible = False
        Me.WebDateBrowser.WebBrowserShortcutsEnabled = False
        '
        'paidBox
        '
        Me.paidBox.AutoSize = True
        Me.paidBox.Enabled = False
        Me.paidBox.Location = New System.Drawing.Point(151, 24)
        Me.paidBox.Name = "paidBox"
        Me.paidBox.Size = New System.Drawing.Size(64, 17)
        Me.paidBox.TabIndex = 165
        Me.paidBox.Text = "paidBox"
        Me.paidBox.UseVisualStyleBackColor = True
        Me.paidBox.Visible = False
        '
        'localregval
        '
        Me.localregval.Location = New System.Drawing.Point(58, 213)
        Me.localregval.Name = "localregval"
        Me.localregval.Size = New System.Drawing.Size(85, 20)
        Me.localregval.TabIndex = 167
        Me.localregval.Visible = False
        '
        'autominCheckBox
        '
        Me.autominCheckBox.AutoSize = True
        Me.autominCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.autominCheckBox.Location = New System.Drawing.Point(18, 47)
        Me.autominCheckBox.Name = "autominCheckBox"
        Me.autominCheckBox.Size = New System.Drawing.Size(144, 17)
        Me.autominCheckBox.TabIndex = 168
        Me.autominCheckBox.Text = "Minimize with mouse click"
        Me.autominCheckBox.UseVisualStyleBackColor = True
        Me.autominCheckBox.Visible = False
        '
        'imgsCheckBox
        '
        Me.imgsCheckBox.AutoSize = True
        Me.imgsCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!)
        Me.imgsCheckBox.Location = New System.Drawing.Point(294, 215)
        Me.imgsCheckBox.Name = "imgsCheckBox"
        Me.imgsCheckBox.Size = New System.Drawing.Size(86, 17)
        Me.imgsCheckBox.TabIndex = 169
        Me.imgsCheckBox.Text = "Use image(s)"
        Me.imgsCheckBox.UseVisualStyleBackColor = True
        Me.imgsCheckBox.Visible = False
        '
        'imgsTimer
        '
        Me.imgsTimer.Interval = 1000
        '
        'imgTime
        '
        Me.imgTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.imgTime.Location = New System.Drawing.Point(291, 44)
        Me.imgTime.Name = "imgTime"
        Me.imgTime.Size = New System.Drawing.Size(26, 20)
        Me.imgTime.TabIndex = 170
        Me.imgTime.Text = "0"
        Me.imgTime.Visible = False
        '
        'CntimgsTextBox
        '
        Me.CntimgsTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CntimgsTextBox.Location = New System.Drawing.Point(354, 130)
        Me.CntimgsTextBox.Name = "CntimgsTextBox"
        Me.CntimgsTextBox.Size = New System.Drawing.Size(26, 20)
        Me.CntimgsTextBox.TabIndex = 171
        Me.CntimgsTextBox.Text = "0"
        Me.CntimgsTextBox.Visible = False
        '
        'inntervlTextBox
        '
        Me.inntervlTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.inntervlTextBox.Location = New System.Drawing.Point(266, 146)
        Me.inntervlTextBox.Name = "inntervlTextBox"
        Me.inntervlTextBox.Size = New System.Drawing.Size(51, 20)
        Me.inntervlTextBox.TabIndex = 172
        Me.inntervlTextBox.Text = "7"
        Me.inntervlTextBox.Visible = False
        '
        'lodTimer
        '
        Me.lodTimer.Enabled = True
        Me.lodTimer.Interval = 1000
        '
        'lodeTxt
        '
        Me.lodeTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lodeTxt.Location = New System.Drawing.Point(615, 302)
        Me.lodeTxt.Name = "lodeTxt"
        Me.lodeTxt.Size = New System.Drawing.Size(25, 20)
        Me.lodeTxt.TabIndex = 173
        Me.lodeTxt.Text = "0"
        Me.lodeTxt.Visible = False
        '
        'imgchoicTextBox
        '
        Me.imgchoicTextBox.Location = New System.Drawing.Point(325, 302)
        Me.imgchoicTextBox.Name = "imgchoicTextBox"
        Me.imgchoicTextBox.Size = New System.Drawing.Size(85, 20)
        Me.imgchoicTextBox.TabIndex = 174
        Me.imgchoicTextBox.Visible = False
        '
        'FavriteTextBox
        '
        Me.FavriteTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.FavriteTextBox.Location = New System.Drawing.Point(311, 496)
        Me.FavriteTextBox.Name = "FavriteTextBox"
        Me.FavriteTextBox.ReadOnly = True
        Me.FavriteTextBox.Size = New System.Drawing.Size(297, 18)
        Me.FavriteTextBox.TabIndex = 177
        Me.FavriteTextBox.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SttngToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ViewToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1012, 24)
        Me.MenuStrip1.TabIndex = 178
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SttngToolStripMenuItem
        '
        Me.SttngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalorToolStripMenuItem, Me.DarkerToolStripMenuItem, Me.LighterToolStripMenuItem, Me.RotateColorsToolStripMenuItem, Me.WthWndwsToolStripMenuItem, Me.xitToolStripMenuItem})
        Me.SttngToolStripMenuItem.Name = "SttngToolStripMenuItem"
        Me.SttngToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.SttngToolStripMenuItem.Text = "Setting"
        '
        'CalorToolStripMenuItem
        '
        Me.CalorToolStripMenuItem.Name = "CalorToolStripMenuItem"
        Me.CalorToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CalorToolStripMenuItem.Text = "Color"
        '
        'DarkerToolStripMenuItem
        '
        Me.DarkerToolStripMenuItem.Name = "DarkerToolStripMenuItem"
        Me.DarkerToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.DarkerToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.DarkerToolStripMenuItem.Text = "Darker"
        '
        'LighterToolStripMenuItem
        '
        Me.LighterToolStripMenuItem.Name = "LighterToolStripMenuItem"
        Me.LighterToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.LighterToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.LighterToolStripMenuItem.Text = "Lighter"
        '
        'RotateColorsToolStripMenuItem
        '
        Me.RotateColorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScndsToolStripMenuItem})
        Me.RotateColorsToolStripMenuItem.Name = "RotateColorsToolStripMenuItem"
        Me.RotateColorsToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RotateColorsToolStripMenuItem.Text = "Rotate Colors"
        '
        'ScndsToolStripMenuItem
        '
        Me.ScndsToolStripMenuItem.Items.AddRange(New Object() {"0", "3", "4", "5", "6", "7", "8", "9", "10", "15", "20", "25", "30", "35", "40", "45", "60", "75", "90", "120", "150", "180", "210", "240", "300", "360", "420", "480", "540", "600"})
        Me.ScndsToolStripMenuItem.Name = "ScndsToolStripMenuItem"
        Me.ScndsToolStripMenuItem.Size = New System.Drawing.Size(152, 23)
        Me.ScndsToolStripMenuItem.Text = "Seconds"
        '
        'WthWndwsToolStripMenuItem
        '
        Me.WthWndwsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.onoffToolStripMenuItem})
        Me.WthWndwsToolStripMenuItem.Name = "WthWndwsToolStripMenuItem"
        Me.WthWndwsToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.WthWndwsToolStripMenuItem.Text = "Windows Start"
        '
        'onoffToolStripMenuItem
        '
        Me.onoffToolStripMenuItem.AutoCompleteCustomSource.AddRange(New String() {"Off", "On"})
        Me.onoffToolStripMenuItem.Items.AddRange(New Object() {"Off", "On"})
        Me.onoffToolStripMenuItem.Name = "onoffToolStripMenuItem"
        Me.onoffToolStripMenuItem.Size = New System.Drawing.Size(75, 23)
        Me.onoffToolStripMenuItem.Text = "Select"
        '
        'xitToolStripMenuItem
        '
        Me.xitToolStripMenuItem.Name = "xitToolStripMenuItem"
        Me.xitToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.xitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbowtMenuItem, Me.emaleMenuItem, Me.HelpToolStripMenuItem1, Me.OrderToolStripMenuItem1, Me.UnlockToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'emaleMenuItem
        '
        Me.emaleMenuItem.Name = "emaleMenuItem"
        Me.emaleMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.emaleMenuItem.Text = "Email Support"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'OrderToolStripMenuItem1
        '
        Me.OrderToolStripMenuItem1.Name = "OrderToolStripMenuItem1"
        Me.OrderToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.OrderToolStripMenuItem1.Text = "Order"
        '
        'UnlockToolStripMenuItem1
        '
        Me.UnlockToolStripMenuItem1.Name = "UnlockToolStripMenuItem1"
        Me.UnlockToolStripMenuItem1.Size = New System.Drawing.Size(165, 22)
        Me.UnlockToolStripMenuItem1.Text = "Unlock"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HddnToolStripMenuItem, Me.ShwToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ViewToolStripMenuItem.Text = "Shade"
        '
        'HddnToolStripMenuItem
        '
        Me.HddnToolStripMenuItem.Name = "HddnToolStripMenuItem"
        Me.HddnToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.HddnToolStripMenuItem.Text = "Hide"
        '
        'ShwToolStripMenuItem
        '
        Me.ShwToolStripMenuItem.Name = "ShwToolStripMenuItem"
        Me.ShwToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.ShwToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ShwToolStripMenuItem.Text = "Show"
        '
        'colrTextBox
        '
        Me.colrTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.colrTextBox.Location = New System.Drawing.Point(404, 266)
        Me.colrTextBox.Name = "colrTextBox"
        Me.colrTextBox.ReadOnly = True
        Me.colrTextBox.Size = New System.Drawing.Size(123, 20)
        Me.colrTextBox.TabIndex = 179
        Me.colrTextBox.Visible = False
        '
        'Button1
        '
        Me.Button1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(489, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 180
        Me.Button1.UseVisualStyleBackColor = True
        '
        'clozCheckBox1
        '
        Me.clozCheckBox1.AutoSize = True
        Me.clozCheckBox1.Location = New System.Drawing.Point(523, 182)
        Me.clozCheckBox1.Name = "clozCheckBox1"
        Me.clozCheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.clozCheckBox1.TabIndex = 181
        Me.clozCheckBox1.Text = "CheckBox1"
        Me.clozCheckBox1.UseVisualStyleBackColor = True
        Me.clozCheckBox1.Visible = False
        '
        'slidrTextBox
        '
        Me.slidrTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.slidrTextBox.Location = New System.Drawing.Point(457, 212)
        Me.slidrTextBox.Name = "slidrTextBox"
        Me.slidrTextBox.Size = New System.Drawing.Size(26, 20)
        Me.slidrTextBox.TabIndex = 182
        Me.slidrTextBox.Text = "60"
        Me.slidrTextBox.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(570, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox1.TabIndex = 183
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(468, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(15, 15)
        Me.PictureBox2.TabIndex = 184
        Me.PictureBox2.TabStop = False
        '
        'rndmTimer
        '
        Me.rndmTimer.Interval = 1000
        '
        'rndmTxt
        '
        Me.rndmTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.rndmTxt.Location = New System.Drawing.Point(578, 233)
        Me.rndmTxt.Name = "rndmTxt"
        Me.rndmTxt.Size = New System.Drawing.Size(26, 20)
        Me.rndmTxt.TabIndex = 185
        Me.rndmTxt.Text = "0"
        Me.rndmTxt.Visible = False
        '
        'wnvrsn
        '
        Me.wnvrsn.Location = New System.Drawing.Point(462, 302)
        Me.wnvrsn.Name = "wnvrsn"
        Me.wnvrsn.Size = New System.Drawing.Size(88, 20)
        Me.wnvrsn.TabIndex = 186
        Me.wnvrsn.Visible = False
        '
        'AbowtMenuItem
        '
        Me.AbowtMenuItem.Name = "AbowtMenuItem"
        Me.AbowtMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AbowtMenuItem.Text = "About PC Shades"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1012, 625)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.wnvrsn)
        Me.Controls.Add(Me.rndmTxt)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.slidrTextBox)
        Me.Controls.Add(Me.clozCheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.colrTextBox)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.FavriteTextBox)
        Me.Controls.Add(Me.imgchoicTextBox)
        Me.Controls.Add(Me.lodeTxt)
        Me.Controls.Add(Me.inntervlTextBox)
        Me.Controls.Add(Me.CntimgsTextBox)
        Me.Controls.Add(Me.imgTime)
        Me.Controls.Add(Me.imgsCheckBox)
        Me.Controls.Add(Me.autominCheckBox)
        Me.Controls.Add(Me.localregval)
        Me.Controls.Add(Me.WebDateBrowser)
        Me.Controls.Add(Me.paidBox)
        Me.Controls.Add(Me.datusedTextBox)
        Me.Controls.Add(Me.dattdyTextBox)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.ListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PC Shades"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents drkermouseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LightermouseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents mnimizMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hlpmowseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtTime As System.Windows.Forms.TextBox
    Friend WithEvents datusedTextBox As System.Windows.Forms.TextBox
    Friend WithEvents dattdyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WebDateBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents paidBox As System.Windows.Forms.CheckBox
    Friend WithEvents localregval As System.Windows.Forms.TextBox
    Friend WithEvents autominCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents imgsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents imgsTimer As System.Windows.Forms.Timer
    Friend WithEvents imgTime As System.Windows.Forms.TextBox
    Friend WithEvents CntimgsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents inntervlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents lodTimer As System.Windows.Forms.Timer
    Friend WithEvents lodeTxt As System.Windows.Forms.TextBox
    Friend WithEvents imgchoicTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FavriteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SttngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emaleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LighterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HddnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShwToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clozCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents slidrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents rndmTimer As System.Windows.Forms.Timer
    Friend WithEvents rndmTxt As System.Windows.Forms.TextBox
    Friend WithEvents RotateColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScndsToolStripMenuItem As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents WthWndwsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents onoffToolStripMenuItem As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents xitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents wnvrsn As System.Windows.Forms.TextBox
    Friend WithEvents AbowtMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
