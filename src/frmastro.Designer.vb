<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmastro
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmastro))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.DP1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chke = New System.Windows.Forms.CheckBox
        Me.chkd = New System.Windows.Forms.CheckBox
        Me.chkc = New System.Windows.Forms.CheckBox
        Me.chkb = New System.Windows.Forms.CheckBox
        Me.chkA = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.intervalle = New System.Windows.Forms.NumericUpDown
        Me.DureeE = New System.Windows.Forms.NumericUpDown
        Me.qtE = New System.Windows.Forms.NumericUpDown
        Me.DureeD = New System.Windows.Forms.NumericUpDown
        Me.qtD = New System.Windows.Forms.NumericUpDown
        Me.DureeC = New System.Windows.Forms.NumericUpDown
        Me.qtC = New System.Windows.Forms.NumericUpDown
        Me.DureeB = New System.Windows.Forms.NumericUpDown
        Me.qtB = New System.Windows.Forms.NumericUpDown
        Me.DureeA = New System.Windows.Forms.NumericUpDown
        Me.qtA = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdSTOP = New System.Windows.Forms.Button
        Me.cmdend = New System.Windows.Forms.Button
        Me.cmdGO = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdfermeture = New System.Windows.Forms.Button
        Me.cmdouverture = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdaide = New System.Windows.Forms.Button
        Me.lblencours = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbldecompte = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblreste = New System.Windows.Forms.Label
        Me.lblheurefin = New System.Windows.Forms.Label
        Me.cmbport = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Timer_manuel = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_auto = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_intervalle = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkbeep = New System.Windows.Forms.CheckBox
        Me.Timerhorloge = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.intervalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DureeE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qtE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DureeD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qtD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DureeC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qtC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DureeB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qtB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DureeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qtA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPort1
        '
        Me.SerialPort1.PortName = "COM10"
        '
        'DP1
        '
        Me.DP1.AutoSize = True
        Me.DP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DP1.Location = New System.Drawing.Point(154, 25)
        Me.DP1.Name = "DP1"
        Me.DP1.Size = New System.Drawing.Size(137, 15)
        Me.DP1.TabIndex = 3
        Me.DP1.Text = "Durée de la pose 1 :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(154, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Durée de la pose 2 :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(154, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Durée de la pose 3 :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(154, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Durée de la pose 4 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(154, 169)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Durée de la pose 5 :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(56, 219)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(217, 16)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Intervalle entre chaque pose : "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chke)
        Me.GroupBox1.Controls.Add(Me.chkd)
        Me.GroupBox1.Controls.Add(Me.chkc)
        Me.GroupBox1.Controls.Add(Me.chkb)
        Me.GroupBox1.Controls.Add(Me.chkA)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.intervalle)
        Me.GroupBox1.Controls.Add(Me.DureeE)
        Me.GroupBox1.Controls.Add(Me.qtE)
        Me.GroupBox1.Controls.Add(Me.DureeD)
        Me.GroupBox1.Controls.Add(Me.qtD)
        Me.GroupBox1.Controls.Add(Me.DureeC)
        Me.GroupBox1.Controls.Add(Me.qtC)
        Me.GroupBox1.Controls.Add(Me.DureeB)
        Me.GroupBox1.Controls.Add(Me.qtB)
        Me.GroupBox1.Controls.Add(Me.DureeA)
        Me.GroupBox1.Controls.Add(Me.qtA)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.DP1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Silver
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 259)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Durée"
        '
        'chke
        '
        Me.chke.AutoCheck = False
        Me.chke.AutoSize = True
        Me.chke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chke.Location = New System.Drawing.Point(439, 171)
        Me.chke.Name = "chke"
        Me.chke.Size = New System.Drawing.Size(15, 14)
        Me.chke.TabIndex = 14
        Me.chke.UseVisualStyleBackColor = True
        '
        'chkd
        '
        Me.chkd.AutoCheck = False
        Me.chkd.AutoSize = True
        Me.chkd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkd.Location = New System.Drawing.Point(439, 135)
        Me.chkd.Name = "chkd"
        Me.chkd.Size = New System.Drawing.Size(15, 14)
        Me.chkd.TabIndex = 14
        Me.chkd.UseVisualStyleBackColor = True
        '
        'chkc
        '
        Me.chkc.AutoCheck = False
        Me.chkc.AutoSize = True
        Me.chkc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkc.Location = New System.Drawing.Point(439, 98)
        Me.chkc.Name = "chkc"
        Me.chkc.Size = New System.Drawing.Size(15, 14)
        Me.chkc.TabIndex = 14
        Me.chkc.UseVisualStyleBackColor = True
        '
        'chkb
        '
        Me.chkb.AutoCheck = False
        Me.chkb.AutoSize = True
        Me.chkb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkb.Location = New System.Drawing.Point(439, 63)
        Me.chkb.Name = "chkb"
        Me.chkb.Size = New System.Drawing.Size(15, 14)
        Me.chkb.TabIndex = 14
        Me.chkb.UseVisualStyleBackColor = True
        '
        'chkA
        '
        Me.chkA.AutoCheck = False
        Me.chkA.AutoSize = True
        Me.chkA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkA.Location = New System.Drawing.Point(439, 25)
        Me.chkA.Name = "chkA"
        Me.chkA.Size = New System.Drawing.Size(15, 14)
        Me.chkA.TabIndex = 14
        Me.chkA.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(371, 221)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "secondes"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(371, 170)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "secondes"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(371, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "secondes"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(371, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "secondes"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(371, 26)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 13)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "secondes"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(371, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "secondes"
        '
        'intervalle
        '
        Me.intervalle.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.intervalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intervalle.ForeColor = System.Drawing.SystemColors.Window
        Me.intervalle.Location = New System.Drawing.Point(294, 217)
        Me.intervalle.Name = "intervalle"
        Me.intervalle.Size = New System.Drawing.Size(71, 21)
        Me.intervalle.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.intervalle, "Intervalle de temps entre chaque prise de vue")
        Me.intervalle.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'DureeE
        '
        Me.DureeE.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.DureeE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DureeE.ForeColor = System.Drawing.SystemColors.Window
        Me.DureeE.Location = New System.Drawing.Point(294, 166)
        Me.DureeE.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.DureeE.Name = "DureeE"
        Me.DureeE.Size = New System.Drawing.Size(71, 21)
        Me.DureeE.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.DureeE, "Durée prise de vue E")
        '
        'qtE
        '
        Me.qtE.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.qtE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtE.ForeColor = System.Drawing.SystemColors.Window
        Me.qtE.Location = New System.Drawing.Point(85, 166)
        Me.qtE.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.qtE.Name = "qtE"
        Me.qtE.Size = New System.Drawing.Size(55, 21)
        Me.qtE.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.qtE, "Nombre d'images de la série E")
        '
        'DureeD
        '
        Me.DureeD.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.DureeD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DureeD.ForeColor = System.Drawing.SystemColors.Window
        Me.DureeD.Location = New System.Drawing.Point(294, 130)
        Me.DureeD.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.DureeD.Name = "DureeD"
        Me.DureeD.Size = New System.Drawing.Size(71, 21)
        Me.DureeD.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.DureeD, "Durée prise de vue D")
        '
        'qtD
        '
        Me.qtD.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.qtD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtD.ForeColor = System.Drawing.SystemColors.Window
        Me.qtD.Location = New System.Drawing.Point(85, 130)
        Me.qtD.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.qtD.Name = "qtD"
        Me.qtD.Size = New System.Drawing.Size(55, 21)
        Me.qtD.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.qtD, "Nombre d'images de la série D")
        '
        'DureeC
        '
        Me.DureeC.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.DureeC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DureeC.ForeColor = System.Drawing.SystemColors.Window
        Me.DureeC.Location = New System.Drawing.Point(294, 94)
        Me.DureeC.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.DureeC.Name = "DureeC"
        Me.DureeC.Size = New System.Drawing.Size(71, 21)
        Me.DureeC.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.DureeC, "Durée prise de vue C")
        '
        'qtC
        '
        Me.qtC.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.qtC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtC.ForeColor = System.Drawing.SystemColors.Window
        Me.qtC.Location = New System.Drawing.Point(85, 94)
        Me.qtC.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.qtC.Name = "qtC"
        Me.qtC.Size = New System.Drawing.Size(55, 21)
        Me.qtC.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.qtC, "Nombre d'images de la série C")
        '
        'DureeB
        '
        Me.DureeB.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.DureeB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DureeB.ForeColor = System.Drawing.SystemColors.Window
        Me.DureeB.Location = New System.Drawing.Point(294, 58)
        Me.DureeB.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.DureeB.Name = "DureeB"
        Me.DureeB.Size = New System.Drawing.Size(71, 21)
        Me.DureeB.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.DureeB, "Durée prise de vue B")
        '
        'qtB
        '
        Me.qtB.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.qtB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtB.ForeColor = System.Drawing.SystemColors.Window
        Me.qtB.Location = New System.Drawing.Point(85, 58)
        Me.qtB.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.qtB.Name = "qtB"
        Me.qtB.Size = New System.Drawing.Size(55, 21)
        Me.qtB.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.qtB, "Nombre d'images de la série B")
        '
        'DureeA
        '
        Me.DureeA.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.DureeA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DureeA.ForeColor = System.Drawing.SystemColors.Window
        Me.DureeA.Location = New System.Drawing.Point(294, 22)
        Me.DureeA.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.DureeA.Name = "DureeA"
        Me.DureeA.Size = New System.Drawing.Size(71, 21)
        Me.DureeA.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.DureeA, "Durée prise de vue A")
        '
        'qtA
        '
        Me.qtA.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.qtA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtA.ForeColor = System.Drawing.Color.White
        Me.qtA.Location = New System.Drawing.Point(85, 22)
        Me.qtA.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.qtA.Name = "qtA"
        Me.qtA.Size = New System.Drawing.Size(55, 21)
        Me.qtA.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.qtA, "Nombre d'images de la série A")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 15)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "E - Qté 5 :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 15)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "D - Qté 4 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 97)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 15)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "C - Qté 3 :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 15)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "B - Qté 2 :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(10, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "A - Qté 1 :"
        '
        'cmdSTOP
        '
        Me.cmdSTOP.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmdSTOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSTOP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdSTOP.Location = New System.Drawing.Point(371, 19)
        Me.cmdSTOP.Name = "cmdSTOP"
        Me.cmdSTOP.Size = New System.Drawing.Size(92, 29)
        Me.cmdSTOP.TabIndex = 7
        Me.cmdSTOP.Text = "STOP"
        Me.ToolTip1.SetToolTip(Me.cmdSTOP, "Arrêter les poses")
        Me.cmdSTOP.UseVisualStyleBackColor = False
        '
        'cmdend
        '
        Me.cmdend.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmdend.ForeColor = System.Drawing.Color.White
        Me.cmdend.Location = New System.Drawing.Point(85, 20)
        Me.cmdend.Name = "cmdend"
        Me.cmdend.Size = New System.Drawing.Size(90, 27)
        Me.cmdend.TabIndex = 8
        Me.cmdend.Text = "Quitter"
        Me.ToolTip1.SetToolTip(Me.cmdend, "Quitter le programme")
        Me.cmdend.UseVisualStyleBackColor = False
        '
        'cmdGO
        '
        Me.cmdGO.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmdGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGO.ForeColor = System.Drawing.Color.Lime
        Me.cmdGO.Location = New System.Drawing.Point(239, 19)
        Me.cmdGO.Name = "cmdGO"
        Me.cmdGO.Size = New System.Drawing.Size(97, 29)
        Me.cmdGO.TabIndex = 9
        Me.cmdGO.Text = "GO !"
        Me.ToolTip1.SetToolTip(Me.cmdGO, "Lancer les poses")
        Me.cmdGO.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdfermeture)
        Me.GroupBox2.Controls.Add(Me.cmdouverture)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Silver
        Me.GroupBox2.Location = New System.Drawing.Point(506, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(111, 129)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Manuel"
        '
        'cmdfermeture
        '
        Me.cmdfermeture.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmdfermeture.Enabled = False
        Me.cmdfermeture.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cmdfermeture.Location = New System.Drawing.Point(18, 80)
        Me.cmdfermeture.Name = "cmdfermeture"
        Me.cmdfermeture.Size = New System.Drawing.Size(74, 28)
        Me.cmdfermeture.TabIndex = 0
        Me.cmdfermeture.Text = "Fermeture"
        Me.ToolTip1.SetToolTip(Me.cmdfermeture, "Arrêt déclenchement")
        Me.cmdfermeture.UseVisualStyleBackColor = False
        '
        'cmdouverture
        '
        Me.cmdouverture.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmdouverture.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cmdouverture.Location = New System.Drawing.Point(18, 28)
        Me.cmdouverture.Name = "cmdouverture"
        Me.cmdouverture.Size = New System.Drawing.Size(74, 28)
        Me.cmdouverture.TabIndex = 0
        Me.cmdouverture.Text = "Ouverture"
        Me.ToolTip1.SetToolTip(Me.cmdouverture, "Déclenchement")
        Me.cmdouverture.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdaide)
        Me.GroupBox3.Controls.Add(Me.cmdend)
        Me.GroupBox3.Controls.Add(Me.cmdSTOP)
        Me.GroupBox3.Controls.Add(Me.cmdGO)
        Me.GroupBox3.ForeColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Location = New System.Drawing.Point(12, 277)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(488, 64)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Commandes"
        '
        'cmdaide
        '
        Me.cmdaide.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmdaide.Location = New System.Drawing.Point(13, 21)
        Me.cmdaide.Name = "cmdaide"
        Me.cmdaide.Size = New System.Drawing.Size(30, 27)
        Me.cmdaide.TabIndex = 15
        Me.cmdaide.Text = "?"
        Me.cmdaide.UseVisualStyleBackColor = False
        '
        'lblencours
        '
        Me.lblencours.AutoSize = True
        Me.lblencours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblencours.Location = New System.Drawing.Point(6, 25)
        Me.lblencours.Name = "lblencours"
        Me.lblencours.Size = New System.Drawing.Size(83, 15)
        Me.lblencours.TabIndex = 13
        Me.lblencours.Text = "En cours : A"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.lbldecompte)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.lblreste)
        Me.GroupBox4.Controls.Add(Me.lblencours)
        Me.GroupBox4.ForeColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Location = New System.Drawing.Point(506, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(111, 180)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Informations"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(49, 155)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "secondes"
        '
        'lbldecompte
        '
        Me.lbldecompte.AutoSize = True
        Me.lbldecompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldecompte.Location = New System.Drawing.Point(28, 117)
        Me.lbldecompte.Name = "lbldecompte"
        Me.lbldecompte.Size = New System.Drawing.Size(51, 25)
        Me.lbldecompte.TabIndex = 15
        Me.lbldecompte.Text = "200"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Décompte :"
        '
        'lblreste
        '
        Me.lblreste.AutoSize = True
        Me.lblreste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreste.Location = New System.Drawing.Point(6, 59)
        Me.lblreste.Name = "lblreste"
        Me.lblreste.Size = New System.Drawing.Size(81, 13)
        Me.lblreste.TabIndex = 14
        Me.lblreste.Text = "Reste 10 poses"
        '
        'lblheurefin
        '
        Me.lblheurefin.AutoSize = True
        Me.lblheurefin.ForeColor = System.Drawing.Color.LightGray
        Me.lblheurefin.Location = New System.Drawing.Point(13, 355)
        Me.lblheurefin.Name = "lblheurefin"
        Me.lblheurefin.Size = New System.Drawing.Size(0, 13)
        Me.lblheurefin.TabIndex = 13
        '
        'cmbport
        '
        Me.cmbport.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmbport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbport.ForeColor = System.Drawing.SystemColors.Window
        Me.cmbport.FormattingEnabled = True
        Me.cmbport.Location = New System.Drawing.Point(515, 351)
        Me.cmbport.Name = "cmbport"
        Me.cmbport.Size = New System.Drawing.Size(93, 23)
        Me.cmbport.Sorted = True
        Me.cmbport.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.cmbport, "Indiquez le port COM du déclencheur.")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.LightGray
        Me.Label11.Location = New System.Drawing.Point(427, 356)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Connecté sur "
        '
        'Timer_manuel
        '
        Me.Timer_manuel.Interval = 1000
        '
        'Timer_auto
        '
        Me.Timer_auto.Interval = 1000
        '
        'Timer_intervalle
        '
        Me.Timer_intervalle.Interval = 1000
        '
        'chkbeep
        '
        Me.chkbeep.AutoSize = True
        Me.chkbeep.ForeColor = System.Drawing.Color.LightGray
        Me.chkbeep.Location = New System.Drawing.Point(353, 355)
        Me.chkbeep.Name = "chkbeep"
        Me.chkbeep.Size = New System.Drawing.Size(54, 17)
        Me.chkbeep.TabIndex = 15
        Me.chkbeep.Text = "BEEP"
        Me.ToolTip1.SetToolTip(Me.chkbeep, "Déclencher un beep à la fin des  séries de pose.")
        Me.chkbeep.UseVisualStyleBackColor = True
        '
        'Timerhorloge
        '
        Me.Timerhorloge.Enabled = True
        Me.Timerhorloge.Interval = 1000
        '
        'frmastro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(625, 383)
        Me.Controls.Add(Me.chkbeep)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmbport)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblheurefin)
        Me.Controls.Add(Me.GroupBox3)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmastro"
        Me.Text = "EOS-Astro"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.intervalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DureeE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qtE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DureeD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qtD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DureeC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qtC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DureeB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qtB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DureeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qtA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents DP1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSTOP As System.Windows.Forms.Button
    Friend WithEvents cmdend As System.Windows.Forms.Button
    Friend WithEvents cmdGO As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdfermeture As System.Windows.Forms.Button
    Friend WithEvents cmdouverture As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents qtA As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents intervalle As System.Windows.Forms.NumericUpDown
    Friend WithEvents DureeE As System.Windows.Forms.NumericUpDown
    Friend WithEvents qtE As System.Windows.Forms.NumericUpDown
    Friend WithEvents DureeD As System.Windows.Forms.NumericUpDown
    Friend WithEvents qtD As System.Windows.Forms.NumericUpDown
    Friend WithEvents DureeC As System.Windows.Forms.NumericUpDown
    Friend WithEvents qtC As System.Windows.Forms.NumericUpDown
    Friend WithEvents DureeB As System.Windows.Forms.NumericUpDown
    Friend WithEvents qtB As System.Windows.Forms.NumericUpDown
    Friend WithEvents DureeA As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblencours As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblreste As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbldecompte As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblheurefin As System.Windows.Forms.Label
    Friend WithEvents cmbport As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Timer_manuel As System.Windows.Forms.Timer
    Friend WithEvents Timer_auto As System.Windows.Forms.Timer
    Friend WithEvents chkA As System.Windows.Forms.CheckBox
    Friend WithEvents chke As System.Windows.Forms.CheckBox
    Friend WithEvents chkd As System.Windows.Forms.CheckBox
    Friend WithEvents chkc As System.Windows.Forms.CheckBox
    Friend WithEvents chkb As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_intervalle As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timerhorloge As System.Windows.Forms.Timer
    Friend WithEvents cmdaide As System.Windows.Forms.Button
    Friend WithEvents chkbeep As System.Windows.Forms.CheckBox

End Class
