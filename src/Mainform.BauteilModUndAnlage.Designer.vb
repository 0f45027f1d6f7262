Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ApplicationServices
Partial Public Class Mainform
#Region "Vom Windows Form Designer generierter Code"
	Inherits System.Windows.Forms.Form
    <DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

		Labelmsd31.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmsd31.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmsd31.Location = New System.Drawing.Point(16, 15)
		Labelmsd31.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
		Labelmsd31.Name = "Labelmsd31"
		Labelmsd31.Size = New System.Drawing.Size(24, 15)
		Labelmsd31.TabIndex = 112
		Labelmsd31.Text = "mit"
		NumericUpDownmsd.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        NumericUpDownmsd.Location = New System.Drawing.Point(46, 12)
		NumericUpDownmsd.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		NumericUpDownmsd.Name = "NumericUpDownmsd"
		NumericUpDownmsd.ReadOnly = True
		NumericUpDownmsd.Size = New System.Drawing.Size(40, 21)
		NumericUpDownmsd.TabIndex = 3
		NumericUpDownmsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Labelmsd32.AutoSize = True
		Labelmsd32.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmsd32.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmsd32.Location = New System.Drawing.Point(91, 14)
		Labelmsd32.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
		Labelmsd32.Name = "Labelmsd32"
		Labelmsd32.Size = New System.Drawing.Size(122, 15)
		Labelmsd32.TabIndex = 113
		Labelmsd32.Text = "cm                    mit WL"
		Panelmfd.BackColor = System.Drawing.SystemColors.ScrollBar
		Panelmfd.Controls.Add(Panelmfd5)
		Panelmfd.Controls.Add(Panelmfdr)
		Panelmfd.Controls.Add(Panelmfdl)
		Panelmfd.Controls.Add(Panelmfd1)
		Panelmfd.Controls.Add(Panelmfd2)
		Panelmfd.Controls.Add(Panelmfd4)
		Panelmfd.Controls.Add(Panelmfd3)
		Panelmfd.Dock = System.Windows.Forms.DockStyle.Top
        Panelmfd.Location = New System.Drawing.Point(0, 42)
		Panelmfd.Margin = New System.Windows.Forms.Padding(0)
		Panelmfd.Name = "Panelmfd"
		Panelmfd.Size = New System.Drawing.Size(956, 46)
		Panelmfd.TabIndex = 78
		Panelmfd5.BackColor = System.Drawing.SystemColors.Control
		Panelmfd5.Controls.Add(Labelmfd5)
		Panelmfd5.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Panelmfd5.Location = New System.Drawing.Point(704, 1)
		Panelmfd5.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
		Panelmfd5.Name = "Panelmfd5"
		Panelmfd5.Size = New System.Drawing.Size(230, 45)
		Panelmfd5.TabIndex = 75
		Labelmfd5.AutoSize = True
		Labelmfd5.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmfd5.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmfd5.Location = New System.Drawing.Point(76, 13)
		Labelmfd5.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
		Labelmfd5.Name = "Labelmfd5"
		Labelmfd5.Size = New System.Drawing.Size(44, 15)
		Labelmfd5.TabIndex = 111
		Labelmfd5.Text = "W/m²K"
		Panelmfdr.BackColor = System.Drawing.SystemColors.Control
        Panelmfdr.Location = New System.Drawing.Point(934, 0)
		Panelmfdr.Margin = New System.Windows.Forms.Padding(0)
		Panelmfdr.Name = "Panelmfdr"
		Panelmfdr.Size = New System.Drawing.Size(1009, 46)
		Panelmfdr.TabIndex = 74
		Panelmfdl.BackColor = System.Drawing.SystemColors.Control
        Panelmfdl.Location = New System.Drawing.Point(0, 0)
		Panelmfdl.Margin = New System.Windows.Forms.Padding(0)
		Panelmfdl.Name = "Panelmfdl"
		Panelmfdl.Size = New System.Drawing.Size(18, 46)
		Panelmfdl.TabIndex = 73
		Panelmfd1.BackColor = System.Drawing.SystemColors.Control
		Panelmfd1.Controls.Add(PictureBoxmfd)
		Panelmfd1.Controls.Add(Labelmfd1)
        Panelmfd1.Location = New System.Drawing.Point(18, 1)
		Panelmfd1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
		Panelmfd1.Name = "Panelmfd1"
		Panelmfd1.Size = New System.Drawing.Size(145, 45)
		Panelmfd1.TabIndex = 68
		PictureBoxmfd.Image = Global.Energieprofil.My.Resources.Resources.fd
        PictureBoxmfd.Location = New System.Drawing.Point(0, 0)
		PictureBoxmfd.Margin = New System.Windows.Forms.Padding(0)
		PictureBoxmfd.Name = "PictureBoxmfd"
		PictureBoxmfd.Size = New System.Drawing.Size(40, 45)
		PictureBoxmfd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		PictureBoxmfd.TabIndex = 52
		PictureBoxmfd.TabStop = False
		Labelmfd1.AutoSize = True
		Labelmfd1.Font = New Font("Arial", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmfd1.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmfd1.Location = New System.Drawing.Point(44, 19)
		Labelmfd1.Name = "Labelmfd1"
		Labelmfd1.Size = New System.Drawing.Size(57, 14)
		Labelmfd1.TabIndex = 104
		Labelmfd1.Text = "Flachdach"
		Panelmfd2.BackColor = System.Drawing.SystemColors.Control
		Panelmfd2.Controls.Add(Labelmfd2)
        Panelmfd2.Location = New System.Drawing.Point(164, 1)
		Panelmfd2.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
		Panelmfd2.Name = "Panelmfd2"
		Panelmfd2.Size = New System.Drawing.Size(110, 45)
		Panelmfd2.TabIndex = 69
		Labelmfd2.AutoSize = True
		Labelmfd2.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmfd2.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmfd2.Location = New System.Drawing.Point(20, 15)
		Labelmfd2.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
		Labelmfd2.Name = "Labelmfd2"
		Labelmfd2.Size = New System.Drawing.Size(44, 15)
		Labelmfd2.TabIndex = 105
		Labelmfd2.Text = "W/m²K"
		Labelmfd2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Panelmfd4.BackColor = System.Drawing.SystemColors.Control
		Panelmfd4.Controls.Add(Labelmfd4)
		Panelmfd4.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Panelmfd4.Location = New System.Drawing.Point(593, 1)
		Panelmfd4.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
		Panelmfd4.Name = "Panelmfd4"
		Panelmfd4.Size = New System.Drawing.Size(110, 45)
		Panelmfd4.TabIndex = 72
		Labelmfd4.AutoSize = True
		Labelmfd4.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmfd4.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmfd4.Location = New System.Drawing.Point(18, 13)
		Labelmfd4.Margin = New System.Windows.Forms.Padding(2, 0, 0, 0)
		Labelmfd4.Name = "Labelmfd4"
		Labelmfd4.Size = New System.Drawing.Size(44, 15)
		Labelmfd4.TabIndex = 111
		Labelmfd4.Text = "W/m²K"
		Panelmfd3.BackColor = System.Drawing.SystemColors.Control
		Panelmfd3.Controls.Add(ComboBoxmfd)
		Panelmfd3.Controls.Add(Labelmfd31)
		Panelmfd3.Controls.Add(NumericUpDownmfd)
		Panelmfd3.Controls.Add(Labelmfd32)
		Panelmfd3.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Panelmfd3.Location = New System.Drawing.Point(275, 1)
		Panelmfd3.Margin = New System.Windows.Forms.Padding(1, 0, 0, 0)
		Panelmfd3.Name = "Panelmfd3"
		Panelmfd3.Size = New System.Drawing.Size(317, 45)
		Panelmfd3.TabIndex = 71
		ComboBoxmfd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		ComboBoxmfd.FlatStyle = System.Windows.Forms.FlatStyle.System
		ComboBoxmfd.FormattingEnabled = True
		ComboBoxmfd.Items.AddRange(New Object(){"025", "028", "030", "032", "035", "040"})
        ComboBoxmfd.Location = New System.Drawing.Point(224, 11)
		ComboBoxmfd.Name = "ComboBoxmfd"
		ComboBoxmfd.Size = New System.Drawing.Size(70, 23)
		ComboBoxmfd.TabIndex = 2
		Labelmfd31.AutoSize = True
		Labelmfd31.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmfd31.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmfd31.Location = New System.Drawing.Point(16, 15)
		Labelmfd31.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
		Labelmfd31.Name = "Labelmfd31"
		Labelmfd31.Size = New System.Drawing.Size(24, 15)
		Labelmfd31.TabIndex = 106
		Labelmfd31.Text = "mit"
		NumericUpDownmfd.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        NumericUpDownmfd.Location = New System.Drawing.Point(46, 12)
		NumericUpDownmfd.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		NumericUpDownmfd.Name = "NumericUpDownmfd"
		NumericUpDownmfd.ReadOnly = True
		NumericUpDownmfd.Size = New System.Drawing.Size(40, 21)
		NumericUpDownmfd.TabIndex = 1
		NumericUpDownmfd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Labelmfd32.AutoSize = True
		Labelmfd32.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		Labelmfd32.ForeColor = System.Drawing.SystemColors.ControlText
        Labelmfd32.Location = New System.Drawing.Point(91, 14)
		Labelmfd32.Margin = New System.Windows.Forms.Padding(2, 0, 3, 0)
		Labelmfd32.Name = "Labelmfd32"
		Labelmfd32.Size = New System.Drawing.Size(122, 15)
		Labelmfd32.TabIndex = 107
		Labelmfd32.Text = "cm                    mit WL"
		PanelmBauteilHeadline.Controls.Add(LabelHeadBauteilEnevmod)
		PanelmBauteilHeadline.Controls.Add(LabelHeadBauteilmod)
		PanelmBauteilHeadline.Controls.Add(LabelHeadBauteilUWneumod)
		PanelmBauteilHeadline.Controls.Add(LabelHeadBauteilUWmod)
		PanelmBauteilHeadline.Controls.Add(LabelHeadBauteilWDmod)
		PanelmBauteilHeadline.Dock = System.Windows.Forms.DockStyle.Top
        PanelmBauteilHeadline.Location = New System.Drawing.Point(0, 0)
		PanelmBauteilHeadline.Margin = New System.Windows.Forms.Padding(0)
		PanelmBauteilHeadline.Name = "PanelmBauteilHeadline"
		PanelmBauteilHeadline.Size = New System.Drawing.Size(956, 42)
		PanelmBauteilHeadline.TabIndex = 77
		LabelHeadBauteilEnevmod.BackColor = System.Drawing.SystemColors.ScrollBar
		LabelHeadBauteilEnevmod.Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelHeadBauteilEnevmod.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHeadBauteilEnevmod.Image = Global.Energieprofil.My.Resources.Resources.grau_label
        LabelHeadBauteilEnevmod.Location = New System.Drawing.Point(704, 20)
		LabelHeadBauteilEnevmod.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
		LabelHeadBauteilEnevmod.Name = "LabelHeadBauteilEnevmod"
		LabelHeadBauteilEnevmod.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
		LabelHeadBauteilEnevmod.Size = New System.Drawing.Size(230, 22)
		LabelHeadBauteilEnevmod.TabIndex = 154
		LabelHeadBauteilEnevmod.Text = "U-Wert (EnEV xxxx)"
		LabelHeadBauteilEnevmod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		ToolTip1.SetToolTip(Me.LabelHeadBauteilEnevmod, "Maximale U-Werte nach EnEV bei" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Änderungen an Bestandsgebäuden")
		LabelHeadBauteilmod.BackColor = System.Drawing.SystemColors.ScrollBar
		LabelHeadBauteilmod.Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelHeadBauteilmod.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHeadBauteilmod.Image = Global.Energieprofil.My.Resources.Resources.grau_label
        LabelHeadBauteilmod.Location = New System.Drawing.Point(18, 20)
		LabelHeadBauteilmod.Margin = New System.Windows.Forms.Padding(0, 20, 0, 0)
		LabelHeadBauteilmod.Name = "LabelHeadBauteilmod"
		LabelHeadBauteilmod.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
		LabelHeadBauteilmod.Size = New System.Drawing.Size(145, 22)
		LabelHeadBauteilmod.TabIndex = 153
		LabelHeadBauteilmod.Text = "Bauteil"
		LabelHeadBauteilmod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		LabelHeadBauteilUWneumod.BackColor = System.Drawing.SystemColors.ScrollBar
		LabelHeadBauteilUWneumod.Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelHeadBauteilUWneumod.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHeadBauteilUWneumod.Image = Global.Energieprofil.My.Resources.Resources.grau_label
        LabelHeadBauteilUWneumod.Location = New System.Drawing.Point(593, 20)
		LabelHeadBauteilUWneumod.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
		LabelHeadBauteilUWneumod.Name = "LabelHeadBauteilUWneumod"
		LabelHeadBauteilUWneumod.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
		LabelHeadBauteilUWneumod.Size = New System.Drawing.Size(110, 22)
		LabelHeadBauteilUWneumod.TabIndex = 152
		LabelHeadBauteilUWneumod.Text = "U-Wert (neu)"
		LabelHeadBauteilUWneumod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		LabelHeadBauteilUWmod.BackColor = System.Drawing.SystemColors.ScrollBar
		LabelHeadBauteilUWmod.Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelHeadBauteilUWmod.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHeadBauteilUWmod.Image = Global.Energieprofil.My.Resources.Resources.grau_label
        LabelHeadBauteilUWmod.Location = New System.Drawing.Point(164, 20)
		LabelHeadBauteilUWmod.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
		LabelHeadBauteilUWmod.Name = "LabelHeadBauteilUWmod"
		LabelHeadBauteilUWmod.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
		LabelHeadBauteilUWmod.Size = New System.Drawing.Size(110, 22)
		LabelHeadBauteilUWmod.TabIndex = 149
		LabelHeadBauteilUWmod.Text = "U-Wert (ist)"
		LabelHeadBauteilUWmod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		LabelHeadBauteilWDmod.BackColor = System.Drawing.SystemColors.ScrollBar
		LabelHeadBauteilWDmod.Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelHeadBauteilWDmod.ForeColor = System.Drawing.SystemColors.ControlText
        LabelHeadBauteilWDmod.Image = Global.Energieprofil.My.Resources.Resources.grau_label
        LabelHeadBauteilWDmod.Location = New System.Drawing.Point(275, 20)
		LabelHeadBauteilWDmod.Margin = New System.Windows.Forms.Padding(1, 20, 0, 0)
		LabelHeadBauteilWDmod.Name = "LabelHeadBauteilWDmod"
		LabelHeadBauteilWDmod.Padding = New System.Windows.Forms.Padding(5, 2, 0, 0)
		LabelHeadBauteilWDmod.Size = New System.Drawing.Size(317, 22)
		LabelHeadBauteilWDmod.TabIndex = 151
		LabelHeadBauteilWDmod.Text = "Zusatzdämmung NEU"
		LabelHeadBauteilWDmod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		TabPageAnlage.BackColor = System.Drawing.SystemColors.Control
		TabPageAnlage.Controls.Add(PanelAnlageExpert)
		TabPageAnlage.Controls.Add(PanelWasser)
		TabPageAnlage.Controls.Add(PanelHeizung)
        TabPageAnlage.Location = New System.Drawing.Point(4, 35)
		TabPageAnlage.Margin = New System.Windows.Forms.Padding(0)
		TabPageAnlage.Name = "TabPageAnlage"
		TabPageAnlage.Size = New System.Drawing.Size(956, 563)
		TabPageAnlage.TabIndex = 3
		TabPageAnlage.Text = "Anlage"
		PanelAnlageExpert.BackColor = System.Drawing.SystemColors.ScrollBar
		PanelAnlageExpert.Controls.Add(PanelAnlageErgebnis)
		PanelAnlageExpert.Controls.Add(ButtonAnlageDrucken)
		PanelAnlageExpert.Controls.Add(ButtonEnergiebilanz)
		PanelAnlageExpert.Controls.Add(ButtonKennwerteHeizung)
		PanelAnlageExpert.Controls.Add(ButtonAnlagenbewertung)
		PanelAnlageExpert.Controls.Add(ButtonKennwerteWasser)
		PanelAnlageExpert.Controls.Add(ButtonKennwerteBrennstoff)
		PanelAnlageExpert.Controls.Add(PictureBoxAnlageExpert)
		PanelAnlageExpert.Controls.Add(ButtonVerbrauch)
        PanelAnlageExpert.Dock = System.Windows.Forms.DockStyle.Bottom
        PanelAnlageExpert.Location = New System.Drawing.Point(0, 473)
		PanelAnlageExpert.Margin = New System.Windows.Forms.Padding(0)
		PanelAnlageExpert.Name = "PanelAnlageExpert"
		PanelAnlageExpert.Size = New System.Drawing.Size(956, 90)
		PanelAnlageExpert.TabIndex = 1
		PanelAnlageErgebnis.BackColor = System.Drawing.SystemColors.Control
		PanelAnlageErgebnis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		PanelAnlageErgebnis.Controls.Add(LabelAnlageQe)
		PanelAnlageErgebnis.Controls.Add(LabelAnlageep)
		PanelAnlageErgebnis.Controls.Add(LabelAnlageQp)
		PanelAnlageErgebnis.Controls.Add(LabelAnlageQheWert)
		PanelAnlageErgebnis.Controls.Add(LabelAnlageQpWert)
		PanelAnlageErgebnis.Controls.Add(LabelAnlageQhe)
		PanelAnlageErgebnis.Controls.Add(LabelAnlageepWert)
		PanelAnlageErgebnis.Controls.Add(LabelAnlageQeWert)
        PanelAnlageErgebnis.Location = New System.Drawing.Point(698, 10)
		PanelAnlageErgebnis.Name = "PanelAnlageErgebnis"
		PanelAnlageErgebnis.Size = New System.Drawing.Size(235, 72)
		PanelAnlageErgebnis.TabIndex = 24
		LabelAnlageQe.AutoSize = True
		LabelAnlageQe.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageQe.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageQe.Location = New System.Drawing.Point(3, 2)
		LabelAnlageQe.Name = "LabelAnlageQe"
		LabelAnlageQe.Size = New System.Drawing.Size(106, 15)
		LabelAnlageQe.TabIndex = 12
		LabelAnlageQe.Text = "Endenergiebedarf"
		LabelAnlageep.AutoSize = True
		LabelAnlageep.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageep.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageep.Location = New System.Drawing.Point(3, 34)
		LabelAnlageep.Name = "LabelAnlageep"
		LabelAnlageep.Size = New System.Drawing.Size(128, 15)
		LabelAnlageep.TabIndex = 13
		LabelAnlageep.Text = "Anlagenaufwandszahl"
		LabelAnlageQp.AutoSize = True
		LabelAnlageQp.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageQp.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageQp.Location = New System.Drawing.Point(3, 50)
		LabelAnlageQp.Name = "LabelAnlageQp"
		LabelAnlageQp.Size = New System.Drawing.Size(121, 15)
		LabelAnlageQp.TabIndex = 14
		LabelAnlageQp.Text = "Primärenergiebedarf"
		LabelAnlageQheWert.AutoSize = True
		LabelAnlageQheWert.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageQheWert.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageQheWert.Location = New System.Drawing.Point(137, 18)
		LabelAnlageQheWert.Name = "LabelAnlageQheWert"
		LabelAnlageQheWert.Size = New System.Drawing.Size(44, 15)
		LabelAnlageQheWert.TabIndex = 19
		LabelAnlageQheWert.Text = "Menge"
		LabelAnlageQheWert.TextAlign = System.Drawing.ContentAlignment.TopRight
		LabelAnlageQpWert.AutoSize = True
		LabelAnlageQpWert.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageQpWert.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageQpWert.Location = New System.Drawing.Point(137, 50)
		LabelAnlageQpWert.Name = "LabelAnlageQpWert"
		LabelAnlageQpWert.Size = New System.Drawing.Size(44, 15)
		LabelAnlageQpWert.TabIndex = 15
		LabelAnlageQpWert.Text = "Menge"
		LabelAnlageQhe.AutoSize = True
		LabelAnlageQhe.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageQhe.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageQhe.Location = New System.Drawing.Point(3, 18)
		LabelAnlageQhe.Name = "LabelAnlageQhe"
		LabelAnlageQhe.Size = New System.Drawing.Size(74, 15)
		LabelAnlageQhe.TabIndex = 18
		LabelAnlageQhe.Text = "Hilfsenergie"
		LabelAnlageepWert.AutoSize = True
		LabelAnlageepWert.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageepWert.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageepWert.Location = New System.Drawing.Point(137, 34)
		LabelAnlageepWert.Name = "LabelAnlageepWert"
		LabelAnlageepWert.Size = New System.Drawing.Size(31, 15)
		LabelAnlageepWert.TabIndex = 16
		LabelAnlageepWert.Text = "Zahl"
		LabelAnlageQeWert.AutoSize = True
		LabelAnlageQeWert.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelAnlageQeWert.ForeColor = System.Drawing.Color.DimGray
        LabelAnlageQeWert.Location = New System.Drawing.Point(137, 2)
		LabelAnlageQeWert.Name = "LabelAnlageQeWert"
		LabelAnlageQeWert.Size = New System.Drawing.Size(44, 15)
		LabelAnlageQeWert.TabIndex = 17
		LabelAnlageQeWert.Text = "Menge"
		ButtonAnlageDrucken.BackColor = System.Drawing.SystemColors.Control
		ButtonAnlageDrucken.FlatStyle = System.Windows.Forms.FlatStyle.System
		ButtonAnlageDrucken.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ButtonAnlageDrucken.Location = New System.Drawing.Point(559, 10)
		ButtonAnlageDrucken.Name = "ButtonAnlageDrucken"
		ButtonAnlageDrucken.Size = New System.Drawing.Size(122, 29)
		ButtonAnlageDrucken.TabIndex = 23
		ButtonAnlageDrucken.Text = "Detailergebnisse"
		ButtonAnlageDrucken.UseVisualStyleBackColor = False
		ButtonEnergiebilanz.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ButtonEnergiebilanz.Location = New System.Drawing.Point(559, 53)
		ButtonEnergiebilanz.Name = "ButtonEnergiebilanz"
		ButtonEnergiebilanz.Size = New System.Drawing.Size(82, 29)
		ButtonEnergiebilanz.TabIndex = 10
		ButtonEnergiebilanz.Text = "Bilanz"
		ButtonEnergiebilanz.UseVisualStyleBackColor = True
		ButtonEnergiebilanz.Visible = False
		ButtonKennwerteHeizung.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ButtonKennwerteHeizung.Location = New System.Drawing.Point(414, 10)
		ButtonKennwerteHeizung.Name = "ButtonKennwerteHeizung"
		ButtonKennwerteHeizung.Size = New System.Drawing.Size(120, 29)
		ButtonKennwerteHeizung.TabIndex = 6
		ButtonKennwerteHeizung.Text = "Kennwerte Hzg"
		ButtonKennwerteHeizung.UseVisualStyleBackColor = True
		ButtonKennwerteHeizung.Visible = False
		ButtonAnlagenbewertung.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ButtonAnlagenbewertung.Location = New System.Drawing.Point(284, 53)
		ButtonAnlagenbewertung.Name = "ButtonAnlagenbewertung"
		ButtonAnlagenbewertung.Size = New System.Drawing.Size(124, 29)
		ButtonAnlagenbewertung.TabIndex = 9
		ButtonAnlagenbewertung.Text = "Anlagenbewertung"
		ButtonAnlagenbewertung.UseVisualStyleBackColor = True
		ButtonAnlagenbewertung.Visible = False
		ButtonKennwerteWasser.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ButtonKennwerteWasser.Location = New System.Drawing.Point(284, 10)
		ButtonKennwerteWasser.Name = "ButtonKennwerteWasser"
		ButtonKennwerteWasser.Size = New System.Drawing.Size(124, 29)
		ButtonKennwerteWasser.TabIndex = 7
		ButtonKennwerteWasser.Text = "Kennwerte WW"
		ButtonKennwerteWasser.UseVisualStyleBackColor = True
		ButtonKennwerteWasser.Visible = False
		ButtonKennwerteBrennstoff.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ButtonKennwerteBrennstoff.Location = New System.Drawing.Point(414, 53)
		ButtonKennwerteBrennstoff.Name = "ButtonKennwerteBrennstoff"
		ButtonKennwerteBrennstoff.Size = New System.Drawing.Size(120, 29)
		ButtonKennwerteBrennstoff.TabIndex = 8
		ButtonKennwerteBrennstoff.Text = "Kennwerte Bstoff"
		ButtonKennwerteBrennstoff.UseVisualStyleBackColor = True
		ButtonKennwerteBrennstoff.Visible = False
		PictureBoxAnlageExpert.BackgroundImage = Global.Energieprofil.My.Resources.Resources.tank_ist
		PictureBoxAnlageExpert.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        PictureBoxAnlageExpert.Location = New System.Drawing.Point(17, 10)
		PictureBoxAnlageExpert.Name = "PictureBoxAnlageExpert"
		PictureBoxAnlageExpert.Size = New System.Drawing.Size(30, 43)
		PictureBoxAnlageExpert.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		PictureBoxAnlageExpert.TabIndex = 3
		PictureBoxAnlageExpert.TabStop = False
		ButtonVerbrauch.BackColor = System.Drawing.SystemColors.Control
		ButtonVerbrauch.FlatStyle = System.Windows.Forms.FlatStyle.System
		ButtonVerbrauch.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        ButtonVerbrauch.Location = New System.Drawing.Point(57, 10)
		ButtonVerbrauch.Name = "ButtonVerbrauch"
		ButtonVerbrauch.Size = New System.Drawing.Size(155, 29)
		ButtonVerbrauch.TabIndex = 11
		ButtonVerbrauch.Text = "Verbrauchserfassung"
		ToolTip1.SetToolTip(Me.ButtonVerbrauch, "Erforderlich, wenn ein Verbrauchsabgleich" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "durchgeführt werden soll.  Siehe Checkbox " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """mit Verbrau" & _
                "chsabgleich"" oben rechts.")
		ButtonVerbrauch.UseVisualStyleBackColor = False
		PanelWasser.Controls.Add(PanelWasserÜbergabe)
		PanelWasser.Controls.Add(PanelWasserSpeicherung)
		PanelWasser.Controls.Add(PanelWasserVerteilung)
		PanelWasser.Controls.Add(PanelWasserErzeuger)
        PanelWasser.Location = New System.Drawing.Point(485, 20)
		PanelWasser.Margin = New System.Windows.Forms.Padding(10, 20, 10, 0)
		PanelWasser.Name = "PanelWasser"
		PanelWasser.Size = New System.Drawing.Size(448, 413)
		PanelWasser.TabIndex = 1
		PanelWasserÜbergabe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		PanelWasserÜbergabe.Controls.Add(TextBoxWWÜbergabeText)
		PanelWasserÜbergabe.Controls.Add(LabelWWÜbergabeTyp)
		PanelWasserÜbergabe.Controls.Add(LabelWWÜbergabe)
        PanelWasserÜbergabe.Location = New System.Drawing.Point(0, 289)
		PanelWasserÜbergabe.Margin = New System.Windows.Forms.Padding(0)
		PanelWasserÜbergabe.Name = "PanelWasserÜbergabe"
		PanelWasserÜbergabe.Size = New System.Drawing.Size(448, 50)
		PanelWasserÜbergabe.TabIndex = 3
		TextBoxWWÜbergabeText.Enabled = False
		TextBoxWWÜbergabeText.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		TextBoxWWÜbergabeText.Location = New System.Drawing.Point(168, 9)
		TextBoxWWÜbergabeText.Name = "TextBoxWWÜbergabeText"
		TextBoxWWÜbergabeText.Size = New System.Drawing.Size(260, 21)
		TextBoxWWÜbergabeText.TabIndex = 2
		TextBoxWWÜbergabeText.Text = "n.V."
		LabelWWÜbergabeTyp.AutoSize = True
		LabelWWÜbergabeTyp.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelWWÜbergabeTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWÜbergabeTyp.Location = New System.Drawing.Point(98, 10)
		LabelWWÜbergabeTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
		LabelWWÜbergabeTyp.Name = "LabelWWÜbergabeTyp"
		LabelWWÜbergabeTyp.Size = New System.Drawing.Size(25, 15)
		LabelWWÜbergabeTyp.TabIndex = 1
		LabelWWÜbergabeTyp.Text = "Typ"
		LabelWWÜbergabe.AutoSize = True
		LabelWWÜbergabe.Font = New Font("Arial", 9!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelWWÜbergabe.ForeColor = System.Drawing.Color.SteelBlue
        LabelWWÜbergabe.Location = New System.Drawing.Point(5, 10)
		LabelWWÜbergabe.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
		LabelWWÜbergabe.Name = "LabelWWÜbergabe"
		LabelWWÜbergabe.Size = New System.Drawing.Size(62, 15)
		LabelWWÜbergabe.TabIndex = 0
		LabelWWÜbergabe.Text = "Übergabe"
		PanelWasserSpeicherung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		PanelWasserSpeicherung.Controls.Add(TextBoxWWSpeicherungTyp)
		PanelWasserSpeicherung.Controls.Add(LabelWWSpeicherungTyp)
		PanelWasserSpeicherung.Controls.Add(LabelWWSpeicherung)
		PanelWasserSpeicherung.Controls.Add(CheckBoxWWSpeicherAufstellort)
        PanelWasserSpeicherung.Location = New System.Drawing.Point(0, 338)
		PanelWasserSpeicherung.Margin = New System.Windows.Forms.Padding(0)
		PanelWasserSpeicherung.Name = "PanelWasserSpeicherung"
		PanelWasserSpeicherung.Size = New System.Drawing.Size(448, 75)
		PanelWasserSpeicherung.TabIndex = 4
		TextBoxWWSpeicherungTyp.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		TextBoxWWSpeicherungTyp.Location = New System.Drawing.Point(168, 10)
		TextBoxWWSpeicherungTyp.Name = "TextBoxWWSpeicherungTyp"
		TextBoxWWSpeicherungTyp.Size = New System.Drawing.Size(260, 21)
		TextBoxWWSpeicherungTyp.TabIndex = 2
		LabelWWSpeicherungTyp.AutoSize = True
		LabelWWSpeicherungTyp.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelWWSpeicherungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWSpeicherungTyp.Location = New System.Drawing.Point(98, 10)
		LabelWWSpeicherungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
		LabelWWSpeicherungTyp.Name = "LabelWWSpeicherungTyp"
		LabelWWSpeicherungTyp.Size = New System.Drawing.Size(25, 15)
		LabelWWSpeicherungTyp.TabIndex = 1
		LabelWWSpeicherungTyp.Text = "Typ"
		LabelWWSpeicherung.AutoSize = True
		LabelWWSpeicherung.Font = New Font("Arial", 9!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelWWSpeicherung.ForeColor = System.Drawing.Color.SteelBlue
        LabelWWSpeicherung.Location = New System.Drawing.Point(5, 10)
		LabelWWSpeicherung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
		LabelWWSpeicherung.Name = "LabelWWSpeicherung"
		LabelWWSpeicherung.Size = New System.Drawing.Size(79, 15)
		LabelWWSpeicherung.TabIndex = 0
		LabelWWSpeicherung.Text = "Speicherung"
		CheckBoxWWSpeicherAufstellort.AutoSize = True
		CheckBoxWWSpeicherAufstellort.FlatStyle = System.Windows.Forms.FlatStyle.System
		CheckBoxWWSpeicherAufstellort.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		CheckBoxWWSpeicherAufstellort.ForeColor = System.Drawing.SystemColors.ControlText
        CheckBoxWWSpeicherAufstellort.Location = New System.Drawing.Point(168, 37)
		CheckBoxWWSpeicherAufstellort.Name = "CheckBoxWWSpeicherAufstellort"
		CheckBoxWWSpeicherAufstellort.Size = New System.Drawing.Size(259, 20)
		CheckBoxWWSpeicherAufstellort.TabIndex = 3
		CheckBoxWWSpeicherAufstellort.Text = "Speicher im beheizten Bereich aufgestellt"
		CheckBoxWWSpeicherAufstellort.UseVisualStyleBackColor = True
		PanelWasserVerteilung.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		PanelWasserVerteilung.Controls.Add(NumWWVerteilungJahr)
		PanelWasserVerteilung.Controls.Add(ComboBoxWWVerteilungTyp)
		PanelWasserVerteilung.Controls.Add(CheckBoxWWVerteilungNachtragGedämmt)
		PanelWasserVerteilung.Controls.Add(LabelWWVerteilungTyp)
		PanelWasserVerteilung.Controls.Add(LabelWWVerteilung)
		PanelWasserVerteilung.Controls.Add(LabelWWVerteilungJahr)
        PanelWasserVerteilung.Location = New System.Drawing.Point(0, 195)
		PanelWasserVerteilung.Margin = New System.Windows.Forms.Padding(0)
		PanelWasserVerteilung.Name = "PanelWasserVerteilung"
		PanelWasserVerteilung.Size = New System.Drawing.Size(448, 95)
		PanelWasserVerteilung.TabIndex = 2
		NumWWVerteilungJahr.BackColor = System.Drawing.SystemColors.Window
		NumWWVerteilungJahr.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        NumWWVerteilungJahr.Location = New System.Drawing.Point(168, 40)
		NumWWVerteilungJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
		NumWWVerteilungJahr.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
		NumWWVerteilungJahr.Name = "NumWWVerteilungJahr"
		NumWWVerteilungJahr.ReadOnly = True
		NumWWVerteilungJahr.Size = New System.Drawing.Size(74, 21)
		NumWWVerteilungJahr.TabIndex = 61
		NumWWVerteilungJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		NumWWVerteilungJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
		ComboBoxWWVerteilungTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		ComboBoxWWVerteilungTyp.FlatStyle = System.Windows.Forms.FlatStyle.System
		ComboBoxWWVerteilungTyp.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		ComboBoxWWVerteilungTyp.FormattingEnabled = True
        ComboBoxWWVerteilungTyp.Location = New System.Drawing.Point(168, 10)
		ComboBoxWWVerteilungTyp.Name = "ComboBoxWWVerteilungTyp"
		ComboBoxWWVerteilungTyp.Size = New System.Drawing.Size(260, 23)
		ComboBoxWWVerteilungTyp.TabIndex = 3
		CheckBoxWWVerteilungNachtragGedämmt.AutoSize = True
		CheckBoxWWVerteilungNachtragGedämmt.FlatStyle = System.Windows.Forms.FlatStyle.System
		CheckBoxWWVerteilungNachtragGedämmt.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		CheckBoxWWVerteilungNachtragGedämmt.ForeColor = System.Drawing.SystemColors.ControlText
        CheckBoxWWVerteilungNachtragGedämmt.Location = New System.Drawing.Point(168, 67)
		CheckBoxWWVerteilungNachtragGedämmt.Name = "CheckBoxWWVerteilungNachtragGedämmt"
		CheckBoxWWVerteilungNachtragGedämmt.Size = New System.Drawing.Size(262, 20)
		CheckBoxWWVerteilungNachtragGedämmt.TabIndex = 5
		CheckBoxWWVerteilungNachtragGedämmt.Text = "zugängl. Leitungen nachträglich gedämmt"
		CheckBoxWWVerteilungNachtragGedämmt.TextAlign = System.Drawing.ContentAlignment.TopLeft
		CheckBoxWWVerteilungNachtragGedämmt.UseVisualStyleBackColor = True
		LabelWWVerteilungTyp.AutoSize = True
		LabelWWVerteilungTyp.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelWWVerteilungTyp.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWVerteilungTyp.Location = New System.Drawing.Point(97, 10)
		LabelWWVerteilungTyp.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
		LabelWWVerteilungTyp.Name = "LabelWWVerteilungTyp"
		LabelWWVerteilungTyp.Size = New System.Drawing.Size(25, 15)
		LabelWWVerteilungTyp.TabIndex = 1
		LabelWWVerteilungTyp.Text = "Typ"
		LabelWWVerteilung.AutoSize = True
		LabelWWVerteilung.Font = New Font("Arial", 9!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
		LabelWWVerteilung.ForeColor = System.Drawing.Color.SteelBlue
        LabelWWVerteilung.Location = New System.Drawing.Point(5, 10)
		LabelWWVerteilung.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
		LabelWWVerteilung.Name = "LabelWWVerteilung"
		LabelWWVerteilung.Size = New System.Drawing.Size(64, 15)
		LabelWWVerteilung.TabIndex = 0
		LabelWWVerteilung.Text = "Verteilung"
		LabelWWVerteilungJahr.AutoSize = True
		LabelWWVerteilungJahr.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		LabelWWVerteilungJahr.ForeColor = System.Drawing.SystemColors.ControlText
        LabelWWVerteilungJahr.Location = New System.Drawing.Point(97, 40)
		LabelWWVerteilungJahr.Margin = New System.Windows.Forms.Padding(5, 10, 5, 5)
		LabelWWVerteilungJahr.Name = "LabelWWVerteilungJahr"
		LabelWWVerteilungJahr.Size = New System.Drawing.Size(50, 15)
		LabelWWVerteilungJahr.TabIndex = 2
		LabelWWVerteilungJahr.Text = "Baujahr"
		PanelWasserErzeuger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		PanelWasserErzeuger.Controls.Add(NumWWErzeugerJahr)
		PanelWasserErzeuger.Controls.Add(CheckBoxWWErzeugerSolaranlage)
		PanelWasserErzeuger.Controls.Add(ComboBoxWWErzeugerArt)
		PanelWasserErzeuger.Controls.Add(LabelWWErzeugerArt)
		PanelWasserErzeuger.Controls.Add(ComboBoxWWErzeugerTyp)
		PanelWasserErzeuger.Controls.Add(LabelHeadWasser)
		PanelWasserErzeuger.Controls.Add(LabelWWErzeuger)
		PanelWasserErzeuger.Controls.Add(LabelWWErzeugerTyp)
		PanelWasserErzeuger.Controls.Add(ComboBoxWWErzeugerBrennstoff)
		PanelWasserErzeuger.Controls.Add(LabelWWErzeugerBrennstoff)
		PanelWasserErzeuger.Controls.Add(LabelWWErzeugerJahr)
        PanelWasserErzeuger.Location = New System.Drawing.Point(0, 0)
		PanelWasserErzeuger.Margin = New System.Windows.Forms.Padding(0)
		PanelWasserErzeuger.Name = "PanelWasserErzeuger"
		PanelWasserErzeuger.Size = New System.Drawing.Size(448, 196)
		PanelWasserErzeuger.TabIndex = 1
		NumWWErzeugerJahr.BackColor = System.Drawing.SystemColors.Window
		NumWWErzeugerJahr.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        NumWWErzeugerJahr.Location = New System.Drawing.Point(168, 90)
		NumWWErzeugerJahr.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
		NumWWErzeugerJahr.Minimum = New Decimal(New Integer() {1960, 0, 0, 0})
		NumWWErzeugerJahr.Name = "NumWWErzeugerJahr"
		NumWWErzeugerJahr.ReadOnly = True
		NumWWErzeugerJahr.Size = New System.Drawing.Size(74, 21)
		NumWWErzeugerJahr.TabIndex = 60
		NumWWErzeugerJahr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		NumWWErzeugerJahr.Value = New Decimal(New Integer() {1999, 0, 0, 0})
		CheckBoxWWErzeugerSolaranlage.AutoSize = True
		CheckBoxWWErzeugerSolaranlage.FlatStyle = System.Windows.Forms.FlatStyle.System
		CheckBoxWWErzeugerSolaranlage.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		CheckBoxWWErzeugerSolaranlage.ForeColor = System.Drawing.SystemColors.ControlText
        CheckBoxWWErzeugerSolaranlage.Location = New System.Drawing.Point(168, 61)
		CheckBoxWWErzeugerSolaranlage.Name = "CheckBoxWWErzeugerSolaranlage"
		CheckBoxWWErzeugerSolaranlage.Size = New System.Drawing.Size(271, 20)
		CheckBoxWWErzeugerSolaranlage.TabIndex = 6
		CheckBoxWWErzeugerSolaranlage.Text = "mit Solaranlage für Warmwassererzeugung"
		CheckBoxWWErzeugerSolaranlage.UseVisualStyleBackColor = True
		ComboBoxWWErzeugerArt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		ComboBoxWWErzeugerArt.FlatStyle = System.Windows.Forms.FlatStyle.System
		ComboBoxWWErzeugerArt.Font = New Font("Arial", 9!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
		ComboBoxWWErzeugerArt.FormattingEnabled = True
		ComboBoxWWErzeugerArt.Items.AddRange(New Object(){"über Zentralheizung", "direkt beheizter Speicher", "Durchlauferhitzer"})
        ComboBoxWWErzeugerArt.Location = New System.Drawing.Point(168, 32)
		ComboBoxWWErzeugerArt.Name = "ComboBoxWWErzeugerArt"
		ComboBoxWWErzeugerArt.Size = New System.Drawing.Size(260, 23)
		ComboBoxWWErzeugerArt.TabIndex = 5
		LabelWWErzeugerArt.AutoSize = True
	End Sub
#End Region
End Class
