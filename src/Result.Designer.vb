<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Result
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Result))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.SpeichernToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveAllToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.DruckenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.KopierenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancButton = New System.Windows.Forms.Button()
        Me.ResultTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SubstanceComboBox = New System.Windows.Forms.ComboBox()
        Me.SubstanceSpectrumChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.WaterTextBox = New System.Windows.Forms.TextBox()
        Me.WaterChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.WaterLabel = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.LocationTextBox = New System.Windows.Forms.TextBox()
        Me.LightChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LocationLabel = New System.Windows.Forms.Label()
        Me.MinITextBox = New System.Windows.Forms.TextBox()
        Me.MinILabel = New System.Windows.Forms.Label()
        Me.MaxITextBox = New System.Windows.Forms.TextBox()
        Me.MaxILabel = New System.Windows.Forms.Label()
        Me.LightDayTextBox = New System.Windows.Forms.TextBox()
        Me.LightDayLabel = New System.Windows.Forms.Label()
        Me.MonthLabel = New System.Windows.Forms.Label()
        Me.MonthComboBox = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ResultChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ReportRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.ResultTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SubstanceSpectrumChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.WaterChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.LightChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.ResultChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeichernToolStripButton, Me.SaveAllToolStripButton1, Me.DruckenToolStripButton, Me.toolStripSeparator, Me.KopierenToolStripButton, Me.toolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1001, 27)
        Me.ToolStrip1.TabIndex = 18
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'SpeichernToolStripButton
        '
        Me.SpeichernToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SpeichernToolStripButton.Image = CType(resources.GetObject("SpeichernToolStripButton.Image"), System.Drawing.Image)
        Me.SpeichernToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SpeichernToolStripButton.Name = "SpeichernToolStripButton"
        Me.SpeichernToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.SpeichernToolStripButton.Text = "&Save"
        '
        'SaveAllToolStripButton1
        '
        Me.SaveAllToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveAllToolStripButton1.Image = CType(resources.GetObject("SaveAllToolStripButton1.Image"), System.Drawing.Image)
        Me.SaveAllToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveAllToolStripButton1.Name = "SaveAllToolStripButton1"
        Me.SaveAllToolStripButton1.Size = New System.Drawing.Size(24, 24)
        Me.SaveAllToolStripButton1.Text = "Save All"
        '
        'DruckenToolStripButton
        '
        Me.DruckenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DruckenToolStripButton.Image = CType(resources.GetObject("DruckenToolStripButton.Image"), System.Drawing.Image)
        Me.DruckenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DruckenToolStripButton.Name = "DruckenToolStripButton"
        Me.DruckenToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.DruckenToolStripButton.Text = "&Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'KopierenToolStripButton
        '
        Me.KopierenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.KopierenToolStripButton.Image = CType(resources.GetObject("KopierenToolStripButton.Image"), System.Drawing.Image)
        Me.KopierenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.KopierenToolStripButton.Name = "KopierenToolStripButton"
        Me.KopierenToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.KopierenToolStripButton.Text = "&Copy"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'CancButton
        '
        Me.CancButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancButton.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancButton.Location = New System.Drawing.Point(908, 559)
        Me.CancButton.Margin = New System.Windows.Forms.Padding(2)
        Me.CancButton.Name = "CancButton"
        Me.CancButton.Size = New System.Drawing.Size(83, 37)
        Me.CancButton.TabIndex = 25
        Me.CancButton.Text = "Cancel"
        Me.CancButton.UseVisualStyleBackColor = True
        '
        'ResultTabControl
        '
        Me.ResultTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultTabControl.Controls.Add(Me.TabPage1)
        Me.ResultTabControl.Controls.Add(Me.TabPage4)
        Me.ResultTabControl.Controls.Add(Me.TabPage5)
        Me.ResultTabControl.Controls.Add(Me.TabPage2)
        Me.ResultTabControl.Controls.Add(Me.TabPage3)
        Me.ResultTabControl.Location = New System.Drawing.Point(10, 29)
        Me.ResultTabControl.Margin = New System.Windows.Forms.Padding(2)
        Me.ResultTabControl.Name = "ResultTabControl"
        Me.ResultTabControl.SelectedIndex = 0
        Me.ResultTabControl.Size = New System.Drawing.Size(886, 544)
        Me.ResultTabControl.TabIndex = 26
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SubstanceComboBox)
        Me.TabPage1.Controls.Add(Me.SubstanceSpectrumChart)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(878, 518)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SubstanceComboBox
        '
        Me.SubstanceComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubstanceComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SubstanceComboBox.FormattingEnabled = True
        Me.SubstanceComboBox.Location = New System.Drawing.Point(743, 14)
        Me.SubstanceComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.SubstanceComboBox.Name = "SubstanceComboBox"
        Me.SubstanceComboBox.Size = New System.Drawing.Size(133, 21)
        Me.SubstanceComboBox.TabIndex = 27
        '
        'SubstanceSpectrumChart
        '
        Me.SubstanceSpectrumChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.SubstanceSpectrumChart.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.SubstanceSpectrumChart.Legends.Add(Legend1)
        Me.SubstanceSpectrumChart.Location = New System.Drawing.Point(0, 2)
        Me.SubstanceSpectrumChart.Margin = New System.Windows.Forms.Padding(2)
        Me.SubstanceSpectrumChart.Name = "SubstanceSpectrumChart"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.SubstanceSpectrumChart.Series.Add(Series1)
        Me.SubstanceSpectrumChart.Size = New System.Drawing.Size(751, 512)
        Me.SubstanceSpectrumChart.TabIndex = 0
        Me.SubstanceSpectrumChart.Text = "Chart1"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.WaterTextBox)
        Me.TabPage4.Controls.Add(Me.WaterChart)
        Me.TabPage4.Controls.Add(Me.WaterLabel)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(878, 518)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'WaterTextBox
        '
        Me.WaterTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaterTextBox.BackColor = System.Drawing.Color.White
        Me.WaterTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WaterTextBox.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaterTextBox.Location = New System.Drawing.Point(81, 12)
        Me.WaterTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.WaterTextBox.Name = "WaterTextBox"
        Me.WaterTextBox.ReadOnly = True
        Me.WaterTextBox.Size = New System.Drawing.Size(717, 16)
        Me.WaterTextBox.TabIndex = 35
        Me.WaterTextBox.Text = "WaterBodyText"
        Me.WaterTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'WaterChart
        '
        Me.WaterChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "ChartArea1"
        Me.WaterChart.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.WaterChart.Legends.Add(Legend2)
        Me.WaterChart.Location = New System.Drawing.Point(16, 29)
        Me.WaterChart.Margin = New System.Windows.Forms.Padding(2)
        Me.WaterChart.Name = "WaterChart"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.WaterChart.Series.Add(Series2)
        Me.WaterChart.Size = New System.Drawing.Size(803, 488)
        Me.WaterChart.TabIndex = 34
        Me.WaterChart.Text = "Chart1"
        '
        'WaterLabel
        '
        Me.WaterLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WaterLabel.AutoSize = True
        Me.WaterLabel.Location = New System.Drawing.Point(15, 14)
        Me.WaterLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.WaterLabel.Name = "WaterLabel"
        Me.WaterLabel.Size = New System.Drawing.Size(62, 13)
        Me.WaterLabel.TabIndex = 33
        Me.WaterLabel.Text = "Water body"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.LocationTextBox)
        Me.TabPage5.Controls.Add(Me.LightChart)
        Me.TabPage5.Controls.Add(Me.LocationLabel)
        Me.TabPage5.Controls.Add(Me.MinITextBox)
        Me.TabPage5.Controls.Add(Me.MinILabel)
        Me.TabPage5.Controls.Add(Me.MaxITextBox)
        Me.TabPage5.Controls.Add(Me.MaxILabel)
        Me.TabPage5.Controls.Add(Me.LightDayTextBox)
        Me.TabPage5.Controls.Add(Me.LightDayLabel)
        Me.TabPage5.Controls.Add(Me.MonthLabel)
        Me.TabPage5.Controls.Add(Me.MonthComboBox)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(878, 518)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'LocationTextBox
        '
        Me.LocationTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationTextBox.BackColor = System.Drawing.Color.White
        Me.LocationTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LocationTextBox.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationTextBox.Location = New System.Drawing.Point(68, 8)
        Me.LocationTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LocationTextBox.Name = "LocationTextBox"
        Me.LocationTextBox.ReadOnly = True
        Me.LocationTextBox.Size = New System.Drawing.Size(622, 16)
        Me.LocationTextBox.TabIndex = 54
        Me.LocationTextBox.Text = "LocationText"
        Me.LocationTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LightChart
        '
        Me.LightChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea3.Name = "ChartArea1"
        Me.LightChart.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.LightChart.Legends.Add(Legend3)
        Me.LightChart.Location = New System.Drawing.Point(16, 49)
        Me.LightChart.Margin = New System.Windows.Forms.Padding(2)
        Me.LightChart.Name = "LightChart"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.LightChart.Series.Add(Series3)
        Me.LightChart.Size = New System.Drawing.Size(692, 468)
        Me.LightChart.TabIndex = 53
        Me.LightChart.Text = "Chart1"
        '
        'LocationLabel
        '
        Me.LocationLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LocationLabel.AutoSize = True
        Me.LocationLabel.Location = New System.Drawing.Point(13, 8)
        Me.LocationLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LocationLabel.Name = "LocationLabel"
        Me.LocationLabel.Size = New System.Drawing.Size(48, 13)
        Me.LocationLabel.TabIndex = 51
        Me.LocationLabel.Text = "Location"
        '
        'MinITextBox
        '
        Me.MinITextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinITextBox.Location = New System.Drawing.Point(827, 90)
        Me.MinITextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MinITextBox.Name = "MinITextBox"
        Me.MinITextBox.ReadOnly = True
        Me.MinITextBox.Size = New System.Drawing.Size(29, 20)
        Me.MinITextBox.TabIndex = 50
        '
        'MinILabel
        '
        Me.MinILabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MinILabel.AutoSize = True
        Me.MinILabel.Location = New System.Drawing.Point(735, 87)
        Me.MinILabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MinILabel.Name = "MinILabel"
        Me.MinILabel.Size = New System.Drawing.Size(68, 13)
        Me.MinILabel.TabIndex = 49
        Me.MinILabel.Text = "Min intensity:"
        '
        'MaxITextBox
        '
        Me.MaxITextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxITextBox.Location = New System.Drawing.Point(827, 67)
        Me.MaxITextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MaxITextBox.Name = "MaxITextBox"
        Me.MaxITextBox.ReadOnly = True
        Me.MaxITextBox.Size = New System.Drawing.Size(29, 20)
        Me.MaxITextBox.TabIndex = 48
        '
        'MaxILabel
        '
        Me.MaxILabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaxILabel.AutoSize = True
        Me.MaxILabel.Location = New System.Drawing.Point(735, 65)
        Me.MaxILabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MaxILabel.Name = "MaxILabel"
        Me.MaxILabel.Size = New System.Drawing.Size(71, 13)
        Me.MaxILabel.TabIndex = 47
        Me.MaxILabel.Text = "Max intensity:"
        '
        'LightDayTextBox
        '
        Me.LightDayTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LightDayTextBox.Location = New System.Drawing.Point(827, 45)
        Me.LightDayTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.LightDayTextBox.Name = "LightDayTextBox"
        Me.LightDayTextBox.ReadOnly = True
        Me.LightDayTextBox.Size = New System.Drawing.Size(29, 20)
        Me.LightDayTextBox.TabIndex = 46
        '
        'LightDayLabel
        '
        Me.LightDayLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LightDayLabel.AutoSize = True
        Me.LightDayLabel.Location = New System.Drawing.Point(734, 45)
        Me.LightDayLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LightDayLabel.Name = "LightDayLabel"
        Me.LightDayLabel.Size = New System.Drawing.Size(82, 13)
        Me.LightDayLabel.TabIndex = 45
        Me.LightDayLabel.Text = "Light day hours:"
        '
        'MonthLabel
        '
        Me.MonthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MonthLabel.AutoSize = True
        Me.MonthLabel.Location = New System.Drawing.Point(734, 14)
        Me.MonthLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Size = New System.Drawing.Size(37, 13)
        Me.MonthLabel.TabIndex = 44
        Me.MonthLabel.Text = "Month"
        '
        'MonthComboBox
        '
        Me.MonthComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MonthComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MonthComboBox.FormattingEnabled = True
        Me.MonthComboBox.Location = New System.Drawing.Point(786, 8)
        Me.MonthComboBox.Margin = New System.Windows.Forms.Padding(2)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Size = New System.Drawing.Size(73, 21)
        Me.MonthComboBox.TabIndex = 43
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ResultChart)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(878, 518)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ResultChart
        '
        Me.ResultChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea4.Name = "ChartArea1"
        Me.ResultChart.ChartAreas.Add(ChartArea4)
        Legend4.Name = "Legend1"
        Me.ResultChart.Legends.Add(Legend4)
        Me.ResultChart.Location = New System.Drawing.Point(21, 18)
        Me.ResultChart.Margin = New System.Windows.Forms.Padding(2)
        Me.ResultChart.Name = "ResultChart"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.ResultChart.Series.Add(Series4)
        Me.ResultChart.Size = New System.Drawing.Size(853, 530)
        Me.ResultChart.TabIndex = 1
        Me.ResultChart.Text = "Chart1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ReportRichTextBox)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(878, 518)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ReportRichTextBox
        '
        Me.ReportRichTextBox.BackColor = System.Drawing.Color.White
        Me.ReportRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportRichTextBox.Location = New System.Drawing.Point(2, 2)
        Me.ReportRichTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ReportRichTextBox.Name = "ReportRichTextBox"
        Me.ReportRichTextBox.ReadOnly = True
        Me.ReportRichTextBox.Size = New System.Drawing.Size(874, 514)
        Me.ReportRichTextBox.TabIndex = 3
        Me.ReportRichTextBox.Text = ""
        '
        'Result
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1001, 605)
        Me.Controls.Add(Me.ResultTabControl)
        Me.Controls.Add(Me.CancButton)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Result"
        Me.Text = "Result"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResultTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.SubstanceSpectrumChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.WaterChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.LightChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.ResultChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SpeichernToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveAllToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DruckenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KopierenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CancButton As System.Windows.Forms.Button
    Friend WithEvents ResultTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SubstanceSpectrumChart As DataVisualization.Charting.Chart
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents SubstanceComboBox As ComboBox
    Friend WithEvents ResultChart As DataVisualization.Charting.Chart
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents ReportRichTextBox As RichTextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents WaterLabel As Label
    Friend WithEvents WaterChart As DataVisualization.Charting.Chart
    Friend WithEvents LightChart As DataVisualization.Charting.Chart
    Friend WithEvents LocationLabel As Label
    Friend WithEvents MinITextBox As TextBox
    Friend WithEvents MinILabel As Label
    Friend WithEvents MaxITextBox As TextBox
    Friend WithEvents MaxILabel As Label
    Friend WithEvents LightDayTextBox As TextBox
    Friend WithEvents LightDayLabel As Label
    Friend WithEvents MonthLabel As Label
    Friend WithEvents MonthComboBox As ComboBox
    Friend WithEvents WaterTextBox As TextBox
    Friend WithEvents LocationTextBox As TextBox
End Class
