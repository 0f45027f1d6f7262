<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AktivierungscodeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AktivierungscodeForm))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ButtonAktivcodeClose = New System.Windows.Forms.Button
        Me.LabelHeadAktivierungInfo = New System.Windows.Forms.Label
        Me.LabelAktievierungInfo2 = New System.Windows.Forms.Label
        Me.LabelVersionsNummer = New System.Windows.Forms.Label
        Me.LabelProgrammVersion = New System.Windows.Forms.Label
        Me.LabelAktivierungInfo = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel1.Controls.Add(Me.ButtonAktivcodeClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 173)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 69)
        Me.Panel1.TabIndex = 0
        '
        'ButtonAktivcodeClose
        '
        Me.ButtonAktivcodeClose.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonAktivcodeClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonAktivcodeClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonAktivcodeClose.Location = New System.Drawing.Point(274, 18)
        Me.ButtonAktivcodeClose.Name = "ButtonAktivcodeClose"
        Me.ButtonAktivcodeClose.Size = New System.Drawing.Size(145, 33)
        Me.ButtonAktivcodeClose.TabIndex = 10
        Me.ButtonAktivcodeClose.Text = "Schließen"
        Me.ButtonAktivcodeClose.UseVisualStyleBackColor = False
        '
        'LabelHeadAktivierungInfo
        '
        Me.LabelHeadAktivierungInfo.AutoSize = True
        Me.LabelHeadAktivierungInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadAktivierungInfo.Location = New System.Drawing.Point(34, 20)
        Me.LabelHeadAktivierungInfo.Name = "LabelHeadAktivierungInfo"
        Me.LabelHeadAktivierungInfo.Size = New System.Drawing.Size(389, 30)
        Me.LabelHeadAktivierungInfo.TabIndex = 1
        Me.LabelHeadAktivierungInfo.Text = "Das Programm wurde erfolgreich aktiviert und besitzt den Status einer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Vollversion"& _
            " mit vollem Funktionsumfang."
        '
        'LabelAktievierungInfo2
        '
        Me.LabelAktievierungInfo2.AutoSize = True
        Me.LabelAktievierungInfo2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAktievierungInfo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelAktievierungInfo2.Location = New System.Drawing.Point(34, 74)
        Me.LabelAktievierungInfo2.Name = "LabelAktievierungInfo2"
        Me.LabelAktievierungInfo2.Size = New System.Drawing.Size(132, 18)
        Me.LabelAktievierungInfo2.TabIndex = 7
        Me.LabelAktievierungInfo2.Text = "Aktivierungscode:"
        '
        'LabelVersionsNummer
        '
        Me.LabelVersionsNummer.BackColor = System.Drawing.SystemColors.Control
        Me.LabelVersionsNummer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelVersionsNummer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersionsNummer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelVersionsNummer.Location = New System.Drawing.Point(183, 127)
        Me.LabelVersionsNummer.Name = "LabelVersionsNummer"
        Me.LabelVersionsNummer.Size = New System.Drawing.Size(236, 24)
        Me.LabelVersionsNummer.TabIndex = 14
        Me.LabelVersionsNummer.Text = "Versions-Nr"
        Me.LabelVersionsNummer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelProgrammVersion
        '
        Me.LabelProgrammVersion.AutoSize = True
        Me.LabelProgrammVersion.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProgrammVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelProgrammVersion.Location = New System.Drawing.Point(34, 130)
        Me.LabelProgrammVersion.Name = "LabelProgrammVersion"
        Me.LabelProgrammVersion.Size = New System.Drawing.Size(136, 18)
        Me.LabelProgrammVersion.TabIndex = 13
        Me.LabelProgrammVersion.Text = "Programmversion:"
        '
        'LabelAktivierungInfo
        '
        Me.LabelAktivierungInfo.BackColor = System.Drawing.SystemColors.Control
        Me.LabelAktivierungInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelAktivierungInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAktivierungInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelAktivierungInfo.Location = New System.Drawing.Point(183, 71)
        Me.LabelAktivierungInfo.Name = "LabelAktivierungInfo"
        Me.LabelAktivierungInfo.Size = New System.Drawing.Size(236, 24)
        Me.LabelAktivierungInfo.TabIndex = 15
        Me.LabelAktivierungInfo.Text = "Code anzeigen"
        Me.LabelAktivierungInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AktivierungscodeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(464, 242)
        Me.Controls.Add(Me.LabelAktivierungInfo)
        Me.Controls.Add(Me.LabelVersionsNummer)
        Me.Controls.Add(Me.LabelProgrammVersion)
        Me.Controls.Add(Me.LabelAktievierungInfo2)
        Me.Controls.Add(Me.LabelHeadAktivierungInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(480, 280)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(480, 280)
        Me.Name = "AktivierungscodeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktivierungsinfo"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonAktivcodeClose As System.Windows.Forms.Button
    Friend WithEvents LabelHeadAktivierungInfo As System.Windows.Forms.Label
    Friend WithEvents LabelAktievierungInfo2 As System.Windows.Forms.Label
    Friend WithEvents LabelVersionsNummer As System.Windows.Forms.Label
    Friend WithEvents LabelProgrammVersion As System.Windows.Forms.Label
    Friend WithEvents LabelAktivierungInfo As System.Windows.Forms.Label
End Class
