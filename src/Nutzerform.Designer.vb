<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NutzerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NutzerForm))
        Me.LabelNutzerFirma = New System.Windows.Forms.Label()
        Me.LabelNutzerName = New System.Windows.Forms.Label()
        Me.LabelNutzerStrasse = New System.Windows.Forms.Label()
        Me.LabelNutzerOrt = New System.Windows.Forms.Label()
        Me.LabelNutzerTel = New System.Windows.Forms.Label()
        Me.LabelNutzerFax = New System.Windows.Forms.Label()
        Me.LabelNutzerMail = New System.Windows.Forms.Label()
        Me.LabelNutzerWeb = New System.Windows.Forms.Label()
        Me.TextBoxNutzerFirma = New System.Windows.Forms.TextBox()
        Me.TextBoxNutzerName = New System.Windows.Forms.TextBox()
        Me.TextBoxNutzerStrasse = New System.Windows.Forms.TextBox()
        Me.TextBoxNutzerOrt = New System.Windows.Forms.TextBox()
        Me.TextBoxNutzerTel = New System.Windows.Forms.TextBox()
        Me.TextBoxNutzerFax = New System.Windows.Forms.TextBox()
        Me.TextBoxNutzerMail = New System.Windows.Forms.TextBox()
        Me.TextBoxNutzerWeb = New System.Windows.Forms.TextBox()
        Me.ButtonNutzerÜbernahme = New System.Windows.Forms.Button()
        Me.PanelNutzerButton = New System.Windows.Forms.Panel()
        Me.ButtonNutzerClose = New System.Windows.Forms.Button()
        Me.PanelNutzerButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelNutzerFirma
        '
        Me.LabelNutzerFirma.AutoSize = True
        Me.LabelNutzerFirma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerFirma.Location = New System.Drawing.Point(35, 38)
        Me.LabelNutzerFirma.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.LabelNutzerFirma.Name = "LabelNutzerFirma"
        Me.LabelNutzerFirma.Size = New System.Drawing.Size(39, 15)
        Me.LabelNutzerFirma.TabIndex = 0
        Me.LabelNutzerFirma.Text = "Firma"
        '
        'LabelNutzerName
        '
        Me.LabelNutzerName.AutoSize = True
        Me.LabelNutzerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerName.Location = New System.Drawing.Point(35, 68)
        Me.LabelNutzerName.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelNutzerName.Name = "LabelNutzerName"
        Me.LabelNutzerName.Size = New System.Drawing.Size(41, 15)
        Me.LabelNutzerName.TabIndex = 1
        Me.LabelNutzerName.Text = "Name"
        '
        'LabelNutzerStrasse
        '
        Me.LabelNutzerStrasse.AutoSize = True
        Me.LabelNutzerStrasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerStrasse.Location = New System.Drawing.Point(35, 98)
        Me.LabelNutzerStrasse.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelNutzerStrasse.Name = "LabelNutzerStrasse"
        Me.LabelNutzerStrasse.Size = New System.Drawing.Size(68, 15)
        Me.LabelNutzerStrasse.TabIndex = 2
        Me.LabelNutzerStrasse.Text = "Straße / Nr."
        '
        'LabelNutzerOrt
        '
        Me.LabelNutzerOrt.AutoSize = True
        Me.LabelNutzerOrt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerOrt.Location = New System.Drawing.Point(35, 128)
        Me.LabelNutzerOrt.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelNutzerOrt.Name = "LabelNutzerOrt"
        Me.LabelNutzerOrt.Size = New System.Drawing.Size(54, 15)
        Me.LabelNutzerOrt.TabIndex = 3
        Me.LabelNutzerOrt.Text = "PLZ / Ort"
        '
        'LabelNutzerTel
        '
        Me.LabelNutzerTel.AutoSize = True
        Me.LabelNutzerTel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerTel.Location = New System.Drawing.Point(35, 158)
        Me.LabelNutzerTel.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelNutzerTel.Name = "LabelNutzerTel"
        Me.LabelNutzerTel.Size = New System.Drawing.Size(23, 15)
        Me.LabelNutzerTel.TabIndex = 4
        Me.LabelNutzerTel.Text = "Tel"
        '
        'LabelNutzerFax
        '
        Me.LabelNutzerFax.AutoSize = True
        Me.LabelNutzerFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerFax.Location = New System.Drawing.Point(35, 188)
        Me.LabelNutzerFax.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelNutzerFax.Name = "LabelNutzerFax"
        Me.LabelNutzerFax.Size = New System.Drawing.Size(26, 15)
        Me.LabelNutzerFax.TabIndex = 5
        Me.LabelNutzerFax.Text = "Fax"
        '
        'LabelNutzerMail
        '
        Me.LabelNutzerMail.AutoSize = True
        Me.LabelNutzerMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerMail.Location = New System.Drawing.Point(35, 218)
        Me.LabelNutzerMail.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelNutzerMail.Name = "LabelNutzerMail"
        Me.LabelNutzerMail.Size = New System.Drawing.Size(29, 15)
        Me.LabelNutzerMail.TabIndex = 6
        Me.LabelNutzerMail.Text = "Mail"
        '
        'LabelNutzerWeb
        '
        Me.LabelNutzerWeb.AutoSize = True
        Me.LabelNutzerWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelNutzerWeb.Location = New System.Drawing.Point(35, 248)
        Me.LabelNutzerWeb.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelNutzerWeb.Name = "LabelNutzerWeb"
        Me.LabelNutzerWeb.Size = New System.Drawing.Size(69, 15)
        Me.LabelNutzerWeb.TabIndex = 7
        Me.LabelNutzerWeb.Text = "Homepage"
        '
        'TextBoxNutzerFirma
        '
        Me.TextBoxNutzerFirma.Location = New System.Drawing.Point(163, 35)
        Me.TextBoxNutzerFirma.Name = "TextBoxNutzerFirma"
        Me.TextBoxNutzerFirma.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerFirma.TabIndex = 8
        '
        'TextBoxNutzerName
        '
        Me.TextBoxNutzerName.Location = New System.Drawing.Point(163, 65)
        Me.TextBoxNutzerName.Name = "TextBoxNutzerName"
        Me.TextBoxNutzerName.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerName.TabIndex = 9
        '
        'TextBoxNutzerStrasse
        '
        Me.TextBoxNutzerStrasse.Location = New System.Drawing.Point(163, 95)
        Me.TextBoxNutzerStrasse.Name = "TextBoxNutzerStrasse"
        Me.TextBoxNutzerStrasse.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerStrasse.TabIndex = 10
        '
        'TextBoxNutzerOrt
        '
        Me.TextBoxNutzerOrt.Location = New System.Drawing.Point(163, 125)
        Me.TextBoxNutzerOrt.Name = "TextBoxNutzerOrt"
        Me.TextBoxNutzerOrt.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerOrt.TabIndex = 11
        '
        'TextBoxNutzerTel
        '
        Me.TextBoxNutzerTel.Location = New System.Drawing.Point(163, 155)
        Me.TextBoxNutzerTel.Name = "TextBoxNutzerTel"
        Me.TextBoxNutzerTel.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerTel.TabIndex = 12
        '
        'TextBoxNutzerFax
        '
        Me.TextBoxNutzerFax.Location = New System.Drawing.Point(163, 185)
        Me.TextBoxNutzerFax.Name = "TextBoxNutzerFax"
        Me.TextBoxNutzerFax.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerFax.TabIndex = 13
        '
        'TextBoxNutzerMail
        '
        Me.TextBoxNutzerMail.Location = New System.Drawing.Point(163, 215)
        Me.TextBoxNutzerMail.Name = "TextBoxNutzerMail"
        Me.TextBoxNutzerMail.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerMail.TabIndex = 14
        '
        'TextBoxNutzerWeb
        '
        Me.TextBoxNutzerWeb.Location = New System.Drawing.Point(163, 245)
        Me.TextBoxNutzerWeb.Name = "TextBoxNutzerWeb"
        Me.TextBoxNutzerWeb.Size = New System.Drawing.Size(279, 21)
        Me.TextBoxNutzerWeb.TabIndex = 15
        '
        'ButtonNutzerÜbernahme
        '
        Me.ButtonNutzerÜbernahme.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonNutzerÜbernahme.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonNutzerÜbernahme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonNutzerÜbernahme.Location = New System.Drawing.Point(38, 15)
        Me.ButtonNutzerÜbernahme.Name = "ButtonNutzerÜbernahme"
        Me.ButtonNutzerÜbernahme.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ButtonNutzerÜbernahme.Size = New System.Drawing.Size(114, 29)
        Me.ButtonNutzerÜbernahme.TabIndex = 16
        Me.ButtonNutzerÜbernahme.Text = "übernehmen"
        Me.ButtonNutzerÜbernahme.UseVisualStyleBackColor = False
        '
        'PanelNutzerButton
        '
        Me.PanelNutzerButton.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelNutzerButton.Controls.Add(Me.ButtonNutzerClose)
        Me.PanelNutzerButton.Controls.Add(Me.ButtonNutzerÜbernahme)
        Me.PanelNutzerButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelNutzerButton.Location = New System.Drawing.Point(0, 293)
        Me.PanelNutzerButton.Name = "PanelNutzerButton"
        Me.PanelNutzerButton.Size = New System.Drawing.Size(484, 59)
        Me.PanelNutzerButton.TabIndex = 17
        '
        'ButtonNutzerClose
        '
        Me.ButtonNutzerClose.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonNutzerClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonNutzerClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonNutzerClose.Location = New System.Drawing.Point(328, 15)
        Me.ButtonNutzerClose.Name = "ButtonNutzerClose"
        Me.ButtonNutzerClose.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ButtonNutzerClose.Size = New System.Drawing.Size(114, 29)
        Me.ButtonNutzerClose.TabIndex = 17
        Me.ButtonNutzerClose.Text = "Schließen"
        Me.ButtonNutzerClose.UseVisualStyleBackColor = False
        '
        'NutzerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(484, 352)
        Me.Controls.Add(Me.PanelNutzerButton)
        Me.Controls.Add(Me.TextBoxNutzerWeb)
        Me.Controls.Add(Me.TextBoxNutzerMail)
        Me.Controls.Add(Me.TextBoxNutzerFax)
        Me.Controls.Add(Me.TextBoxNutzerTel)
        Me.Controls.Add(Me.TextBoxNutzerOrt)
        Me.Controls.Add(Me.TextBoxNutzerStrasse)
        Me.Controls.Add(Me.TextBoxNutzerName)
        Me.Controls.Add(Me.TextBoxNutzerFirma)
        Me.Controls.Add(Me.LabelNutzerWeb)
        Me.Controls.Add(Me.LabelNutzerMail)
        Me.Controls.Add(Me.LabelNutzerFax)
        Me.Controls.Add(Me.LabelNutzerTel)
        Me.Controls.Add(Me.LabelNutzerOrt)
        Me.Controls.Add(Me.LabelNutzerStrasse)
        Me.Controls.Add(Me.LabelNutzerName)
        Me.Controls.Add(Me.LabelNutzerFirma)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(500, 390)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 390)
        Me.Name = "NutzerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nutzerdaten"
        Me.PanelNutzerButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelNutzerFirma As System.Windows.Forms.Label
    Friend WithEvents LabelNutzerName As System.Windows.Forms.Label
    Friend WithEvents LabelNutzerStrasse As System.Windows.Forms.Label
    Friend WithEvents LabelNutzerOrt As System.Windows.Forms.Label
    Friend WithEvents LabelNutzerTel As System.Windows.Forms.Label
    Friend WithEvents LabelNutzerFax As System.Windows.Forms.Label
    Friend WithEvents LabelNutzerMail As System.Windows.Forms.Label
    Friend WithEvents LabelNutzerWeb As System.Windows.Forms.Label
    Friend WithEvents TextBoxNutzerFirma As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNutzerName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNutzerStrasse As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNutzerOrt As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNutzerTel As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNutzerFax As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNutzerMail As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNutzerWeb As System.Windows.Forms.TextBox
    Friend WithEvents ButtonNutzerÜbernahme As System.Windows.Forms.Button
    Friend WithEvents PanelNutzerButton As System.Windows.Forms.Panel
    Friend WithEvents ButtonNutzerClose As System.Windows.Forms.Button
End Class
