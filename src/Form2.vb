' Edits and saves a station setup held in one semicolon-separated line of a fixed text file. The
' line holds a network port and address, a client-mode flag, six antenna names, seven control
' names, a serial port, the chosen antenna and which controls are selected. On load the line is
' split field by field into form-level strings and text boxes, the serial ports on the machine are
' listed, and MakeVisible turns those values into check box and visibility states. The click
' handlers keep the string flags and the check marks in step: one antenna or ground, and either
' single controls or "all". Saving writes the same 26 fields back in the same order and closes the
' dialog.
Imports System.IO

Public Class Form2

    Dim strFileName As String
    Dim cfgFile As String
    Dim ofd As OpenFileDialog = New OpenFileDialog
    Dim confstr As String
    ''' <summary>
    ''' Per-control selection flags, "1" when that control is chosen and "0" when not; they are
    ''' saved as fields 19 to 25 and changed only through the click, TextChanged and load code
    ''' below.
    ''' </summary>
    Dim selcont1 As String = "0"
    Dim selcont2 As String = "0"
    Dim selcont3 As String = "0"
    Dim selcont4 As String = "0"
    Dim selcont5 As String = "0"
    Dim selcont6 As String = "0"
    Dim selcont7 As String = "0"
    ''' <summary>
    ''' "1" when every control is in force rather than a chosen subset; it starts at "1", so "all"
    ''' is the state when no flag says otherwise. It is saved as field 26.
    ''' </summary>
    Dim selcontall As String = "1"
    ''' <summary>
    ''' Chosen antenna as "1" to "6". MakeVisible treats "0" or any other value as ground. It is
    ''' saved as field 18.
    ''' </summary>
    Dim selectedant As String = "0"
    Dim antselected As String
    Dim comport As String
    Dim confFile As String
    ''' <summary>
    ''' Number of serial port names added to cmbPort in Load; it bounds the loop that looks for the
    ''' saved port.
    ''' </summary>
    Dim totalports As Integer = 0
    ''' <summary>
    ''' Any value other than "0" shows the network port and address boxes in place of the serial
    ''' port list; "0" shows the serial port list. It is saved as field 3.
    ''' </summary>
    Dim clientConfiged As String = "0"
    Dim IPClient As String
    Dim FirewallPort As String
    ''' <summary>
    ''' Holds the names returned by SerialPort.GetPortNames in Load.
    ''' </summary>
    Dim myPort As Array

    Private Sub RemoteStationContConfigure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'open configuration file if it exists and store in string cfgFile, set the menu flow back to the correct state and hide buttons as needed 

        'read in config file and load text boxes
        Dim number As Integer = 1
        ' Used first as the character index into cfgFile, then reused as the index in both port
        ' loops.
        Dim i As Integer = 0
        Dim l As Integer
        ' Start index of the port-matching loop; nothing in this form changes it from 0.
        Dim com As Integer = 0
        Dim ind As Integer = 0
                
        Try
            ' The same absolute path is written by confSaveButton_Click, so both must change
            ' together for the settings to round-trip.
            Using MyReader As New System.IO.StreamReader("c:\Remote Station Control\SOLDAVIOStaAntContConfig.txt")
                ' Only the first line is read. Anything after it in the file is ignored. An empty file
                ' gives an empty line, which leaves every field at its default.
                cfgFile = If(MyReader.ReadLine(), "")
            End Using
        Catch ex As Exception
            ' Any failure to open or read the file ends up here, such as a missing file or folder.
            MessageBox.Show("Resetting the configuration to null for all variables")
            ' This default line parses to an empty port and address, client mode "0", empty names
            ' and serial port, antenna "0" (ground), all seven control flags "0" and "all" set to
            ' "1".
            cfgFile = ";;0;;;;;;;;;;;;;;;0;0;0;0;0;0;0;0;1;"
        End Try
    
        'Reading in the File
        While i <= cfgFile.Length - 1
            ' Each ';' closes one field, and number says which of the 26 slots it fills, so this
            ' order must match confSaveButton_Click. Text after the last ';' is never assigned,
            ' and a 27th field or later has no case. Example: "80;abc;1;" sets FirewallPort "80",
            ' IPClient "abc" and clientConfiged "1", leaving everything else at its default.
            If cfgFile(i) = ";" Then
                Select Case number
                    Case 1
                        FirewallPort = confstr
                        confstr = ""
                        number = number + 1
                    Case 2
                        IPClient = confstr
                        confstr = ""
                        number = number + 1
                    Case 3
                        clientConfiged = confstr
                        confstr = ""
                        number = number + 1
                    Case 4
                        ' When the text actually changes, this raises confAnt1_TextChanged, which
                        ' enables and unchecks the antenna box before MakeVisible applies the
                        ' saved choice.
                        confAnt1.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 5
                        confAnt2.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 6
                        confAnt3.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 7
                        confAnt4.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 8
                        confAnt5.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 9
                        confAnt6.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 10
                        ' When the text changes, confCont1_TextChanged resets selcont1 to "0".
                        ' Control names (fields 10 to 16) come before the flags (fields 19 to 25),
                        ' so the flags read later overwrite that reset.
                        confCont1.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 11
                        confCont2.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 12
                        confCont3.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 13
                        confCont4.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 14
                        confCont5.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 15
                        confCont6.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 16
                        confCont7.Text = confstr
                        confstr = ""
                        number = number + 1
                    Case 17
                        ' The saved port is used here only to preselect a list entry; saving
                        ' writes cmbPort.Text, not comport.
                        comport = confstr
                        confstr = ""
                        number = number + 1
                    Case 18
                        ' Kept as text. MakeVisible compares it against "1" to "6" and treats
                        ' anything else as ground.
                        selectedant = confstr
                        confstr = ""
                        number = number + 1
                    Case 19
                        selcont1 = confstr
                        confstr = ""
                        number = number + 1
                    Case 20
                        selcont2 = confstr
                        confstr = ""
                        number = number + 1
                    Case 21
                        selcont3 = confstr
                        confstr = ""
                        number = number + 1
                    Case 22
                        selcont4 = confstr
                        confstr = ""
                        number = number + 1
                    Case 23
                        selcont5 = confstr
                        confstr = ""
                        number = number + 1
                    Case 24
                        selcont6 = confstr
                        confstr = ""
                        number = number + 1
                    Case 25
                        selcont7 = confstr
                        confstr = ""
                        number = number + 1
                    Case 26
                        ' The last field; a file holding only 25 fields leaves selcontall at "1".
                        selcontall = confstr
                        confstr = ""
                        number = number + 1
                End Select
            Else
                'adding each character to confstr until the ; chracter is reached
                confstr = confstr + cfgFile(i)
            End If
            ' Advances past the separator too, so the character after a ';' starts the next field.
            i = i + 1
        End While

        ' Lists the ports present when the form opens. With no ports the array is empty, UBound
        ' gives -1 and neither loop body runs.
        myPort = IO.Ports.SerialPort.GetPortNames()
        For i = 0 To UBound(myPort, 1)
            cmbPort.Items.Add(myPort(i))
            totalports = totalports + 1
        Next

        ' Selects the list entry equal to the saved port. If that port is absent now, nothing
        ' matches and cmbPort.Text is not set here.
        For i = com To totalports - 1
            If cmbPort.Items(i) = comport Then
                cmbPort.Text = cmbPort.Items(i)
            End If
        Next

        ' Must run after parsing and port listing, because it reads every parsed flag and name to
        ' set the check boxes.
        MakeVisible()

    End Sub

    ''' <summary>
    ''' Turns the parsed strings into control states. A non-empty name enables its check box, but an
    ''' empty name does not disable anything here.
    ''' </summary>
    Private Sub MakeVisible()
        If confAnt1.Text <> "" Then
            antCheckBox1.Enabled = True
        End If
        If confAnt2.Text <> "" Then
            antCheckBox2.Enabled = True
        End If
        If confAnt3.Text <> "" Then
            antCheckBox3.Enabled = True
        End If
        If confAnt4.Text <> "" Then
            antCheckBox4.Enabled = True
        End If
        If confAnt5.Text <> "" Then
            antCheckBox5.Enabled = True
        End If
        If confAnt6.Text <> "" Then
            antCheckBox6.Enabled = True
        End If
        If confCont1.Text <> "" Then
            ctrlCheckBox1.Enabled = True
        End If
        If confCont2.Text <> "" Then
            ctrlCheckBox2.Enabled = True
        End If
        If confCont3.Text <> "" Then
            ctrlCheckBox3.Enabled = True
        End If
        If confCont4.Text <> "" Then
            ctrlCheckBox4.Enabled = True
        End If
        If confCont5.Text <> "" Then
            ctrlCheckBox5.Enabled = True
        End If
        If confCont6.Text <> "" Then
            ctrlCheckBox6.Enabled = True
        End If
        If confCont7.Text <> "" Then
            ctrlCheckBox7.Enabled = True
        End If

        ' Single-control flags are applied first; each one found clears the All box.
        If selcont1 = "1" Then
            ctrlCheckBox1.Checked = True
            ctrlCheckBoxAll.Checked = False
        End If
        If selcont2 = "1" Then
            ctrlCheckBox2.Checked = True
            ctrlCheckBoxAll.Checked = False
        End If
        If selcont3 = "1" Then
            ctrlCheckBox3.Checked = True
            ctrlCheckBoxAll.Checked = False
        End If
        If selcont4 = "1" Then
            ctrlCheckBox4.Checked = True
            ctrlCheckBoxAll.Checked = False
        End If
        If selcont5 = "1" Then
            ctrlCheckBox5.Checked = True
            ctrlCheckBoxAll.Checked = False
        End If
        If selcont6 = "1" Then
            ctrlCheckBox6.Checked = True
            ctrlCheckBoxAll.Checked = False
        End If
        If selcont7 = "1" Then
            ctrlCheckBox7.Checked = True
            ctrlCheckBoxAll.Checked = False
        End If
        ' "All" is applied after the single flags, so if both are set, only the All box ends up
        ' checked. This block changes check marks only, not the selcont strings.
        If selcontall = "1" Then
            ctrlCheckBox1.Checked = False
            ctrlCheckBox2.Checked = False
            ctrlCheckBox3.Checked = False
            ctrlCheckBox4.Checked = False
            ctrlCheckBox5.Checked = False
            ctrlCheckBox6.Checked = False
            ctrlCheckBox7.Checked = False
            ctrlCheckBoxAll.Checked = True
        End If
        ' The test needs exact "0" values. Example: a file with seven "0" flags and field 26 "0"
        ' still ends with selcontall "1" and the All box checked.
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            selcontall = "1"
            ctrlCheckBox1.Checked = False
            ctrlCheckBox2.Checked = False
            ctrlCheckBox3.Checked = False
            ctrlCheckBox4.Checked = False
            ctrlCheckBox5.Checked = False
            ctrlCheckBox6.Checked = False
            ctrlCheckBox7.Checked = False
            ctrlCheckBoxAll.Checked = True
        End If

        ' Only one branch can run, so at most one antenna box is checked. Empty, "0" or any
        ' unexpected value selects ground.
        If selectedant = "1" Then
            antCheckBox1.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "2" Then
            antCheckBox2.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "3" Then
            antCheckBox3.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "4" Then
            antCheckBox4.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "5" Then
            antCheckBox5.Checked = True
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "6" Then
            antCheckBox6.Checked = True
            antCheckBoxGnd.Checked = False
        Else
            antCheckBoxGnd.Checked = True
        End If

        ' Both branches fill the network boxes from the parsed values, so switching modes later
        ' shows the saved port and address even though the boxes start hidden in serial mode.
        If clientConfiged = "0" Then
            clientCheckBox.Checked = False
            cmbPort.Enabled = True
            cmbPort.Visible = True
            clientCheckBox.Checked = False
            PortClientTextBox.Enabled = False
            PortClientTextBox.Visible = False
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = False
            IPClientTextBox.Visible = False
            IPClientTextBox.Text = IPClient
            clientIPLabel.Visible = False
            clientPortLabel.Visible = False
        Else
            cmbPort.Enabled = False
            cmbPort.Visible = False
            clientCheckBox.Checked = True
            PortClientTextBox.Enabled = True
            PortClientTextBox.Visible = True
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = True
            IPClientTextBox.Visible = True
            IPClientTextBox.Text = IPClient
            clientIPLabel.Visible = True
            clientPortLabel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The handler toggles the string flag rather than reading Checked, so flag and box agree only
    ''' while every change goes through these handlers. Example: selcont1 "1" with the others "0",
    ''' click: selcont1 becomes "0", no flag is left, and the All box and selcontall return to "1".
    ''' </summary>
    Private Sub ctrlCheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBox1.Click
        'Selected Control 1 is used
        If selcont1 = "0" Then
            selcont1 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont1 = "0"
            'If no other controls are selected, then put All controls in and uncheck all other controls
            If selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as control 1; its empty-set test covers the six flags other than selcont2.
    ''' </summary>
    Private Sub ctrlCheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBox2.Click
        'Selected Control 2 is used
        If selcont2 = "0" Then
            selcont2 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont2 = "0"
            'If no other controls are selected, then put All controls in and uncheck all other controls
            If selcont1 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as control 1; its empty-set test covers the six flags other than selcont3.
    ''' </summary>
    Private Sub ctrlCheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBox3.Click
        'Selected Control 3 is used
        If selcont3 = "0" Then
            selcont3 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont3 = "0"
            'If no other controls are selected, then put All controls in and uncheck all other controls
            If selcont1 = "0" And selcont2 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as control 1; its empty-set test covers the six flags other than selcont4.
    ''' </summary>
    Private Sub ctrlCheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBox4.Click
        'Selected Control 4 is used
        If selcont4 = "0" Then
            selcont4 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont4 = "0"
            'If no other controls are selected, then put All controls in and uncheck all other controls
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as control 1; its empty-set test covers the six flags other than selcont5.
    ''' </summary>
    Private Sub ctrlCheckBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBox5.Click
        'Selected Control 5 is used
        If selcont5 = "0" Then
            selcont5 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont5 = "0"
            'If no other controls are selected, then put All controls in and uncheck all other controls
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont6 = "0" And selcont7 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as control 1; its empty-set test covers the six flags other than selcont6.
    ''' </summary>
    Private Sub ctrlCheckBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBox6.Click
        'Selected Control 6 is used
        If selcont6 = "0" Then
            selcont6 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont6 = "0"
            'If no other controls are selected, then put All controls in and uncheck all other controls
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont7 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as control 1; its empty-set test covers the six flags other than selcont7.
    ''' </summary>
    Private Sub ctrlCheckBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBox7.Click
        'Selected Control 7 is used
        If selcont7 = "0" Then
            selcont7 = "1"
            ctrlCheckBoxAll.Checked = False
            selcontall = "0"
        Else
            selcont7 = "0"
            'If no other controls are selected, then put All controls in and uncheck all other controls
            If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" Then
                ctrlCheckBoxAll.Checked = True
                selcontall = "1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets every individual flag to "0" and clears the seven boxes, leaving only "all" in force.
    ''' A click on the box while it is checked keeps it checked.
    ''' </summary>
    Private Sub ctrlCheckBoxAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlCheckBoxAll.Click
        'Selected All Controls or none is checked
        'uncheck all other controls and set all to 0
        selcontall = "1"
        ' Clearing the strings here matters because save writes the strings, not the check marks.
        selcont1 = "0"
        selcont2 = "0"
        selcont3 = "0"
        selcont4 = "0"
        selcont5 = "0"
        selcont6 = "0"
        selcont7 = "0"
        ctrlCheckBox1.Checked = False
        ctrlCheckBox2.Checked = False
        ctrlCheckBox3.Checked = False
        ctrlCheckBox4.Checked = False
        ctrlCheckBox5.Checked = False
        ctrlCheckBox6.Checked = False
        ctrlCheckBox7.Checked = False
        ' The CheckBox flips its own mark before Click is raised, so this assignment restores the
        ' check after a click on an already-checked box.
        ctrlCheckBoxAll.Checked = True
    End Sub

    ''' <summary>
    ''' Antenna boxes act as a one-of group with ground as the fallback. Example: selectedant "3",
    ''' click box 1: it becomes "1", ground is cleared and boxes 2 to 6 are unchecked. A second
    ''' click on box 1 sets "0" and checks ground.
    ''' </summary>
    Private Sub antCheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antCheckBox1.Click
        'Antenna 1 is selected
        'set Antenna 1 and set all other antennas to 0
        If selectedant <> "1" Then
            selectedant = "1"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "1" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False
    End Sub

    ''' <summary>
    ''' Same one-of logic as antenna 1, with "2" as this box's value.
    ''' </summary>
    Private Sub antCheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antCheckBox2.Click
        'Antenna 2 is selected
        If selectedant <> "2" Then
            selectedant = "2"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "2" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False
    End Sub

    ''' <summary>
    ''' Same one-of logic as antenna 1, with "3" as this box's value.
    ''' </summary>
    Private Sub antCheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antCheckBox3.Click
        'Antenna 3 is selected
        If selectedant <> "3" Then
            selectedant = "3"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "3" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False
    End Sub

    ''' <summary>
    ''' Same one-of logic as antenna 1, with "4" as this box's value.
    ''' </summary>
    Private Sub antCheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antCheckBox4.Click
        'Antenna 4 is selected
        If selectedant <> "4" Then
            selectedant = "4"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "4" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False
    End Sub

    ''' <summary>
    ''' Same one-of logic as antenna 1, with "5" as this box's value.
    ''' </summary>
    Private Sub antCheckBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antCheckBox5.Click
        'Antenna 5 is selected
        If selectedant <> "5" Then
            selectedant = "5"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "5" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox6.Checked = False
    End Sub

    ''' <summary>
    ''' Same one-of logic as antenna 1, with "6" as this box's value.
    ''' </summary>
    Private Sub antCheckBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antCheckBox6.Click
        'Antenna 6 is selected
        If selectedant <> "6" Then
            selectedant = "6"
            antCheckBoxGnd.Checked = False
        ElseIf selectedant = "6" Then
            selectedant = "0"
            antCheckBoxGnd.Checked = True
        End If
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
    End Sub

    ''' <summary>
    ''' Grounding sets selectedant to "0", keeps the ground box checked and clears all six antenna
    ''' boxes.
    ''' </summary>
    Private Sub antCheckBoxGnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antCheckBoxGnd.Click
        'Antenna is grounded
        If selectedant <> "0" Then
            selectedant = "0"
        End If
        ' Set even when ground was already chosen, so repeated clicks on the ground box cannot
        ' leave it unchecked.
        antCheckBoxGnd.Checked = True
        antCheckBox1.Checked = False
        antCheckBox2.Checked = False
        antCheckBox3.Checked = False
        antCheckBox4.Checked = False
        antCheckBox5.Checked = False
        antCheckBox6.Checked = False
    End Sub

    ''' <summary>
    ''' Any edit to a control name clears that control's selection, and an empty name also disables
    ''' its box. When no flag is left, the All box is checked, but selcontall is left as it was.
    ''' </summary>
    Private Sub confCont1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont1.TextChanged
        If confCont1.Text <> "" Then
            ctrlCheckBox1.Enabled = True
            ctrlCheckBox1.Checked = False
            selcont1 = "0"
        Else
            ctrlCheckBox1.Enabled = False
            ctrlCheckBox1.Checked = False
            selcont1 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as control 1 for control 2's name and box.
    ''' </summary>
    Private Sub confCont2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont2.TextChanged
        If confCont2.Text <> "" Then
            ctrlCheckBox2.Enabled = True
            ctrlCheckBox2.Checked = False
            selcont2 = "0"
        Else
            ctrlCheckBox2.Enabled = False
            ctrlCheckBox2.Checked = False
            selcont2 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as control 1 for control 3's name and box.
    ''' </summary>
    Private Sub confCont3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont3.TextChanged
        If confCont3.Text <> "" Then
            ctrlCheckBox3.Enabled = True
            ctrlCheckBox3.Checked = False
            selcont3 = "0"
        Else
            ctrlCheckBox3.Enabled = False
            ctrlCheckBox3.Checked = False
            selcont3 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as control 1 for control 4's name and box.
    ''' </summary>
    Private Sub confCont4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont4.TextChanged
        If confCont4.Text <> "" Then
            ctrlCheckBox4.Enabled = True
            ctrlCheckBox4.Checked = False
            selcont4 = "0"
        Else
            ctrlCheckBox4.Enabled = False
            ctrlCheckBox4.Checked = False
            selcont4 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as control 1 for control 5's name and box.
    ''' </summary>
    Private Sub confCont5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont5.TextChanged
        If confCont5.Text <> "" Then
            ctrlCheckBox5.Enabled = True
            ctrlCheckBox5.Checked = False
            selcont5 = "0"
        Else
            ctrlCheckBox5.Enabled = False
            ctrlCheckBox5.Checked = False
            selcont5 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as control 1 for control 6's name and box.
    ''' </summary>
    Private Sub confCont6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont6.TextChanged
        If confCont6.Text <> "" Then
            ctrlCheckBox6.Enabled = True
            ctrlCheckBox6.Checked = False
            selcont6 = "0"
        Else
            ctrlCheckBox6.Enabled = False
            ctrlCheckBox6.Checked = False
            selcont6 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as control 1 for control 7's name and box.
    ''' </summary>
    Private Sub confCont7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confCont7.TextChanged
        If confCont7.Text <> "" Then
            ctrlCheckBox7.Enabled = True
            ctrlCheckBox7.Checked = False
            selcont7 = "0"
        Else
            ctrlCheckBox7.Enabled = False
            ctrlCheckBox7.Checked = False
            selcont7 = "0"
        End If
        If selcont1 = "0" And selcont2 = "0" And selcont3 = "0" And selcont4 = "0" And selcont5 = "0" And selcont6 = "0" And selcont7 = "0" Then
            ctrlCheckBoxAll.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Any change to the name, including clearing it, enables antenna box 1 and removes its check
    ''' mark; selectedant itself is not changed here.
    ''' </summary>
    Private Sub confAnt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confAnt1.TextChanged
        antCheckBox1.Enabled = True
        antCheckBox1.Checked = False
    End Sub

    ''' <summary>
    ''' Same handling as antenna 1 for box 2.
    ''' </summary>
    Private Sub confAnt2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confAnt2.TextChanged
        antCheckBox2.Enabled = True
        antCheckBox2.Checked = False
    End Sub

    ''' <summary>
    ''' Same handling as antenna 1 for box 3.
    ''' </summary>
    Private Sub confAnt3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confAnt3.TextChanged
        antCheckBox3.Enabled = True
        antCheckBox3.Checked = False
    End Sub

    ''' <summary>
    ''' Same handling as antenna 1 for box 4.
    ''' </summary>
    Private Sub confAnt4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confAnt4.TextChanged
        antCheckBox4.Enabled = True
        antCheckBox4.Checked = False
    End Sub

    ''' <summary>
    ''' Same handling as antenna 1 for box 5.
    ''' </summary>
    Private Sub confAnt5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confAnt5.TextChanged
        antCheckBox5.Enabled = True
        antCheckBox5.Checked = False
    End Sub

    ''' <summary>
    ''' Same handling as antenna 1 for box 6.
    ''' </summary>
    Private Sub confAnt6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confAnt6.TextChanged
        antCheckBox6.Enabled = True
        antCheckBox6.Checked = False
    End Sub

    ''' <summary>
    ''' Builds the 26-field line in exactly the order Load reads it, each field ending in ';'. Names
    ''' must not contain ';', because Load treats every ';' as a field end and a stray one would
    ''' shift every later field.
    ''' </summary>
    Private Sub confSaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles confSaveButton.Click
        'Save field variables to configuration file and exit TCP Server setup
        confFile = FirewallPort & ";" _
        & IPClient & ";" _
        & clientConfiged & ";" _
        & confAnt1.Text & ";" _
        & confAnt2.Text & ";" _
        & confAnt3.Text & ";" _
        & confAnt4.Text & ";" _
        & confAnt5.Text & ";" _
        & confAnt6.Text & ";" _
        & confCont1.Text & ";" _
        & confCont2.Text & ";" _
        & confCont3.Text & ";" _
        & confCont4.Text & ";" _
        & confCont5.Text & ";" _
        & confCont6.Text & ";" _
        & confCont7.Text & ";" _
        & cmbPort.Text & ";" _
        & selectedant & ";" _
        & selcont1 & ";" _
        & selcont2 & ";" _
        & selcont3 & ";" _
        & selcont4 & ";" _
        & selcont5 & ";" _
        & selcont6 & ";" _
        & selcont7 & ";" _
        & selcontall & ";"

        ' The folder is created first, because this constructor does not create it. The file is
        ' overwritten rather than appended to.
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath("c:\Remote Station Control\SOLDAVIOStaAntContConfig.txt")))
        ' This constructor overwrites any existing file, and Close flushes the text to disk, so
        ' the write is complete before the dialog closes.
        Dim writer As StreamWriter = New StreamWriter("c:\Remote Station Control\SOLDAVIOStaAntContConfig.txt")
        writer.Write(confFile)
        writer.Close()
        ' Assigning DialogResult closes a form shown with ShowDialog; the caller receives Cancel
        ' even though the settings were saved.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub PortClientTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortClientTextBox.TextChanged
        ' Keeps FirewallPort current so save writes what the box shows. The handler also runs when
        ' MakeVisible or clientCheckBox_Click assigns Text, which writes back the same value.
        FirewallPort = PortClientTextBox.Text
    End Sub

    Private Sub IPClientTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPClientTextBox.TextChanged
        ' Keeps IPClient in step with the box for the same reason, including during the Text
        ' assignments made by the mode-switching code.
        IPClient = IPClientTextBox.Text
    End Sub

    ''' <summary>
    ''' The mode is toggled from the clientConfiged string, and Checked is then set to match it.
    ''' Example: clientConfiged "0", click: it becomes "1", the serial list hides and the port and
    ''' address boxes appear with the stored values.
    ''' </summary>
    Private Sub clientCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clientCheckBox.Click
        If clientConfiged = "0" Then
            clientConfiged = "1"
            cmbPort.Enabled = False
            cmbPort.Visible = False
            clientCheckBox.Checked = True
            PortClientTextBox.Enabled = True
            PortClientTextBox.Visible = True
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = True
            IPClientTextBox.Visible = True
            IPClientTextBox.Text = IPClient
            clientIPLabel.Visible = True
            clientPortLabel.Visible = True
        Else
            clientConfiged = "0"
            cmbPort.Enabled = True
            cmbPort.Visible = True
            clientCheckBox.Checked = False
            PortClientTextBox.Enabled = False
            PortClientTextBox.Visible = False
            PortClientTextBox.Text = FirewallPort
            IPClientTextBox.Enabled = False
            IPClientTextBox.Visible = False
            clientIPLabel.Visible = False
            clientPortLabel.Visible = False
            IPClientTextBox.Text = IPClient
        End If
    End Sub

End Class
