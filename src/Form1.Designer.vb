<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ConfigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ServerTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripTextBox()
        Me.PortTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.antButton1 = New System.Windows.Forms.Button()
        Me.Antenna6 = New System.Windows.Forms.TextBox()
        Me.Antenna5 = New System.Windows.Forms.TextBox()
        Me.Antenna4 = New System.Windows.Forms.TextBox()
        Me.Antenna3 = New System.Windows.Forms.TextBox()
        Me.Antenna2 = New System.Windows.Forms.TextBox()
        Me.Antenna1 = New System.Windows.Forms.TextBox()
        Me.Control7 = New System.Windows.Forms.TextBox()
        Me.Control6 = New System.Windows.Forms.TextBox()
        Me.Control5 = New System.Windows.Forms.TextBox()
        Me.Control4 = New System.Windows.Forms.TextBox()
        Me.Control3 = New System.Windows.Forms.TextBox()
        Me.Control2 = New System.Windows.Forms.TextBox()
        Me.Control1 = New System.Windows.Forms.TextBox()
        Me.txtSerialStatusRpt = New System.Windows.Forms.TextBox()
        Me.ctrlButtonAll = New System.Windows.Forms.Button()
        Me.ctrlTextBoxAll = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.antButtonGnd = New System.Windows.Forms.Button()
        Me.antButton2 = New System.Windows.Forms.Button()
        Me.ctrlButton2 = New System.Windows.Forms.Button()
        Me.ctrlButton3 = New System.Windows.Forms.Button()
        Me.antButton3 = New System.Windows.Forms.Button()
        Me.antButton4 = New System.Windows.Forms.Button()
        Me.antButton5 = New System.Windows.Forms.Button()
        Me.antButton6 = New System.Windows.Forms.Button()
        Me.ctrlButton4 = New System.Windows.Forms.Button()
        Me.ctrlButton5 = New System.Windows.Forms.Button()
        Me.ctrlButton6 = New System.Windows.Forms.Button()
        Me.ctrlButton7 = New System.Windows.Forms.Button()
        Me.ctrlButton1 = New System.Windows.Forms.Button()
        Me.ctrlTextBox1 = New System.Windows.Forms.TextBox()
        Me.ctrlTextBox2 = New System.Windows.Forms.TextBox()
        Me.ctrlTextBox3 = New System.Windows.Forms.TextBox()
        Me.ctrlTextBox7 = New System.Windows.Forms.TextBox()
        Me.ctrlTextBox4 = New System.Windows.Forms.TextBox()
        Me.ctrlTextBox6 = New System.Windows.Forms.TextBox()
        Me.ctrlTextBox5 = New System.Windows.Forms.TextBox()
        Me.antTextBox5 = New System.Windows.Forms.TextBox()
        Me.antTextBox6 = New System.Windows.Forms.TextBox()
        Me.antTextBoxGnd = New System.Windows.Forms.TextBox()
        Me.antTextBox4 = New System.Windows.Forms.TextBox()
        Me.antTextBox3 = New System.Windows.Forms.TextBox()
        Me.antTextBox2 = New System.Windows.Forms.TextBox()
        Me.antTextBox1 = New System.Windows.Forms.TextBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.RptTextBox = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigureToolStripMenuItem, Me.ExitToolStripMenuItem, Me.ToolStripLabel1, Me.ServerTextBox, Me.ToolStripLabel2, Me.PortTextBox})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(728, 30)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ConfigureToolStripMenuItem
        '
        Me.ConfigureToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfigureToolStripMenuItem.Name = "ConfigureToolStripMenuItem"
        Me.ConfigureToolStripMenuItem.Size = New System.Drawing.Size(64, 26)
        Me.ConfigureToolStripMenuItem.Text = "Setup"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ExitToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(49, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ToolStripLabel1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.ReadOnly = True
        Me.ToolStripLabel1.Size = New System.Drawing.Size(160, 19)
        Me.ToolStripLabel1.Text = "Server IP:"
        Me.ToolStripLabel1.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ServerTextBox
        '
        Me.ServerTextBox.AutoSize = False
        Me.ServerTextBox.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ServerTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ServerTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerTextBox.ForeColor = System.Drawing.Color.Black
        Me.ServerTextBox.Name = "ServerTextBox"
        Me.ServerTextBox.Size = New System.Drawing.Size(133, 19)
        Me.ServerTextBox.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ToolStripLabel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(160, 19)
        Me.ToolStripLabel2.Text = "Server Port:"
        Me.ToolStripLabel2.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PortTextBox
        '
        Me.PortTextBox.AutoSize = False
        Me.PortTextBox.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.PortTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox.ForeColor = System.Drawing.Color.Black
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortTextBox.ReadOnly = True
        Me.PortTextBox.Size = New System.Drawing.Size(105, 26)
        Me.PortTextBox.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'antButton1
        '
        Me.antButton1.Location = New System.Drawing.Point(428, 78)
        Me.antButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.antButton1.Name = "antButton1"
        Me.antButton1.Size = New System.Drawing.Size(20, 18)
        Me.antButton1.TabIndex = 54
        Me.antButton1.TabStop = False
        Me.antButton1.UseVisualStyleBackColor = True
        '
        'Antenna6
        '
        Me.Antenna6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Antenna6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antenna6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Antenna6.Location = New System.Drawing.Point(400, 247)
        Me.Antenna6.Margin = New System.Windows.Forms.Padding(4)
        Me.Antenna6.Name = "Antenna6"
        Me.Antenna6.Size = New System.Drawing.Size(20, 19)
        Me.Antenna6.TabIndex = 37
        Me.Antenna6.TabStop = False
        Me.Antenna6.Text = "6."
        '
        'Antenna5
        '
        Me.Antenna5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Antenna5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antenna5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Antenna5.Location = New System.Drawing.Point(400, 212)
        Me.Antenna5.Margin = New System.Windows.Forms.Padding(4)
        Me.Antenna5.Name = "Antenna5"
        Me.Antenna5.Size = New System.Drawing.Size(20, 19)
        Me.Antenna5.TabIndex = 36
        Me.Antenna5.TabStop = False
        Me.Antenna5.Text = "5."
        '
        'Antenna4
        '
        Me.Antenna4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Antenna4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antenna4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Antenna4.Location = New System.Drawing.Point(400, 178)
        Me.Antenna4.Margin = New System.Windows.Forms.Padding(4)
        Me.Antenna4.Name = "Antenna4"
        Me.Antenna4.Size = New System.Drawing.Size(20, 19)
        Me.Antenna4.TabIndex = 41
        Me.Antenna4.TabStop = False
        Me.Antenna4.Text = "4."
        '
        'Antenna3
        '
        Me.Antenna3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Antenna3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antenna3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Antenna3.Location = New System.Drawing.Point(400, 145)
        Me.Antenna3.Margin = New System.Windows.Forms.Padding(4)
        Me.Antenna3.Name = "Antenna3"
        Me.Antenna3.Size = New System.Drawing.Size(20, 19)
        Me.Antenna3.TabIndex = 40
        Me.Antenna3.TabStop = False
        Me.Antenna3.Text = "3."
        '
        'Antenna2
        '
        Me.Antenna2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Antenna2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antenna2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Antenna2.Location = New System.Drawing.Point(400, 111)
        Me.Antenna2.Margin = New System.Windows.Forms.Padding(4)
        Me.Antenna2.Name = "Antenna2"
        Me.Antenna2.Size = New System.Drawing.Size(20, 19)
        Me.Antenna2.TabIndex = 39
        Me.Antenna2.TabStop = False
        Me.Antenna2.Text = "2."
        '
        'Antenna1
        '
        Me.Antenna1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Antenna1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Antenna1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Antenna1.Location = New System.Drawing.Point(400, 75)
        Me.Antenna1.Margin = New System.Windows.Forms.Padding(4)
        Me.Antenna1.Name = "Antenna1"
        Me.Antenna1.Size = New System.Drawing.Size(20, 19)
        Me.Antenna1.TabIndex = 32
        Me.Antenna1.TabStop = False
        Me.Antenna1.Text = "1."
        '
        'Control7
        '
        Me.Control7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Control7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Control7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control7.Location = New System.Drawing.Point(67, 283)
        Me.Control7.Margin = New System.Windows.Forms.Padding(4)
        Me.Control7.Name = "Control7"
        Me.Control7.Size = New System.Drawing.Size(20, 19)
        Me.Control7.TabIndex = 30
        Me.Control7.TabStop = False
        Me.Control7.Text = "7."
        '
        'Control6
        '
        Me.Control6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Control6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Control6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control6.Location = New System.Drawing.Point(67, 249)
        Me.Control6.Margin = New System.Windows.Forms.Padding(4)
        Me.Control6.Name = "Control6"
        Me.Control6.Size = New System.Drawing.Size(20, 19)
        Me.Control6.TabIndex = 35
        Me.Control6.TabStop = False
        Me.Control6.Text = "6."
        '
        'Control5
        '
        Me.Control5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Control5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Control5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control5.Location = New System.Drawing.Point(67, 213)
        Me.Control5.Margin = New System.Windows.Forms.Padding(4)
        Me.Control5.Name = "Control5"
        Me.Control5.Size = New System.Drawing.Size(20, 19)
        Me.Control5.TabIndex = 34
        Me.Control5.TabStop = False
        Me.Control5.Text = "5."
        '
        'Control4
        '
        Me.Control4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Control4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Control4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control4.Location = New System.Drawing.Point(67, 180)
        Me.Control4.Margin = New System.Windows.Forms.Padding(4)
        Me.Control4.Name = "Control4"
        Me.Control4.Size = New System.Drawing.Size(20, 19)
        Me.Control4.TabIndex = 33
        Me.Control4.TabStop = False
        Me.Control4.Text = "4."
        '
        'Control3
        '
        Me.Control3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Control3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Control3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control3.Location = New System.Drawing.Point(67, 145)
        Me.Control3.Margin = New System.Windows.Forms.Padding(4)
        Me.Control3.Name = "Control3"
        Me.Control3.Size = New System.Drawing.Size(20, 19)
        Me.Control3.TabIndex = 51
        Me.Control3.TabStop = False
        Me.Control3.Text = "3."
        '
        'Control2
        '
        Me.Control2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Control2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Control2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control2.Location = New System.Drawing.Point(67, 111)
        Me.Control2.Margin = New System.Windows.Forms.Padding(4)
        Me.Control2.Name = "Control2"
        Me.Control2.Size = New System.Drawing.Size(20, 19)
        Me.Control2.TabIndex = 49
        Me.Control2.TabStop = False
        Me.Control2.Text = "2."
        '
        'Control1
        '
        Me.Control1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Control1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Control1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control1.Location = New System.Drawing.Point(67, 75)
        Me.Control1.Margin = New System.Windows.Forms.Padding(4)
        Me.Control1.Name = "Control1"
        Me.Control1.Size = New System.Drawing.Size(20, 19)
        Me.Control1.TabIndex = 50
        Me.Control1.TabStop = False
        Me.Control1.Text = "1."
        '
        'txtSerialStatusRpt
        '
        Me.txtSerialStatusRpt.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.txtSerialStatusRpt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSerialStatusRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSerialStatusRpt.ForeColor = System.Drawing.Color.Red
        Me.txtSerialStatusRpt.Location = New System.Drawing.Point(400, 320)
        Me.txtSerialStatusRpt.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSerialStatusRpt.Name = "txtSerialStatusRpt"
        Me.txtSerialStatusRpt.ReadOnly = True
        Me.txtSerialStatusRpt.Size = New System.Drawing.Size(264, 19)
        Me.txtSerialStatusRpt.TabIndex = 48
        Me.txtSerialStatusRpt.TabStop = False
        '
        'ctrlButtonAll
        '
        Me.ctrlButtonAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlButtonAll.Location = New System.Drawing.Point(95, 320)
        Me.ctrlButtonAll.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButtonAll.Name = "ctrlButtonAll"
        Me.ctrlButtonAll.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButtonAll.TabIndex = 53
        Me.ctrlButtonAll.TabStop = False
        Me.ctrlButtonAll.UseVisualStyleBackColor = True
        '
        'ctrlTextBoxAll
        '
        Me.ctrlTextBoxAll.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBoxAll.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBoxAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBoxAll.Location = New System.Drawing.Point(123, 319)
        Me.ctrlTextBoxAll.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBoxAll.Name = "ctrlTextBoxAll"
        Me.ctrlTextBoxAll.ReadOnly = True
        Me.ctrlTextBoxAll.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBoxAll.TabIndex = 52
        Me.ctrlTextBoxAll.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(440, 44)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(133, 19)
        Me.TextBox3.TabIndex = 44
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Select Antenna"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(97, 44)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(133, 19)
        Me.TextBox2.TabIndex = 43
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "Select Controls"
        '
        'antButtonGnd
        '
        Me.antButtonGnd.Location = New System.Drawing.Point(428, 282)
        Me.antButtonGnd.Margin = New System.Windows.Forms.Padding(4)
        Me.antButtonGnd.Name = "antButtonGnd"
        Me.antButtonGnd.Size = New System.Drawing.Size(20, 18)
        Me.antButtonGnd.TabIndex = 42
        Me.antButtonGnd.TabStop = False
        Me.antButtonGnd.UseVisualStyleBackColor = True
        '
        'antButton2
        '
        Me.antButton2.Location = New System.Drawing.Point(428, 112)
        Me.antButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.antButton2.Name = "antButton2"
        Me.antButton2.Size = New System.Drawing.Size(20, 18)
        Me.antButton2.TabIndex = 47
        Me.antButton2.TabStop = False
        Me.antButton2.UseVisualStyleBackColor = True
        '
        'ctrlButton2
        '
        Me.ctrlButton2.Location = New System.Drawing.Point(95, 111)
        Me.ctrlButton2.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButton2.Name = "ctrlButton2"
        Me.ctrlButton2.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButton2.TabIndex = 46
        Me.ctrlButton2.TabStop = False
        Me.ctrlButton2.UseVisualStyleBackColor = True
        '
        'ctrlButton3
        '
        Me.ctrlButton3.Location = New System.Drawing.Point(95, 145)
        Me.ctrlButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButton3.Name = "ctrlButton3"
        Me.ctrlButton3.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButton3.TabIndex = 45
        Me.ctrlButton3.TabStop = False
        Me.ctrlButton3.UseVisualStyleBackColor = True
        '
        'antButton3
        '
        Me.antButton3.Location = New System.Drawing.Point(428, 146)
        Me.antButton3.Margin = New System.Windows.Forms.Padding(4)
        Me.antButton3.Name = "antButton3"
        Me.antButton3.Size = New System.Drawing.Size(20, 18)
        Me.antButton3.TabIndex = 38
        Me.antButton3.TabStop = False
        Me.antButton3.UseVisualStyleBackColor = True
        '
        'antButton4
        '
        Me.antButton4.Location = New System.Drawing.Point(428, 181)
        Me.antButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.antButton4.Name = "antButton4"
        Me.antButton4.Size = New System.Drawing.Size(20, 18)
        Me.antButton4.TabIndex = 13
        Me.antButton4.TabStop = False
        Me.antButton4.UseVisualStyleBackColor = True
        '
        'antButton5
        '
        Me.antButton5.Location = New System.Drawing.Point(428, 214)
        Me.antButton5.Margin = New System.Windows.Forms.Padding(4)
        Me.antButton5.Name = "antButton5"
        Me.antButton5.Size = New System.Drawing.Size(20, 18)
        Me.antButton5.TabIndex = 12
        Me.antButton5.TabStop = False
        Me.antButton5.UseVisualStyleBackColor = True
        '
        'antButton6
        '
        Me.antButton6.Location = New System.Drawing.Point(428, 247)
        Me.antButton6.Margin = New System.Windows.Forms.Padding(4)
        Me.antButton6.Name = "antButton6"
        Me.antButton6.Size = New System.Drawing.Size(20, 18)
        Me.antButton6.TabIndex = 17
        Me.antButton6.TabStop = False
        Me.antButton6.UseVisualStyleBackColor = True
        '
        'ctrlButton4
        '
        Me.ctrlButton4.Location = New System.Drawing.Point(95, 180)
        Me.ctrlButton4.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButton4.Name = "ctrlButton4"
        Me.ctrlButton4.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButton4.TabIndex = 16
        Me.ctrlButton4.TabStop = False
        Me.ctrlButton4.UseVisualStyleBackColor = True
        '
        'ctrlButton5
        '
        Me.ctrlButton5.Location = New System.Drawing.Point(95, 214)
        Me.ctrlButton5.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButton5.Name = "ctrlButton5"
        Me.ctrlButton5.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButton5.TabIndex = 15
        Me.ctrlButton5.TabStop = False
        Me.ctrlButton5.UseVisualStyleBackColor = True
        '
        'ctrlButton6
        '
        Me.ctrlButton6.Location = New System.Drawing.Point(95, 249)
        Me.ctrlButton6.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButton6.Name = "ctrlButton6"
        Me.ctrlButton6.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButton6.TabIndex = 8
        Me.ctrlButton6.TabStop = False
        Me.ctrlButton6.UseVisualStyleBackColor = True
        '
        'ctrlButton7
        '
        Me.ctrlButton7.Location = New System.Drawing.Point(95, 283)
        Me.ctrlButton7.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButton7.Name = "ctrlButton7"
        Me.ctrlButton7.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButton7.TabIndex = 7
        Me.ctrlButton7.TabStop = False
        Me.ctrlButton7.UseVisualStyleBackColor = True
        '
        'ctrlButton1
        '
        Me.ctrlButton1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlButton1.Location = New System.Drawing.Point(95, 76)
        Me.ctrlButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlButton1.Name = "ctrlButton1"
        Me.ctrlButton1.Size = New System.Drawing.Size(20, 18)
        Me.ctrlButton1.TabIndex = 11
        Me.ctrlButton1.TabStop = False
        Me.ctrlButton1.UseVisualStyleBackColor = False
        '
        'ctrlTextBox1
        '
        Me.ctrlTextBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBox1.Location = New System.Drawing.Point(123, 76)
        Me.ctrlTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBox1.Name = "ctrlTextBox1"
        Me.ctrlTextBox1.ReadOnly = True
        Me.ctrlTextBox1.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBox1.TabIndex = 10
        Me.ctrlTextBox1.TabStop = False
        '
        'ctrlTextBox2
        '
        Me.ctrlTextBox2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBox2.Location = New System.Drawing.Point(123, 112)
        Me.ctrlTextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBox2.Name = "ctrlTextBox2"
        Me.ctrlTextBox2.ReadOnly = True
        Me.ctrlTextBox2.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBox2.TabIndex = 9
        Me.ctrlTextBox2.TabStop = False
        '
        'ctrlTextBox3
        '
        Me.ctrlTextBox3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBox3.Location = New System.Drawing.Point(123, 144)
        Me.ctrlTextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBox3.Name = "ctrlTextBox3"
        Me.ctrlTextBox3.ReadOnly = True
        Me.ctrlTextBox3.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBox3.TabIndex = 26
        Me.ctrlTextBox3.TabStop = False
        '
        'ctrlTextBox7
        '
        Me.ctrlTextBox7.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBox7.Location = New System.Drawing.Point(123, 282)
        Me.ctrlTextBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBox7.Name = "ctrlTextBox7"
        Me.ctrlTextBox7.ReadOnly = True
        Me.ctrlTextBox7.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBox7.TabIndex = 24
        Me.ctrlTextBox7.TabStop = False
        '
        'ctrlTextBox4
        '
        Me.ctrlTextBox4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBox4.Location = New System.Drawing.Point(123, 178)
        Me.ctrlTextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBox4.Name = "ctrlTextBox4"
        Me.ctrlTextBox4.ReadOnly = True
        Me.ctrlTextBox4.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBox4.TabIndex = 29
        Me.ctrlTextBox4.TabStop = False
        '
        'ctrlTextBox6
        '
        Me.ctrlTextBox6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBox6.Location = New System.Drawing.Point(123, 247)
        Me.ctrlTextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBox6.Name = "ctrlTextBox6"
        Me.ctrlTextBox6.ReadOnly = True
        Me.ctrlTextBox6.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBox6.TabIndex = 28
        Me.ctrlTextBox6.TabStop = False
        '
        'ctrlTextBox5
        '
        Me.ctrlTextBox5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ctrlTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ctrlTextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctrlTextBox5.Location = New System.Drawing.Point(123, 213)
        Me.ctrlTextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.ctrlTextBox5.Name = "ctrlTextBox5"
        Me.ctrlTextBox5.ReadOnly = True
        Me.ctrlTextBox5.Size = New System.Drawing.Size(199, 19)
        Me.ctrlTextBox5.TabIndex = 27
        Me.ctrlTextBox5.TabStop = False
        '
        'antTextBox5
        '
        Me.antTextBox5.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.antTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.antTextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antTextBox5.Location = New System.Drawing.Point(463, 214)
        Me.antTextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.antTextBox5.Name = "antTextBox5"
        Me.antTextBox5.ReadOnly = True
        Me.antTextBox5.Size = New System.Drawing.Size(199, 19)
        Me.antTextBox5.TabIndex = 20
        Me.antTextBox5.TabStop = False
        '
        'antTextBox6
        '
        Me.antTextBox6.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.antTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.antTextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antTextBox6.Location = New System.Drawing.Point(463, 246)
        Me.antTextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.antTextBox6.Name = "antTextBox6"
        Me.antTextBox6.ReadOnly = True
        Me.antTextBox6.Size = New System.Drawing.Size(199, 19)
        Me.antTextBox6.TabIndex = 19
        Me.antTextBox6.TabStop = False
        '
        'antTextBoxGnd
        '
        Me.antTextBoxGnd.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.antTextBoxGnd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.antTextBoxGnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antTextBoxGnd.Location = New System.Drawing.Point(463, 281)
        Me.antTextBoxGnd.Margin = New System.Windows.Forms.Padding(4)
        Me.antTextBoxGnd.Name = "antTextBoxGnd"
        Me.antTextBoxGnd.ReadOnly = True
        Me.antTextBoxGnd.Size = New System.Drawing.Size(199, 19)
        Me.antTextBoxGnd.TabIndex = 18
        Me.antTextBoxGnd.TabStop = False
        '
        'antTextBox4
        '
        Me.antTextBox4.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.antTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.antTextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antTextBox4.Location = New System.Drawing.Point(463, 180)
        Me.antTextBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.antTextBox4.Name = "antTextBox4"
        Me.antTextBox4.ReadOnly = True
        Me.antTextBox4.Size = New System.Drawing.Size(199, 19)
        Me.antTextBox4.TabIndex = 23
        Me.antTextBox4.TabStop = False
        '
        'antTextBox3
        '
        Me.antTextBox3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.antTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.antTextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antTextBox3.Location = New System.Drawing.Point(463, 145)
        Me.antTextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.antTextBox3.Name = "antTextBox3"
        Me.antTextBox3.ReadOnly = True
        Me.antTextBox3.Size = New System.Drawing.Size(199, 19)
        Me.antTextBox3.TabIndex = 22
        Me.antTextBox3.TabStop = False
        '
        'antTextBox2
        '
        Me.antTextBox2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.antTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.antTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antTextBox2.Location = New System.Drawing.Point(463, 112)
        Me.antTextBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.antTextBox2.Name = "antTextBox2"
        Me.antTextBox2.ReadOnly = True
        Me.antTextBox2.Size = New System.Drawing.Size(199, 19)
        Me.antTextBox2.TabIndex = 21
        Me.antTextBox2.TabStop = False
        '
        'antTextBox1
        '
        Me.antTextBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.antTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.antTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antTextBox1.Location = New System.Drawing.Point(463, 76)
        Me.antTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.antTextBox1.Name = "antTextBox1"
        Me.antTextBox1.ReadOnly = True
        Me.antTextBox1.Size = New System.Drawing.Size(199, 19)
        Me.antTextBox1.TabIndex = 14
        Me.antTextBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Timer4
        '
        Me.Timer4.Interval = 500
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'RptTextBox
        '
        Me.RptTextBox.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.RptTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RptTextBox.Location = New System.Drawing.Point(296, 430)
        Me.RptTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RptTextBox.Name = "RptTextBox"
        Me.RptTextBox.Size = New System.Drawing.Size(70, 22)
        Me.RptTextBox.TabIndex = 55
        Me.RptTextBox.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(728, 387)
        Me.Controls.Add(Me.RptTextBox)
        Me.Controls.Add(Me.antButton1)
        Me.Controls.Add(Me.Antenna6)
        Me.Controls.Add(Me.Antenna5)
        Me.Controls.Add(Me.Antenna4)
        Me.Controls.Add(Me.Antenna3)
        Me.Controls.Add(Me.Antenna2)
        Me.Controls.Add(Me.Antenna1)
        Me.Controls.Add(Me.Control7)
        Me.Controls.Add(Me.Control6)
        Me.Controls.Add(Me.Control5)
        Me.Controls.Add(Me.Control4)
        Me.Controls.Add(Me.Control3)
        Me.Controls.Add(Me.Control2)
        Me.Controls.Add(Me.Control1)
        Me.Controls.Add(Me.txtSerialStatusRpt)
        Me.Controls.Add(Me.ctrlButtonAll)
        Me.Controls.Add(Me.ctrlTextBoxAll)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.antButtonGnd)
        Me.Controls.Add(Me.antButton2)
        Me.Controls.Add(Me.ctrlButton2)
        Me.Controls.Add(Me.ctrlButton3)
        Me.Controls.Add(Me.antButton3)
        Me.Controls.Add(Me.antButton4)
        Me.Controls.Add(Me.antButton5)
        Me.Controls.Add(Me.antButton6)
        Me.Controls.Add(Me.ctrlButton4)
        Me.Controls.Add(Me.ctrlButton5)
        Me.Controls.Add(Me.ctrlButton6)
        Me.Controls.Add(Me.ctrlButton7)
        Me.Controls.Add(Me.ctrlButton1)
        Me.Controls.Add(Me.ctrlTextBox1)
        Me.Controls.Add(Me.ctrlTextBox2)
        Me.Controls.Add(Me.ctrlTextBox3)
        Me.Controls.Add(Me.ctrlTextBox7)
        Me.Controls.Add(Me.ctrlTextBox4)
        Me.Controls.Add(Me.ctrlTextBox6)
        Me.Controls.Add(Me.ctrlTextBox5)
        Me.Controls.Add(Me.antTextBox5)
        Me.Controls.Add(Me.antTextBox6)
        Me.Controls.Add(Me.antTextBoxGnd)
        Me.Controls.Add(Me.antTextBox4)
        Me.Controls.Add(Me.antTextBox3)
        Me.Controls.Add(Me.antTextBox2)
        Me.Controls.Add(Me.antTextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Text = "SOLDAVIO Remote Station Antenna Control, Ver 1.1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ConfigureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ServerTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents PortTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents antButton1 As System.Windows.Forms.Button
    Friend WithEvents Antenna6 As System.Windows.Forms.TextBox
    Friend WithEvents Antenna5 As System.Windows.Forms.TextBox
    Friend WithEvents Antenna4 As System.Windows.Forms.TextBox
    Friend WithEvents Antenna3 As System.Windows.Forms.TextBox
    Friend WithEvents Antenna2 As System.Windows.Forms.TextBox
    Friend WithEvents Antenna1 As System.Windows.Forms.TextBox
    Friend WithEvents Control7 As System.Windows.Forms.TextBox
    Friend WithEvents Control6 As System.Windows.Forms.TextBox
    Friend WithEvents Control5 As System.Windows.Forms.TextBox
    Friend WithEvents Control4 As System.Windows.Forms.TextBox
    Friend WithEvents Control3 As System.Windows.Forms.TextBox
    Friend WithEvents Control2 As System.Windows.Forms.TextBox
    Friend WithEvents Control1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSerialStatusRpt As System.Windows.Forms.TextBox
    Friend WithEvents ctrlButtonAll As System.Windows.Forms.Button
    Friend WithEvents ctrlTextBoxAll As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents antButtonGnd As System.Windows.Forms.Button
    Friend WithEvents antButton2 As System.Windows.Forms.Button
    Friend WithEvents ctrlButton2 As System.Windows.Forms.Button
    Friend WithEvents ctrlButton3 As System.Windows.Forms.Button
    Friend WithEvents antButton3 As System.Windows.Forms.Button
    Friend WithEvents antButton4 As System.Windows.Forms.Button
    Friend WithEvents antButton5 As System.Windows.Forms.Button
    Friend WithEvents antButton6 As System.Windows.Forms.Button
    Friend WithEvents ctrlButton4 As System.Windows.Forms.Button
    Friend WithEvents ctrlButton5 As System.Windows.Forms.Button
    Friend WithEvents ctrlButton6 As System.Windows.Forms.Button
    Friend WithEvents ctrlButton7 As System.Windows.Forms.Button
    Friend WithEvents ctrlButton1 As System.Windows.Forms.Button
    Friend WithEvents ctrlTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ctrlTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ctrlTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ctrlTextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ctrlTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ctrlTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ctrlTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents antTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents antTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents antTextBoxGnd As System.Windows.Forms.TextBox
    Friend WithEvents antTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents antTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents antTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents antTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents RptTextBox As System.Windows.Forms.TextBox

End Class
