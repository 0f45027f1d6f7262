<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VerbrauchForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VerbrauchForm))
        Me.LabelBstWWVerbrauchEinheit = New System.Windows.Forms.Label()
        Me.TextBoxBstWWVerbrauch = New System.Windows.Forms.TextBox()
        Me.LabelBstWWBedarfEinheit = New System.Windows.Forms.Label()
        Me.LabelBstWWBedarf = New System.Windows.Forms.Label()
        Me.LabelBstWWHeizwert = New System.Windows.Forms.Label()
        Me.LabelBstWWName = New System.Windows.Forms.Label()
        Me.LabelBstWW = New System.Windows.Forms.Label()
        Me.LabelBstHzgVerbrauchEinheit = New System.Windows.Forms.Label()
        Me.TextBoxBstHzgVerbrauch = New System.Windows.Forms.TextBox()
        Me.LabelBstHzgBedarfEinheit = New System.Windows.Forms.Label()
        Me.LabelBstHzgBedarf = New System.Windows.Forms.Label()
        Me.LabelBstHzgHeizwert = New System.Windows.Forms.Label()
        Me.LabelBstHzgName = New System.Windows.Forms.Label()
        Me.LabelBstHZG = New System.Windows.Forms.Label()
        Me.LabelHeadBstName = New System.Windows.Forms.Label()
        Me.LabelHeadBstHeizwert = New System.Windows.Forms.Label()
        Me.LabelHeadBstVerbrauch = New System.Windows.Forms.Label()
        Me.LabelHeadBstBedarf = New System.Windows.Forms.Label()
        Me.PanelBstHead = New System.Windows.Forms.Panel()
        Me.PanelBstHeadline = New System.Windows.Forms.Panel()
        Me.LabelHeadLine = New System.Windows.Forms.Label()
        Me.PanelBstHeizung = New System.Windows.Forms.Panel()
        Me.PanelBstHeizungL = New System.Windows.Forms.Panel()
        Me.PanelBstHeizungR = New System.Windows.Forms.Panel()
        Me.PanelBstHeizung3 = New System.Windows.Forms.Panel()
        Me.LabelBstHzgDiff = New System.Windows.Forms.Label()
        Me.NumericUpDownBstHzgDiff = New System.Windows.Forms.NumericUpDown()
        Me.PanelBstHeizung2 = New System.Windows.Forms.Panel()
        Me.PanelBstHeizung1 = New System.Windows.Forms.Panel()
        Me.PanelBstHeizung0 = New System.Windows.Forms.Panel()
        Me.LabelBstSumme = New System.Windows.Forms.Label()
        Me.LabelBstBedarfEinheit = New System.Windows.Forms.Label()
        Me.LabelBstBedarfkwh = New System.Windows.Forms.Label()
        Me.LabelBstVerbrauchEinheit = New System.Windows.Forms.Label()
        Me.LabelBstVerbrauchkwh = New System.Windows.Forms.Label()
        Me.PanelBstWasser = New System.Windows.Forms.Panel()
        Me.PanelBstWasserR = New System.Windows.Forms.Panel()
        Me.PanelBstWasserL = New System.Windows.Forms.Panel()
        Me.PanelBstWasser3 = New System.Windows.Forms.Panel()
        Me.LabelBstWwDiff = New System.Windows.Forms.Label()
        Me.NumericUpDownBstWwDiff = New System.Windows.Forms.NumericUpDown()
        Me.PanelBstWasser0 = New System.Windows.Forms.Panel()
        Me.PanelBstWasser2 = New System.Windows.Forms.Panel()
        Me.PanelBstWasser1 = New System.Windows.Forms.Panel()
        Me.PanelBstSumme = New System.Windows.Forms.Panel()
        Me.PanelBstPlausibilität = New System.Windows.Forms.Panel()
        Me.TextBoxBstPlausibilität = New System.Windows.Forms.TextBox()
        Me.LabelBstPlausibilität = New System.Windows.Forms.Label()
        Me.LabelBstAbweichung = New System.Windows.Forms.Label()
        Me.LabelBstAbweichungTitel = New System.Windows.Forms.Label()
        Me.ButtonÜbernahmeVerbrauch = New System.Windows.Forms.Button()
        Me.ButtonVerbrauchClose = New System.Windows.Forms.Button()
        Me.PanelVerbrauchButton = New System.Windows.Forms.Panel()
        Me.PanelBstHead.SuspendLayout()
        Me.PanelBstHeadline.SuspendLayout()
        Me.PanelBstHeizung.SuspendLayout()
        Me.PanelBstHeizung3.SuspendLayout()
        CType(Me.NumericUpDownBstHzgDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBstHeizung2.SuspendLayout()
        Me.PanelBstHeizung1.SuspendLayout()
        Me.PanelBstHeizung0.SuspendLayout()
        Me.PanelBstWasser.SuspendLayout()
        Me.PanelBstWasser3.SuspendLayout()
        CType(Me.NumericUpDownBstWwDiff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBstWasser0.SuspendLayout()
        Me.PanelBstWasser2.SuspendLayout()
        Me.PanelBstWasser1.SuspendLayout()
        Me.PanelBstSumme.SuspendLayout()
        Me.PanelBstPlausibilität.SuspendLayout()
        Me.PanelVerbrauchButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelBstWWVerbrauchEinheit
        '
        Me.LabelBstWWVerbrauchEinheit.AutoSize = True
        Me.LabelBstWWVerbrauchEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstWWVerbrauchEinheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstWWVerbrauchEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstWWVerbrauchEinheit.Location = New System.Drawing.Point(135, 40)
        Me.LabelBstWWVerbrauchEinheit.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstWWVerbrauchEinheit.Name = "LabelBstWWVerbrauchEinheit"
        Me.LabelBstWWVerbrauchEinheit.Size = New System.Drawing.Size(45, 15)
        Me.LabelBstWWVerbrauchEinheit.TabIndex = 62
        Me.LabelBstWWVerbrauchEinheit.Text = "Einheit"
        '
        'TextBoxBstWWVerbrauch
        '
        Me.TextBoxBstWWVerbrauch.Enabled = False
        Me.TextBoxBstWWVerbrauch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxBstWWVerbrauch.Location = New System.Drawing.Point(28, 37)
        Me.TextBoxBstWWVerbrauch.Name = "TextBoxBstWWVerbrauch"
        Me.TextBoxBstWWVerbrauch.ReadOnly = True
        Me.TextBoxBstWWVerbrauch.Size = New System.Drawing.Size(104, 21)
        Me.TextBoxBstWWVerbrauch.TabIndex = 61
        Me.TextBoxBstWWVerbrauch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelBstWWBedarfEinheit
        '
        Me.LabelBstWWBedarfEinheit.AutoSize = True
        Me.LabelBstWWBedarfEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstWWBedarfEinheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstWWBedarfEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstWWBedarfEinheit.Location = New System.Drawing.Point(106, 39)
        Me.LabelBstWWBedarfEinheit.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstWWBedarfEinheit.Name = "LabelBstWWBedarfEinheit"
        Me.LabelBstWWBedarfEinheit.Size = New System.Drawing.Size(45, 15)
        Me.LabelBstWWBedarfEinheit.TabIndex = 60
        Me.LabelBstWWBedarfEinheit.Text = "Einheit"
        '
        'LabelBstWWBedarf
        '
        Me.LabelBstWWBedarf.AutoSize = True
        Me.LabelBstWWBedarf.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstWWBedarf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstWWBedarf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstWWBedarf.Location = New System.Drawing.Point(23, 39)
        Me.LabelBstWWBedarf.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstWWBedarf.MaximumSize = New System.Drawing.Size(82, 0)
        Me.LabelBstWWBedarf.MinimumSize = New System.Drawing.Size(82, 0)
        Me.LabelBstWWBedarf.Name = "LabelBstWWBedarf"
        Me.LabelBstWWBedarf.Size = New System.Drawing.Size(82, 15)
        Me.LabelBstWWBedarf.TabIndex = 59
        Me.LabelBstWWBedarf.Text = "Bedarf"
        Me.LabelBstWWBedarf.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelBstWWHeizwert
        '
        Me.LabelBstWWHeizwert.AutoSize = True
        Me.LabelBstWWHeizwert.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstWWHeizwert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstWWHeizwert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstWWHeizwert.Location = New System.Drawing.Point(13, 39)
        Me.LabelBstWWHeizwert.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstWWHeizwert.MaximumSize = New System.Drawing.Size(63, 0)
        Me.LabelBstWWHeizwert.MinimumSize = New System.Drawing.Size(63, 0)
        Me.LabelBstWWHeizwert.Name = "LabelBstWWHeizwert"
        Me.LabelBstWWHeizwert.Size = New System.Drawing.Size(63, 15)
        Me.LabelBstWWHeizwert.TabIndex = 58
        Me.LabelBstWWHeizwert.Text = "Heizwert"
        Me.LabelBstWWHeizwert.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBstWWName
        '
        Me.LabelBstWWName.AutoSize = True
        Me.LabelBstWWName.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstWWName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstWWName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstWWName.Location = New System.Drawing.Point(5, 39)
        Me.LabelBstWWName.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstWWName.Name = "LabelBstWWName"
        Me.LabelBstWWName.Size = New System.Drawing.Size(63, 15)
        Me.LabelBstWWName.TabIndex = 57
        Me.LabelBstWWName.Text = "Brennstoff"
        '
        'LabelBstWW
        '
        Me.LabelBstWW.AutoSize = True
        Me.LabelBstWW.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstWW.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstWW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstWW.Location = New System.Drawing.Point(5, 10)
        Me.LabelBstWW.Margin = New System.Windows.Forms.Padding(12, 12, 0, 0)
        Me.LabelBstWW.Name = "LabelBstWW"
        Me.LabelBstWW.Size = New System.Drawing.Size(104, 15)
        Me.LabelBstWW.TabIndex = 56
        Me.LabelBstWW.Text = "für Warmwasser"
        '
        'LabelBstHzgVerbrauchEinheit
        '
        Me.LabelBstHzgVerbrauchEinheit.AutoSize = True
        Me.LabelBstHzgVerbrauchEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstHzgVerbrauchEinheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstHzgVerbrauchEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstHzgVerbrauchEinheit.Location = New System.Drawing.Point(135, 40)
        Me.LabelBstHzgVerbrauchEinheit.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstHzgVerbrauchEinheit.Name = "LabelBstHzgVerbrauchEinheit"
        Me.LabelBstHzgVerbrauchEinheit.Size = New System.Drawing.Size(45, 15)
        Me.LabelBstHzgVerbrauchEinheit.TabIndex = 55
        Me.LabelBstHzgVerbrauchEinheit.Text = "Einheit"
        '
        'TextBoxBstHzgVerbrauch
        '
        Me.TextBoxBstHzgVerbrauch.Enabled = False
        Me.TextBoxBstHzgVerbrauch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxBstHzgVerbrauch.Location = New System.Drawing.Point(28, 37)
        Me.TextBoxBstHzgVerbrauch.Name = "TextBoxBstHzgVerbrauch"
        Me.TextBoxBstHzgVerbrauch.ReadOnly = True
        Me.TextBoxBstHzgVerbrauch.Size = New System.Drawing.Size(104, 21)
        Me.TextBoxBstHzgVerbrauch.TabIndex = 54
        Me.TextBoxBstHzgVerbrauch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelBstHzgBedarfEinheit
        '
        Me.LabelBstHzgBedarfEinheit.AutoSize = True
        Me.LabelBstHzgBedarfEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstHzgBedarfEinheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstHzgBedarfEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstHzgBedarfEinheit.Location = New System.Drawing.Point(106, 39)
        Me.LabelBstHzgBedarfEinheit.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstHzgBedarfEinheit.Name = "LabelBstHzgBedarfEinheit"
        Me.LabelBstHzgBedarfEinheit.Size = New System.Drawing.Size(45, 15)
        Me.LabelBstHzgBedarfEinheit.TabIndex = 53
        Me.LabelBstHzgBedarfEinheit.Text = "Einheit"
        '
        'LabelBstHzgBedarf
        '
        Me.LabelBstHzgBedarf.AutoSize = True
        Me.LabelBstHzgBedarf.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstHzgBedarf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstHzgBedarf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstHzgBedarf.Location = New System.Drawing.Point(23, 39)
        Me.LabelBstHzgBedarf.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstHzgBedarf.MaximumSize = New System.Drawing.Size(82, 0)
        Me.LabelBstHzgBedarf.MinimumSize = New System.Drawing.Size(82, 0)
        Me.LabelBstHzgBedarf.Name = "LabelBstHzgBedarf"
        Me.LabelBstHzgBedarf.Size = New System.Drawing.Size(82, 15)
        Me.LabelBstHzgBedarf.TabIndex = 52
        Me.LabelBstHzgBedarf.Text = "Bedarf"
        Me.LabelBstHzgBedarf.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelBstHzgHeizwert
        '
        Me.LabelBstHzgHeizwert.AutoSize = True
        Me.LabelBstHzgHeizwert.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstHzgHeizwert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstHzgHeizwert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstHzgHeizwert.Location = New System.Drawing.Point(13, 39)
        Me.LabelBstHzgHeizwert.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstHzgHeizwert.MaximumSize = New System.Drawing.Size(63, 0)
        Me.LabelBstHzgHeizwert.MinimumSize = New System.Drawing.Size(63, 0)
        Me.LabelBstHzgHeizwert.Name = "LabelBstHzgHeizwert"
        Me.LabelBstHzgHeizwert.Size = New System.Drawing.Size(63, 15)
        Me.LabelBstHzgHeizwert.TabIndex = 51
        Me.LabelBstHzgHeizwert.Text = "Heizwert"
        Me.LabelBstHzgHeizwert.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBstHzgName
        '
        Me.LabelBstHzgName.AutoSize = True
        Me.LabelBstHzgName.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstHzgName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstHzgName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstHzgName.Location = New System.Drawing.Point(3, 39)
        Me.LabelBstHzgName.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstHzgName.Name = "LabelBstHzgName"
        Me.LabelBstHzgName.Size = New System.Drawing.Size(63, 15)
        Me.LabelBstHzgName.TabIndex = 50
        Me.LabelBstHzgName.Text = "Brennstoff"
        '
        'LabelBstHZG
        '
        Me.LabelBstHZG.AutoSize = True
        Me.LabelBstHZG.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstHZG.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstHZG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstHZG.Location = New System.Drawing.Point(5, 10)
        Me.LabelBstHZG.Margin = New System.Windows.Forms.Padding(12, 12, 0, 0)
        Me.LabelBstHZG.Name = "LabelBstHZG"
        Me.LabelBstHZG.Size = New System.Drawing.Size(176, 15)
        Me.LabelBstHZG.TabIndex = 49
        Me.LabelBstHZG.Text = "für Heizung und Warmwasser"
        '
        'LabelHeadBstName
        '
        Me.LabelHeadBstName.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LabelHeadBstName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBstName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBstName.Location = New System.Drawing.Point(10, 67)
        Me.LabelHeadBstName.Margin = New System.Windows.Forms.Padding(0, 23, 0, 0)
        Me.LabelHeadBstName.Name = "LabelHeadBstName"
        Me.LabelHeadBstName.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.LabelHeadBstName.Size = New System.Drawing.Size(225, 25)
        Me.LabelHeadBstName.TabIndex = 158
        Me.LabelHeadBstName.Text = "Energieträger / Brennstoff"
        Me.LabelHeadBstName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHeadBstHeizwert
        '
        Me.LabelHeadBstHeizwert.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LabelHeadBstHeizwert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBstHeizwert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBstHeizwert.Location = New System.Drawing.Point(236, 67)
        Me.LabelHeadBstHeizwert.Margin = New System.Windows.Forms.Padding(1, 23, 0, 0)
        Me.LabelHeadBstHeizwert.Name = "LabelHeadBstHeizwert"
        Me.LabelHeadBstHeizwert.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.LabelHeadBstHeizwert.Size = New System.Drawing.Size(88, 25)
        Me.LabelHeadBstHeizwert.TabIndex = 154
        Me.LabelHeadBstHeizwert.Text = "Heizwert"
        Me.LabelHeadBstHeizwert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeadBstVerbrauch
        '
        Me.LabelHeadBstVerbrauch.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LabelHeadBstVerbrauch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBstVerbrauch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBstVerbrauch.Location = New System.Drawing.Point(497, 67)
        Me.LabelHeadBstVerbrauch.Margin = New System.Windows.Forms.Padding(1, 23, 0, 0)
        Me.LabelHeadBstVerbrauch.Name = "LabelHeadBstVerbrauch"
        Me.LabelHeadBstVerbrauch.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.LabelHeadBstVerbrauch.Size = New System.Drawing.Size(204, 25)
        Me.LabelHeadBstVerbrauch.TabIndex = 156
        Me.LabelHeadBstVerbrauch.Text = "gemessener Verbrauch"
        Me.LabelHeadBstVerbrauch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHeadBstBedarf
        '
        Me.LabelHeadBstBedarf.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LabelHeadBstBedarf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBstBedarf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBstBedarf.Location = New System.Drawing.Point(325, 67)
        Me.LabelHeadBstBedarf.Margin = New System.Windows.Forms.Padding(1, 23, 0, 0)
        Me.LabelHeadBstBedarf.Name = "LabelHeadBstBedarf"
        Me.LabelHeadBstBedarf.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.LabelHeadBstBedarf.Size = New System.Drawing.Size(171, 25)
        Me.LabelHeadBstBedarf.TabIndex = 155
        Me.LabelHeadBstBedarf.Text = "berechneter Bedarf"
        Me.LabelHeadBstBedarf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelBstHead
        '
        Me.PanelBstHead.Controls.Add(Me.PanelBstHeadline)
        Me.PanelBstHead.Controls.Add(Me.LabelHeadBstName)
        Me.PanelBstHead.Controls.Add(Me.LabelHeadBstBedarf)
        Me.PanelBstHead.Controls.Add(Me.LabelHeadBstVerbrauch)
        Me.PanelBstHead.Controls.Add(Me.LabelHeadBstHeizwert)
        Me.PanelBstHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBstHead.Location = New System.Drawing.Point(0, 0)
        Me.PanelBstHead.Name = "PanelBstHead"
        Me.PanelBstHead.Size = New System.Drawing.Size(714, 102)
        Me.PanelBstHead.TabIndex = 159
        '
        'PanelBstHeadline
        '
        Me.PanelBstHeadline.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PanelBstHeadline.Controls.Add(Me.LabelHeadLine)
        Me.PanelBstHeadline.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBstHeadline.Location = New System.Drawing.Point(0, 0)
        Me.PanelBstHeadline.Name = "PanelBstHeadline"
        Me.PanelBstHeadline.Size = New System.Drawing.Size(714, 48)
        Me.PanelBstHeadline.TabIndex = 159
        '
        'LabelHeadLine
        '
        Me.LabelHeadLine.AutoSize = True
        Me.LabelHeadLine.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadLine.ForeColor = System.Drawing.Color.SteelBlue
        Me.LabelHeadLine.Location = New System.Drawing.Point(10, 17)
        Me.LabelHeadLine.Name = "LabelHeadLine"
        Me.LabelHeadLine.Size = New System.Drawing.Size(363, 16)
        Me.LabelHeadLine.TabIndex = 159
        Me.LabelHeadLine.Text = "Mittlerer Jahres-Brennstoffverbrauch (ohne Hilfsenergie)"
        '
        'PanelBstHeizung
        '
        Me.PanelBstHeizung.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelBstHeizung.Controls.Add(Me.PanelBstHeizungL)
        Me.PanelBstHeizung.Controls.Add(Me.PanelBstHeizungR)
        Me.PanelBstHeizung.Controls.Add(Me.PanelBstHeizung3)
        Me.PanelBstHeizung.Controls.Add(Me.PanelBstHeizung2)
        Me.PanelBstHeizung.Controls.Add(Me.PanelBstHeizung1)
        Me.PanelBstHeizung.Controls.Add(Me.PanelBstHeizung0)
        Me.PanelBstHeizung.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBstHeizung.Location = New System.Drawing.Point(0, 102)
        Me.PanelBstHeizung.Name = "PanelBstHeizung"
        Me.PanelBstHeizung.Size = New System.Drawing.Size(714, 66)
        Me.PanelBstHeizung.TabIndex = 161
        '
        'PanelBstHeizungL
        '
        Me.PanelBstHeizungL.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstHeizungL.Location = New System.Drawing.Point(0, 0)
        Me.PanelBstHeizungL.Name = "PanelBstHeizungL"
        Me.PanelBstHeizungL.Size = New System.Drawing.Size(10, 66)
        Me.PanelBstHeizungL.TabIndex = 5
        '
        'PanelBstHeizungR
        '
        Me.PanelBstHeizungR.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstHeizungR.Location = New System.Drawing.Point(700, 0)
        Me.PanelBstHeizungR.Name = "PanelBstHeizungR"
        Me.PanelBstHeizungR.Size = New System.Drawing.Size(1000, 66)
        Me.PanelBstHeizungR.TabIndex = 4
        '
        'PanelBstHeizung3
        '
        Me.PanelBstHeizung3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstHeizung3.Controls.Add(Me.LabelBstHzgDiff)
        Me.PanelBstHeizung3.Controls.Add(Me.NumericUpDownBstHzgDiff)
        Me.PanelBstHeizung3.Controls.Add(Me.LabelBstHzgVerbrauchEinheit)
        Me.PanelBstHeizung3.Controls.Add(Me.TextBoxBstHzgVerbrauch)
        Me.PanelBstHeizung3.Location = New System.Drawing.Point(497, 1)
        Me.PanelBstHeizung3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBstHeizung3.Name = "PanelBstHeizung3"
        Me.PanelBstHeizung3.Size = New System.Drawing.Size(204, 64)
        Me.PanelBstHeizung3.TabIndex = 3
        '
        'LabelBstHzgDiff
        '
        Me.LabelBstHzgDiff.AutoSize = True
        Me.LabelBstHzgDiff.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstHzgDiff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstHzgDiff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstHzgDiff.Location = New System.Drawing.Point(82, 10)
        Me.LabelBstHzgDiff.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstHzgDiff.Name = "LabelBstHzgDiff"
        Me.LabelBstHzgDiff.Size = New System.Drawing.Size(101, 15)
        Me.LabelBstHzgDiff.TabIndex = 56
        Me.LabelBstHzgDiff.Text = "Abweichung in %"
        '
        'NumericUpDownBstHzgDiff
        '
        Me.NumericUpDownBstHzgDiff.DecimalPlaces = 1
        Me.NumericUpDownBstHzgDiff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumericUpDownBstHzgDiff.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownBstHzgDiff.Location = New System.Drawing.Point(28, 8)
        Me.NumericUpDownBstHzgDiff.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDownBstHzgDiff.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDownBstHzgDiff.Name = "NumericUpDownBstHzgDiff"
        Me.NumericUpDownBstHzgDiff.ReadOnly = True
        Me.NumericUpDownBstHzgDiff.Size = New System.Drawing.Size(50, 21)
        Me.NumericUpDownBstHzgDiff.TabIndex = 4
        Me.NumericUpDownBstHzgDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelBstHeizung2
        '
        Me.PanelBstHeizung2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstHeizung2.Controls.Add(Me.LabelBstHzgBedarfEinheit)
        Me.PanelBstHeizung2.Controls.Add(Me.LabelBstHzgBedarf)
        Me.PanelBstHeizung2.Location = New System.Drawing.Point(325, 1)
        Me.PanelBstHeizung2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBstHeizung2.Name = "PanelBstHeizung2"
        Me.PanelBstHeizung2.Size = New System.Drawing.Size(171, 64)
        Me.PanelBstHeizung2.TabIndex = 2
        '
        'PanelBstHeizung1
        '
        Me.PanelBstHeizung1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstHeizung1.Controls.Add(Me.LabelBstHzgHeizwert)
        Me.PanelBstHeizung1.Location = New System.Drawing.Point(236, 1)
        Me.PanelBstHeizung1.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBstHeizung1.Name = "PanelBstHeizung1"
        Me.PanelBstHeizung1.Size = New System.Drawing.Size(88, 64)
        Me.PanelBstHeizung1.TabIndex = 1
        '
        'PanelBstHeizung0
        '
        Me.PanelBstHeizung0.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstHeizung0.Controls.Add(Me.LabelBstHZG)
        Me.PanelBstHeizung0.Controls.Add(Me.LabelBstHzgName)
        Me.PanelBstHeizung0.Location = New System.Drawing.Point(10, 1)
        Me.PanelBstHeizung0.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBstHeizung0.Name = "PanelBstHeizung0"
        Me.PanelBstHeizung0.Size = New System.Drawing.Size(225, 64)
        Me.PanelBstHeizung0.TabIndex = 0
        '
        'LabelBstSumme
        '
        Me.LabelBstSumme.AutoSize = True
        Me.LabelBstSumme.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstSumme.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstSumme.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstSumme.Location = New System.Drawing.Point(14, 12)
        Me.LabelBstSumme.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstSumme.Name = "LabelBstSumme"
        Me.LabelBstSumme.Size = New System.Drawing.Size(167, 15)
        Me.LabelBstSumme.TabIndex = 61
        Me.LabelBstSumme.Text = "Summe umgerechnet in kWh"
        '
        'LabelBstBedarfEinheit
        '
        Me.LabelBstBedarfEinheit.AutoSize = True
        Me.LabelBstBedarfEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstBedarfEinheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstBedarfEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstBedarfEinheit.Location = New System.Drawing.Point(432, 12)
        Me.LabelBstBedarfEinheit.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstBedarfEinheit.Name = "LabelBstBedarfEinheit"
        Me.LabelBstBedarfEinheit.Size = New System.Drawing.Size(31, 15)
        Me.LabelBstBedarfEinheit.TabIndex = 63
        Me.LabelBstBedarfEinheit.Text = "kWh"
        '
        'LabelBstBedarfkwh
        '
        Me.LabelBstBedarfkwh.AutoSize = True
        Me.LabelBstBedarfkwh.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstBedarfkwh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstBedarfkwh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstBedarfkwh.Location = New System.Drawing.Point(349, 12)
        Me.LabelBstBedarfkwh.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstBedarfkwh.MaximumSize = New System.Drawing.Size(82, 0)
        Me.LabelBstBedarfkwh.MinimumSize = New System.Drawing.Size(82, 0)
        Me.LabelBstBedarfkwh.Name = "LabelBstBedarfkwh"
        Me.LabelBstBedarfkwh.Size = New System.Drawing.Size(82, 15)
        Me.LabelBstBedarfkwh.TabIndex = 62
        Me.LabelBstBedarfkwh.Text = "summe"
        Me.LabelBstBedarfkwh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelBstVerbrauchEinheit
        '
        Me.LabelBstVerbrauchEinheit.AutoSize = True
        Me.LabelBstVerbrauchEinheit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstVerbrauchEinheit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstVerbrauchEinheit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstVerbrauchEinheit.Location = New System.Drawing.Point(633, 12)
        Me.LabelBstVerbrauchEinheit.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstVerbrauchEinheit.Name = "LabelBstVerbrauchEinheit"
        Me.LabelBstVerbrauchEinheit.Size = New System.Drawing.Size(31, 15)
        Me.LabelBstVerbrauchEinheit.TabIndex = 65
        Me.LabelBstVerbrauchEinheit.Text = "kWh"
        '
        'LabelBstVerbrauchkwh
        '
        Me.LabelBstVerbrauchkwh.AutoSize = True
        Me.LabelBstVerbrauchkwh.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstVerbrauchkwh.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstVerbrauchkwh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstVerbrauchkwh.Location = New System.Drawing.Point(539, 12)
        Me.LabelBstVerbrauchkwh.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstVerbrauchkwh.MaximumSize = New System.Drawing.Size(93, 0)
        Me.LabelBstVerbrauchkwh.MinimumSize = New System.Drawing.Size(93, 0)
        Me.LabelBstVerbrauchkwh.Name = "LabelBstVerbrauchkwh"
        Me.LabelBstVerbrauchkwh.Size = New System.Drawing.Size(93, 15)
        Me.LabelBstVerbrauchkwh.TabIndex = 64
        Me.LabelBstVerbrauchkwh.Text = "Summe"
        Me.LabelBstVerbrauchkwh.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelBstWasser
        '
        Me.PanelBstWasser.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelBstWasser.Controls.Add(Me.PanelBstWasserR)
        Me.PanelBstWasser.Controls.Add(Me.PanelBstWasserL)
        Me.PanelBstWasser.Controls.Add(Me.PanelBstWasser3)
        Me.PanelBstWasser.Controls.Add(Me.PanelBstWasser0)
        Me.PanelBstWasser.Controls.Add(Me.PanelBstWasser2)
        Me.PanelBstWasser.Controls.Add(Me.PanelBstWasser1)
        Me.PanelBstWasser.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBstWasser.Location = New System.Drawing.Point(0, 168)
        Me.PanelBstWasser.Name = "PanelBstWasser"
        Me.PanelBstWasser.Size = New System.Drawing.Size(714, 66)
        Me.PanelBstWasser.TabIndex = 162
        '
        'PanelBstWasserR
        '
        Me.PanelBstWasserR.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstWasserR.Location = New System.Drawing.Point(700, 0)
        Me.PanelBstWasserR.Name = "PanelBstWasserR"
        Me.PanelBstWasserR.Size = New System.Drawing.Size(1000, 66)
        Me.PanelBstWasserR.TabIndex = 168
        '
        'PanelBstWasserL
        '
        Me.PanelBstWasserL.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstWasserL.Location = New System.Drawing.Point(0, 0)
        Me.PanelBstWasserL.Name = "PanelBstWasserL"
        Me.PanelBstWasserL.Size = New System.Drawing.Size(10, 66)
        Me.PanelBstWasserL.TabIndex = 5
        '
        'PanelBstWasser3
        '
        Me.PanelBstWasser3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstWasser3.Controls.Add(Me.LabelBstWwDiff)
        Me.PanelBstWasser3.Controls.Add(Me.NumericUpDownBstWwDiff)
        Me.PanelBstWasser3.Controls.Add(Me.LabelBstWWVerbrauchEinheit)
        Me.PanelBstWasser3.Controls.Add(Me.TextBoxBstWWVerbrauch)
        Me.PanelBstWasser3.Location = New System.Drawing.Point(497, 0)
        Me.PanelBstWasser3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBstWasser3.Name = "PanelBstWasser3"
        Me.PanelBstWasser3.Size = New System.Drawing.Size(204, 65)
        Me.PanelBstWasser3.TabIndex = 167
        '
        'LabelBstWwDiff
        '
        Me.LabelBstWwDiff.AutoSize = True
        Me.LabelBstWwDiff.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstWwDiff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstWwDiff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstWwDiff.Location = New System.Drawing.Point(82, 10)
        Me.LabelBstWwDiff.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstWwDiff.Name = "LabelBstWwDiff"
        Me.LabelBstWwDiff.Size = New System.Drawing.Size(101, 15)
        Me.LabelBstWwDiff.TabIndex = 64
        Me.LabelBstWwDiff.Text = "Abweichung in %"
        '
        'NumericUpDownBstWwDiff
        '
        Me.NumericUpDownBstWwDiff.DecimalPlaces = 1
        Me.NumericUpDownBstWwDiff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumericUpDownBstWwDiff.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownBstWwDiff.Location = New System.Drawing.Point(28, 8)
        Me.NumericUpDownBstWwDiff.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericUpDownBstWwDiff.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericUpDownBstWwDiff.Name = "NumericUpDownBstWwDiff"
        Me.NumericUpDownBstWwDiff.ReadOnly = True
        Me.NumericUpDownBstWwDiff.Size = New System.Drawing.Size(50, 21)
        Me.NumericUpDownBstWwDiff.TabIndex = 63
        Me.NumericUpDownBstWwDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PanelBstWasser0
        '
        Me.PanelBstWasser0.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstWasser0.Controls.Add(Me.LabelBstWW)
        Me.PanelBstWasser0.Controls.Add(Me.LabelBstWWName)
        Me.PanelBstWasser0.Location = New System.Drawing.Point(10, 0)
        Me.PanelBstWasser0.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBstWasser0.Name = "PanelBstWasser0"
        Me.PanelBstWasser0.Size = New System.Drawing.Size(225, 65)
        Me.PanelBstWasser0.TabIndex = 164
        '
        'PanelBstWasser2
        '
        Me.PanelBstWasser2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstWasser2.Controls.Add(Me.LabelBstWWBedarfEinheit)
        Me.PanelBstWasser2.Controls.Add(Me.LabelBstWWBedarf)
        Me.PanelBstWasser2.Location = New System.Drawing.Point(325, 0)
        Me.PanelBstWasser2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelBstWasser2.Name = "PanelBstWasser2"
        Me.PanelBstWasser2.Size = New System.Drawing.Size(171, 65)
        Me.PanelBstWasser2.TabIndex = 166
        '
        'PanelBstWasser1
        '
        Me.PanelBstWasser1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelBstWasser1.Controls.Add(Me.LabelBstWWHeizwert)
        Me.PanelBstWasser1.Location = New System.Drawing.Point(236, 0)
        Me.PanelBstWasser1.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.PanelBstWasser1.Name = "PanelBstWasser1"
        Me.PanelBstWasser1.Size = New System.Drawing.Size(88, 65)
        Me.PanelBstWasser1.TabIndex = 165
        '
        'PanelBstSumme
        '
        Me.PanelBstSumme.Controls.Add(Me.LabelBstVerbrauchEinheit)
        Me.PanelBstSumme.Controls.Add(Me.LabelBstSumme)
        Me.PanelBstSumme.Controls.Add(Me.LabelBstVerbrauchkwh)
        Me.PanelBstSumme.Controls.Add(Me.LabelBstBedarfkwh)
        Me.PanelBstSumme.Controls.Add(Me.LabelBstBedarfEinheit)
        Me.PanelBstSumme.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBstSumme.Location = New System.Drawing.Point(0, 234)
        Me.PanelBstSumme.Name = "PanelBstSumme"
        Me.PanelBstSumme.Size = New System.Drawing.Size(714, 39)
        Me.PanelBstSumme.TabIndex = 163
        '
        'PanelBstPlausibilität
        '
        Me.PanelBstPlausibilität.Controls.Add(Me.TextBoxBstPlausibilität)
        Me.PanelBstPlausibilität.Controls.Add(Me.LabelBstPlausibilität)
        Me.PanelBstPlausibilität.Controls.Add(Me.LabelBstAbweichung)
        Me.PanelBstPlausibilität.Controls.Add(Me.LabelBstAbweichungTitel)
        Me.PanelBstPlausibilität.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBstPlausibilität.Location = New System.Drawing.Point(0, 273)
        Me.PanelBstPlausibilität.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.PanelBstPlausibilität.Name = "PanelBstPlausibilität"
        Me.PanelBstPlausibilität.Size = New System.Drawing.Size(714, 157)
        Me.PanelBstPlausibilität.TabIndex = 164
        '
        'TextBoxBstPlausibilität
        '
        Me.TextBoxBstPlausibilität.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TextBoxBstPlausibilität.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBstPlausibilität.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBstPlausibilität.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxBstPlausibilität.Location = New System.Drawing.Point(15, 81)
        Me.TextBoxBstPlausibilität.Multiline = True
        Me.TextBoxBstPlausibilität.Name = "TextBoxBstPlausibilität"
        Me.TextBoxBstPlausibilität.ReadOnly = True
        Me.TextBoxBstPlausibilität.Size = New System.Drawing.Size(686, 73)
        Me.TextBoxBstPlausibilität.TabIndex = 160
        Me.TextBoxBstPlausibilität.Text = "Hinweis"
        '
        'LabelBstPlausibilität
        '
        Me.LabelBstPlausibilität.BackColor = System.Drawing.SystemColors.ControlDark
        Me.LabelBstPlausibilität.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstPlausibilität.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstPlausibilität.Location = New System.Drawing.Point(10, 21)
        Me.LabelBstPlausibilität.Margin = New System.Windows.Forms.Padding(0, 23, 0, 0)
        Me.LabelBstPlausibilität.Name = "LabelBstPlausibilität"
        Me.LabelBstPlausibilität.Padding = New System.Windows.Forms.Padding(6, 2, 0, 0)
        Me.LabelBstPlausibilität.Size = New System.Drawing.Size(691, 25)
        Me.LabelBstPlausibilität.TabIndex = 159
        Me.LabelBstPlausibilität.Text = "Plausibilitätsprüfung    (Verbrauch/Bedarf)"
        Me.LabelBstPlausibilität.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelBstAbweichung
        '
        Me.LabelBstAbweichung.AutoSize = True
        Me.LabelBstAbweichung.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstAbweichung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstAbweichung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstAbweichung.Location = New System.Drawing.Point(570, 58)
        Me.LabelBstAbweichung.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstAbweichung.MaximumSize = New System.Drawing.Size(117, 0)
        Me.LabelBstAbweichung.MinimumSize = New System.Drawing.Size(117, 0)
        Me.LabelBstAbweichung.Name = "LabelBstAbweichung"
        Me.LabelBstAbweichung.Size = New System.Drawing.Size(117, 15)
        Me.LabelBstAbweichung.TabIndex = 63
        Me.LabelBstAbweichung.Text = "--"
        Me.LabelBstAbweichung.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelBstAbweichungTitel
        '
        Me.LabelBstAbweichungTitel.AutoSize = True
        Me.LabelBstAbweichungTitel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBstAbweichungTitel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBstAbweichungTitel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelBstAbweichungTitel.Location = New System.Drawing.Point(15, 58)
        Me.LabelBstAbweichungTitel.Margin = New System.Windows.Forms.Padding(23, 12, 0, 0)
        Me.LabelBstAbweichungTitel.Name = "LabelBstAbweichungTitel"
        Me.LabelBstAbweichungTitel.Size = New System.Drawing.Size(467, 15)
        Me.LabelBstAbweichungTitel.TabIndex = 62
        Me.LabelBstAbweichungTitel.Text = "Die Abweichung zwischen gemessenem Verbrauch und berechneten Bedarf beträgt:"
        '
        'ButtonÜbernahmeVerbrauch
        '
        Me.ButtonÜbernahmeVerbrauch.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonÜbernahmeVerbrauch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonÜbernahmeVerbrauch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonÜbernahmeVerbrauch.Location = New System.Drawing.Point(392, 18)
        Me.ButtonÜbernahmeVerbrauch.Name = "ButtonÜbernahmeVerbrauch"
        Me.ButtonÜbernahmeVerbrauch.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ButtonÜbernahmeVerbrauch.Size = New System.Drawing.Size(173, 29)
        Me.ButtonÜbernahmeVerbrauch.TabIndex = 165
        Me.ButtonÜbernahmeVerbrauch.Text = "Änderung übernehmen"
        Me.ButtonÜbernahmeVerbrauch.UseVisualStyleBackColor = False
        '
        'ButtonVerbrauchClose
        '
        Me.ButtonVerbrauchClose.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonVerbrauchClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonVerbrauchClose.Location = New System.Drawing.Point(586, 18)
        Me.ButtonVerbrauchClose.Name = "ButtonVerbrauchClose"
        Me.ButtonVerbrauchClose.Size = New System.Drawing.Size(115, 29)
        Me.ButtonVerbrauchClose.TabIndex = 166
        Me.ButtonVerbrauchClose.Text = "Schließen"
        Me.ButtonVerbrauchClose.UseVisualStyleBackColor = False
        '
        'PanelVerbrauchButton
        '
        Me.PanelVerbrauchButton.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelVerbrauchButton.Controls.Add(Me.ButtonVerbrauchClose)
        Me.PanelVerbrauchButton.Controls.Add(Me.ButtonÜbernahmeVerbrauch)
        Me.PanelVerbrauchButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelVerbrauchButton.Location = New System.Drawing.Point(0, 433)
        Me.PanelVerbrauchButton.Name = "PanelVerbrauchButton"
        Me.PanelVerbrauchButton.Size = New System.Drawing.Size(714, 65)
        Me.PanelVerbrauchButton.TabIndex = 167
        '
        'VerbrauchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(714, 498)
        Me.Controls.Add(Me.PanelVerbrauchButton)
        Me.Controls.Add(Me.PanelBstPlausibilität)
        Me.Controls.Add(Me.PanelBstSumme)
        Me.Controls.Add(Me.PanelBstWasser)
        Me.Controls.Add(Me.PanelBstHeizung)
        Me.Controls.Add(Me.PanelBstHead)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(730, 536)
        Me.MinimizeBox = False
        Me.Name = "VerbrauchForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Verbrauchserfassung"
        Me.PanelBstHead.ResumeLayout(False)
        Me.PanelBstHeadline.ResumeLayout(False)
        Me.PanelBstHeadline.PerformLayout()
        Me.PanelBstHeizung.ResumeLayout(False)
        Me.PanelBstHeizung3.ResumeLayout(False)
        Me.PanelBstHeizung3.PerformLayout()
        CType(Me.NumericUpDownBstHzgDiff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBstHeizung2.ResumeLayout(False)
        Me.PanelBstHeizung2.PerformLayout()
        Me.PanelBstHeizung1.ResumeLayout(False)
        Me.PanelBstHeizung1.PerformLayout()
        Me.PanelBstHeizung0.ResumeLayout(False)
        Me.PanelBstHeizung0.PerformLayout()
        Me.PanelBstWasser.ResumeLayout(False)
        Me.PanelBstWasser3.ResumeLayout(False)
        Me.PanelBstWasser3.PerformLayout()
        CType(Me.NumericUpDownBstWwDiff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBstWasser0.ResumeLayout(False)
        Me.PanelBstWasser0.PerformLayout()
        Me.PanelBstWasser2.ResumeLayout(False)
        Me.PanelBstWasser2.PerformLayout()
        Me.PanelBstWasser1.ResumeLayout(False)
        Me.PanelBstWasser1.PerformLayout()
        Me.PanelBstSumme.ResumeLayout(False)
        Me.PanelBstSumme.PerformLayout()
        Me.PanelBstPlausibilität.ResumeLayout(False)
        Me.PanelBstPlausibilität.PerformLayout()
        Me.PanelVerbrauchButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelBstWWVerbrauchEinheit As System.Windows.Forms.Label
    Friend WithEvents TextBoxBstWWVerbrauch As System.Windows.Forms.TextBox
    Friend WithEvents LabelBstWWBedarfEinheit As System.Windows.Forms.Label
    Friend WithEvents LabelBstWWBedarf As System.Windows.Forms.Label
    Friend WithEvents LabelBstWWHeizwert As System.Windows.Forms.Label
    Friend WithEvents LabelBstWWName As System.Windows.Forms.Label
    Friend WithEvents LabelBstWW As System.Windows.Forms.Label
    Friend WithEvents LabelBstHzgVerbrauchEinheit As System.Windows.Forms.Label
    Friend WithEvents TextBoxBstHzgVerbrauch As System.Windows.Forms.TextBox
    Friend WithEvents LabelBstHzgBedarfEinheit As System.Windows.Forms.Label
    Friend WithEvents LabelBstHzgBedarf As System.Windows.Forms.Label
    Friend WithEvents LabelBstHzgHeizwert As System.Windows.Forms.Label
    Friend WithEvents LabelBstHzgName As System.Windows.Forms.Label
    Friend WithEvents LabelBstHZG As System.Windows.Forms.Label
    Friend WithEvents LabelHeadBstName As System.Windows.Forms.Label
    Friend WithEvents LabelHeadBstHeizwert As System.Windows.Forms.Label
    Friend WithEvents LabelHeadBstVerbrauch As System.Windows.Forms.Label
    Friend WithEvents LabelHeadBstBedarf As System.Windows.Forms.Label
    Friend WithEvents PanelBstHead As System.Windows.Forms.Panel
    Friend WithEvents PanelBstHeizung As System.Windows.Forms.Panel
    Friend WithEvents LabelBstVerbrauchEinheit As System.Windows.Forms.Label
    Friend WithEvents LabelBstVerbrauchkwh As System.Windows.Forms.Label
    Friend WithEvents LabelBstSumme As System.Windows.Forms.Label
    Friend WithEvents LabelBstBedarfEinheit As System.Windows.Forms.Label
    Friend WithEvents LabelBstBedarfkwh As System.Windows.Forms.Label
    Friend WithEvents PanelBstWasser As System.Windows.Forms.Panel
    Friend WithEvents PanelBstSumme As System.Windows.Forms.Panel
    Friend WithEvents PanelBstHeizung0 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstHeizung3 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstHeizung2 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstHeizung1 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstWasser0 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstWasser1 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstWasser3 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstWasser2 As System.Windows.Forms.Panel
    Friend WithEvents PanelBstPlausibilität As System.Windows.Forms.Panel
    Friend WithEvents LabelBstAbweichung As System.Windows.Forms.Label
    Friend WithEvents LabelBstAbweichungTitel As System.Windows.Forms.Label
    Friend WithEvents ButtonÜbernahmeVerbrauch As System.Windows.Forms.Button
    Friend WithEvents TextBoxBstPlausibilität As System.Windows.Forms.TextBox
    Friend WithEvents LabelBstPlausibilität As System.Windows.Forms.Label
    Friend WithEvents PanelBstHeadline As System.Windows.Forms.Panel
    Friend WithEvents LabelHeadLine As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBstHzgDiff As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelBstHzgDiff As System.Windows.Forms.Label
    Friend WithEvents LabelBstWwDiff As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownBstWwDiff As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonVerbrauchClose As System.Windows.Forms.Button
    Friend WithEvents PanelBstHeizungL As System.Windows.Forms.Panel
    Friend WithEvents PanelBstHeizungR As System.Windows.Forms.Panel
    Friend WithEvents PanelBstWasserR As System.Windows.Forms.Panel
    Friend WithEvents PanelBstWasserL As System.Windows.Forms.Panel
    Friend WithEvents PanelVerbrauchButton As System.Windows.Forms.Panel
End Class
