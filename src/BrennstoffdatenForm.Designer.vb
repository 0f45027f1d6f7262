<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrennstoffdatenForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrennstoffdatenForm))
        Me.LabelKostenHolzhack = New System.Windows.Forms.Label()
        Me.LabelKostenPellets = New System.Windows.Forms.Label()
        Me.LabelKostenKoks = New System.Windows.Forms.Label()
        Me.LabelKostenBraunkohle = New System.Windows.Forms.Label()
        Me.LabelKostenSteinkohle = New System.Windows.Forms.Label()
        Me.LabelKostenFlüssiggas = New System.Windows.Forms.Label()
        Me.LabelKostenErdgas = New System.Windows.Forms.Label()
        Me.LabelKostenHeizöl = New System.Windows.Forms.Label()
        Me.LabelKostenStrom = New System.Windows.Forms.Label()
        Me.LabelKostenHWerneuerbar = New System.Windows.Forms.Label()
        Me.LabelKostenHWfossil = New System.Windows.Forms.Label()
        Me.LabelKostenKWKerneuerbar = New System.Windows.Forms.Label()
        Me.LabelKostenKWKfossil = New System.Windows.Forms.Label()
        Me.LabelKostenStückholz = New System.Windows.Forms.Label()
        Me.LabelHeadBrennstoffe = New System.Windows.Forms.Label()
        Me.LabelHeadPreise = New System.Windows.Forms.Label()
        Me.NumericKostenHeizöl = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenErdgas = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenFlüssiggas = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenSteinkohle = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenBraunkohle = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenKoks = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenPellets = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenHolzhack = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenStückholz = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenKWKfossil = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenKWKerneuerbar = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenHWfossil = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenHWerneuerbar = New System.Windows.Forms.NumericUpDown()
        Me.NumericKostenStrom = New System.Windows.Forms.NumericUpDown()
        Me.ButtonKostenStandard = New System.Windows.Forms.Button()
        Me.ButtonKostenProjekt = New System.Windows.Forms.Button()
        Me.LabelKostenEinheitStrom = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitHWerneuerbar = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitHWfossil = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitKWKerneuerbar = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitKWKfossil = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitStückholz = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitHolzhack = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitPellets = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitKoks = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitBraunkohle = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitSteinkohle = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitFlüssiggas = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitErdgas = New System.Windows.Forms.Label()
        Me.LabelKostenEinheitHeizöl = New System.Windows.Forms.Label()
        Me.LabelHeadTeuerung = New System.Windows.Forms.Label()
        Me.NumericKostenTeuerung = New System.Windows.Forms.NumericUpDown()
        Me.LabelKostenTeuerung = New System.Windows.Forms.Label()
        Me.ButtonKostenClose = New System.Windows.Forms.Button()
        Me.PanelBrennstoffButton = New System.Windows.Forms.Panel()
        CType(Me.NumericKostenHeizöl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenErdgas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenFlüssiggas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenSteinkohle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenBraunkohle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenKoks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenPellets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenHolzhack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenStückholz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenKWKfossil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenKWKerneuerbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenHWfossil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenHWerneuerbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenStrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericKostenTeuerung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBrennstoffButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelKostenHolzhack
        '
        Me.LabelKostenHolzhack.AutoSize = True
        Me.LabelKostenHolzhack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenHolzhack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenHolzhack.Location = New System.Drawing.Point(24, 232)
        Me.LabelKostenHolzhack.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenHolzhack.Name = "LabelKostenHolzhack"
        Me.LabelKostenHolzhack.Size = New System.Drawing.Size(105, 15)
        Me.LabelKostenHolzhack.TabIndex = 23
        Me.LabelKostenHolzhack.Text = "Holzhackschnitzel"
        '
        'LabelKostenPellets
        '
        Me.LabelKostenPellets.AutoSize = True
        Me.LabelKostenPellets.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenPellets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenPellets.Location = New System.Drawing.Point(24, 205)
        Me.LabelKostenPellets.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenPellets.Name = "LabelKostenPellets"
        Me.LabelKostenPellets.Size = New System.Drawing.Size(68, 15)
        Me.LabelKostenPellets.TabIndex = 22
        Me.LabelKostenPellets.Text = "Holzpellets"
        '
        'LabelKostenKoks
        '
        Me.LabelKostenKoks.AutoSize = True
        Me.LabelKostenKoks.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenKoks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenKoks.Location = New System.Drawing.Point(24, 178)
        Me.LabelKostenKoks.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenKoks.Name = "LabelKostenKoks"
        Me.LabelKostenKoks.Size = New System.Drawing.Size(35, 15)
        Me.LabelKostenKoks.TabIndex = 21
        Me.LabelKostenKoks.Text = "Koks"
        '
        'LabelKostenBraunkohle
        '
        Me.LabelKostenBraunkohle.AutoSize = True
        Me.LabelKostenBraunkohle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenBraunkohle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenBraunkohle.Location = New System.Drawing.Point(24, 151)
        Me.LabelKostenBraunkohle.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenBraunkohle.Name = "LabelKostenBraunkohle"
        Me.LabelKostenBraunkohle.Size = New System.Drawing.Size(70, 15)
        Me.LabelKostenBraunkohle.TabIndex = 20
        Me.LabelKostenBraunkohle.Text = "Braunkohle"
        '
        'LabelKostenSteinkohle
        '
        Me.LabelKostenSteinkohle.AutoSize = True
        Me.LabelKostenSteinkohle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenSteinkohle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenSteinkohle.Location = New System.Drawing.Point(24, 124)
        Me.LabelKostenSteinkohle.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenSteinkohle.Name = "LabelKostenSteinkohle"
        Me.LabelKostenSteinkohle.Size = New System.Drawing.Size(65, 15)
        Me.LabelKostenSteinkohle.TabIndex = 19
        Me.LabelKostenSteinkohle.Text = "Steinkohle"
        '
        'LabelKostenFlüssiggas
        '
        Me.LabelKostenFlüssiggas.AutoSize = True
        Me.LabelKostenFlüssiggas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenFlüssiggas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenFlüssiggas.Location = New System.Drawing.Point(24, 97)
        Me.LabelKostenFlüssiggas.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenFlüssiggas.Name = "LabelKostenFlüssiggas"
        Me.LabelKostenFlüssiggas.Size = New System.Drawing.Size(69, 15)
        Me.LabelKostenFlüssiggas.TabIndex = 18
        Me.LabelKostenFlüssiggas.Text = "Flüssiggas"
        '
        'LabelKostenErdgas
        '
        Me.LabelKostenErdgas.AutoSize = True
        Me.LabelKostenErdgas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenErdgas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenErdgas.Location = New System.Drawing.Point(24, 70)
        Me.LabelKostenErdgas.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenErdgas.Name = "LabelKostenErdgas"
        Me.LabelKostenErdgas.Size = New System.Drawing.Size(47, 15)
        Me.LabelKostenErdgas.TabIndex = 17
        Me.LabelKostenErdgas.Text = "Erdgas"
        '
        'LabelKostenHeizöl
        '
        Me.LabelKostenHeizöl.AutoSize = True
        Me.LabelKostenHeizöl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenHeizöl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenHeizöl.Location = New System.Drawing.Point(24, 43)
        Me.LabelKostenHeizöl.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.LabelKostenHeizöl.Name = "LabelKostenHeizöl"
        Me.LabelKostenHeizöl.Size = New System.Drawing.Size(41, 15)
        Me.LabelKostenHeizöl.TabIndex = 16
        Me.LabelKostenHeizöl.Text = "Heizöl"
        '
        'LabelKostenStrom
        '
        Me.LabelKostenStrom.AutoSize = True
        Me.LabelKostenStrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenStrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenStrom.Location = New System.Drawing.Point(24, 392)
        Me.LabelKostenStrom.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenStrom.Name = "LabelKostenStrom"
        Me.LabelKostenStrom.Size = New System.Drawing.Size(40, 15)
        Me.LabelKostenStrom.TabIndex = 29
        Me.LabelKostenStrom.Text = "Strom"
        '
        'LabelKostenHWerneuerbar
        '
        Me.LabelKostenHWerneuerbar.AutoSize = True
        Me.LabelKostenHWerneuerbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenHWerneuerbar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenHWerneuerbar.Location = New System.Drawing.Point(24, 365)
        Me.LabelKostenHWerneuerbar.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenHWerneuerbar.Name = "LabelKostenHWerneuerbar"
        Me.LabelKostenHWerneuerbar.Size = New System.Drawing.Size(153, 15)
        Me.LabelKostenHWerneuerbar.TabIndex = 28
        Me.LabelKostenHWerneuerbar.Text = "HW, erneuerbare Energien"
        '
        'LabelKostenHWfossil
        '
        Me.LabelKostenHWfossil.AutoSize = True
        Me.LabelKostenHWfossil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenHWfossil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenHWfossil.Location = New System.Drawing.Point(24, 338)
        Me.LabelKostenHWfossil.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenHWfossil.Name = "LabelKostenHWfossil"
        Me.LabelKostenHWfossil.Size = New System.Drawing.Size(135, 15)
        Me.LabelKostenHWfossil.TabIndex = 27
        Me.LabelKostenHWfossil.Text = "HW, fossile Brennstoffe"
        '
        'LabelKostenKWKerneuerbar
        '
        Me.LabelKostenKWKerneuerbar.AutoSize = True
        Me.LabelKostenKWKerneuerbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenKWKerneuerbar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenKWKerneuerbar.Location = New System.Drawing.Point(24, 311)
        Me.LabelKostenKWKerneuerbar.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenKWKerneuerbar.Name = "LabelKostenKWKerneuerbar"
        Me.LabelKostenKWKerneuerbar.Size = New System.Drawing.Size(161, 15)
        Me.LabelKostenKWKerneuerbar.TabIndex = 26
        Me.LabelKostenKWKerneuerbar.Text = "KWK, erneuerbare Energien"
        '
        'LabelKostenKWKfossil
        '
        Me.LabelKostenKWKfossil.AutoSize = True
        Me.LabelKostenKWKfossil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenKWKfossil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenKWKfossil.Location = New System.Drawing.Point(24, 284)
        Me.LabelKostenKWKfossil.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenKWKfossil.Name = "LabelKostenKWKfossil"
        Me.LabelKostenKWKfossil.Size = New System.Drawing.Size(143, 15)
        Me.LabelKostenKWKfossil.TabIndex = 25
        Me.LabelKostenKWKfossil.Text = "KWK, fossile Brennstoffe"
        '
        'LabelKostenStückholz
        '
        Me.LabelKostenStückholz.AutoSize = True
        Me.LabelKostenStückholz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenStückholz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenStückholz.Location = New System.Drawing.Point(24, 257)
        Me.LabelKostenStückholz.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenStückholz.Name = "LabelKostenStückholz"
        Me.LabelKostenStückholz.Size = New System.Drawing.Size(59, 15)
        Me.LabelKostenStückholz.TabIndex = 24
        Me.LabelKostenStückholz.Text = "Stückholz"
        '
        'LabelHeadBrennstoffe
        '
        Me.LabelHeadBrennstoffe.AutoSize = True
        Me.LabelHeadBrennstoffe.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadBrennstoffe.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadBrennstoffe.Location = New System.Drawing.Point(24, 18)
        Me.LabelHeadBrennstoffe.Margin = New System.Windows.Forms.Padding(3, 0, 3, 10)
        Me.LabelHeadBrennstoffe.Name = "LabelHeadBrennstoffe"
        Me.LabelHeadBrennstoffe.Size = New System.Drawing.Size(126, 15)
        Me.LabelHeadBrennstoffe.TabIndex = 30
        Me.LabelHeadBrennstoffe.Text = "Brennstoffe / Energie"
        '
        'LabelHeadPreise
        '
        Me.LabelHeadPreise.AutoSize = True
        Me.LabelHeadPreise.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadPreise.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadPreise.Location = New System.Drawing.Point(224, 18)
        Me.LabelHeadPreise.Margin = New System.Windows.Forms.Padding(3, 0, 3, 10)
        Me.LabelHeadPreise.Name = "LabelHeadPreise"
        Me.LabelHeadPreise.Size = New System.Drawing.Size(88, 15)
        Me.LabelHeadPreise.TabIndex = 31
        Me.LabelHeadPreise.Text = "Einheitspreise"
        '
        'NumericKostenHeizöl
        '
        Me.NumericKostenHeizöl.DecimalPlaces = 3
        Me.NumericKostenHeizöl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenHeizöl.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenHeizöl.Location = New System.Drawing.Point(227, 41)
        Me.NumericKostenHeizöl.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericKostenHeizöl.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericKostenHeizöl.Name = "NumericKostenHeizöl"
        Me.NumericKostenHeizöl.ReadOnly = True
        Me.NumericKostenHeizöl.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenHeizöl.TabIndex = 32
        Me.NumericKostenHeizöl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenHeizöl.Value = New Decimal(New Integer() {67, 0, 0, 131072})
        '
        'NumericKostenErdgas
        '
        Me.NumericKostenErdgas.DecimalPlaces = 3
        Me.NumericKostenErdgas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenErdgas.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenErdgas.Location = New System.Drawing.Point(227, 68)
        Me.NumericKostenErdgas.Maximum = New Decimal(New Integer() {500, 0, 0, 131072})
        Me.NumericKostenErdgas.Minimum = New Decimal(New Integer() {100, 0, 0, 196608})
        Me.NumericKostenErdgas.Name = "NumericKostenErdgas"
        Me.NumericKostenErdgas.ReadOnly = True
        Me.NumericKostenErdgas.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenErdgas.TabIndex = 33
        Me.NumericKostenErdgas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenErdgas.Value = New Decimal(New Integer() {625, 0, 0, 196608})
        '
        'NumericKostenFlüssiggas
        '
        Me.NumericKostenFlüssiggas.DecimalPlaces = 3
        Me.NumericKostenFlüssiggas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenFlüssiggas.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenFlüssiggas.Location = New System.Drawing.Point(227, 95)
        Me.NumericKostenFlüssiggas.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericKostenFlüssiggas.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericKostenFlüssiggas.Name = "NumericKostenFlüssiggas"
        Me.NumericKostenFlüssiggas.ReadOnly = True
        Me.NumericKostenFlüssiggas.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenFlüssiggas.TabIndex = 34
        Me.NumericKostenFlüssiggas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenFlüssiggas.Value = New Decimal(New Integer() {129, 0, 0, 131072})
        '
        'NumericKostenSteinkohle
        '
        Me.NumericKostenSteinkohle.DecimalPlaces = 3
        Me.NumericKostenSteinkohle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenSteinkohle.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenSteinkohle.Location = New System.Drawing.Point(227, 122)
        Me.NumericKostenSteinkohle.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericKostenSteinkohle.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericKostenSteinkohle.Name = "NumericKostenSteinkohle"
        Me.NumericKostenSteinkohle.ReadOnly = True
        Me.NumericKostenSteinkohle.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenSteinkohle.TabIndex = 35
        Me.NumericKostenSteinkohle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenSteinkohle.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'NumericKostenBraunkohle
        '
        Me.NumericKostenBraunkohle.DecimalPlaces = 3
        Me.NumericKostenBraunkohle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenBraunkohle.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenBraunkohle.Location = New System.Drawing.Point(227, 149)
        Me.NumericKostenBraunkohle.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericKostenBraunkohle.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericKostenBraunkohle.Name = "NumericKostenBraunkohle"
        Me.NumericKostenBraunkohle.ReadOnly = True
        Me.NumericKostenBraunkohle.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenBraunkohle.TabIndex = 36
        Me.NumericKostenBraunkohle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenBraunkohle.Value = New Decimal(New Integer() {27, 0, 0, 131072})
        '
        'NumericKostenKoks
        '
        Me.NumericKostenKoks.DecimalPlaces = 3
        Me.NumericKostenKoks.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenKoks.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenKoks.Location = New System.Drawing.Point(227, 176)
        Me.NumericKostenKoks.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericKostenKoks.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericKostenKoks.Name = "NumericKostenKoks"
        Me.NumericKostenKoks.ReadOnly = True
        Me.NumericKostenKoks.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenKoks.TabIndex = 37
        Me.NumericKostenKoks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenKoks.Value = New Decimal(New Integer() {30, 0, 0, 131072})
        '
        'NumericKostenPellets
        '
        Me.NumericKostenPellets.DecimalPlaces = 3
        Me.NumericKostenPellets.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenPellets.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenPellets.Location = New System.Drawing.Point(227, 203)
        Me.NumericKostenPellets.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericKostenPellets.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericKostenPellets.Name = "NumericKostenPellets"
        Me.NumericKostenPellets.ReadOnly = True
        Me.NumericKostenPellets.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenPellets.TabIndex = 38
        Me.NumericKostenPellets.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenPellets.Value = New Decimal(New Integer() {200, 0, 0, 196608})
        '
        'NumericKostenHolzhack
        '
        Me.NumericKostenHolzhack.DecimalPlaces = 3
        Me.NumericKostenHolzhack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenHolzhack.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenHolzhack.Location = New System.Drawing.Point(227, 230)
        Me.NumericKostenHolzhack.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericKostenHolzhack.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericKostenHolzhack.Name = "NumericKostenHolzhack"
        Me.NumericKostenHolzhack.ReadOnly = True
        Me.NumericKostenHolzhack.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenHolzhack.TabIndex = 39
        Me.NumericKostenHolzhack.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenHolzhack.Value = New Decimal(New Integer() {35, 0, 0, 0})
        '
        'NumericKostenStückholz
        '
        Me.NumericKostenStückholz.DecimalPlaces = 3
        Me.NumericKostenStückholz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenStückholz.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenStückholz.Location = New System.Drawing.Point(227, 255)
        Me.NumericKostenStückholz.Maximum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.NumericKostenStückholz.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericKostenStückholz.Name = "NumericKostenStückholz"
        Me.NumericKostenStückholz.ReadOnly = True
        Me.NumericKostenStückholz.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenStückholz.TabIndex = 40
        Me.NumericKostenStückholz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenStückholz.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'NumericKostenKWKfossil
        '
        Me.NumericKostenKWKfossil.DecimalPlaces = 3
        Me.NumericKostenKWKfossil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenKWKfossil.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenKWKfossil.Location = New System.Drawing.Point(227, 282)
        Me.NumericKostenKWKfossil.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericKostenKWKfossil.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenKWKfossil.Name = "NumericKostenKWKfossil"
        Me.NumericKostenKWKfossil.ReadOnly = True
        Me.NumericKostenKWKfossil.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenKWKfossil.TabIndex = 41
        Me.NumericKostenKWKfossil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenKWKfossil.Value = New Decimal(New Integer() {9, 0, 0, 131072})
        '
        'NumericKostenKWKerneuerbar
        '
        Me.NumericKostenKWKerneuerbar.DecimalPlaces = 3
        Me.NumericKostenKWKerneuerbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenKWKerneuerbar.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenKWKerneuerbar.Location = New System.Drawing.Point(227, 309)
        Me.NumericKostenKWKerneuerbar.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericKostenKWKerneuerbar.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenKWKerneuerbar.Name = "NumericKostenKWKerneuerbar"
        Me.NumericKostenKWKerneuerbar.ReadOnly = True
        Me.NumericKostenKWKerneuerbar.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenKWKerneuerbar.TabIndex = 42
        Me.NumericKostenKWKerneuerbar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenKWKerneuerbar.Value = New Decimal(New Integer() {9, 0, 0, 131072})
        '
        'NumericKostenHWfossil
        '
        Me.NumericKostenHWfossil.DecimalPlaces = 3
        Me.NumericKostenHWfossil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenHWfossil.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenHWfossil.Location = New System.Drawing.Point(227, 336)
        Me.NumericKostenHWfossil.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericKostenHWfossil.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenHWfossil.Name = "NumericKostenHWfossil"
        Me.NumericKostenHWfossil.ReadOnly = True
        Me.NumericKostenHWfossil.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenHWfossil.TabIndex = 43
        Me.NumericKostenHWfossil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenHWfossil.Value = New Decimal(New Integer() {9, 0, 0, 131072})
        '
        'NumericKostenHWerneuerbar
        '
        Me.NumericKostenHWerneuerbar.DecimalPlaces = 3
        Me.NumericKostenHWerneuerbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenHWerneuerbar.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenHWerneuerbar.Location = New System.Drawing.Point(227, 363)
        Me.NumericKostenHWerneuerbar.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericKostenHWerneuerbar.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericKostenHWerneuerbar.Name = "NumericKostenHWerneuerbar"
        Me.NumericKostenHWerneuerbar.ReadOnly = True
        Me.NumericKostenHWerneuerbar.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenHWerneuerbar.TabIndex = 44
        Me.NumericKostenHWerneuerbar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenHWerneuerbar.Value = New Decimal(New Integer() {9, 0, 0, 131072})
        '
        'NumericKostenStrom
        '
        Me.NumericKostenStrom.DecimalPlaces = 3
        Me.NumericKostenStrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenStrom.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericKostenStrom.Location = New System.Drawing.Point(227, 390)
        Me.NumericKostenStrom.Maximum = New Decimal(New Integer() {200, 0, 0, 131072})
        Me.NumericKostenStrom.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericKostenStrom.Name = "NumericKostenStrom"
        Me.NumericKostenStrom.ReadOnly = True
        Me.NumericKostenStrom.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenStrom.TabIndex = 45
        Me.NumericKostenStrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenStrom.Value = New Decimal(New Integer() {225, 0, 0, 196608})
        '
        'ButtonKostenStandard
        '
        Me.ButtonKostenStandard.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonKostenStandard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ButtonKostenStandard.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonKostenStandard.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonKostenStandard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonKostenStandard.Location = New System.Drawing.Point(27, 17)
        Me.ButtonKostenStandard.Name = "ButtonKostenStandard"
        Me.ButtonKostenStandard.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ButtonKostenStandard.Size = New System.Drawing.Size(235, 31)
        Me.ButtonKostenStandard.TabIndex = 46
        Me.ButtonKostenStandard.Text = "als Programmstandard übernehmen"
        Me.ButtonKostenStandard.UseVisualStyleBackColor = True
        '
        'ButtonKostenProjekt
        '
        Me.ButtonKostenProjekt.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonKostenProjekt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonKostenProjekt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonKostenProjekt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonKostenProjekt.Location = New System.Drawing.Point(306, 17)
        Me.ButtonKostenProjekt.Name = "ButtonKostenProjekt"
        Me.ButtonKostenProjekt.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ButtonKostenProjekt.Size = New System.Drawing.Size(231, 31)
        Me.ButtonKostenProjekt.TabIndex = 47
        Me.ButtonKostenProjekt.Text = "für aktuelles Projekt übernehmen"
        Me.ButtonKostenProjekt.UseVisualStyleBackColor = False
        '
        'LabelKostenEinheitStrom
        '
        Me.LabelKostenEinheitStrom.AutoSize = True
        Me.LabelKostenEinheitStrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitStrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitStrom.Location = New System.Drawing.Point(318, 392)
        Me.LabelKostenEinheitStrom.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitStrom.Name = "LabelKostenEinheitStrom"
        Me.LabelKostenEinheitStrom.Size = New System.Drawing.Size(47, 15)
        Me.LabelKostenEinheitStrom.TabIndex = 61
        Me.LabelKostenEinheitStrom.Text = "€ / kWh"
        '
        'LabelKostenEinheitHWerneuerbar
        '
        Me.LabelKostenEinheitHWerneuerbar.AutoSize = True
        Me.LabelKostenEinheitHWerneuerbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitHWerneuerbar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitHWerneuerbar.Location = New System.Drawing.Point(318, 365)
        Me.LabelKostenEinheitHWerneuerbar.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitHWerneuerbar.Name = "LabelKostenEinheitHWerneuerbar"
        Me.LabelKostenEinheitHWerneuerbar.Size = New System.Drawing.Size(47, 15)
        Me.LabelKostenEinheitHWerneuerbar.TabIndex = 60
        Me.LabelKostenEinheitHWerneuerbar.Text = "€ / kWh"
        '
        'LabelKostenEinheitHWfossil
        '
        Me.LabelKostenEinheitHWfossil.AutoSize = True
        Me.LabelKostenEinheitHWfossil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitHWfossil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitHWfossil.Location = New System.Drawing.Point(318, 338)
        Me.LabelKostenEinheitHWfossil.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitHWfossil.Name = "LabelKostenEinheitHWfossil"
        Me.LabelKostenEinheitHWfossil.Size = New System.Drawing.Size(47, 15)
        Me.LabelKostenEinheitHWfossil.TabIndex = 59
        Me.LabelKostenEinheitHWfossil.Text = "€ / kWh"
        '
        'LabelKostenEinheitKWKerneuerbar
        '
        Me.LabelKostenEinheitKWKerneuerbar.AutoSize = True
        Me.LabelKostenEinheitKWKerneuerbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitKWKerneuerbar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitKWKerneuerbar.Location = New System.Drawing.Point(318, 311)
        Me.LabelKostenEinheitKWKerneuerbar.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitKWKerneuerbar.Name = "LabelKostenEinheitKWKerneuerbar"
        Me.LabelKostenEinheitKWKerneuerbar.Size = New System.Drawing.Size(47, 15)
        Me.LabelKostenEinheitKWKerneuerbar.TabIndex = 58
        Me.LabelKostenEinheitKWKerneuerbar.Text = "€ / kWh"
        '
        'LabelKostenEinheitKWKfossil
        '
        Me.LabelKostenEinheitKWKfossil.AutoSize = True
        Me.LabelKostenEinheitKWKfossil.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitKWKfossil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitKWKfossil.Location = New System.Drawing.Point(318, 284)
        Me.LabelKostenEinheitKWKfossil.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitKWKfossil.Name = "LabelKostenEinheitKWKfossil"
        Me.LabelKostenEinheitKWKfossil.Size = New System.Drawing.Size(47, 15)
        Me.LabelKostenEinheitKWKfossil.TabIndex = 57
        Me.LabelKostenEinheitKWKfossil.Text = "€ / kWh"
        '
        'LabelKostenEinheitStückholz
        '
        Me.LabelKostenEinheitStückholz.AutoSize = True
        Me.LabelKostenEinheitStückholz.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitStückholz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitStückholz.Location = New System.Drawing.Point(318, 257)
        Me.LabelKostenEinheitStückholz.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitStückholz.Name = "LabelKostenEinheitStückholz"
        Me.LabelKostenEinheitStückholz.Size = New System.Drawing.Size(103, 15)
        Me.LabelKostenEinheitStückholz.TabIndex = 56
        Me.LabelKostenEinheitStückholz.Text = "€ / RM (gestapelt)"
        '
        'LabelKostenEinheitHolzhack
        '
        Me.LabelKostenEinheitHolzhack.AutoSize = True
        Me.LabelKostenEinheitHolzhack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitHolzhack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitHolzhack.Location = New System.Drawing.Point(318, 232)
        Me.LabelKostenEinheitHolzhack.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitHolzhack.Name = "LabelKostenEinheitHolzhack"
        Me.LabelKostenEinheitHolzhack.Size = New System.Drawing.Size(117, 15)
        Me.LabelKostenEinheitHolzhack.TabIndex = 55
        Me.LabelKostenEinheitHolzhack.Text = "€ / SRM (geschüttet)"
        '
        'LabelKostenEinheitPellets
        '
        Me.LabelKostenEinheitPellets.AutoSize = True
        Me.LabelKostenEinheitPellets.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitPellets.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitPellets.Location = New System.Drawing.Point(318, 205)
        Me.LabelKostenEinheitPellets.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitPellets.Name = "LabelKostenEinheitPellets"
        Me.LabelKostenEinheitPellets.Size = New System.Drawing.Size(36, 15)
        Me.LabelKostenEinheitPellets.TabIndex = 54
        Me.LabelKostenEinheitPellets.Text = "€ / kg"
        '
        'LabelKostenEinheitKoks
        '
        Me.LabelKostenEinheitKoks.AutoSize = True
        Me.LabelKostenEinheitKoks.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitKoks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitKoks.Location = New System.Drawing.Point(318, 178)
        Me.LabelKostenEinheitKoks.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitKoks.Name = "LabelKostenEinheitKoks"
        Me.LabelKostenEinheitKoks.Size = New System.Drawing.Size(36, 15)
        Me.LabelKostenEinheitKoks.TabIndex = 53
        Me.LabelKostenEinheitKoks.Text = "€ / kg"
        '
        'LabelKostenEinheitBraunkohle
        '
        Me.LabelKostenEinheitBraunkohle.AutoSize = True
        Me.LabelKostenEinheitBraunkohle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitBraunkohle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitBraunkohle.Location = New System.Drawing.Point(318, 151)
        Me.LabelKostenEinheitBraunkohle.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitBraunkohle.Name = "LabelKostenEinheitBraunkohle"
        Me.LabelKostenEinheitBraunkohle.Size = New System.Drawing.Size(36, 15)
        Me.LabelKostenEinheitBraunkohle.TabIndex = 52
        Me.LabelKostenEinheitBraunkohle.Text = "€ / kg"
        '
        'LabelKostenEinheitSteinkohle
        '
        Me.LabelKostenEinheitSteinkohle.AutoSize = True
        Me.LabelKostenEinheitSteinkohle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitSteinkohle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitSteinkohle.Location = New System.Drawing.Point(318, 124)
        Me.LabelKostenEinheitSteinkohle.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitSteinkohle.Name = "LabelKostenEinheitSteinkohle"
        Me.LabelKostenEinheitSteinkohle.Size = New System.Drawing.Size(36, 15)
        Me.LabelKostenEinheitSteinkohle.TabIndex = 51
        Me.LabelKostenEinheitSteinkohle.Text = "€ / kg"
        '
        'LabelKostenEinheitFlüssiggas
        '
        Me.LabelKostenEinheitFlüssiggas.AutoSize = True
        Me.LabelKostenEinheitFlüssiggas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitFlüssiggas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitFlüssiggas.Location = New System.Drawing.Point(318, 97)
        Me.LabelKostenEinheitFlüssiggas.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitFlüssiggas.Name = "LabelKostenEinheitFlüssiggas"
        Me.LabelKostenEinheitFlüssiggas.Size = New System.Drawing.Size(36, 15)
        Me.LabelKostenEinheitFlüssiggas.TabIndex = 50
        Me.LabelKostenEinheitFlüssiggas.Text = "€ / kg"
        '
        'LabelKostenEinheitErdgas
        '
        Me.LabelKostenEinheitErdgas.AutoSize = True
        Me.LabelKostenEinheitErdgas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitErdgas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitErdgas.Location = New System.Drawing.Point(318, 70)
        Me.LabelKostenEinheitErdgas.Margin = New System.Windows.Forms.Padding(3, 15, 3, 0)
        Me.LabelKostenEinheitErdgas.Name = "LabelKostenEinheitErdgas"
        Me.LabelKostenEinheitErdgas.Size = New System.Drawing.Size(41, 15)
        Me.LabelKostenEinheitErdgas.TabIndex = 49
        Me.LabelKostenEinheitErdgas.Text = "€ / m3"
        '
        'LabelKostenEinheitHeizöl
        '
        Me.LabelKostenEinheitHeizöl.AutoSize = True
        Me.LabelKostenEinheitHeizöl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenEinheitHeizöl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenEinheitHeizöl.Location = New System.Drawing.Point(318, 43)
        Me.LabelKostenEinheitHeizöl.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.LabelKostenEinheitHeizöl.Name = "LabelKostenEinheitHeizöl"
        Me.LabelKostenEinheitHeizöl.Size = New System.Drawing.Size(47, 15)
        Me.LabelKostenEinheitHeizöl.TabIndex = 48
        Me.LabelKostenEinheitHeizöl.Text = "€ / Liter"
        '
        'LabelHeadTeuerung
        '
        Me.LabelHeadTeuerung.AutoSize = True
        Me.LabelHeadTeuerung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHeadTeuerung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelHeadTeuerung.Location = New System.Drawing.Point(490, 18)
        Me.LabelHeadTeuerung.Margin = New System.Windows.Forms.Padding(3, 0, 3, 10)
        Me.LabelHeadTeuerung.Name = "LabelHeadTeuerung"
        Me.LabelHeadTeuerung.Size = New System.Drawing.Size(191, 15)
        Me.LabelHeadTeuerung.TabIndex = 62
        Me.LabelHeadTeuerung.Text = "Energiepreissteigerung pro Jahr"
        '
        'NumericKostenTeuerung
        '
        Me.NumericKostenTeuerung.DecimalPlaces = 1
        Me.NumericKostenTeuerung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericKostenTeuerung.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericKostenTeuerung.Location = New System.Drawing.Point(493, 41)
        Me.NumericKostenTeuerung.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericKostenTeuerung.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericKostenTeuerung.Name = "NumericKostenTeuerung"
        Me.NumericKostenTeuerung.ReadOnly = True
        Me.NumericKostenTeuerung.Size = New System.Drawing.Size(85, 21)
        Me.NumericKostenTeuerung.TabIndex = 63
        Me.NumericKostenTeuerung.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericKostenTeuerung.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'LabelKostenTeuerung
        '
        Me.LabelKostenTeuerung.AutoSize = True
        Me.LabelKostenTeuerung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelKostenTeuerung.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelKostenTeuerung.Location = New System.Drawing.Point(584, 43)
        Me.LabelKostenTeuerung.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.LabelKostenTeuerung.Name = "LabelKostenTeuerung"
        Me.LabelKostenTeuerung.Size = New System.Drawing.Size(18, 15)
        Me.LabelKostenTeuerung.TabIndex = 64
        Me.LabelKostenTeuerung.Text = "%"
        '
        'ButtonKostenClose
        '
        Me.ButtonKostenClose.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonKostenClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonKostenClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonKostenClose.Location = New System.Drawing.Point(567, 17)
        Me.ButtonKostenClose.Name = "ButtonKostenClose"
        Me.ButtonKostenClose.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ButtonKostenClose.Size = New System.Drawing.Size(111, 31)
        Me.ButtonKostenClose.TabIndex = 66
        Me.ButtonKostenClose.Text = "Schließen"
        Me.ButtonKostenClose.UseVisualStyleBackColor = False
        '
        'PanelBrennstoffButton
        '
        Me.PanelBrennstoffButton.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelBrennstoffButton.Controls.Add(Me.ButtonKostenClose)
        Me.PanelBrennstoffButton.Controls.Add(Me.ButtonKostenProjekt)
        Me.PanelBrennstoffButton.Controls.Add(Me.ButtonKostenStandard)
        Me.PanelBrennstoffButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBrennstoffButton.Location = New System.Drawing.Point(0, 428)
        Me.PanelBrennstoffButton.Name = "PanelBrennstoffButton"
        Me.PanelBrennstoffButton.Size = New System.Drawing.Size(714, 64)
        Me.PanelBrennstoffButton.TabIndex = 67
        '
        'BrennstoffdatenForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(714, 492)
        Me.Controls.Add(Me.PanelBrennstoffButton)
        Me.Controls.Add(Me.LabelKostenTeuerung)
        Me.Controls.Add(Me.NumericKostenTeuerung)
        Me.Controls.Add(Me.LabelHeadTeuerung)
        Me.Controls.Add(Me.LabelKostenEinheitStrom)
        Me.Controls.Add(Me.LabelKostenEinheitHWerneuerbar)
        Me.Controls.Add(Me.LabelKostenEinheitHWfossil)
        Me.Controls.Add(Me.LabelKostenEinheitKWKerneuerbar)
        Me.Controls.Add(Me.LabelKostenEinheitKWKfossil)
        Me.Controls.Add(Me.LabelKostenEinheitStückholz)
        Me.Controls.Add(Me.LabelKostenEinheitHolzhack)
        Me.Controls.Add(Me.LabelKostenEinheitPellets)
        Me.Controls.Add(Me.LabelKostenEinheitKoks)
        Me.Controls.Add(Me.LabelKostenEinheitBraunkohle)
        Me.Controls.Add(Me.LabelKostenEinheitSteinkohle)
        Me.Controls.Add(Me.LabelKostenEinheitFlüssiggas)
        Me.Controls.Add(Me.LabelKostenEinheitErdgas)
        Me.Controls.Add(Me.LabelKostenEinheitHeizöl)
        Me.Controls.Add(Me.NumericKostenStrom)
        Me.Controls.Add(Me.NumericKostenHWerneuerbar)
        Me.Controls.Add(Me.NumericKostenHWfossil)
        Me.Controls.Add(Me.NumericKostenKWKerneuerbar)
        Me.Controls.Add(Me.NumericKostenKWKfossil)
        Me.Controls.Add(Me.NumericKostenStückholz)
        Me.Controls.Add(Me.NumericKostenHolzhack)
        Me.Controls.Add(Me.NumericKostenPellets)
        Me.Controls.Add(Me.NumericKostenKoks)
        Me.Controls.Add(Me.NumericKostenBraunkohle)
        Me.Controls.Add(Me.NumericKostenSteinkohle)
        Me.Controls.Add(Me.NumericKostenFlüssiggas)
        Me.Controls.Add(Me.NumericKostenErdgas)
        Me.Controls.Add(Me.NumericKostenHeizöl)
        Me.Controls.Add(Me.LabelHeadPreise)
        Me.Controls.Add(Me.LabelHeadBrennstoffe)
        Me.Controls.Add(Me.LabelKostenStrom)
        Me.Controls.Add(Me.LabelKostenHWerneuerbar)
        Me.Controls.Add(Me.LabelKostenHWfossil)
        Me.Controls.Add(Me.LabelKostenKWKerneuerbar)
        Me.Controls.Add(Me.LabelKostenKWKfossil)
        Me.Controls.Add(Me.LabelKostenStückholz)
        Me.Controls.Add(Me.LabelKostenHolzhack)
        Me.Controls.Add(Me.LabelKostenPellets)
        Me.Controls.Add(Me.LabelKostenKoks)
        Me.Controls.Add(Me.LabelKostenBraunkohle)
        Me.Controls.Add(Me.LabelKostenSteinkohle)
        Me.Controls.Add(Me.LabelKostenFlüssiggas)
        Me.Controls.Add(Me.LabelKostenErdgas)
        Me.Controls.Add(Me.LabelKostenHeizöl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(730, 530)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(730, 530)
        Me.Name = "BrennstoffdatenForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brennstoffe"
        CType(Me.NumericKostenHeizöl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenErdgas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenFlüssiggas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenSteinkohle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenBraunkohle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenKoks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenPellets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenHolzhack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenStückholz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenKWKfossil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenKWKerneuerbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenHWfossil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenHWerneuerbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenStrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericKostenTeuerung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBrennstoffButton.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelKostenHolzhack As System.Windows.Forms.Label
    Friend WithEvents LabelKostenPellets As System.Windows.Forms.Label
    Friend WithEvents LabelKostenKoks As System.Windows.Forms.Label
    Friend WithEvents LabelKostenBraunkohle As System.Windows.Forms.Label
    Friend WithEvents LabelKostenSteinkohle As System.Windows.Forms.Label
    Friend WithEvents LabelKostenFlüssiggas As System.Windows.Forms.Label
    Friend WithEvents LabelKostenErdgas As System.Windows.Forms.Label
    Friend WithEvents LabelKostenHeizöl As System.Windows.Forms.Label
    Friend WithEvents LabelKostenStrom As System.Windows.Forms.Label
    Friend WithEvents LabelKostenHWerneuerbar As System.Windows.Forms.Label
    Friend WithEvents LabelKostenHWfossil As System.Windows.Forms.Label
    Friend WithEvents LabelKostenKWKerneuerbar As System.Windows.Forms.Label
    Friend WithEvents LabelKostenKWKfossil As System.Windows.Forms.Label
    Friend WithEvents LabelKostenStückholz As System.Windows.Forms.Label
    Friend WithEvents LabelHeadBrennstoffe As System.Windows.Forms.Label
    Friend WithEvents LabelHeadPreise As System.Windows.Forms.Label
    Friend WithEvents NumericKostenHeizöl As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenErdgas As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenFlüssiggas As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenSteinkohle As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenBraunkohle As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenKoks As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenPellets As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenHolzhack As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenStückholz As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenKWKfossil As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenKWKerneuerbar As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenHWfossil As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenHWerneuerbar As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericKostenStrom As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonKostenStandard As System.Windows.Forms.Button
    Friend WithEvents ButtonKostenProjekt As System.Windows.Forms.Button
    Friend WithEvents LabelKostenEinheitStrom As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitHWerneuerbar As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitHWfossil As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitKWKerneuerbar As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitKWKfossil As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitStückholz As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitHolzhack As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitPellets As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitKoks As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitBraunkohle As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitSteinkohle As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitFlüssiggas As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitErdgas As System.Windows.Forms.Label
    Friend WithEvents LabelKostenEinheitHeizöl As System.Windows.Forms.Label
    Friend WithEvents LabelHeadTeuerung As System.Windows.Forms.Label
    Friend WithEvents NumericKostenTeuerung As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelKostenTeuerung As System.Windows.Forms.Label
    Friend WithEvents ButtonKostenClose As System.Windows.Forms.Button
    Friend WithEvents PanelBrennstoffButton As System.Windows.Forms.Panel
End Class
