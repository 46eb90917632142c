<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.CaliButton = New System.Windows.Forms.Button()
        Me.ExpDataDGV = New System.Windows.Forms.DataGridView()
        Me.DGVContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputDataTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ConcTextBox = New System.Windows.Forms.TextBox()
        Me.ConcLabel = New System.Windows.Forms.Label()
        Me.SubstanceTextBox = New System.Windows.Forms.TextBox()
        Me.SubstanceLabel = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DepthTextBox = New System.Windows.Forms.TextBox()
        Me.DepthLabel = New System.Windows.Forms.Label()
        Me.WaterLabel = New System.Windows.Forms.Label()
        Me.WaterComboBox = New System.Windows.Forms.ComboBox()
        Me.WaterDataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.LocationComboBox = New System.Windows.Forms.ComboBox()
        Me.LocationLabel = New System.Windows.Forms.Label()
        Me.MinITextBox = New System.Windows.Forms.TextBox()
        Me.MinILabel = New System.Windows.Forms.Label()
        Me.MaxITextBox = New System.Windows.Forms.TextBox()
        Me.MaxILabel = New System.Windows.Forms.Label()
        Me.LightDayTextBox = New System.Windows.Forms.TextBox()
        Me.LightDayLabel = New System.Windows.Forms.Label()
        Me.MonthLabel = New System.Windows.Forms.Label()
        Me.MonthComboBox = New System.Windows.Forms.ComboBox()
        Me.LightDataGridView = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.ExpDataDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DGVContextMenuStrip.SuspendLayout()
        Me.InputDataTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.WaterDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.LightDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgramToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(761, 24)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ProgramToolStripMenuItem
        '
        Me.ProgramToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CheckUpdatesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ProgramToolStripMenuItem.Name = "ProgramToolStripMenuItem"
        Me.ProgramToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ProgramToolStripMenuItem.Text = "Program"
        '
        'CheckUpdatesToolStripMenuItem
        '
        Me.CheckUpdatesToolStripMenuItem.Name = "CheckUpdatesToolStripMenuItem"
        Me.CheckUpdatesToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.CheckUpdatesToolStripMenuItem.Text = "updates"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "exit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.Location = New System.Drawing.Point(648, 567)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(2)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(83, 37)
        Me.ExitButton.TabIndex = 28
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'CaliButton
        '
        Me.CaliButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CaliButton.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaliButton.Location = New System.Drawing.Point(648, 520)
        Me.CaliButton.Margin = New System.Windows.Forms.Padding(2)
        Me.CaliButton.Name = "CaliButton"
        Me.CaliButton.Size = New System.Drawing.Size(83, 37)
        Me.CaliButton.TabIndex = 27
        Me.CaliButton.Text = "Calculate"
        Me.CaliButton.UseVisualStyleBackColor = True
        '
        'ExpDataDGV
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.ExpDataDGV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.ExpDataDGV.BackgroundColor = System.Drawing.Color.White
        Me.ExpDataDGV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ExpDataDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ExpDataDGV.ContextMenuStrip = Me.DGVContextMenuStrip
        Me.ExpDataDGV.GridColor = System.Drawing.SystemColors.ActiveCaption
        Me.ExpDataDGV.Location = New System.Drawing.Point(5, 5)
        Me.ExpDataDGV.Margin = New System.Windows.Forms.Padding(2)
        Me.ExpDataDGV.Name = "ExpDataDGV"
        Me.ExpDataDGV.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        Me.ExpDataDGV.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.ExpDataDGV.RowTemplate.Height = 24
        Me.ExpDataDGV.Size = New System.Drawing.Size(470, 517)
        Me.ExpDataDGV.TabIndex = 29
        '
        'DGVContextMenuStrip
        '
        Me.DGVContextMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.DGVContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.DGVContextMenuStrip.Name = "DGVContextMenuStrip"
        Me.DGVContextMenuStrip.Size = New System.Drawing.Size(230, 48)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.CopyToolStripMenuItem.Text = "Copy into Clipboard"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(229, 22)
        Me.PasteToolStripMenuItem.Text = "Paste from Clipboard"
        '
        'InputDataTabControl
        '
        Me.InputDataTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InputDataTabControl.Controls.Add(Me.TabPage1)
        Me.InputDataTabControl.Controls.Add(Me.TabPage2)
        Me.InputDataTabControl.Controls.Add(Me.TabPage3)
        Me.InputDataTabControl.Location = New System.Drawing.Point(10, 26)
        Me.InputDataTabControl.Margin = New System.Windows.Forms.Padding(2)
        Me.InputDataTabControl.Name = "InputDataTabControl"
        Me.InputDataTabControl.SelectedIndex = 0
        Me.InputDataTabControl.Size = New System.Drawing.Size(603, 578)
        Me.InputDataTabControl.TabIndex = 31
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ConcTextBox)
        Me.TabPage1.Controls.Add(Me.ConcLabel)
        Me.TabPage1.Controls.Add(Me.SubstanceTextBox)
        Me.TabPage1.Controls.Add(Me.SubstanceLabel)
        Me.TabPage1.Controls.Add(Me.ExpDataDGV)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(595, 552)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ConcTextBox
        '
        Me.ConcTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConcTextBox.Location = New System.Drawing.Point(482, 85)
        Me.ConcTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ConcTextBox.Name = "ConcTextBox"
        Me.ConcTextBox.Size = New System.Drawing.Size(103, 20)
        Me.ConcTextBox.TabIndex = 33
        '
        'ConcLabel
        '
        Me.ConcLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConcLabel.AutoSize = True
        Me.ConcLabel.Location = New System.Drawing.Point(479, 69)
        Me.ConcLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ConcLabel.Name = "ConcLabel"
        Me.ConcLabel.Size = New System.Drawing.Size(108, 13)
        Me.ConcLabel.TabIndex = 32
        Me.ConcLabel.Text = "Concntration in mol/L"
        '
        'SubstanceTextBox
        '
        Me.SubstanceTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubstanceTextBox.Location = New System.Drawing.Point(482, 39)
        Me.SubstanceTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SubstanceTextBox.Name = "SubstanceTextBox"
        Me.SubstanceTextBox.Size = New System.Drawing.Size(103, 20)
        Me.SubstanceTextBox.TabIndex = 31
        '
        'SubstanceLabel
        '
        Me.SubstanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubstanceLabel.AutoSize = True
        Me.SubstanceLabel.Location = New System.Drawing.Point(479, 23)
        Me.SubstanceLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.SubstanceLabel.Name = "SubstanceLabel"
        Me.SubstanceLabel.Size = New System.Drawing.Size(35, 13)
        Me.SubstanceLabel.TabIndex = 30
        Me.SubstanceLabel.Text = "Name"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DepthTextBox)
        Me.TabPage2.Controls.Add(Me.DepthLabel)
        Me.TabPage2.Controls.Add(Me.WaterLabel)
        Me.TabPage2.Controls.Add(Me.WaterComboBox)
        Me.TabPage2.Controls.Add(Me.WaterDataGridView)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(595, 552)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DepthTextBox
        '
        Me.DepthTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DepthTextBox.Location = New System.Drawing.Point(453, 95)
        Me.DepthTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.DepthTextBox.Name = "DepthTextBox"
        Me.DepthTextBox.ReadOnly = True
        Me.DepthTextBox.Size = New System.Drawing.Size(140, 20)
        Me.DepthTextBox.TabIndex = 35
        '
        'DepthLabel
        '
        Me.DepthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DepthLabel.AutoSize = True
        Me.DepthLabel.Location = New System.Drawing.Point(450, 79)
        Me.DepthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.DepthLabel.Name = "DepthLabel"
        Me.DepthLabel.Size = New System.Drawing.Size(130, 13)
        Me.DepthLabel.TabIndex = 34
        Me.DepthLabel.Text = "Depth in water body in cm"
        '
        'WaterLabel
        '
        Me.WaterLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaterLabel.AutoSize = True
        Me.WaterLabel.Location = New System.Drawing.Point(450, 18)
        Me.WaterLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.WaterLabel.Name = "WaterLabel"
        Me.WaterLabel.Size = New System.Drawing.Size(62, 13)
        Me.WaterLabel.TabIndex = 32
        Me.WaterLabel.Text = "Water body"
        '
        'WaterComboBox
        '
        Me.WaterComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaterComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WaterComboBox.FormattingEnabled = True
        Me.WaterComboBox.Location = New System.Drawing.Point(453, 34)
        Me.WaterComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.WaterComboBox.Name = "WaterComboBox"
        Me.WaterComboBox.Size = New System.Drawing.Size(140, 21)
        Me.WaterComboBox.TabIndex = 31
        '
        'WaterDataGridView
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.WaterDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.WaterDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.WaterDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WaterDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.WaterDataGridView.ContextMenuStrip = Me.DGVContextMenuStrip
        Me.WaterDataGridView.GridColor = System.Drawing.SystemColors.ActiveCaption
        Me.WaterDataGridView.Location = New System.Drawing.Point(2, 2)
        Me.WaterDataGridView.Margin = New System.Windows.Forms.Padding(2)
        Me.WaterDataGridView.Name = "WaterDataGridView"
        Me.WaterDataGridView.ReadOnly = True
        Me.WaterDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        Me.WaterDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.WaterDataGridView.RowTemplate.Height = 24
        Me.WaterDataGridView.Size = New System.Drawing.Size(444, 546)
        Me.WaterDataGridView.TabIndex = 30
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LocationComboBox)
        Me.TabPage3.Controls.Add(Me.LocationLabel)
        Me.TabPage3.Controls.Add(Me.MinITextBox)
        Me.TabPage3.Controls.Add(Me.MinILabel)
        Me.TabPage3.Controls.Add(Me.MaxITextBox)
        Me.TabPage3.Controls.Add(Me.MaxILabel)
        Me.TabPage3.Controls.Add(Me.LightDayTextBox)
        Me.TabPage3.Controls.Add(Me.LightDayLabel)
        Me.TabPage3.Controls.Add(Me.MonthLabel)
        Me.TabPage3.Controls.Add(Me.MonthComboBox)
        Me.TabPage3.Controls.Add(Me.LightDataGridView)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(595, 552)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "v"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LocationComboBox
        '
        Me.LocationComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LocationComboBox.FormattingEnabled = True
        Me.LocationComboBox.Location = New System.Drawing.Point(481, 7)
        Me.LocationComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LocationComboBox.Name = "LocationComboBox"
        Me.LocationComboBox.Size = New System.Drawing.Size(102, 21)
        Me.LocationComboBox.TabIndex = 42
        '
        'LocationLabel
        '
        Me.LocationLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationLabel.AutoSize = True
        Me.LocationLabel.Location = New System.Drawing.Point(429, 10)
        Me.LocationLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LocationLabel.Name = "LocationLabel"
        Me.LocationLabel.Size = New System.Drawing.Size(48, 13)
        Me.LocationLabel.TabIndex = 41
        Me.LocationLabel.Text = "Location"
        '
        'MinITextBox
        '
        Me.MinITextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinITextBox.Location = New System.Drawing.Point(521, 112)
        Me.MinITextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MinITextBox.Name = "MinITextBox"
        Me.MinITextBox.ReadOnly = True
        Me.MinITextBox.Size = New System.Drawing.Size(29, 20)
        Me.MinITextBox.TabIndex = 40
        '
        'MinILabel
        '
        Me.MinILabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinILabel.AutoSize = True
        Me.MinILabel.Location = New System.Drawing.Point(429, 109)
        Me.MinILabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MinILabel.Name = "MinILabel"
        Me.MinILabel.Size = New System.Drawing.Size(68, 13)
        Me.MinILabel.TabIndex = 39
        Me.MinILabel.Text = "Min intensity:"
        '
        'MaxITextBox
        '
        Me.MaxITextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxITextBox.Location = New System.Drawing.Point(521, 89)
        Me.MaxITextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MaxITextBox.Name = "MaxITextBox"
        Me.MaxITextBox.ReadOnly = True
        Me.MaxITextBox.Size = New System.Drawing.Size(29, 20)
        Me.MaxITextBox.TabIndex = 38
        '
        'MaxILabel
        '
        Me.MaxILabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxILabel.AutoSize = True
        Me.MaxILabel.Location = New System.Drawing.Point(429, 87)
        Me.MaxILabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MaxILabel.Name = "MaxILabel"
        Me.MaxILabel.Size = New System.Drawing.Size(71, 13)
        Me.MaxILabel.TabIndex = 37
        Me.MaxILabel.Text = "Max intensity:"
        '
        'LightDayTextBox
        '
        Me.LightDayTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LightDayTextBox.Location = New System.Drawing.Point(521, 67)
        Me.LightDayTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LightDayTextBox.Name = "LightDayTextBox"
        Me.LightDayTextBox.ReadOnly = True
        Me.LightDayTextBox.Size = New System.Drawing.Size(29, 20)
        Me.LightDayTextBox.TabIndex = 36
        '
        'LightDayLabel
        '
        Me.LightDayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LightDayLabel.AutoSize = True
        Me.LightDayLabel.Location = New System.Drawing.Point(428, 67)
        Me.LightDayLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LightDayLabel.Name = "LightDayLabel"
        Me.LightDayLabel.Size = New System.Drawing.Size(82, 13)
        Me.LightDayLabel.TabIndex = 35
        Me.LightDayLabel.Text = "Light day hours:"
        '
        'MonthLabel
        '
        Me.MonthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MonthLabel.AutoSize = True
        Me.MonthLabel.Location = New System.Drawing.Point(428, 36)
        Me.MonthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Size = New System.Drawing.Size(37, 13)
        Me.MonthLabel.TabIndex = 34
        Me.MonthLabel.Text = "Month"
        '
        'MonthComboBox
        '
        Me.MonthComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MonthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MonthComboBox.FormattingEnabled = True
        Me.MonthComboBox.Location = New System.Drawing.Point(481, 32)
        Me.MonthComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Size = New System.Drawing.Size(102, 21)
        Me.MonthComboBox.TabIndex = 33
        '
        'LightDataGridView
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.LightDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.LightDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.LightDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LightDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LightDataGridView.ContextMenuStrip = Me.DGVContextMenuStrip
        Me.LightDataGridView.GridColor = System.Drawing.SystemColors.ActiveCaption
        Me.LightDataGridView.Location = New System.Drawing.Point(2, 2)
        Me.LightDataGridView.Margin = New System.Windows.Forms.Padding(2)
        Me.LightDataGridView.Name = "LightDataGridView"
        Me.LightDataGridView.ReadOnly = True
        Me.LightDataGridView.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(146, Byte), Integer), CType(CType(116, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        Me.LightDataGridView.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.LightDataGridView.RowTemplate.Height = 24
        Me.LightDataGridView.Size = New System.Drawing.Size(423, 546)
        Me.LightDataGridView.TabIndex = 31
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(761, 644)
        Me.Controls.Add(Me.InputDataTabControl)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.CaliButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "MainForm"
        Me.Text = "Evlebex"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.ExpDataDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DGVContextMenuStrip.ResumeLayout(False)
        Me.InputDataTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.WaterDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.LightDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents CaliButton As System.Windows.Forms.Button
    Friend WithEvents ExpDataDGV As System.Windows.Forms.DataGridView
    Friend WithEvents DGVContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputDataTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents WaterDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents LightDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ConcTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConcLabel As System.Windows.Forms.Label
    Friend WithEvents SubstanceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubstanceLabel As System.Windows.Forms.Label
    Friend WithEvents WaterLabel As System.Windows.Forms.Label
    Friend WithEvents WaterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MinITextBox As System.Windows.Forms.TextBox
    Friend WithEvents MinILabel As System.Windows.Forms.Label
    Friend WithEvents MaxITextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxILabel As System.Windows.Forms.Label
    Friend WithEvents LightDayTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LightDayLabel As System.Windows.Forms.Label
    Friend WithEvents MonthLabel As System.Windows.Forms.Label
    Friend WithEvents MonthComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DepthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthLabel As System.Windows.Forms.Label
    Friend WithEvents LocationComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LocationLabel As System.Windows.Forms.Label

End Class
