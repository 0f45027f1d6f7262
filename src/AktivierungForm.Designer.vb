<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AktivierungForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AktivierungForm))
        Me.LabelHeadAktivierung = New System.Windows.Forms.Label()
        Me.LabelRegistrierung1 = New System.Windows.Forms.Label()
        Me.LabelAktivierung1 = New System.Windows.Forms.Label()
        Me.LabelAktivierung2 = New System.Windows.Forms.Label()
        Me.TextBoxAktivierung = New System.Windows.Forms.TextBox()
        Me.LabelRegistrierungNr = New System.Windows.Forms.Label()
        Me.ButtonAktivierung = New System.Windows.Forms.Button()
        Me.ButtonAktivClose = New System.Windows.Forms.Button()
        Me.PanelAktiv = New System.Windows.Forms.Panel()
        Me.LabelVersionsNummer = New System.Windows.Forms.Label()
        Me.LabelProgrammVersion = New System.Windows.Forms.Label()
        Me.PanelAktiv.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelHeadAktivierung
        '
        Me.LabelHeadAktivierung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadAktivierung.Location = New System.Drawing.Point(34, 59)
        Me.LabelHeadAktivierung.Name = "LabelHeadAktivierung"
        Me.LabelHeadAktivierung.Size = New System.Drawing.Size(450, 100)
        Me.LabelHeadAktivierung.TabIndex = 0
        Me.LabelHeadAktivierung.Text = resources.GetString("LabelHeadAktivierung.Text")
        '
        'LabelRegistrierung1
        '
        Me.LabelRegistrierung1.AutoSize = True
        Me.LabelRegistrierung1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegistrierung1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRegistrierung1.Location = New System.Drawing.Point(34, 170)
        Me.LabelRegistrierung1.Name = "LabelRegistrierung1"
        Me.LabelRegistrierung1.Size = New System.Drawing.Size(150, 18)
        Me.LabelRegistrierung1.TabIndex = 1
        Me.LabelRegistrierung1.Text = "Computer - ID         >"
        '
        'LabelAktivierung1
        '
        Me.LabelAktivierung1.AutoSize = True
        Me.LabelAktivierung1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAktivierung1.Location = New System.Drawing.Point(34, 208)
        Me.LabelAktivierung1.Name = "LabelAktivierung1"
        Me.LabelAktivierung1.Size = New System.Drawing.Size(338, 15)
        Me.LabelAktivierung1.TabIndex = 3
        Me.LabelAktivierung1.Text = "Tragen Sie den Aktivierungscode im nachfolgenden Feld ein."
        '
        'LabelAktivierung2
        '
        Me.LabelAktivierung2.AutoSize = True
        Me.LabelAktivierung2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAktivierung2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAktivierung2.Location = New System.Drawing.Point(34, 238)
        Me.LabelAktivierung2.Name = "LabelAktivierung2"
        Me.LabelAktivierung2.Size = New System.Drawing.Size(149, 18)
        Me.LabelAktivierung2.TabIndex = 4
        Me.LabelAktivierung2.Text = "Aktivierungscode   >"
        '
        'TextBoxAktivierung
        '
        Me.TextBoxAktivierung.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAktivierung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxAktivierung.Location = New System.Drawing.Point(191, 235)
        Me.TextBoxAktivierung.Name = "TextBoxAktivierung"
        Me.TextBoxAktivierung.Size = New System.Drawing.Size(236, 26)
        Me.TextBoxAktivierung.TabIndex = 6
        Me.TextBoxAktivierung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelRegistrierungNr
        '
        Me.LabelRegistrierungNr.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRegistrierungNr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRegistrierungNr.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegistrierungNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelRegistrierungNr.Location = New System.Drawing.Point(191, 167)
        Me.LabelRegistrierungNr.Name = "LabelRegistrierungNr"
        Me.LabelRegistrierungNr.Size = New System.Drawing.Size(236, 24)
        Me.LabelRegistrierungNr.TabIndex = 7
        Me.LabelRegistrierungNr.Text = "ID"
        Me.LabelRegistrierungNr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonAktivierung
        '
        Me.ButtonAktivierung.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonAktivierung.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonAktivierung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonAktivierung.Location = New System.Drawing.Point(37, 18)
        Me.ButtonAktivierung.Name = "ButtonAktivierung"
        Me.ButtonAktivierung.Size = New System.Drawing.Size(145, 33)
        Me.ButtonAktivierung.TabIndex = 8
        Me.ButtonAktivierung.Text = "übernehmen"
        Me.ButtonAktivierung.UseVisualStyleBackColor = False
        '
        'ButtonAktivClose
        '
        Me.ButtonAktivClose.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonAktivClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonAktivClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonAktivClose.Location = New System.Drawing.Point(308, 18)
        Me.ButtonAktivClose.Name = "ButtonAktivClose"
        Me.ButtonAktivClose.Size = New System.Drawing.Size(145, 33)
        Me.ButtonAktivClose.TabIndex = 9
        Me.ButtonAktivClose.Text = "Schließen"
        Me.ButtonAktivClose.UseVisualStyleBackColor = False
        '
        'PanelAktiv
        '
        Me.PanelAktiv.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelAktiv.Controls.Add(Me.ButtonAktivClose)
        Me.PanelAktiv.Controls.Add(Me.ButtonAktivierung)
        Me.PanelAktiv.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelAktiv.Location = New System.Drawing.Point(0, 283)
        Me.PanelAktiv.Name = "PanelAktiv"
        Me.PanelAktiv.Size = New System.Drawing.Size(502, 69)
        Me.PanelAktiv.TabIndex = 10
        '
        'LabelVersionsNummer
        '
        Me.LabelVersionsNummer.BackColor = System.Drawing.SystemColors.Control
        Me.LabelVersionsNummer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelVersionsNummer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersionsNummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelVersionsNummer.Location = New System.Drawing.Point(191, 20)
        Me.LabelVersionsNummer.Name = "LabelVersionsNummer"
        Me.LabelVersionsNummer.Size = New System.Drawing.Size(236, 24)
        Me.LabelVersionsNummer.TabIndex = 12
        Me.LabelVersionsNummer.Text = "Versions-Nr"
        Me.LabelVersionsNummer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelProgrammVersion
        '
        Me.LabelProgrammVersion.AutoSize = True
        Me.LabelProgrammVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProgrammVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelProgrammVersion.Location = New System.Drawing.Point(34, 23)
        Me.LabelProgrammVersion.Name = "LabelProgrammVersion"
        Me.LabelProgrammVersion.Size = New System.Drawing.Size(136, 18)
        Me.LabelProgrammVersion.TabIndex = 11
        Me.LabelProgrammVersion.Text = "Programmversion:"
        '
        'AktivierungForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(502, 352)
        Me.Controls.Add(Me.LabelVersionsNummer)
        Me.Controls.Add(Me.LabelProgrammVersion)
        Me.Controls.Add(Me.PanelAktiv)
        Me.Controls.Add(Me.LabelRegistrierungNr)
        Me.Controls.Add(Me.TextBoxAktivierung)
        Me.Controls.Add(Me.LabelAktivierung2)
        Me.Controls.Add(Me.LabelAktivierung1)
        Me.Controls.Add(Me.LabelRegistrierung1)
        Me.Controls.Add(Me.LabelHeadAktivierung)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(518, 390)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(518, 390)
        Me.Name = "AktivierungForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktivierung zur Vollversion"
        Me.PanelAktiv.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelHeadAktivierung As System.Windows.Forms.Label
    Friend WithEvents LabelRegistrierung1 As System.Windows.Forms.Label
    Friend WithEvents LabelAktivierung1 As System.Windows.Forms.Label
    Friend WithEvents LabelAktivierung2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAktivierung As System.Windows.Forms.TextBox
    Friend WithEvents LabelRegistrierungNr As System.Windows.Forms.Label
    Friend WithEvents ButtonAktivierung As System.Windows.Forms.Button
    Friend WithEvents ButtonAktivClose As System.Windows.Forms.Button
    Friend WithEvents PanelAktiv As System.Windows.Forms.Panel
    Friend WithEvents LabelVersionsNummer As System.Windows.Forms.Label
    Friend WithEvents LabelProgrammVersion As System.Windows.Forms.Label
End Class
