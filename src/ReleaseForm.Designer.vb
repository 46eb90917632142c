<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReleaseForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReleaseForm))
        Me.Copyright = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.ReleaseRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.ContactRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SubTitleLabel = New System.Windows.Forms.Label()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.Version = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Copyright
        '
        Me.Copyright.BackColor = System.Drawing.Color.FromArgb(CType(CType(57, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Copyright.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Copyright.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Copyright.ForeColor = System.Drawing.Color.White
        Me.Copyright.Location = New System.Drawing.Point(0, 514)
        Me.Copyright.Name = "Copyright"
        Me.Copyright.Size = New System.Drawing.Size(428, 18)
        Me.Copyright.TabIndex = 34
        Me.Copyright.Text = "developed by Jane Sample and John Sample 2018"
        Me.Copyright.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OKButton.Location = New System.Drawing.Point(337, 471)
        Me.OKButton.Margin = New System.Windows.Forms.Padding(2)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(80, 41)
        Me.OKButton.TabIndex = 33
        Me.OKButton.Text = "OK"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'ReleaseRichTextBox
        '
        Me.ReleaseRichTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReleaseRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReleaseRichTextBox.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReleaseRichTextBox.Location = New System.Drawing.Point(11, 114)
        Me.ReleaseRichTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ReleaseRichTextBox.Name = "ReleaseRichTextBox"
        Me.ReleaseRichTextBox.ReadOnly = True
        Me.ReleaseRichTextBox.Size = New System.Drawing.Size(377, 232)
        Me.ReleaseRichTextBox.TabIndex = 31
        Me.ReleaseRichTextBox.Text = ""
        '
        'ContactRichTextBox
        '
        Me.ContactRichTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContactRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ContactRichTextBox.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContactRichTextBox.Location = New System.Drawing.Point(11, 367)
        Me.ContactRichTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ContactRichTextBox.Name = "ContactRichTextBox"
        Me.ContactRichTextBox.ReadOnly = True
        Me.ContactRichTextBox.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.ContactRichTextBox.Size = New System.Drawing.Size(305, 132)
        Me.ContactRichTextBox.TabIndex = 30
        Me.ContactRichTextBox.Text = " Dr. Jane Sample" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Sample Institute" & Global.Microsoft.VisualBasic.ChrW(10) & "Example Street 1" & Global.Microsoft.VisualBasic.ChrW(10) & "12345 Sampletown, Germany" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "Phone +49 0000 000-000" & Global.Microsoft.VisualBasic.ChrW(10) & "Fax +49 0000 000-001" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "jane.sample@institute.example"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(227, 51)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 37)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Sample Institute for Molecular Biology and Applied Ecology"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SubTitleLabel
        '
        Me.SubTitleLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.SubTitleLabel.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubTitleLabel.ForeColor = System.Drawing.Color.White
        Me.SubTitleLabel.Location = New System.Drawing.Point(203, 37)
        Me.SubTitleLabel.Name = "SubTitleLabel"
        Me.SubTitleLabel.Size = New System.Drawing.Size(225, 22)
        Me.SubTitleLabel.TabIndex = 37
        Me.SubTitleLabel.Text = "       two-site aged sorption model"
        Me.SubTitleLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ApplicationTitle
        '
        Me.ApplicationTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplicationTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.ApplicationTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationTitle.ForeColor = System.Drawing.Color.White
        Me.ApplicationTitle.Location = New System.Drawing.Point(203, 2)
        Me.ApplicationTitle.Name = "ApplicationTitle"
        Me.ApplicationTitle.Size = New System.Drawing.Size(225, 37)
        Me.ApplicationTitle.TabIndex = 36
        Me.ApplicationTitle.Text = "SorpKinAnalysis"
        Me.ApplicationTitle.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Version
        '
        Me.Version.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.Version.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.ForeColor = System.Drawing.Color.White
        Me.Version.Location = New System.Drawing.Point(203, 58)
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(237, 18)
        Me.Version.TabIndex = 35
        Me.Version.Text = "Version {0}.{1:00}"
        '
        'ReleaseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(428, 532)
        Me.Controls.Add(Me.SubTitleLabel)
        Me.Controls.Add(Me.ApplicationTitle)
        Me.Controls.Add(Me.Version)
        Me.Controls.Add(Me.Copyright)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.ReleaseRichTextBox)
        Me.Controls.Add(Me.ContactRichTextBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ReleaseForm"
        Me.Text = "ReleaseForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Copyright As Label
    Friend WithEvents OKButton As Button
    Friend WithEvents ReleaseRichTextBox As RichTextBox
    Friend WithEvents ContactRichTextBox As RichTextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents SubTitleLabel As Label
    Friend WithEvents ApplicationTitle As Label
    Friend WithEvents Version As Label
End Class
