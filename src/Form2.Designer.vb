<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.clientPortLabel = New System.Windows.Forms.Label()
        Me.clientIPLabel = New System.Windows.Forms.Label()
        Me.PortClientTextBox = New System.Windows.Forms.TextBox()
        Me.IPClientTextBox = New System.Windows.Forms.TextBox()
        Me.clientCheckBox = New System.Windows.Forms.CheckBox()
        Me.clientTextBox = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.confSaveButton = New System.Windows.Forms.Button()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.ctrlCheckBoxAll = New System.Windows.Forms.CheckBox()
        Me.ctrlCheckBox7 = New System.Windows.Forms.CheckBox()
        Me.ctrlCheckBox6 = New System.Windows.Forms.CheckBox()
        Me.ctrlCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.ctrlCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.ctrlCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.ctrlCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.antCheckBoxGnd = New System.Windows.Forms.CheckBox()
        Me.antCheckBox6 = New System.Windows.Forms.CheckBox()
        Me.antCheckBox5 = New System.Windows.Forms.CheckBox()
        Me.antCheckBox4 = New System.Windows.Forms.CheckBox()
        Me.antCheckBox3 = New System.Windows.Forms.CheckBox()
        Me.antCheckBox2 = New System.Windows.Forms.CheckBox()
        Me.confContAll = New System.Windows.Forms.TextBox()
        Me.ContAntAll = New System.Windows.Forms.TextBox()
        Me.antCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ctrlCheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbPort = New System.Windows.Forms.ComboBox()
        Me.confAnt2 = New System.Windows.Forms.TextBox()
        Me.confAnt3 = New System.Windows.Forms.TextBox()
        Me.confAnt4 = New System.Windows.Forms.TextBox()
        Me.confCont1 = New System.Windows.Forms.TextBox()
        Me.confCont2 = New System.Windows.Forms.TextBox()
        Me.confCont3 = New System.Windows.Forms.TextBox()
        Me.confCont4 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.confAntGnd = New System.Windows.Forms.TextBox()
        Me.confCont7 = New System.Windows.Forms.TextBox()
        Me.confCont6 = New System.Windows.Forms.TextBox()
        Me.confAnt6 = New System.Windows.Forms.TextBox()
        Me.confCont5 = New System.Windows.Forms.TextBox()
        Me.confAnt5 = New System.Windows.Forms.TextBox()
        Me.confAnt1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'clientPortLabel
        '
        Me.clientPortLabel.AutoSize = True
        Me.clientPortLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clientPortLabel.Location = New System.Drawing.Point(298, 428)
        Me.clientPortLabel.Name = "clientPortLabel"
        Me.clientPortLabel.Size = New System.Drawing.Size(81, 16)
        Me.clientPortLabel.TabIndex = 85
        Me.clientPortLabel.Text = "Firewall Port"
        Me.clientPortLabel.Visible = False
        '
        'clientIPLabel
        '
        Me.clientIPLabel.AutoSize = True
        Me.clientIPLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clientIPLabel.Location = New System.Drawing.Point(361, 392)
        Me.clientIPLabel.Name = "clientIPLabel"
        Me.clientIPLabel.Size = New System.Drawing.Size(20, 16)
        Me.clientIPLabel.TabIndex = 84
        Me.clientIPLabel.Text = "IP"
        Me.clientIPLabel.Visible = False
        '
        'PortClientTextBox
        '
        Me.PortClientTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortClientTextBox.Location = New System.Drawing.Point(385, 425)
        Me.PortClientTextBox.Name = "PortClientTextBox"
        Me.PortClientTextBox.Size = New System.Drawing.Size(114, 22)
        Me.PortClientTextBox.TabIndex = 83
        Me.PortClientTextBox.TabStop = False
        Me.PortClientTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PortClientTextBox.Visible = False
        '
        'IPClientTextBox
        '
        Me.IPClientTextBox.Location = New System.Drawing.Point(385, 388)
        Me.IPClientTextBox.Name = "IPClientTextBox"
        Me.IPClientTextBox.Size = New System.Drawing.Size(114, 20)
        Me.IPClientTextBox.TabIndex = 82
        Me.IPClientTextBox.TabStop = False
        Me.IPClientTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.IPClientTextBox.Visible = False
        '
        'clientCheckBox
        '
        Me.clientCheckBox.AutoSize = True
        Me.clientCheckBox.Location = New System.Drawing.Point(74, 388)
        Me.clientCheckBox.Name = "clientCheckBox"
        Me.clientCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.clientCheckBox.TabIndex = 81
        Me.clientCheckBox.TabStop = False
        Me.clientCheckBox.UseVisualStyleBackColor = True
        '
        'clientTextBox
        '
        Me.clientTextBox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.clientTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clientTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clientTextBox.Location = New System.Drawing.Point(103, 388)
        Me.clientTextBox.Name = "clientTextBox"
        Me.clientTextBox.Size = New System.Drawing.Size(232, 15)
        Me.clientTextBox.TabIndex = 80
        Me.clientTextBox.TabStop = False
        Me.clientTextBox.Text = "Setup TCP Client (Remote Computer):"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(124, 332)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(449, 39)
        Me.TextBox2.TabIndex = 79
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Control and Antenna numbers must match the pin selections used in connecting the P" & _
    "icaxe Control Board."
        '
        'confSaveButton
        '
        Me.confSaveButton.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.confSaveButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confSaveButton.Location = New System.Drawing.Point(226, 524)
        Me.confSaveButton.Name = "confSaveButton"
        Me.confSaveButton.Size = New System.Drawing.Size(180, 27)
        Me.confSaveButton.TabIndex = 67
        Me.confSaveButton.Text = "Click to Save Configuration"
        Me.confSaveButton.UseVisualStyleBackColor = False
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(38, 22)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(100, 41)
        Me.TextBox14.TabIndex = 78
        Me.TextBox14.TabStop = False
        Me.TextBox14.Text = "Select Controls for Startup?"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(306, 22)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 41)
        Me.TextBox9.TabIndex = 77
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "Select Antenna for Startup?"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctrlCheckBoxAll
        '
        Me.ctrlCheckBoxAll.AutoSize = True
        Me.ctrlCheckBoxAll.Location = New System.Drawing.Point(74, 281)
        Me.ctrlCheckBoxAll.Name = "ctrlCheckBoxAll"
        Me.ctrlCheckBoxAll.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBoxAll.TabIndex = 58
        Me.ctrlCheckBoxAll.TabStop = False
        Me.ctrlCheckBoxAll.UseVisualStyleBackColor = True
        '
        'ctrlCheckBox7
        '
        Me.ctrlCheckBox7.AutoSize = True
        Me.ctrlCheckBox7.Enabled = False
        Me.ctrlCheckBox7.Location = New System.Drawing.Point(74, 249)
        Me.ctrlCheckBox7.Name = "ctrlCheckBox7"
        Me.ctrlCheckBox7.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBox7.TabIndex = 75
        Me.ctrlCheckBox7.TabStop = False
        Me.ctrlCheckBox7.UseVisualStyleBackColor = True
        '
        'ctrlCheckBox6
        '
        Me.ctrlCheckBox6.AutoSize = True
        Me.ctrlCheckBox6.Enabled = False
        Me.ctrlCheckBox6.Location = New System.Drawing.Point(74, 221)
        Me.ctrlCheckBox6.Name = "ctrlCheckBox6"
        Me.ctrlCheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBox6.TabIndex = 74
        Me.ctrlCheckBox6.TabStop = False
        Me.ctrlCheckBox6.UseVisualStyleBackColor = True
        '
        'ctrlCheckBox5
        '
        Me.ctrlCheckBox5.AutoSize = True
        Me.ctrlCheckBox5.Enabled = False
        Me.ctrlCheckBox5.Location = New System.Drawing.Point(74, 189)
        Me.ctrlCheckBox5.Name = "ctrlCheckBox5"
        Me.ctrlCheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBox5.TabIndex = 73
        Me.ctrlCheckBox5.TabStop = False
        Me.ctrlCheckBox5.UseVisualStyleBackColor = True
        '
        'ctrlCheckBox4
        '
        Me.ctrlCheckBox4.AutoSize = True
        Me.ctrlCheckBox4.Enabled = False
        Me.ctrlCheckBox4.Location = New System.Drawing.Point(74, 158)
        Me.ctrlCheckBox4.Name = "ctrlCheckBox4"
        Me.ctrlCheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBox4.TabIndex = 72
        Me.ctrlCheckBox4.TabStop = False
        Me.ctrlCheckBox4.UseVisualStyleBackColor = True
        '
        'ctrlCheckBox3
        '
        Me.ctrlCheckBox3.AutoSize = True
        Me.ctrlCheckBox3.Enabled = False
        Me.ctrlCheckBox3.Location = New System.Drawing.Point(74, 130)
        Me.ctrlCheckBox3.Name = "ctrlCheckBox3"
        Me.ctrlCheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBox3.TabIndex = 71
        Me.ctrlCheckBox3.TabStop = False
        Me.ctrlCheckBox3.UseVisualStyleBackColor = True
        '
        'ctrlCheckBox2
        '
        Me.ctrlCheckBox2.AutoSize = True
        Me.ctrlCheckBox2.Enabled = False
        Me.ctrlCheckBox2.Location = New System.Drawing.Point(74, 102)
        Me.ctrlCheckBox2.Name = "ctrlCheckBox2"
        Me.ctrlCheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBox2.TabIndex = 70
        Me.ctrlCheckBox2.TabStop = False
        Me.ctrlCheckBox2.UseVisualStyleBackColor = True
        '
        'antCheckBoxGnd
        '
        Me.antCheckBoxGnd.AutoSize = True
        Me.antCheckBoxGnd.Location = New System.Drawing.Point(340, 249)
        Me.antCheckBoxGnd.Name = "antCheckBoxGnd"
        Me.antCheckBoxGnd.Size = New System.Drawing.Size(15, 14)
        Me.antCheckBoxGnd.TabIndex = 60
        Me.antCheckBoxGnd.TabStop = False
        Me.antCheckBoxGnd.UseVisualStyleBackColor = True
        '
        'antCheckBox6
        '
        Me.antCheckBox6.AutoSize = True
        Me.antCheckBox6.Enabled = False
        Me.antCheckBox6.Location = New System.Drawing.Point(340, 221)
        Me.antCheckBox6.Name = "antCheckBox6"
        Me.antCheckBox6.Size = New System.Drawing.Size(15, 14)
        Me.antCheckBox6.TabIndex = 55
        Me.antCheckBox6.TabStop = False
        Me.antCheckBox6.UseVisualStyleBackColor = True
        '
        'antCheckBox5
        '
        Me.antCheckBox5.AutoSize = True
        Me.antCheckBox5.Enabled = False
        Me.antCheckBox5.Location = New System.Drawing.Point(340, 189)
        Me.antCheckBox5.Name = "antCheckBox5"
        Me.antCheckBox5.Size = New System.Drawing.Size(15, 14)
        Me.antCheckBox5.TabIndex = 56
        Me.antCheckBox5.TabStop = False
        Me.antCheckBox5.UseVisualStyleBackColor = True
        '
        'antCheckBox4
        '
        Me.antCheckBox4.AutoSize = True
        Me.antCheckBox4.Enabled = False
        Me.antCheckBox4.Location = New System.Drawing.Point(340, 158)
        Me.antCheckBox4.Name = "antCheckBox4"
        Me.antCheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.antCheckBox4.TabIndex = 57
        Me.antCheckBox4.TabStop = False
        Me.antCheckBox4.UseVisualStyleBackColor = True
        '
        'antCheckBox3
        '
        Me.antCheckBox3.AutoSize = True
        Me.antCheckBox3.Enabled = False
        Me.antCheckBox3.Location = New System.Drawing.Point(340, 130)
        Me.antCheckBox3.Name = "antCheckBox3"
        Me.antCheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.antCheckBox3.TabIndex = 61
        Me.antCheckBox3.TabStop = False
        Me.antCheckBox3.UseVisualStyleBackColor = True
        '
        'antCheckBox2
        '
        Me.antCheckBox2.AutoSize = True
        Me.antCheckBox2.Enabled = False
        Me.antCheckBox2.Location = New System.Drawing.Point(340, 102)
        Me.antCheckBox2.Name = "antCheckBox2"
        Me.antCheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.antCheckBox2.TabIndex = 65
        Me.antCheckBox2.TabStop = False
        Me.antCheckBox2.UseVisualStyleBackColor = True
        '
        'confContAll
        '
        Me.confContAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confContAll.Location = New System.Drawing.Point(124, 275)
        Me.confContAll.Name = "confContAll"
        Me.confContAll.ReadOnly = True
        Me.confContAll.Size = New System.Drawing.Size(150, 22)
        Me.confContAll.TabIndex = 69
        Me.confContAll.TabStop = False
        Me.confContAll.Text = "No Controls Selected"
        '
        'ContAntAll
        '
        Me.ContAntAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContAntAll.Location = New System.Drawing.Point(385, 244)
        Me.ContAntAll.Name = "ContAntAll"
        Me.ContAntAll.ReadOnly = True
        Me.ContAntAll.Size = New System.Drawing.Size(150, 22)
        Me.ContAntAll.TabIndex = 66
        Me.ContAntAll.TabStop = False
        Me.ContAntAll.Text = "All Antennas Grounded"
        '
        'antCheckBox1
        '
        Me.antCheckBox1.AutoSize = True
        Me.antCheckBox1.Enabled = False
        Me.antCheckBox1.Location = New System.Drawing.Point(340, 74)
        Me.antCheckBox1.Name = "antCheckBox1"
        Me.antCheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.antCheckBox1.TabIndex = 62
        Me.antCheckBox1.TabStop = False
        Me.antCheckBox1.UseVisualStyleBackColor = True
        '
        'ctrlCheckBox1
        '
        Me.ctrlCheckBox1.AutoSize = True
        Me.ctrlCheckBox1.Enabled = False
        Me.ctrlCheckBox1.Location = New System.Drawing.Point(74, 74)
        Me.ctrlCheckBox1.Name = "ctrlCheckBox1"
        Me.ctrlCheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.ctrlCheckBox1.TabIndex = 64
        Me.ctrlCheckBox1.TabStop = False
        Me.ctrlCheckBox1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(100, 247)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 16)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = "7."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(361, 219)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 16)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "6."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(100, 219)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 16)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "6."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(361, 187)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 16)
        Me.Label13.TabIndex = 36
        Me.Label13.Text = "5."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(361, 156)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(18, 16)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "4."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(100, 187)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 16)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "5."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(361, 128)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 16)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "3."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(100, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "4."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(361, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 16)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "2."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(100, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "3."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(361, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 16)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "1."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(100, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 16)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "2."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(100, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 16)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "1."
        '
        'cmbPort
        '
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(385, 302)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(121, 21)
        Me.cmbPort.TabIndex = 68
        '
        'confAnt2
        '
        Me.confAnt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confAnt2.Location = New System.Drawing.Point(385, 97)
        Me.confAnt2.Name = "confAnt2"
        Me.confAnt2.Size = New System.Drawing.Size(150, 22)
        Me.confAnt2.TabIndex = 30
        Me.confAnt2.TabStop = False
        '
        'confAnt3
        '
        Me.confAnt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confAnt3.Location = New System.Drawing.Point(385, 125)
        Me.confAnt3.Name = "confAnt3"
        Me.confAnt3.Size = New System.Drawing.Size(150, 22)
        Me.confAnt3.TabIndex = 40
        Me.confAnt3.TabStop = False
        '
        'confAnt4
        '
        Me.confAnt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confAnt4.Location = New System.Drawing.Point(385, 153)
        Me.confAnt4.Name = "confAnt4"
        Me.confAnt4.Size = New System.Drawing.Size(150, 22)
        Me.confAnt4.TabIndex = 50
        Me.confAnt4.TabStop = False
        '
        'confCont1
        '
        Me.confCont1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confCont1.Location = New System.Drawing.Point(124, 69)
        Me.confCont1.Name = "confCont1"
        Me.confCont1.Size = New System.Drawing.Size(150, 22)
        Me.confCont1.TabIndex = 49
        Me.confCont1.TabStop = False
        '
        'confCont2
        '
        Me.confCont2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confCont2.Location = New System.Drawing.Point(124, 97)
        Me.confCont2.Name = "confCont2"
        Me.confCont2.Size = New System.Drawing.Size(150, 22)
        Me.confCont2.TabIndex = 48
        Me.confCont2.TabStop = False
        '
        'confCont3
        '
        Me.confCont3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confCont3.Location = New System.Drawing.Point(124, 125)
        Me.confCont3.Name = "confCont3"
        Me.confCont3.Size = New System.Drawing.Size(150, 22)
        Me.confCont3.TabIndex = 51
        Me.confCont3.TabStop = False
        '
        'confCont4
        '
        Me.confCont4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confCont4.Location = New System.Drawing.Point(124, 153)
        Me.confCont4.Name = "confCont4"
        Me.confCont4.Size = New System.Drawing.Size(150, 22)
        Me.confCont4.TabIndex = 54
        Me.confCont4.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(412, 38)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 15)
        Me.TextBox1.TabIndex = 53
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "Enter Antennas"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(144, 38)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(100, 15)
        Me.TextBox7.TabIndex = 43
        Me.TextBox7.TabStop = False
        Me.TextBox7.Text = "Enter Controls"
        '
        'confAntGnd
        '
        Me.confAntGnd.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.confAntGnd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.confAntGnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confAntGnd.Location = New System.Drawing.Point(385, 279)
        Me.confAntGnd.Name = "confAntGnd"
        Me.confAntGnd.Size = New System.Drawing.Size(118, 15)
        Me.confAntGnd.TabIndex = 42
        Me.confAntGnd.TabStop = False
        Me.confAntGnd.Text = "Select Com Port"
        Me.confAntGnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'confCont7
        '
        Me.confCont7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confCont7.Location = New System.Drawing.Point(124, 244)
        Me.confCont7.Name = "confCont7"
        Me.confCont7.Size = New System.Drawing.Size(150, 22)
        Me.confCont7.TabIndex = 41
        Me.confCont7.TabStop = False
        '
        'confCont6
        '
        Me.confCont6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confCont6.Location = New System.Drawing.Point(124, 216)
        Me.confCont6.Name = "confCont6"
        Me.confCont6.Size = New System.Drawing.Size(150, 22)
        Me.confCont6.TabIndex = 44
        Me.confCont6.TabStop = False
        '
        'confAnt6
        '
        Me.confAnt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confAnt6.Location = New System.Drawing.Point(385, 216)
        Me.confAnt6.Name = "confAnt6"
        Me.confAnt6.Size = New System.Drawing.Size(150, 22)
        Me.confAnt6.TabIndex = 47
        Me.confAnt6.TabStop = False
        '
        'confCont5
        '
        Me.confCont5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confCont5.Location = New System.Drawing.Point(124, 184)
        Me.confCont5.Name = "confCont5"
        Me.confCont5.Size = New System.Drawing.Size(150, 22)
        Me.confCont5.TabIndex = 46
        Me.confCont5.TabStop = False
        '
        'confAnt5
        '
        Me.confAnt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confAnt5.Location = New System.Drawing.Point(385, 184)
        Me.confAnt5.Name = "confAnt5"
        Me.confAnt5.Size = New System.Drawing.Size(150, 22)
        Me.confAnt5.TabIndex = 45
        Me.confAnt5.TabStop = False
        '
        'confAnt1
        '
        Me.confAnt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confAnt1.Location = New System.Drawing.Point(385, 69)
        Me.confAnt1.Name = "confAnt1"
        Me.confAnt1.Size = New System.Drawing.Size(150, 22)
        Me.confAnt1.TabIndex = 35
        Me.confAnt1.TabStop = False
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(610, 573)
        Me.Controls.Add(Me.clientPortLabel)
        Me.Controls.Add(Me.clientIPLabel)
        Me.Controls.Add(Me.PortClientTextBox)
        Me.Controls.Add(Me.IPClientTextBox)
        Me.Controls.Add(Me.clientCheckBox)
        Me.Controls.Add(Me.clientTextBox)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.confSaveButton)
        Me.Controls.Add(Me.TextBox14)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.ctrlCheckBoxAll)
        Me.Controls.Add(Me.ctrlCheckBox7)
        Me.Controls.Add(Me.ctrlCheckBox6)
        Me.Controls.Add(Me.ctrlCheckBox5)
        Me.Controls.Add(Me.ctrlCheckBox4)
        Me.Controls.Add(Me.ctrlCheckBox3)
        Me.Controls.Add(Me.ctrlCheckBox2)
        Me.Controls.Add(Me.antCheckBoxGnd)
        Me.Controls.Add(Me.antCheckBox6)
        Me.Controls.Add(Me.antCheckBox5)
        Me.Controls.Add(Me.antCheckBox4)
        Me.Controls.Add(Me.antCheckBox3)
        Me.Controls.Add(Me.antCheckBox2)
        Me.Controls.Add(Me.confContAll)
        Me.Controls.Add(Me.ContAntAll)
        Me.Controls.Add(Me.antCheckBox1)
        Me.Controls.Add(Me.ctrlCheckBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPort)
        Me.Controls.Add(Me.confAnt2)
        Me.Controls.Add(Me.confAnt3)
        Me.Controls.Add(Me.confAnt4)
        Me.Controls.Add(Me.confCont1)
        Me.Controls.Add(Me.confCont2)
        Me.Controls.Add(Me.confCont3)
        Me.Controls.Add(Me.confCont4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.confAntGnd)
        Me.Controls.Add(Me.confCont7)
        Me.Controls.Add(Me.confCont6)
        Me.Controls.Add(Me.confAnt6)
        Me.Controls.Add(Me.confCont5)
        Me.Controls.Add(Me.confAnt5)
        Me.Controls.Add(Me.confAnt1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.Text = "SOLDAVIO Remote Station Antenna Control Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents clientPortLabel As System.Windows.Forms.Label
    Friend WithEvents clientIPLabel As System.Windows.Forms.Label
    Friend WithEvents PortClientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IPClientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents clientCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents clientTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents confSaveButton As System.Windows.Forms.Button
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ctrlCheckBoxAll As System.Windows.Forms.CheckBox
    Friend WithEvents ctrlCheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrlCheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrlCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrlCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrlCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrlCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents antCheckBoxGnd As System.Windows.Forms.CheckBox
    Friend WithEvents antCheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents antCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents antCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents antCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents antCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents confContAll As System.Windows.Forms.TextBox
    Friend WithEvents ContAntAll As System.Windows.Forms.TextBox
    Friend WithEvents antCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ctrlCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents confAnt2 As System.Windows.Forms.TextBox
    Friend WithEvents confAnt3 As System.Windows.Forms.TextBox
    Friend WithEvents confAnt4 As System.Windows.Forms.TextBox
    Friend WithEvents confCont1 As System.Windows.Forms.TextBox
    Friend WithEvents confCont2 As System.Windows.Forms.TextBox
    Friend WithEvents confCont3 As System.Windows.Forms.TextBox
    Friend WithEvents confCont4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents confAntGnd As System.Windows.Forms.TextBox
    Friend WithEvents confCont7 As System.Windows.Forms.TextBox
    Friend WithEvents confCont6 As System.Windows.Forms.TextBox
    Friend WithEvents confAnt6 As System.Windows.Forms.TextBox
    Friend WithEvents confCont5 As System.Windows.Forms.TextBox
    Friend WithEvents confAnt5 As System.Windows.Forms.TextBox
    Friend WithEvents confAnt1 As System.Windows.Forms.TextBox
End Class
