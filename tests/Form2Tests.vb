Imports System.IO
Imports System.IO.Ports

''' <summary>
''' The setup screen, loaded from a configuration line in a working folder of its own; its choices
''' are clicked as the user clicks them and its save is read back from the file.
''' </summary>
Public Class Form2Tests
    <Fact>
    Public Sub LoadSpreadsTheLineOverTheScreen()
        ' Shown writes the line into a new temporary folder, so no test sees another test's
        ' configuration file.
        OnUiThread(Sub()
                       Dim setup As Form2 = Shown(Of Form2)(ConfigLine("5055", "1", "", "3", "0100000", "0"))
                       ' Fields 4 to 9 are the six antenna names and fields 10 to 16 the seven
                       ' control names, in ConfigLine's order.
                       Assert.Equal("Yagi", setup.confAnt1.Text)
                       Assert.Equal("", setup.confAnt4.Text)
                       Assert.Equal("Heater", setup.confCont7.Text)
                       Assert.True(setup.antCheckBox3.Checked)
                       Assert.False(setup.antCheckBoxGnd.Checked)
                       Assert.True(setup.ctrlCheckBox2.Checked)
                       Assert.False(setup.ctrlCheckBoxAll.Checked)
                       ' Control 4 has no name, so its check box is expected to be disabled.
                       Assert.False(setup.ctrlCheckBox4.Enabled)
                       Assert.True(setup.clientCheckBox.Checked)
                       Assert.Equal("127.0.0.1", setup.IPClientTextBox.Text)
                       Assert.Equal("5055", setup.PortClientTextBox.Text)
                       ' In client mode the serial port list is expected to be hidden and the
                       ' server and port boxes shown.
                       Assert.False(setup.cmbPort.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyOrMissingFileLoadsAndSavesTheDefaultLine()
        ' Twenty-six semicolon-terminated fields: empty port and server, client "0", fourteen
        ' empty names and port, antenna 0, seven control zeros and all "1".
        Const defaults As String = ";;0;;;;;;;;;;;;;;;0;0;0;0;0;0;0;0;1;"
        OnUiThread(Sub()
                       ' An empty string writes an empty file, unlike Nothing, which writes none.
                       Dim setup As Form2 = Shown(Of Form2)("")
                       ' The empty line loads as all controls off and every antenna grounded.
                       Assert.True(setup.ctrlCheckBoxAll.Checked)
                       Assert.True(setup.antCheckBoxGnd.Checked)
                       setup.confSaveButton.PerformClick()
                       Assert.Equal(defaults, File.ReadAllText(ConfigName))
                       ' With no file, its message is answered and the default line is loaded.
                       Dim answer As New Timer With {.Interval = 50, .Enabled = True}
                       ' On each tick, every open form that is not a Form2 is closed, which
                       ' answers the message shown while the form loads.
                       AddHandler answer.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot Form2).ToList().ForEach(Sub(f) f.Close())
                       ' The folder is new and no line is written, so the configuration file is
                       ' missing.
                       setup = Shown(Of Form2)(Nothing)
                       ' Stopping the timer keeps it from closing forms after this point.
                       answer.Stop()
                       Assert.True(setup.ctrlCheckBoxAll.Checked)
                       setup.confSaveButton.PerformClick()
                       Assert.Equal(defaults, File.ReadAllText(ConfigName))
                   End Sub)
    End Sub

    <Fact>
    Public Sub PortListHoldsThisMachinesPortsAndSelectsTheSavedOne()
        Dim ports As String() = SerialPort.GetPortNames()
        ' If the machine has no ports, a name that cannot be in the list is saved instead.
        Dim saved As String = If(ports.Length > 0, ports.Last(), "/dev/ttyUSB9")
        OnUiThread(Sub()
                       ' Client "0" puts the screen in serial mode with the saved port name.
                       Dim setup As Form2 = Shown(Of Form2)(ConfigLine("", "0", saved, "0", "0000000", "1"))
                       ' The list must hold exactly the names GetPortNames returns, in the same
                       ' order.
                       Assert.Equal(ports, setup.cmbPort.Items.Cast(Of String)().ToArray())
                       ' The saved name is selected only when it is in the list; otherwise the
                       ' text stays empty.
                       Assert.Equal(If(ports.Length > 0, saved, ""), setup.cmbPort.Text)
                       Assert.True(setup.cmbPort.Visible)
                       Assert.False(setup.IPClientTextBox.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub StartupChoicesKeepOneAntennaAndFallBackToAllControls()
        OnUiThread(Sub()
                       Dim setup As Form2 = Shown(Of Form2)(ConfigLine("", "0", "", "1", "0000000", "1"))
                       ' Another antenna replaces the first; clicking it again grounds them all.
                       Raise(setup.antCheckBox2, "OnClick")
                       ' Choosing antenna 2 clears both antenna 1 and the ground choice.
                       Assert.False(setup.antCheckBox1.Checked)
                       Assert.False(setup.antCheckBoxGnd.Checked)
                       ' A second click on the chosen antenna grounds them all.
                       Raise(setup.antCheckBox2, "OnClick")
                       Assert.True(setup.antCheckBoxGnd.Checked)
                       ' A single control clears "all"; taking away the last one restores it.
                       Raise(setup.ctrlCheckBox1, "OnClick")
                       Raise(setup.ctrlCheckBox3, "OnClick")
                       Assert.False(setup.ctrlCheckBoxAll.Checked)
                       Raise(setup.ctrlCheckBox1, "OnClick")
                       Assert.False(setup.ctrlCheckBoxAll.Checked)
                       Raise(setup.ctrlCheckBox3, "OnClick")
                       Assert.True(setup.ctrlCheckBoxAll.Checked)
                       ' Renaming a chosen control drops the choice, and "all" clears every choice.
                       Raise(setup.ctrlCheckBox2, "OnClick")
                       setup.confCont2.Text = "Preamp"
                       Assert.False(setup.ctrlCheckBox2.Checked)
                       ' Control 2 was the only one chosen, so dropping it brings "all" back.
                       Assert.True(setup.ctrlCheckBoxAll.Checked)
                       Raise(setup.ctrlCheckBox7, "OnClick")
                       Raise(setup.ctrlCheckBoxAll, "OnClick")
                       Assert.False(setup.ctrlCheckBox7.Checked)
                       ' Clearing a chosen control's name drops its choice as well.
                       Raise(setup.ctrlCheckBox3, "OnClick")
                       Raise(setup.ctrlCheckBox7, "OnClick")
                       setup.confCont3.Text = ""
                       setup.confSaveButton.PerformClick()
                       ' Expected: antenna grounded ("0"), only control 7 on, all "0", control 2
                       ' renamed Preamp and control 3's name emptied.
                       Assert.Equal(ConfigLine("", "0", "", "0", "0000001", "0").Replace("Rotor", "Preamp").Replace("Tuner", ""), File.ReadAllText(ConfigName))
                   End Sub)
    End Sub

    <Fact>
    Public Sub ModeSwitchKeepsTheServerAndThePortValues()
        OnUiThread(Sub()
                       Dim setup As Form2 = Shown(Of Form2)(ConfigLine("5055", "1", "", "0", "0000000", "1"))
                       ' Clicking the box leaves client mode, and the serial list takes the place
                       ' of the port box.
                       Raise(setup.clientCheckBox, "OnClick")
                       Assert.False(setup.clientCheckBox.Checked)
                       Assert.True(setup.cmbPort.Visible)
                       Assert.False(setup.PortClientTextBox.Visible)
                       setup.confSaveButton.PerformClick()
                       ' Serial mode still writes the port 5055 and the server into the line.
                       Assert.Equal(ConfigLine("5055", "0", "", "0", "0000000", "1"), File.ReadAllText(ConfigName))
                       Raise(setup.clientCheckBox, "OnClick")
                       Assert.True(setup.IPClientTextBox.Visible)
                       Assert.Equal("127.0.0.1", setup.IPClientTextBox.Text)
                       setup.PortClientTextBox.Text = "6000"
                       setup.confSaveButton.PerformClick()
                       ' Back in client mode, the edited port is what gets saved.
                       Assert.Equal(ConfigLine("6000", "1", "", "0", "0000000", "1"), File.ReadAllText(ConfigName))
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTwentySixFieldsAsLoaded()
        OnUiThread(Sub()
                       ' Antenna 6 and control 6 have empty names here, but the saved line is
                       ' expected to keep them as they were loaded.
                       Dim line As String = ConfigLine("5055", "1", "", "6", "1000011", "0")
                       Dim setup As Form2 = Shown(Of Form2)(line)
                       setup.confSaveButton.PerformClick()
                       Assert.Equal(line, File.ReadAllText(ConfigName))
                       ' ConfigLine ends every field with a semicolon, so 26 semicolons mean 26
                       ' fields.
                       Assert.Equal(26, line.Count(Function(c) c = ";"c))
                   End Sub)
    End Sub
End Class
