Partial Class Mainform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Panelmkw5
        '
        Me.Panelmkw5.TabIndex = 100
        '
        'Labelmkw5
        '
        Me.Labelmkw5.AutoSize = True
        Me.Labelmkw5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkw5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkw5.Location = New System.Drawing.Point(76, 13)
        Me.Labelmkw5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmkw5.Name = "Labelmkw5"
        Me.Labelmkw5.Size = New System.Drawing.Size(44, 15)
        Me.Labelmkw5.TabIndex = 111
        Me.Labelmkw5.Text = "W/m²K"
        '
        'Panelmkwr
        '
        Me.Panelmkwr.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkwr.Location = New System.Drawing.Point(934, 0)
        Me.Panelmkwr.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkwr.Name = "Panelmkwr"
        Me.Panelmkwr.Size = New System.Drawing.Size(1009, 46)
        Me.Panelmkwr.TabIndex = 99
        '
        'Panelmkwl
        '
        Me.Panelmkwl.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkwl.Location = New System.Drawing.Point(0, 0)
        Me.Panelmkwl.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkwl.Name = "Panelmkwl"
        Me.Panelmkwl.Size = New System.Drawing.Size(18, 46)
        Me.Panelmkwl.TabIndex = 98
        '
        'Panelmkw1
        '
        Me.Panelmkw1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkw1.Controls.Add(Me.PictureBoxmkw)
        Me.Panelmkw1.Controls.Add(Me.Labelmkw1)
        Me.Panelmkw1.Location = New System.Drawing.Point(18, 0)
        Me.Panelmkw1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkw1.Name = "Panelmkw1"
        Me.Panelmkw1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmkw1.TabIndex = 93
        '
        'PictureBoxmkw
        '
        Me.PictureBoxmkw.Image = Global.Energieprofil.My.Resources.Resources.kw
        Me.PictureBoxmkw.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmkw.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxmkw.Name = "PictureBoxmkw"
        Me.PictureBoxmkw.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmkw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmkw.TabIndex = 53
        Me.PictureBoxmkw.TabStop = False
        '
        'Labelmkw1
        '
        Me.Labelmkw1.AutoSize = True
        Me.Labelmkw1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkw1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkw1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmkw1.Name = "Labelmkw1"
        Me.Labelmkw1.Size = New System.Drawing.Size(62, 14)
        Me.Labelmkw1.TabIndex = 134
        Me.Labelmkw1.Text = "Kellerwand"
        '
        'Panelmkw2
        '
        Me.Panelmkw2.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkw2.Controls.Add(Me.Labelmkw2)
        Me.Panelmkw2.Location = New System.Drawing.Point(164, 0)
        Me.Panelmkw2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkw2.Name = "Panelmkw2"
        Me.Panelmkw2.Size = New System.Drawing.Size(110, 45)
        Me.Panelmkw2.TabIndex = 94
        '
        'Labelmkw2
        '
        Me.Labelmkw2.AutoSize = True
        Me.Labelmkw2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkw2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkw2.Location = New System.Drawing.Point(20, 15)
        Me.Labelmkw2.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmkw2.Name = "Labelmkw2"
        Me.Labelmkw2.Size = New System.Drawing.Size(44, 15)
        Me.Labelmkw2.TabIndex = 135
        Me.Labelmkw2.Text = "W/m²K"
        '
        'Panelmkw4
        '
        Me.Panelmkw4.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkw4.Controls.Add(Me.Labelmkw4)
        Me.Panelmkw4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmkw4.Location = New System.Drawing.Point(593, 0)
        Me.Panelmkw4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkw4.Name = "Panelmkw4"
        Me.Panelmkw4.Size = New System.Drawing.Size(110, 45)
        Me.Panelmkw4.TabIndex = 97
        '
        'Labelmkw4
        '
        Me.Labelmkw4.AutoSize = True
        Me.Labelmkw4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkw4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkw4.Location = New System.Drawing.Point(18, 15)
        Me.Labelmkw4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmkw4.Name = "Labelmkw4"
        Me.Labelmkw4.Size = New System.Drawing.Size(44, 15)
        Me.Labelmkw4.TabIndex = 141
        Me.Labelmkw4.Text = "W/m²K"
        '
        'Panelmkw3
        '
        Me.Panelmkw3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkw3.Controls.Add(Me.ComboBoxmkw)
        Me.Panelmkw3.Controls.Add(Me.Labelmkw31)
        Me.Panelmkw3.Controls.Add(Me.NumericUpDownmkw)
        Me.Panelmkw3.Controls.Add(Me.Labelmkw32)
        Me.Panelmkw3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmkw3.Location = New System.Drawing.Point(275, 0)
        Me.Panelmkw3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkw3.Name = "Panelmkw3"
        Me.Panelmkw3.Size = New System.Drawing.Size(317, 45)
        Me.Panelmkw3.TabIndex = 96
        '
        'ComboBoxmkw
        '
        Me.ComboBoxmkw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmkw.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmkw.FormattingEnabled = True
        Me.ComboBoxmkw.Items.AddRange(New Object() {"025", "028", "030", "032", "035", "040"})
        Me.ComboBoxmkw.Location = New System.Drawing.Point(224, 12)
        Me.ComboBoxmkw.Name = "ComboBoxmkw"
        Me.ComboBoxmkw.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxmkw.TabIndex = 12
        '
        'Labelmkw31
        '
        Me.Labelmkw31.AutoSize = True
        Me.Labelmkw31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkw31.Location = New System.Drawing.Point(15, 15)
        Me.Labelmkw31.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmkw31.Name = "Labelmkw31"
        Me.Labelmkw31.Size = New System.Drawing.Size(24, 15)
        Me.Labelmkw31.TabIndex = 136
        Me.Labelmkw31.Text = "mit"
        '
        'NumericUpDownmkw
        '
        Me.NumericUpDownmkw.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownmkw.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownmkw.Name = "NumericUpDownmkw"
        Me.NumericUpDownmkw.ReadOnly = True
        Me.NumericUpDownmkw.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownmkw.TabIndex = 11
        Me.NumericUpDownmkw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Labelmkw32
        '
        Me.Labelmkw32.AutoSize = True
        Me.Labelmkw32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkw32.Location = New System.Drawing.Point(91, 14)
        Me.Labelmkw32.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmkw32.Name = "Labelmkw32"
        Me.Labelmkw32.Size = New System.Drawing.Size(122, 15)
        Me.Labelmkw32.TabIndex = 137
        Me.Labelmkw32.Text = "cm                    mit WL"
        '
        'Panelmkd
        '
        Me.Panelmkd.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmkd.Controls.Add(Me.Panelmkd5)
        Me.Panelmkd.Controls.Add(Me.Panelmkdr)
        Me.Panelmkd.Controls.Add(Me.Panelmkdl)
        Me.Panelmkd.Controls.Add(Me.Panelmkd1)
        Me.Panelmkd.Controls.Add(Me.Panelmkd2)
        Me.Panelmkd.Controls.Add(Me.Panelmkd4)
        Me.Panelmkd.Controls.Add(Me.Panelmkd3)
        Me.Panelmkd.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmkd.Location = New System.Drawing.Point(0, 227)
        Me.Panelmkd.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkd.Name = "Panelmkd"
        Me.Panelmkd.Size = New System.Drawing.Size(956, 46)
        Me.Panelmkd.TabIndex = 82
        '
        'Panelmkd5
        '
        Me.Panelmkd5.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkd5.Controls.Add(Me.Labelmkd5)
        Me.Panelmkd5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmkd5.Location = New System.Drawing.Point(704, 0)
        Me.Panelmkd5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkd5.Name = "Panelmkd5"
        Me.Panelmkd5.Size = New System.Drawing.Size(230, 45)
        Me.Panelmkd5.TabIndex = 95
        '
        'Labelmkd5
        '
        Me.Labelmkd5.AutoSize = True
        Me.Labelmkd5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkd5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkd5.Location = New System.Drawing.Point(76, 13)
        Me.Labelmkd5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmkd5.Name = "Labelmkd5"
        Me.Labelmkd5.Size = New System.Drawing.Size(44, 15)
        Me.Labelmkd5.TabIndex = 111
        Me.Labelmkd5.Text = "W/m²K"
        '
        'Panelmkdr
        '
        Me.Panelmkdr.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkdr.Location = New System.Drawing.Point(934, 0)
        Me.Panelmkdr.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkdr.Name = "Panelmkdr"
        Me.Panelmkdr.Size = New System.Drawing.Size(1009, 46)
        Me.Panelmkdr.TabIndex = 94
        '
        'Panelmkdl
        '
        Me.Panelmkdl.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkdl.Location = New System.Drawing.Point(0, 0)
        Me.Panelmkdl.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkdl.Name = "Panelmkdl"
        Me.Panelmkdl.Size = New System.Drawing.Size(18, 46)
        Me.Panelmkdl.TabIndex = 93
        '
        'Panelmkd1
        '
        Me.Panelmkd1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkd1.Controls.Add(Me.PictureBoxmkd)
        Me.Panelmkd1.Controls.Add(Me.Labelmkd1)
        Me.Panelmkd1.Location = New System.Drawing.Point(18, 0)
        Me.Panelmkd1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmkd1.Name = "Panelmkd1"
        Me.Panelmkd1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmkd1.TabIndex = 88
        '
        'PictureBoxmkd
        '
        Me.PictureBoxmkd.Image = Global.Energieprofil.My.Resources.Resources.kd
        Me.PictureBoxmkd.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmkd.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxmkd.Name = "PictureBoxmkd"
        Me.PictureBoxmkd.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmkd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmkd.TabIndex = 53
        Me.PictureBoxmkd.TabStop = False
        '
        'Labelmkd1
        '
        Me.Labelmkd1.AutoSize = True
        Me.Labelmkd1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkd1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkd1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmkd1.Name = "Labelmkd1"
        Me.Labelmkd1.Size = New System.Drawing.Size(63, 14)
        Me.Labelmkd1.TabIndex = 128
        Me.Labelmkd1.Text = "Kellerdecke"
        '
        'Panelmkd2
        '
        Me.Panelmkd2.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkd2.Controls.Add(Me.Labelmkd2)
        Me.Panelmkd2.Location = New System.Drawing.Point(164, 0)
        Me.Panelmkd2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkd2.Name = "Panelmkd2"
        Me.Panelmkd2.Size = New System.Drawing.Size(110, 45)
        Me.Panelmkd2.TabIndex = 89
        '
        'Labelmkd2
        '
        Me.Labelmkd2.AutoSize = True
        Me.Labelmkd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkd2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkd2.Location = New System.Drawing.Point(20, 15)
        Me.Labelmkd2.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmkd2.Name = "Labelmkd2"
        Me.Labelmkd2.Size = New System.Drawing.Size(44, 15)
        Me.Labelmkd2.TabIndex = 129
        Me.Labelmkd2.Text = "W/m²K"
        '
        'Panelmkd4
        '
        Me.Panelmkd4.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkd4.Controls.Add(Me.Labelmkd4)
        Me.Panelmkd4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmkd4.Location = New System.Drawing.Point(593, 0)
        Me.Panelmkd4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkd4.Name = "Panelmkd4"
        Me.Panelmkd4.Size = New System.Drawing.Size(110, 45)
        Me.Panelmkd4.TabIndex = 92
        '
        'Labelmkd4
        '
        Me.Labelmkd4.AutoSize = True
        Me.Labelmkd4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmkd4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkd4.Location = New System.Drawing.Point(18, 15)
        Me.Labelmkd4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmkd4.Name = "Labelmkd4"
        Me.Labelmkd4.Size = New System.Drawing.Size(44, 15)
        Me.Labelmkd4.TabIndex = 135
        Me.Labelmkd4.Text = "W/m²K"
        '
        'Panelmkd3
        '
        Me.Panelmkd3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmkd3.Controls.Add(Me.ComboBoxmkd)
        Me.Panelmkd3.Controls.Add(Me.Labelmkd31)
        Me.Panelmkd3.Controls.Add(Me.NumericUpDownmkd)
        Me.Panelmkd3.Controls.Add(Me.Labelmkd32)
        Me.Panelmkd3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmkd3.Location = New System.Drawing.Point(275, 0)
        Me.Panelmkd3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmkd3.Name = "Panelmkd3"
        Me.Panelmkd3.Size = New System.Drawing.Size(317, 45)
        Me.Panelmkd3.TabIndex = 91
        '
        'ComboBoxmkd
        '
        Me.ComboBoxmkd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmkd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmkd.FormattingEnabled = True
        Me.ComboBoxmkd.Items.AddRange(New Object() {"025", "028", "030", "032", "035", "040"})
        Me.ComboBoxmkd.Location = New System.Drawing.Point(224, 11)
        Me.ComboBoxmkd.Name = "ComboBoxmkd"
        Me.ComboBoxmkd.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxmkd.TabIndex = 10
        '
        'Labelmkd31
        '
        Me.Labelmkd31.AutoSize = True
        Me.Labelmkd31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkd31.Location = New System.Drawing.Point(16, 15)
        Me.Labelmkd31.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmkd31.Name = "Labelmkd31"
        Me.Labelmkd31.Size = New System.Drawing.Size(24, 15)
        Me.Labelmkd31.TabIndex = 130
        Me.Labelmkd31.Text = "mit"
        '
        'NumericUpDownmkd
        '
        Me.NumericUpDownmkd.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownmkd.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownmkd.Name = "NumericUpDownmkd"
        Me.NumericUpDownmkd.ReadOnly = True
        Me.NumericUpDownmkd.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownmkd.TabIndex = 9
        Me.NumericUpDownmkd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Labelmkd32
        '
        Me.Labelmkd32.AutoSize = True
        Me.Labelmkd32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmkd32.Location = New System.Drawing.Point(91, 14)
        Me.Labelmkd32.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmkd32.Name = "Labelmkd32"
        Me.Labelmkd32.Size = New System.Drawing.Size(122, 15)
        Me.Labelmkd32.TabIndex = 131
        Me.Labelmkd32.Text = "cm                    mit WL"
        '
        'Panelmaw
        '
        Me.Panelmaw.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmaw.Controls.Add(Me.Panelmaw5)
        Me.Panelmaw.Controls.Add(Me.Panelmawr)
        Me.Panelmaw.Controls.Add(Me.Panelmaw1)
        Me.Panelmaw.Controls.Add(Me.Panelmawl)
        Me.Panelmaw.Controls.Add(Me.Panelmaw4)
        Me.Panelmaw.Controls.Add(Me.Panelmaw2)
        Me.Panelmaw.Controls.Add(Me.Panelmaw3)
        Me.Panelmaw.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmaw.Location = New System.Drawing.Point(0, 180)
        Me.Panelmaw.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmaw.Name = "Panelmaw"
        Me.Panelmaw.Size = New System.Drawing.Size(956, 47)
        Me.Panelmaw.TabIndex = 81
        '
        'Panelmaw5
        '
        Me.Panelmaw5.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmaw5.Controls.Add(Me.Labelmaw5)
        Me.Panelmaw5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmaw5.Location = New System.Drawing.Point(704, 1)
        Me.Panelmaw5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmaw5.Name = "Panelmaw5"
        Me.Panelmaw5.Size = New System.Drawing.Size(230, 45)
        Me.Panelmaw5.TabIndex = 89
        '
        'Labelmaw5
        '
        Me.Labelmaw5.AutoSize = True
        Me.Labelmaw5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmaw5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmaw5.Location = New System.Drawing.Point(76, 13)
        Me.Labelmaw5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmaw5.Name = "Labelmaw5"
        Me.Labelmaw5.Size = New System.Drawing.Size(44, 15)
        Me.Labelmaw5.TabIndex = 111
        Me.Labelmaw5.Text = "W/m²K"
        '
        'Panelmawr
        '
        Me.Panelmawr.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmawr.Location = New System.Drawing.Point(934, 0)
        Me.Panelmawr.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmawr.Name = "Panelmawr"
        Me.Panelmawr.Size = New System.Drawing.Size(1009, 47)
        Me.Panelmawr.TabIndex = 84
        '
        'Panelmaw1
        '
        Me.Panelmaw1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmaw1.Controls.Add(Me.PictureBoxmaw)
        Me.Panelmaw1.Controls.Add(Me.Labelmaw1)
        Me.Panelmaw1.Location = New System.Drawing.Point(18, 1)
        Me.Panelmaw1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmaw1.Name = "Panelmaw1"
        Me.Panelmaw1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmaw1.TabIndex = 83
        '
        'PictureBoxmaw
        '
        Me.PictureBoxmaw.Image = Global.Energieprofil.My.Resources.Resources.aw
        Me.PictureBoxmaw.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmaw.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxmaw.Name = "PictureBoxmaw"
        Me.PictureBoxmaw.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmaw.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmaw.TabIndex = 53
        Me.PictureBoxmaw.TabStop = False
        '
        'Labelmaw1
        '
        Me.Labelmaw1.AutoSize = True
        Me.Labelmaw1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmaw1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmaw1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmaw1.Name = "Labelmaw1"
        Me.Labelmaw1.Size = New System.Drawing.Size(68, 14)
        Me.Labelmaw1.TabIndex = 122
        Me.Labelmaw1.Text = "Außenwand"
        '
        'Panelmawl
        '
        Me.Panelmawl.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmawl.Location = New System.Drawing.Point(0, 0)
        Me.Panelmawl.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmawl.Name = "Panelmawl"
        Me.Panelmawl.Size = New System.Drawing.Size(18, 47)
        Me.Panelmawl.TabIndex = 88
        '
        'Panelmaw4
        '
        Me.Panelmaw4.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmaw4.Controls.Add(Me.Labelmaw4)
        Me.Panelmaw4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmaw4.Location = New System.Drawing.Point(593, 1)
        Me.Panelmaw4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmaw4.Name = "Panelmaw4"
        Me.Panelmaw4.Size = New System.Drawing.Size(110, 45)
        Me.Panelmaw4.TabIndex = 87
        '
        'Labelmaw4
        '
        Me.Labelmaw4.AutoSize = True
        Me.Labelmaw4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmaw4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmaw4.Location = New System.Drawing.Point(18, 15)
        Me.Labelmaw4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmaw4.Name = "Labelmaw4"
        Me.Labelmaw4.Size = New System.Drawing.Size(44, 15)
        Me.Labelmaw4.TabIndex = 129
        Me.Labelmaw4.Text = "W/m²K"
        '
        'Panelmaw2
        '
        Me.Panelmaw2.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmaw2.Controls.Add(Me.Labelmaw2)
        Me.Panelmaw2.Location = New System.Drawing.Point(164, 1)
        Me.Panelmaw2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmaw2.Name = "Panelmaw2"
        Me.Panelmaw2.Size = New System.Drawing.Size(110, 45)
        Me.Panelmaw2.TabIndex = 84
        '
        'Labelmaw2
        '
        Me.Labelmaw2.AutoSize = True
        Me.Labelmaw2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmaw2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmaw2.Location = New System.Drawing.Point(20, 15)
        Me.Labelmaw2.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmaw2.Name = "Labelmaw2"
        Me.Labelmaw2.Size = New System.Drawing.Size(44, 15)
        Me.Labelmaw2.TabIndex = 123
        Me.Labelmaw2.Text = "W/m²K"
        '
        'Panelmaw3
        '
        Me.Panelmaw3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmaw3.Controls.Add(Me.ComboBoxmaw)
        Me.Panelmaw3.Controls.Add(Me.Labelmaw31)
        Me.Panelmaw3.Controls.Add(Me.NumericUpDownmaw)
        Me.Panelmaw3.Controls.Add(Me.Labelmaw32)
        Me.Panelmaw3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmaw3.Location = New System.Drawing.Point(275, 1)
        Me.Panelmaw3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmaw3.Name = "Panelmaw3"
        Me.Panelmaw3.Size = New System.Drawing.Size(317, 45)
        Me.Panelmaw3.TabIndex = 86
        '
        'ComboBoxmaw
        '
        Me.ComboBoxmaw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmaw.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmaw.FormattingEnabled = True
        Me.ComboBoxmaw.Items.AddRange(New Object() {"025", "028", "030", "032", "035", "040"})
        Me.ComboBoxmaw.Location = New System.Drawing.Point(224, 11)
        Me.ComboBoxmaw.Name = "ComboBoxmaw"
        Me.ComboBoxmaw.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxmaw.TabIndex = 8
        '
        'Labelmaw31
        '
        Me.Labelmaw31.AutoSize = True
        Me.Labelmaw31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmaw31.Location = New System.Drawing.Point(16, 15)
        Me.Labelmaw31.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmaw31.Name = "Labelmaw31"
        Me.Labelmaw31.Size = New System.Drawing.Size(24, 15)
        Me.Labelmaw31.TabIndex = 124
        Me.Labelmaw31.Text = "mit"
        '
        'NumericUpDownmaw
        '
        Me.NumericUpDownmaw.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownmaw.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownmaw.Name = "NumericUpDownmaw"
        Me.NumericUpDownmaw.ReadOnly = True
        Me.NumericUpDownmaw.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownmaw.TabIndex = 7
        Me.NumericUpDownmaw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Labelmaw32
        '
        Me.Labelmaw32.AutoSize = True
        Me.Labelmaw32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmaw32.Location = New System.Drawing.Point(91, 14)
        Me.Labelmaw32.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmaw32.Name = "Labelmaw32"
        Me.Labelmaw32.Size = New System.Drawing.Size(122, 15)
        Me.Labelmaw32.TabIndex = 125
        Me.Labelmaw32.Text = "cm                    mit WL"
        '
        'Panelmod
        '
        Me.Panelmod.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmod.Controls.Add(Me.Panelmod5)
        Me.Panelmod.Controls.Add(Me.Panelmodr)
        Me.Panelmod.Controls.Add(Me.Panelmod1)
        Me.Panelmod.Controls.Add(Me.Panelmod2)
        Me.Panelmod.Controls.Add(Me.Panelmodl)
        Me.Panelmod.Controls.Add(Me.Panelmod4)
        Me.Panelmod.Controls.Add(Me.Panelmod3)
        Me.Panelmod.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmod.Location = New System.Drawing.Point(0, 134)
        Me.Panelmod.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmod.Name = "Panelmod"
        Me.Panelmod.Size = New System.Drawing.Size(956, 46)
        Me.Panelmod.TabIndex = 80
        '
        'Panelmod5
        '
        Me.Panelmod5.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmod5.Controls.Add(Me.Labelmod5)
        Me.Panelmod5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmod5.Location = New System.Drawing.Point(704, 1)
        Me.Panelmod5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmod5.Name = "Panelmod5"
        Me.Panelmod5.Size = New System.Drawing.Size(230, 45)
        Me.Panelmod5.TabIndex = 85
        '
        'Labelmod5
        '
        Me.Labelmod5.AutoSize = True
        Me.Labelmod5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmod5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmod5.Location = New System.Drawing.Point(76, 13)
        Me.Labelmod5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmod5.Name = "Labelmod5"
        Me.Labelmod5.Size = New System.Drawing.Size(44, 15)
        Me.Labelmod5.TabIndex = 111
        Me.Labelmod5.Text = "W/m²K"
        '
        'Panelmodr
        '
        Me.Panelmodr.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmodr.Location = New System.Drawing.Point(934, 0)
        Me.Panelmodr.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmodr.Name = "Panelmodr"
        Me.Panelmodr.Size = New System.Drawing.Size(1009, 46)
        Me.Panelmodr.TabIndex = 84
        '
        'Panelmod1
        '
        Me.Panelmod1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmod1.Controls.Add(Me.PictureBoxmod)
        Me.Panelmod1.Controls.Add(Me.Labelmod1)
        Me.Panelmod1.Location = New System.Drawing.Point(18, 1)
        Me.Panelmod1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmod1.Name = "Panelmod1"
        Me.Panelmod1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmod1.TabIndex = 78
        '
        'PictureBoxmod
        '
        Me.PictureBoxmod.Image = Global.Energieprofil.My.Resources.Resources.ogd
        Me.PictureBoxmod.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmod.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBoxmod.Name = "PictureBoxmod"
        Me.PictureBoxmod.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmod.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmod.TabIndex = 53
        Me.PictureBoxmod.TabStop = False
        '
        'Labelmod1
        '
        Me.Labelmod1.AutoSize = True
        Me.Labelmod1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmod1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmod1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmod1.Name = "Labelmod1"
        Me.Labelmod1.Size = New System.Drawing.Size(77, 14)
        Me.Labelmod1.TabIndex = 116
        Me.Labelmod1.Text = "oberste Decke"
        '
        'Panelmod2
        '
        Me.Panelmod2.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmod2.Controls.Add(Me.Labelmod2)
        Me.Panelmod2.Location = New System.Drawing.Point(164, 1)
        Me.Panelmod2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmod2.Name = "Panelmod2"
        Me.Panelmod2.Size = New System.Drawing.Size(110, 45)
        Me.Panelmod2.TabIndex = 79
        '
        'Labelmod2
        '
        Me.Labelmod2.AutoSize = True
        Me.Labelmod2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmod2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmod2.Location = New System.Drawing.Point(20, 15)
        Me.Labelmod2.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmod2.Name = "Labelmod2"
        Me.Labelmod2.Size = New System.Drawing.Size(44, 15)
        Me.Labelmod2.TabIndex = 117
        Me.Labelmod2.Text = "W/m²K"
        '
        'Panelmodl
        '
        Me.Panelmodl.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmodl.Location = New System.Drawing.Point(0, 0)
        Me.Panelmodl.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmodl.Name = "Panelmodl"
        Me.Panelmodl.Size = New System.Drawing.Size(18, 46)
        Me.Panelmodl.TabIndex = 83
        '
        'Panelmod4
        '
        Me.Panelmod4.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmod4.Controls.Add(Me.Labelmod4)
        Me.Panelmod4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmod4.Location = New System.Drawing.Point(593, 1)
        Me.Panelmod4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmod4.Name = "Panelmod4"
        Me.Panelmod4.Size = New System.Drawing.Size(110, 45)
        Me.Panelmod4.TabIndex = 82
        '
        'Labelmod4
        '
        Me.Labelmod4.AutoSize = True
        Me.Labelmod4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmod4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmod4.Location = New System.Drawing.Point(18, 15)
        Me.Labelmod4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmod4.Name = "Labelmod4"
        Me.Labelmod4.Size = New System.Drawing.Size(44, 15)
        Me.Labelmod4.TabIndex = 123
        Me.Labelmod4.Text = "W/m²K"
        '
        'Panelmod3
        '
        Me.Panelmod3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmod3.Controls.Add(Me.ComboBoxmod)
        Me.Panelmod3.Controls.Add(Me.Labelmod31)
        Me.Panelmod3.Controls.Add(Me.NumericUpDownmod)
        Me.Panelmod3.Controls.Add(Me.Labelmod32)
        Me.Panelmod3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmod3.Location = New System.Drawing.Point(275, 1)
        Me.Panelmod3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmod3.Name = "Panelmod3"
        Me.Panelmod3.Size = New System.Drawing.Size(317, 45)
        Me.Panelmod3.TabIndex = 81
        '
        'ComboBoxmod
        '
        Me.ComboBoxmod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmod.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmod.FormattingEnabled = True
        Me.ComboBoxmod.Items.AddRange(New Object() {"025", "028", "030", "032", "035", "040"})
        Me.ComboBoxmod.Location = New System.Drawing.Point(224, 10)
        Me.ComboBoxmod.Name = "ComboBoxmod"
        Me.ComboBoxmod.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxmod.TabIndex = 6
        '
        'Labelmod31
        '
        Me.Labelmod31.AutoSize = True
        Me.Labelmod31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmod31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmod31.Location = New System.Drawing.Point(16, 15)
        Me.Labelmod31.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmod31.Name = "Labelmod31"
        Me.Labelmod31.Size = New System.Drawing.Size(24, 15)
        Me.Labelmod31.TabIndex = 118
        Me.Labelmod31.Text = "mit"
        '
        'NumericUpDownmod
        '
        Me.NumericUpDownmod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDownmod.Location = New System.Drawing.Point(46, 12)
        Me.NumericUpDownmod.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownmod.Name = "NumericUpDownmod"
        Me.NumericUpDownmod.ReadOnly = True
        Me.NumericUpDownmod.Size = New System.Drawing.Size(40, 21)
        Me.NumericUpDownmod.TabIndex = 5
        Me.NumericUpDownmod.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Labelmod32
        '
        Me.Labelmod32.AutoSize = True
        Me.Labelmod32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmod32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmod32.Location = New System.Drawing.Point(91, 14)
        Me.Labelmod32.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmod32.Name = "Labelmod32"
        Me.Labelmod32.Size = New System.Drawing.Size(122, 15)
        Me.Labelmod32.TabIndex = 119
        Me.Labelmod32.Text = "cm                    mit WL"
        '
        'Panelmsd
        '
        Me.Panelmsd.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Panelmsd.Controls.Add(Me.Panelmsd5)
        Me.Panelmsd.Controls.Add(Me.Panelmsdr)
        Me.Panelmsd.Controls.Add(Me.Panelmsd1)
        Me.Panelmsd.Controls.Add(Me.Panelmsd2)
        Me.Panelmsd.Controls.Add(Me.Panelmsdl)
        Me.Panelmsd.Controls.Add(Me.Panelmsd4)
        Me.Panelmsd.Controls.Add(Me.Panelmsd3)
        Me.Panelmsd.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panelmsd.Location = New System.Drawing.Point(0, 88)
        Me.Panelmsd.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmsd.Name = "Panelmsd"
        Me.Panelmsd.Size = New System.Drawing.Size(956, 46)
        Me.Panelmsd.TabIndex = 79
        '
        'Panelmsd5
        '
        Me.Panelmsd5.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmsd5.Controls.Add(Me.Labelmsd5)
        Me.Panelmsd5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmsd5.Location = New System.Drawing.Point(704, 1)
        Me.Panelmsd5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmsd5.Name = "Panelmsd5"
        Me.Panelmsd5.Size = New System.Drawing.Size(230, 45)
        Me.Panelmsd5.TabIndex = 80
        '
        'Labelmsd5
        '
        Me.Labelmsd5.AutoSize = True
        Me.Labelmsd5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmsd5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmsd5.Location = New System.Drawing.Point(76, 13)
        Me.Labelmsd5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmsd5.Name = "Labelmsd5"
        Me.Labelmsd5.Size = New System.Drawing.Size(44, 15)
        Me.Labelmsd5.TabIndex = 111
        Me.Labelmsd5.Text = "W/m²K"
        '
        'Panelmsdr
        '
        Me.Panelmsdr.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmsdr.Location = New System.Drawing.Point(934, 0)
        Me.Panelmsdr.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmsdr.Name = "Panelmsdr"
        Me.Panelmsdr.Size = New System.Drawing.Size(1009, 46)
        Me.Panelmsdr.TabIndex = 79
        '
        'Panelmsd1
        '
        Me.Panelmsd1.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmsd1.Controls.Add(Me.PictureBoxmsd)
        Me.Panelmsd1.Controls.Add(Me.Labelmsd1)
        Me.Panelmsd1.Location = New System.Drawing.Point(18, 1)
        Me.Panelmsd1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmsd1.Name = "Panelmsd1"
        Me.Panelmsd1.Size = New System.Drawing.Size(145, 45)
        Me.Panelmsd1.TabIndex = 73
        '
        'PictureBoxmsd
        '
        Me.PictureBoxmsd.Image = Global.Energieprofil.My.Resources.Resources.da
        Me.PictureBoxmsd.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxmsd.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PictureBoxmsd.Name = "PictureBoxmsd"
        Me.PictureBoxmsd.Size = New System.Drawing.Size(40, 45)
        Me.PictureBoxmsd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxmsd.TabIndex = 53
        Me.PictureBoxmsd.TabStop = False
        '
        'Labelmsd1
        '
        Me.Labelmsd1.AutoSize = True
        Me.Labelmsd1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmsd1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmsd1.Location = New System.Drawing.Point(44, 19)
        Me.Labelmsd1.Name = "Labelmsd1"
        Me.Labelmsd1.Size = New System.Drawing.Size(32, 14)
        Me.Labelmsd1.TabIndex = 110
        Me.Labelmsd1.Text = "Dach"
        '
        'Panelmsd2
        '
        Me.Panelmsd2.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmsd2.Controls.Add(Me.Labelmsd2)
        Me.Panelmsd2.Location = New System.Drawing.Point(164, 1)
        Me.Panelmsd2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmsd2.Name = "Panelmsd2"
        Me.Panelmsd2.Size = New System.Drawing.Size(110, 45)
        Me.Panelmsd2.TabIndex = 74
        '
        'Labelmsd2
        '
        Me.Labelmsd2.AutoSize = True
        Me.Labelmsd2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmsd2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmsd2.Location = New System.Drawing.Point(20, 15)
        Me.Labelmsd2.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
        Me.Labelmsd2.Name = "Labelmsd2"
        Me.Labelmsd2.Size = New System.Drawing.Size(44, 15)
        Me.Labelmsd2.TabIndex = 111
        Me.Labelmsd2.Text = "W/m²K"
        '
        'Panelmsdl
        '
        Me.Panelmsdl.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmsdl.Location = New System.Drawing.Point(0, 0)
        Me.Panelmsdl.Margin = New System.Windows.Forms.Padding(0)
        Me.Panelmsdl.Name = "Panelmsdl"
        Me.Panelmsdl.Size = New System.Drawing.Size(18, 46)
        Me.Panelmsdl.TabIndex = 78
        '
        'Panelmsd4
        '
        Me.Panelmsd4.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmsd4.Controls.Add(Me.Labelmsd4)
        Me.Panelmsd4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmsd4.Location = New System.Drawing.Point(593, 1)
        Me.Panelmsd4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmsd4.Name = "Panelmsd4"
        Me.Panelmsd4.Size = New System.Drawing.Size(110, 45)
        Me.Panelmsd4.TabIndex = 77
        '
        'Labelmsd4
        '
        Me.Labelmsd4.AutoSize = True
        Me.Labelmsd4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelmsd4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Labelmsd4.Location = New System.Drawing.Point(18, 14)
        Me.Labelmsd4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Labelmsd4.Name = "Labelmsd4"
        Me.Labelmsd4.Size = New System.Drawing.Size(44, 15)
        Me.Labelmsd4.TabIndex = 117
        Me.Labelmsd4.Text = "W/m²K"
        '
        'Panelmsd3
        '
        Me.Panelmsd3.BackColor = System.Drawing.SystemColors.Control
        Me.Panelmsd3.Controls.Add(Me.ComboBoxmsd)
        Me.Panelmsd3.Controls.Add(Me.Labelmsd31)
        Me.Panelmsd3.Controls.Add(Me.NumericUpDownmsd)
        Me.Panelmsd3.Controls.Add(Me.Labelmsd32)
        Me.Panelmsd3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panelmsd3.Location = New System.Drawing.Point(275, 1)
        Me.Panelmsd3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
        Me.Panelmsd3.Name = "Panelmsd3"
        Me.Panelmsd3.Size = New System.Drawing.Size(317, 45)
        Me.Panelmsd3.TabIndex = 76
        '
        'ComboBoxmsd
        '
        Me.ComboBoxmsd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxmsd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxmsd.FormattingEnabled = True
        Me.ComboBoxmsd.Items.AddRange(New Object() {"025", "028", "030", "032", "035", "040"})
        Me.ComboBoxmsd.Location = New System.Drawing.Point(224, 12)
        Me.ComboBoxmsd.Name = "ComboBoxmsd"
        Me.ComboBoxmsd.Size = New System.Drawing.Size(70, 23)
        Me.ComboBoxmsd.TabIndex = 4
        '
        'Labelmsd31
        '
        Me.Labelmsd31.AutoSize = True
    End Sub

End Class
