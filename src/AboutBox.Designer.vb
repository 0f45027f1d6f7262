<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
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
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents LabelCopyrightText As System.Windows.Forms.Label

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox))
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelCopyrightText = New System.Windows.Forms.Label()
        Me.LabelCompanyName = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.LabelBeschreibung = New System.Windows.Forms.Label()
        Me.PanelAboutBottom = New System.Windows.Forms.Panel()
        Me.LabelHomepageText = New System.Windows.Forms.Label()
        Me.LabelHomepage = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.LabelVerwendungszweck = New System.Windows.Forms.Label()
        Me.LabelMailText = New System.Windows.Forms.Label()
        Me.LabelMail = New System.Windows.Forms.Label()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelAnschriftText = New System.Windows.Forms.Label()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAboutBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = True
        Me.LabelProductName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelProductName.Location = New System.Drawing.Point(189, 13)
        Me.LabelProductName.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelProductName.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(84, 15)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "Produktname"
        Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(189, 37)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(72, 15)
        Me.LabelVersion.TabIndex = 0
        Me.LabelVersion.Text = "Versions-Nr"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCopyrightText
        '
        Me.LabelCopyrightText.AutoSize = True
        Me.LabelCopyrightText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyrightText.Location = New System.Drawing.Point(265, 68)
        Me.LabelCopyrightText.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelCopyrightText.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelCopyrightText.Name = "LabelCopyrightText"
        Me.LabelCopyrightText.Size = New System.Drawing.Size(82, 15)
        Me.LabelCopyrightText.TabIndex = 0
        Me.LabelCopyrightText.Text = "Copyright Info"
        Me.LabelCopyrightText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.AutoSize = True
        Me.LabelCompanyName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCompanyName.Location = New System.Drawing.Point(16, 13)
        Me.LabelCompanyName.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelCompanyName.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(42, 15)
        Me.LabelCompanyName.TabIndex = 0
        Me.LabelCompanyName.Text = "Author"
        Me.LabelCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelCompanyName.Visible = False
        '
        'OKButton
        '
        Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OKButton.Location = New System.Drawing.Point(397, 13)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(87, 27)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "&OK"
        Me.OKButton.UseVisualStyleBackColor = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LogoPictureBox.Image = My.Resources.Resources.projektbild_01
        Me.LogoPictureBox.Location = New System.Drawing.Point(13, 13)
        Me.LogoPictureBox.Margin = New System.Windows.Forms.Padding(0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(150, 140)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.LogoPictureBox.TabIndex = 1
        Me.LogoPictureBox.TabStop = False
        '
        'LabelBeschreibung
        '
        Me.LabelBeschreibung.Location = New System.Drawing.Point(104, 6)
        Me.LabelBeschreibung.Name = "LabelBeschreibung"
        Me.LabelBeschreibung.Size = New System.Drawing.Size(265, 38)
        Me.LabelBeschreibung.TabIndex = 12
        Me.LabelBeschreibung.Text = "Beschreibung"
        Me.LabelBeschreibung.Visible = False
        '
        'PanelAboutBottom
        '
        Me.PanelAboutBottom.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelAboutBottom.Controls.Add(Me.LabelBeschreibung)
        Me.PanelAboutBottom.Controls.Add(Me.OKButton)
        Me.PanelAboutBottom.Controls.Add(Me.LabelCompanyName)
        Me.PanelAboutBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAboutBottom.Location = New System.Drawing.Point(0, 305)
        Me.PanelAboutBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelAboutBottom.Name = "PanelAboutBottom"
        Me.PanelAboutBottom.Size = New System.Drawing.Size(499, 53)
        Me.PanelAboutBottom.TabIndex = 13
        '
        'LabelHomepageText
        '
        Me.LabelHomepageText.AutoSize = True
        Me.LabelHomepageText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelHomepageText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHomepageText.ForeColor = System.Drawing.Color.Blue
        Me.LabelHomepageText.Location = New System.Drawing.Point(265, 138)
        Me.LabelHomepageText.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelHomepageText.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelHomepageText.Name = "LabelHomepageText"
        Me.LabelHomepageText.Size = New System.Drawing.Size(126, 15)
        Me.LabelHomepageText.TabIndex = 15
        Me.LabelHomepageText.Text = "www.produktseite.example"
        Me.LabelHomepageText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHomepage
        '
        Me.LabelHomepage.AutoSize = True
        Me.LabelHomepage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHomepage.Location = New System.Drawing.Point(189, 138)
        Me.LabelHomepage.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelHomepage.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelHomepage.Name = "LabelHomepage"
        Me.LabelHomepage.Size = New System.Drawing.Size(72, 15)
        Me.LabelHomepage.TabIndex = 14
        Me.LabelHomepage.Text = "Homepage:"
        Me.LabelHomepage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 189)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(472, 99)
        Me.RichTextBox1.TabIndex = 14
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'LabelVerwendungszweck
        '
        Me.LabelVerwendungszweck.AutoSize = True
        Me.LabelVerwendungszweck.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVerwendungszweck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelVerwendungszweck.Location = New System.Drawing.Point(9, 171)
        Me.LabelVerwendungszweck.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelVerwendungszweck.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelVerwendungszweck.Name = "LabelVerwendungszweck"
        Me.LabelVerwendungszweck.Size = New System.Drawing.Size(158, 15)
        Me.LabelVerwendungszweck.TabIndex = 15
        Me.LabelVerwendungszweck.Text = "Verwendungsbedingungen"
        Me.LabelVerwendungszweck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMailText
        '
        Me.LabelMailText.AutoSize = True
        Me.LabelMailText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelMailText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMailText.ForeColor = System.Drawing.Color.Blue
        Me.LabelMailText.Location = New System.Drawing.Point(265, 118)
        Me.LabelMailText.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelMailText.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelMailText.Name = "LabelMailText"
        Me.LabelMailText.Size = New System.Drawing.Size(104, 15)
        Me.LabelMailText.TabIndex = 17
        Me.LabelMailText.Text = "info@musterbuero.example"
        Me.LabelMailText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMail
        '
        Me.LabelMail.AutoSize = True
        Me.LabelMail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMail.Location = New System.Drawing.Point(189, 118)
        Me.LabelMail.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelMail.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelMail.Name = "LabelMail"
        Me.LabelMail.Size = New System.Drawing.Size(32, 15)
        Me.LabelMail.TabIndex = 16
        Me.LabelMail.Text = "Mail:"
        Me.LabelMail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.Location = New System.Drawing.Point(189, 68)
        Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelCopyright.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(62, 15)
        Me.LabelCopyright.TabIndex = 18
        Me.LabelCopyright.Text = "Copyright:"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelAnschriftText
        '
        Me.LabelAnschriftText.AutoSize = True
        Me.LabelAnschriftText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAnschriftText.Location = New System.Drawing.Point(265, 88)
        Me.LabelAnschriftText.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.LabelAnschriftText.MaximumSize = New System.Drawing.Size(0, 20)
        Me.LabelAnschriftText.Name = "LabelAnschriftText"
        Me.LabelAnschriftText.Size = New System.Drawing.Size(152, 15)
        Me.LabelAnschriftText.TabIndex = 19
        Me.LabelAnschriftText.Text = "Musterstr. 1 - 12345 Musterstadt"
        Me.LabelAnschriftText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(499, 358)
        Me.Controls.Add(Me.LabelAnschriftText)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.LabelMailText)
        Me.Controls.Add(Me.LabelMail)
        Me.Controls.Add(Me.LabelHomepageText)
        Me.Controls.Add(Me.LabelVerwendungszweck)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.PanelAboutBottom)
        Me.Controls.Add(Me.LabelHomepage)
        Me.Controls.Add(Me.LabelCopyrightText)
        Me.Controls.Add(Me.LabelProductName)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "über Energieprofil"
        Me.TopMost = True
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAboutBottom.ResumeLayout(False)
        Me.PanelAboutBottom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelBeschreibung As System.Windows.Forms.Label
    Friend WithEvents PanelAboutBottom As System.Windows.Forms.Panel
    Friend WithEvents LabelHomepageText As System.Windows.Forms.Label
    Friend WithEvents LabelHomepage As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelVerwendungszweck As System.Windows.Forms.Label
    Friend WithEvents LabelMailText As System.Windows.Forms.Label
    Friend WithEvents LabelMail As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelAnschriftText As System.Windows.Forms.Label

End Class
