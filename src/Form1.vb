' Drives a remote station's antenna selector and seven on/off controls from one window, either
' through a local serial port or, in client mode, through a TCP connection to a host. At load the
' form reads one semicolon-separated configuration line, fills in the names and saved states,
' opens the chosen link and replays those states as two-digit commands. Every button changes
' shared string state (selectedant, cont1 to cont7, contall), repaints the rows and sends a code
' through PicaxeWrite. Replies come back through Timer1 in serial mode, or through the connection
' callback and Timer3 in client mode, and are reduced to one character for ServerMsg. ServerMsg
' arms Timer4 to send the next "00" poll, so commands and polls form one continuous cycle until
' repeated missing replies end the program.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.IO.Stream
Imports System.Security.Permissions


''' <summary>
''' All state lives in form fields that the event handlers share. Every handler except Receiver runs
''' on the UI thread. SerialPort1 raises Receiver on a separate thread, and that handler passes its
''' result on only through recmessage.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The order of steps matters here. The configuration is parsed before the link is opened, and
    ''' the link is open before the saved states are replayed, because each replay goes through
    ''' PicaxeWrite, which writes to the port or the connection at once.
    ''' </summary>
    Private Sub RemoteStationContBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The timers stay off until the configuration has been read, so no tick can poll or handle
        ' a reply while the fields are still empty.
        Timer1.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        Try
            ' The path is fixed, and only the first line is read, so anything after that line is
            ' ignored.
            Using sr As StreamReader = New StreamReader("c:\Remote Station Control\SOLDAVIOStaAntContConfig.txt")
                cfgFile = sr.ReadLine()
            End Using
            ' An empty file holds no configuration line, so it is taken as a missing one.
            If cfgFile Is Nothing Then Throw New EndOfStreamException()
        Catch ex As Exception
            ' If the file is missing, empty or unreadable, the setup screen opens and then End stops the
            ' program. A new file only takes effect on the next start.
            MessageBox.Show("Could not find the file: c:\Remote Station Control\SOLDAVIOStaAntContConfig.txt. This configuration file must be located in the C:\Remote Station Control folder on the couputer running this program. Transferring control to the Configure Screen to build and save this file.")
            Dim form As New Form2()
            form.StartPosition = FormStartPosition.CenterScreen
            form.ShowDialog()
            MessageBox.Show("The application will now close. You must restart the program now to incorporate the new configuration file.")
            SerialPort1.Close()
            End
        End Try

        ' number is the 1-based index of the field being read, and confstr collects that field's
        ' characters. A field ends only at a semicolon, so text after the last semicolon is never
        ' assigned. For example, "2000;host;0;" sets fields 1 to 3 and leaves the remaining fields
        ' and text boxes as they were.
        number = 1
        confstr = ""
        ' Walks the line one character at a time. A semicolon closes the current field, and any
        ' other character is added to it.
        For i As Integer = 0 To cfgFile.Length - 1
            If cfgFile(i) = ";" Then
                ' Field order: 1 is the firewall port, 2 the server address, 3 the client flag, 4
                ' to 9 the antenna names, 10 to 16 the control names, 17 the com port, 18 the
                ' selected antenna, 19 to 25 the control states and 26 the all-off flag.
                Select Case number
                    Case 1
                        ' The port is kept as text and shown in PortTextBox. StartClient passes
                        ' this same string to ConnectionInfo.
                        Firewallport = confstr
                        PortTextBox.Text = Firewallport
                        confstr = ""
                        number = number + 1

                    Case 2
                        IPClient = confstr
                        ServerTextBox.Text = IPClient
                        confstr = ""
                        number = number + 1

                    Case 3
                        ' Only the value "0" selects serial mode below. Every other value,
                        ' including an empty one, takes the client path.
                        clientConfiged = confstr
                        confstr = ""
                        number = number + 1

                    Case 4
                        ' Fields 4 to 9 name the six antennas in order. Each name serves as the
                        ' caption and also decides whether the matching button is enabled.
                        antTextBox1.Text = confstr
                        ' An empty name disables its button, so an unused antenna or control
                        ' cannot be clicked.
                        If antTextBox1.Text = "" Then
                            antButton1.Enabled = False
                        Else
                            antButton1.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    Case 5
                        antTextBox2.Text = confstr
                        If antTextBox2.Text = "" Then
                            antButton2.Enabled = False
                        Else
                            antButton2.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    Case 6
                        antTextBox3.Text = confstr
                        If antTextBox3.Text = "" Then
                            antButton3.Enabled = False
                        Else
                            antButton3.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    Case 7
                        antTextBox4.Text = confstr
                        If antTextBox4.Text = "" Then
                            antButton4.Enabled = False
                        Else
                            antButton4.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    Case 8
                        antTextBox5.Text = confstr
                        If antTextBox5.Text = "" Then
                            antButton5.Enabled = False
                        Else
                            antButton5.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    Case 9
                        antTextBox6.Text = confstr
                        If antTextBox6.Text = "" Then
                            antButton6.Enabled = False
                        Else
                            antButton6.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    ' Control names follow the antenna names, and the same empty-name rule
                    ' disables their buttons.
                    Case 10
                        ctrlTextBox1.Text = confstr
                        If ctrlTextBox1.Text = "" Then
                            ctrlButton1.Enabled = False
                        Else
                            ctrlButton1.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    Case 11
                        ctrlTextBox2.Text = confstr
                        If ctrlTextBox2.Text = "" Then
                            ctrlButton2.Enabled = False
                        Else
                            ctrlButton2.Enabled = True
                        End If

                        confstr = ""
                        number = number + 1

                    Case 12
                        ctrlTextBox3.Text = confstr
                        If ctrlTextBox3.Text = "" Then
                            ctrlButton3.Enabled = False
                        Else
                            ctrlButton3.Enabled = True
                        End If

                        number = number + 1
                        confstr = ""

                    Case 13
                        ctrlTextBox4.Text = confstr
                        If ctrlTextBox4.Text = "" Then
                            ctrlButton4.Enabled = False
                        Else
                            ctrlButton4.Enabled = True
                        End If

                        number = number + 1
                        confstr = ""

                    Case 14
                        ctrlTextBox5.Text = confstr
                        If ctrlTextBox5.Text = "" Then
                            ctrlButton5.Enabled = False
                        Else
                            ctrlButton5.Enabled = True
                        End If

                        number = number + 1
                        confstr = ""

                    Case 15
                        ctrlTextBox6.Text = confstr
                        If ctrlTextBox6.Text = "" Then
                            ctrlButton6.Enabled = False
                        Else
                            ctrlButton6.Enabled = True
                        End If

                        number = number + 1
                        confstr = ""

                    Case 16
                        ctrlTextBox7.Text = confstr
                        If ctrlTextBox7.Text = "" Then
                            ctrlButton7.Enabled = False
                        Else
                            ctrlButton7.Enabled = True
                        End If

                        number = number + 1
                        confstr = ""

                    ' From here on the fields are stored without touching the screen. They are
                    ' applied after the link has been opened.
                    Case 17
                        ' Becomes SerialPort1.PortName in serial mode. The client path never reads
                        ' it.
                        comport = confstr
                        number = number + 1
                        confstr = ""

                    Case 18
                        ' Applied once the link is open. It is sent as a command and also used to
                        ' paint the antenna rows.
                        selectedant = confstr
                        number = number + 1
                        confstr = ""

                    Case 19
                        ' Each control state is "1" (on) or "0" (off). The toggle handlers act
                        ' only on these two values, so with any other text a click on that control
                        ' sends nothing.
                        cont1 = confstr
                        number = number + 1
                        confstr = ""

                    Case 20
                        cont2 = confstr
                        number = number + 1
                        confstr = ""

                    Case 21
                        cont3 = confstr
                        number = number + 1
                        confstr = ""

                    Case 22
                        cont4 = confstr
                        number = number + 1
                        confstr = ""

                    Case 23
                        cont5 = confstr
                        number = number + 1
                        confstr = ""

                    Case 24
                        cont6 = confstr
                        number = number + 1
                        confstr = ""

                    Case 25
                        cont7 = confstr
                        number = number + 1
                        confstr = ""

                    ' number is not advanced after the last field and confstr is not cleared. A
                    ' 27th semicolon would therefore overwrite contall with fields 26 and 27
                    ' joined together.
                    Case 26
                        contall = confstr

                End Select
            Else
                ' Because a semicolon always closes a field, a semicolon can never be part of a
                ' field's value.
                confstr = confstr & cfgFile(i)
            End If
        Next

        ' In serial mode an empty com port sends the user to setup and ends the program before the
        ' port is touched.
        If clientConfiged = "0" Then
            If comport = "" Then
                MessageBox.Show("No com port has been selected.  Transferring control to the Configure Screen to set the com port")
                Dim form As New Form2()
                form.StartPosition = FormStartPosition.CenterScreen
                form.ShowDialog()
                MessageBox.Show("The application will now close. You must restart this program now to incorporate the new configuration file.")
                End
            End If

            ' Serial Port Settings
            SerialPort1.PortName = comport
            ' These settings must match the controller's serial program. ReadTimeout limits each
            ' ReadLine in Receiver to 4000 ms, after which ReadLine throws.
            SerialPort1.BaudRate = 4800
            SerialPort1.Parity = Parity.None
            SerialPort1.StopBits = StopBits.One
            SerialPort1.DataBits = 8
            SerialPort1.ReadTimeout = 4000

            ' Open Serial PortName
            Try
                SerialPort1.Open()
                ' Once the port is open the network fields are hidden, because serial mode does
                ' not use them.
                ToolStripLabel1.Visible = False
                ToolStripLabel2.Visible = False
                PortTextBox.Visible = False
                ServerTextBox.Visible = False

            Catch ex As Exception
                ' Opening fails if the named port does not exist or another program holds it. In
                ' either case the program goes to setup and ends.
                MessageBox.Show("The com port does not exist or is not available. A valid and available com port must be selected and saved in the configuration file. Transferring control to the Configure Screen to set the correct com port.")
                Dim form As New Form2()
                form.StartPosition = FormStartPosition.CenterScreen
                form.ShowDialog()
                MessageBox.Show("The application will now close. You must restart the program now to incorporate the new configuration file.")
                SerialPort1.Close()
                End
            End Try

        Else : StartClient()

        End If

        ' Saved states are replayed in this order: first the all-off code "15", then an on code
        ' for each control saved as "1". Each individual on command is therefore sent after the
        ' all-off command and is not undone by it.
        If contall = "1" Then

            ' set write to picaxe to turn off all outputs
            ctrlButtonAll.BackColor = Color.Black
            ctrlTextBoxAll.ForeColor = Color.Red

            ' Command "15" turns all controls off in one write. ctrlButtonAll_Click sends the same
            ' code.
            cmdwrite = "15"
            PicaxeWrite()

        End If

        If cont1 = "1" Then
            ctrlButton1.BackColor = Color.Black
            ctrlTextBox1.ForeColor = Color.Red
            ' On codes are odd. Control n sends 2n-1 as two digits, so control 1 sends "01" and
            ' control 7 sends "13". Controls saved as "0" send nothing at load.
            cmdwrite = "01"
            PicaxeWrite()
        End If

        If cont2 = "1" Then
            ctrlButton2.BackColor = Color.Black
            ctrlTextBox2.ForeColor = Color.Red
            cmdwrite = "03"
            PicaxeWrite()
        End If

        If cont3 = "1" Then
            ctrlButton3.BackColor = Color.Black
            ctrlTextBox3.ForeColor = Color.Red
            cmdwrite = "05"
            PicaxeWrite()
        End If


        If cont4 = "1" Then
            ctrlButton4.BackColor = Color.Black
            ctrlTextBox4.ForeColor = Color.Red
            cmdwrite = "07"
            PicaxeWrite()
        End If

        If cont5 = "1" Then
            ctrlButton5.BackColor = Color.Black
            ctrlTextBox5.ForeColor = Color.Red
            cmdwrite = "09"
            PicaxeWrite()
        End If


        If cont6 = "1" Then
            ctrlButton6.BackColor = Color.Black
            ctrlTextBox6.ForeColor = Color.Red
            cmdwrite = "11"
            PicaxeWrite()
        End If

        If cont7 = "1" Then
            ctrlButton7.BackColor = Color.Black
            ctrlTextBox7.ForeColor = Color.Red
            cmdwrite = "13"
            PicaxeWrite()
        End If

        ' ContAllColor recomputes contall from the seven states. A saved contall of "1" is
        ' replaced by "0" if any control was saved on.
        ContAllColor()

        ' The following section writes Serial data to the PICAXE to set it up to match the last saved configuration
        ' Any value other than "1" to "6" grounds, as the setup screen shows it.
        cmdwrite = "22"
        ' Antenna n maps to 15+n. For example, a selectedant of "4" gives "19", and grounding uses
        ' "22".
        If selectedant = "1" Then cmdwrite = "16"
        If selectedant = "2" Then cmdwrite = "17"
        If selectedant = "3" Then cmdwrite = "18"
        If selectedant = "4" Then cmdwrite = "19"
        If selectedant = "5" Then cmdwrite = "20"
        If selectedant = "6" Then cmdwrite = "21"
        PicaxeWrite()

        ' Now color the antennas
        ColorAntennas()

        ' Only serial mode starts Timer1 to read the reply. In client mode replies arrive through
        ' the connection callback instead.
        If clientConfiged = "0" Then
            Timer1.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Holds the whole configuration line as read. Only the parse in Load uses it.
    ''' </summary>
    Dim cfgFile As String
    ''' <summary>
    ''' The current antenna as text: "0" means grounded and "1" to "6" mean one antenna. An empty
    ''' value paints no row as highlighted. ColorAntennas and the hover handlers paint from this
    ''' field.
    ''' </summary>
    Dim selectedant As String

    ' Setup Variables for configureable controls
    Dim cont1 As String
    Dim cont2 As String
    Dim cont3 As String
    Dim cont4 As String
    Dim cont5 As String
    Dim cont6 As String
    Dim cont7 As String
    ''' <summary>
    ''' contall is "1" while every control is off. ContAllColor keeps it in step with cont1 to
    ''' cont7.
    ''' </summary>
    Dim contall As String
    ''' <summary>
    ''' Collects the characters of the field that Load is currently parsing.
    ''' </summary>
    Dim confstr As String
    Dim comport As String
    Dim contCode As String
    ''' <summary>
    ''' The two-digit command for the next PicaxeWrite. Because it is a shared field, it must be set
    ''' immediately before each call.
    ''' </summary>
    Dim cmdwrite As String

    ''' <summary>
    ''' Counts consecutive "Z" results, meaning no serial reply. ServerMsg retries while the count
    ''' is below 10 and shuts down at 10. Any digit reply resets it.
    ''' </summary>
    Dim zcode As Integer
    ''' <summary>
    ''' The same kind of counter for "X", which marks a client-mode write with no usable connection.
    ''' </summary>
    Dim xcode As Integer
    Dim Firewallport As String
    Dim IPClient As String
    ''' <summary>
    ''' "0" means serial mode, as Load checks. Any other value means client mode.
    ''' </summary>
    Dim clientConfiged As String
    Dim clientSocket As New System.Net.Sockets.TcpClient
    Public serverStream As NetworkStream
    Public tcpListener As New TcpListener(Firewallport)
    Private client As TcpClient
    Private Const BYTES_TO_READ As Integer = 255
    Private readBuffer As Byte() = New Byte(BYTES_TO_READ) {}
    Private writCount As Integer = 0

    ''' <summary>
    ''' The last reply, reduced to one character or to a marker ("Z" or "X") before ServerMsg reads
    ''' it. Receiver and the timer handlers write it, and ServerMsg clears it after each dispatch.
    ''' </summary>
    Dim recmessage As String
    Dim receivedstring As String
    Dim noserverresponse As Integer

    ''' <summary>
    ''' The network link in client mode, created by StartClient. PicaxeWrite checks it for Nothing
    ''' and for a connected client before each write.
    ''' </summary>
    Private _Connection As ConnectionInfo

    Dim flag As String = "0"
    Dim antnum As String
    ''' <summary>
    ''' A field index used only while Load parses the configuration.
    ''' </summary>
    Dim number As Integer

    ''' <summary>
    ''' Sends cmdwrite over whichever link Load chose. In serial mode the two characters go out with
    ''' no terminator, and Timer1 is started to collect the reply. In client mode "$" is appended as
    ''' an end marker, so "16" travels as "16$".
    ''' </summary>
    Private Sub PicaxeWrite()
        If clientConfiged = "0" Then
            ' Delay for debug purposes
            Dim i As Integer
            ' Toggling Timer2 does not wait for any tick. The loop only spends time before the
            ' write.
            For i = 1 To 1000
                Timer2.Enabled = True
                Timer2.Enabled = False
            Next
            SerialPort1.Write(cmdwrite)
            ' Each serial write restarts the reply check. Timer1_Tick disables itself, so the
            ' check waits until this call enables it again.
            Timer1.Enabled = True
        Else

            ' Delay for debug purposes
            Dim i As Integer
            For i = 1 To 1000
                Timer2.Enabled = True
                Timer2.Enabled = False
            Next
            ' All three checks must pass. AndAlso stops at the first check that fails, so a
            ' Nothing connection is never dereferenced.
            If _Connection IsNot Nothing AndAlso
            _Connection.Client.Connected AndAlso
            _Connection.Stream IsNot Nothing Then
                ' ASCII gives one byte per character, and every code set in this form has two
                ' digits, so each network command is three bytes.
                Dim buffer As Byte() = Encoding.ASCII.GetBytes(cmdwrite + "$")
                _Connection.Stream.Write(buffer, 0, buffer.Length)
            Else
                ' With no usable connection the write is reported as "X". ServerMsg then counts
                ' the failure and retries through PicaxeWrite.
                recmessage = "X"
                ServerMsg()
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paints at most one of the seven antenna rows black with red text, according to selectedant,
    ''' and clears the others. It also switches the ground row's caption between a status and a
    ''' question. A value other than "" or "0" to "6" matches no branch and leaves the screen
    ''' unchanged.
    ''' </summary>
    Private Sub ColorAntennas()
        ' Sets the antenna buttons and text to the proper colors
        If selectedant = "" Then
            ' All Antennas are initialized grounded
            antButtonGnd.BackColor = Color.Transparent
            antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent
            antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent
            antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent
            antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent
            antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent
            antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent
            antTextBox6.ForeColor = Color.Black
        ElseIf selectedant = "0" Then
            ' Antennas grounded
            antButtonGnd.BackColor = Color.Black
            ' A grounded station is shown on the ground row itself, black with red text, in the
            ' same way as a selected antenna.
            antTextBoxGnd.ForeColor = Color.Red
            antButton1.BackColor = Color.Transparent
            antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent
            antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent
            antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent
            antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent
            antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent
            antTextBox6.ForeColor = Color.Black
            ' The ground caption changes only in the "0" branch and the antenna branches. The
            ' empty branch keeps whatever caption the row already had.
            antTextBoxGnd.Text = "All Antennas Grounded"
        ElseIf selectedant = "1" Then
            ' Antenna 1 selected
            antButtonGnd.BackColor = Color.Transparent
            antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Black
            antTextBox1.ForeColor = Color.Red
            antButton2.BackColor = Color.Transparent
            antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent
            antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent
            antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent
            antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent
            antTextBox6.ForeColor = Color.Black
            ' While an antenna is selected, the ground caption shows a question instead of the
            ' grounded status.
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "2" Then
            ' Antenna 2 selected
            antButtonGnd.BackColor = Color.Transparent
            antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent
            antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Black
            antTextBox2.ForeColor = Color.Red
            antButton3.BackColor = Color.Transparent
            antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent
            antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent
            antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent
            antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "3" Then
            ' Antenna 3 selected
            antButtonGnd.BackColor = Color.Transparent
            antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent
            antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent
            antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Black
            antTextBox3.ForeColor = Color.Red
            antButton4.BackColor = Color.Transparent
            antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent
            antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent
            antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "4" Then
            ' Antenna 4 selected
            antButtonGnd.BackColor = Color.Transparent
            antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent
            antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent
            antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent
            antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Black
            antTextBox4.ForeColor = Color.Red
            antButton5.BackColor = Color.Transparent
            antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Transparent
            antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "5" Then
            ' Antenna 5 selected
            antButtonGnd.BackColor = Color.Transparent
            antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent
            antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent
            antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent
            antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent
            antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Black
            antTextBox5.ForeColor = Color.Red
            antButton6.BackColor = Color.Transparent
            antTextBox6.ForeColor = Color.Black
            antTextBoxGnd.Text = "Ground All Antennas?"
        ElseIf selectedant = "6" Then
            ' Antenna 6 selected
            antButtonGnd.BackColor = Color.Transparent
            antTextBoxGnd.ForeColor = Color.Black
            antButton1.BackColor = Color.Transparent
            antTextBox1.ForeColor = Color.Black
            antButton2.BackColor = Color.Transparent
            antTextBox2.ForeColor = Color.Black
            antButton3.BackColor = Color.Transparent
            antTextBox3.ForeColor = Color.Black
            antButton4.BackColor = Color.Transparent
            antTextBox4.ForeColor = Color.Black
            antButton5.BackColor = Color.Transparent
            antTextBox5.ForeColor = Color.Black
            antButton6.BackColor = Color.Black
            antTextBox6.ForeColor = Color.Red
            antTextBoxGnd.Text = "Ground All Antennas?"

        End If
    End Sub

    ''' <summary>
    ''' The new configuration is not reloaded here. The program ends after the setup screen closes,
    ''' so the next start reads the file again.
    ''' </summary>
    Private Sub ConfigureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureToolStripMenuItem.Click
        ' Open the Configure Screen to Setup the program configuration settings.
        Dim form As New Form2()
        ' ShowDialog blocks this handler until the setup screen is closed.
        form.StartPosition = FormStartPosition.CenterScreen
        form.ShowDialog()
        MessageBox.Show("The application will now close. Restart to incorporate the new configuration file.")
        SerialPort1.Close()
        ' Both links are closed before End, as on the other exit paths.
        clientSocket.Close()
        End

    End Sub

    ''' <summary>
    ''' Grounding is its own command, "22", and not just the absence of a selected antenna.
    ''' </summary>
    Private Sub antButtonGnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles antButtonGnd.Click
        ' Ground all antennas Select antenna to 0

        selectedant = "0"
        ' ColorAntennas must run after selectedant changes, because it paints from that field.
        ColorAntennas()

        antTextBoxGnd.ForeColor = Color.Red

        ' write signal to PICAXE
        cmdwrite = "22"
        ' Grounding goes through the same path as the other commands, so a reply check follows it
        ' as well.
        PicaxeWrite()

    End Sub

    ''' <summary>
    ''' The antenna buttons are exclusive. Each one sets selectedant, repaints all rows and sends
    ''' 15+n. The choice is held only in memory and is not written to the configuration file by this
    ''' form.
    ''' </summary>
    Private Sub antButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton1.Click
        selectedant = "1"
        ColorAntennas()
        antTextBox1.ForeColor = Color.Red

        ' Antenna 1 maps to "16", and the codes for antennas 2 to 6 continue up to "21".
        cmdwrite = "16"
        PicaxeWrite()
    End Sub

    Private Sub antButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton2.Click
        selectedant = "2"
        ColorAntennas()

        antTextBox2.ForeColor = Color.Red

        cmdwrite = "17"
        PicaxeWrite()
    End Sub

    Private Sub antButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton3.Click
        selectedant = "3"
        ColorAntennas()
        antTextBox3.ForeColor = Color.Red

        cmdwrite = "18"
        PicaxeWrite()
    End Sub

    Private Sub antButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton4.Click
        selectedant = "4"
        ColorAntennas()
        antTextBox4.ForeColor = Color.Red

        cmdwrite = "19"
        PicaxeWrite()
    End Sub

    Private Sub antButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton5.Click
        selectedant = "5"
        ColorAntennas()
        antTextBox5.ForeColor = Color.Red

        cmdwrite = "20"
        PicaxeWrite()
    End Sub

    Private Sub antButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton6.Click
        selectedant = "6"
        ColorAntennas()
        antTextBox6.ForeColor = Color.Red

        cmdwrite = "21"
        PicaxeWrite()
    End Sub

    ''' <summary>
    ''' Toggles control 1. A state of "1" sends the off code "02", a state of "0" sends the on code
    ''' "01", and any other state sends nothing. Every control follows the same pattern, with 2n for
    ''' off and 2n-1 for on; for control 4 that is "08" and "07".
    ''' </summary>
    Private Sub ctrlButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton1.Click
        If cont1 = "1" Then
            cont1 = "0"
            ctrlButton1.BackColor = Color.Transparent
            ctrlTextBox1.ForeColor = Color.Black
            cmdwrite = "02"
            PicaxeWrite()

        ElseIf cont1 = "0" Then

            cont1 = "1"
            ' The all-off row is cleared here because ContAllColor paints that row only in its
            ' all-off branch and never clears it.
            ctrlButtonAll.BackColor = Color.Transparent
            ctrlTextBoxAll.ForeColor = Color.Black

            ctrlButton1.BackColor = Color.Black
            ctrlTextBox1.ForeColor = Color.Red

            cmdwrite = "01"
            PicaxeWrite()
        End If
        ' Runs after both branches, so contall and the all-off caption always follow the new
        ' state.
        ContAllColor()
    End Sub

    Private Sub ctrlButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton2.Click

        If cont2 = "1" Then
            cont2 = "0"
            ctrlButton2.BackColor = Color.Transparent
            ctrlTextBox2.ForeColor = Color.Black
            ' Control 2 uses "04" for off and "03" for on.
            cmdwrite = "04"
            PicaxeWrite()

        ElseIf cont2 = "0" Then

            cont2 = "1"
            ctrlButtonAll.BackColor = Color.Transparent
            ctrlTextBoxAll.ForeColor = Color.Black

            ctrlButton2.BackColor = Color.Black
            ctrlTextBox2.ForeColor = Color.Red

            cmdwrite = "03"
            PicaxeWrite()
        End If
        ContAllColor()
    End Sub

    Private Sub ctrlButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton3.Click
        If cont3 = "1" Then
            cont3 = "0"
            ctrlButton3.BackColor = Color.Transparent
            ctrlTextBox3.ForeColor = Color.Black
            cmdwrite = "06"
            PicaxeWrite()

        ElseIf cont3 = "0" Then

            cont3 = "1"
            ctrlButtonAll.BackColor = Color.Transparent
            ctrlTextBoxAll.ForeColor = Color.Black

            ctrlButton3.BackColor = Color.Black
            ctrlTextBox3.ForeColor = Color.Red

            cmdwrite = "05"
            PicaxeWrite()
        End If
        ContAllColor()
    End Sub
    Private Sub ctrlButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton4.Click

        If cont4 = "1" Then
            cont4 = "0"
            ctrlButton4.BackColor = Color.Transparent
            ctrlTextBox4.ForeColor = Color.Black
            cmdwrite = "08"
            PicaxeWrite()
        ElseIf cont4 = "0" Then

            cont4 = "1"
            ctrlButtonAll.BackColor = Color.Transparent
            ctrlTextBoxAll.ForeColor = Color.Black

            ctrlButton4.BackColor = Color.Black
            ctrlTextBox4.ForeColor = Color.Red

            cmdwrite = "07"
            PicaxeWrite()
        End If
        ContAllColor()
    End Sub

    Private Sub ctrlButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton5.Click

        If cont5 = "1" Then
            cont5 = "0"
            ctrlButton5.BackColor = Color.Transparent
            ctrlTextBox5.ForeColor = Color.Black
            cmdwrite = "10"
            PicaxeWrite()
        ElseIf cont5 = "0" Then

            cont5 = "1"
            ctrlButtonAll.BackColor = Color.Transparent
            ctrlTextBoxAll.ForeColor = Color.Black

            ctrlButton5.BackColor = Color.Black
            ctrlTextBox5.ForeColor = Color.Red

            cmdwrite = "09"
            PicaxeWrite()
        End If
        ContAllColor()
    End Sub

    Private Sub ctrlButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton6.Click
        If cont6 = "1" Then
            cont6 = "0"
            ctrlButton6.BackColor = Color.Transparent
            ctrlTextBox6.ForeColor = Color.Black
            cmdwrite = "12"
            PicaxeWrite()
        ElseIf cont6 = "0" Then

            cont6 = "1"
            ctrlButtonAll.BackColor = Color.Transparent
            ctrlTextBoxAll.ForeColor = Color.Black

            ctrlButton6.BackColor = Color.Black
            ctrlTextBox6.ForeColor = Color.Red

            cmdwrite = "11"
            PicaxeWrite()
        End If
        ContAllColor()
    End Sub

    ''' <summary>
    ''' The last control uses "14" for off and "13" for on. These are the highest per-control codes,
    ''' just below the all-off "15".
    ''' </summary>
    Private Sub ctrlButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButton7.Click
        If cont7 = "1" Then
            cont7 = "0"
            ctrlButton7.BackColor = Color.Transparent
            ctrlTextBox7.ForeColor = Color.Black
            cmdwrite = "14"
            PicaxeWrite()
        ElseIf cont7 = "0" Then

            cont7 = "1"
            ctrlButtonAll.BackColor = Color.Transparent
            ctrlTextBoxAll.ForeColor = Color.Black

            ctrlButton7.BackColor = Color.Black
            ctrlTextBox7.ForeColor = Color.Red

            cmdwrite = "13"
            PicaxeWrite()
        End If
        ContAllColor()
    End Sub

    ''' <summary>
    ''' Turns every control off with one command, "15", instead of seven separate off codes. The
    ''' states are set to "0" first, so that ContAllColor finds them all off and lights the all-off
    ''' row.
    ''' </summary>
    Private Sub ctrlButtonAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctrlButtonAll.Click
        contall = "1"
        ctrlButton1.BackColor = Color.Transparent
        ctrlTextBox1.ForeColor = Color.Black
        cont1 = "0"

        ctrlButton2.BackColor = Color.Transparent
        ctrlTextBox2.ForeColor = Color.Black
        cont2 = "0"

        ctrlButton3.BackColor = Color.Transparent
        ctrlTextBox3.ForeColor = Color.Black
        cont3 = "0"

        ctrlButton4.BackColor = Color.Transparent
        ctrlTextBox4.ForeColor = Color.Black
        cont4 = "0"

        ctrlButton5.BackColor = Color.Transparent
        ctrlTextBox5.ForeColor = Color.Black
        cont5 = "0"

        ctrlButton6.BackColor = Color.Transparent
        ctrlTextBox6.ForeColor = Color.Black
        cont6 = "0"

        ctrlButton7.BackColor = Color.Transparent
        ctrlTextBox7.ForeColor = Color.Black
        cont7 = "0"

        ' The single write comes after every state has been reset, so ContAllColor below sees all
        ' seven at "0".
        cmdwrite = "15"
        PicaxeWrite()
        ContAllColor()
    End Sub

    ''' <summary>
    ''' When all seven controls are "0", the all-off row is lit and contall becomes "1". Otherwise
    ''' the text changes and contall becomes "0".
    ''' </summary>
    Private Sub ContAllColor()
        ' A control whose state is neither "0" nor "1", such as an empty field from a short
        ' configuration line, keeps this test false. In that case the row reads "Turn Off All
        ' Controls?".
        If cont1 = "0" And cont2 = "0" And cont3 = "0" And cont4 = "0" _
                        And cont5 = "0" And cont6 = "0" And cont7 = "0" Then
            ctrlButtonAll.BackColor = Color.Black
            ctrlTextBoxAll.ForeColor = Color.Red
            ctrlTextBoxAll.Text = "No Controls Selected"
            contall = "1"
        Else
            ctrlTextBoxAll.Text = "Turn Off All Controls?"
            contall = "0"
        End If

    End Sub

    ''' <summary>
    ''' SerialPort1 raises this on a worker thread when bytes arrive. It only stores the line in
    ''' recmessage, and Timer1_Tick uses that value on the UI thread. Timer1 also calls it directly
    ''' with Nothing arguments, which this method never reads.
    ''' </summary>
    Private Sub Receiver(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        recmessage = ""
        Try
            ' ReadLine blocks until the port's NewLine text arrives or ReadTimeout expires. A
            ' timeout raises an exception, and the handler below then ends the program.
            recmessage = SerialPort1.ReadLine
        Catch ex As Exception
            ' This runs on the serial port's thread, so the box is shown from there. End then
            ' stops the whole process.
            MessageBox.Show(ex.Message + "  You must restart the program")
            End
        End Try

    End Sub

    ''' <summary>
    ''' IPClient must be written as an IP address, because IPAddress.Parse does no host-name lookup.
    ''' If the address does not parse or the connection fails, the setup screen opens and the
    ''' program ends.
    ''' </summary>
    Private Sub StartClient()

        ' Runs once from Load in client mode and again on each Timer5 tick. Each call replaces
        ' _Connection with a new ConnectionInfo.
        Try
            Dim ip As IPAddress = IPAddress.Parse(IPClient)
            ' InvokeAppendOutput is the callback through which received text reaches the form.
            ' Firewallport is the string parsed from field 1.
            _Connection = New ConnectionInfo(ip, Firewallport, AddressOf InvokeAppendOutput)

            _Connection.AwaitData()

        Catch ex As Exception
            ' The failure message includes the exception text, so the user can see whether parsing
            ' or connecting failed.
            MessageBox.Show(ex.Message + "   The SOLDAVIO Server must be running on the host computer before atempting to connect from the remote computer.  Transfering control to the Configure Screen to verify the correct IP Address and Firewall port have been selected.")
            Dim form As New Form2
            form.StartPosition = FormStartPosition.CenterScreen
            form.ShowDialog()
            MessageBox.Show("The application will now close. Restart to incorporate the new configuration file.")
            SerialPort1.Close()
            End
        End Try

    End Sub

    ''' <summary>
    ''' Runs once for each serial command: it disables itself, so each PicaxeWrite in serial mode
    ''' produces exactly one check of the reply. The timer's interval is the time the controller has
    ''' to answer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first stops it from firing again while ServerMsg runs, since
        ' ServerMsg can show a modal message box.
        Timer1.Enabled = False
        ' Mono never raises DataReceived, so a reply still waiting in the port is read here.
        If recmessage = "" AndAlso SerialPort1.BytesToRead > 0 Then Receiver(Nothing, Nothing)
        ' Converts the recieved string to a message
        If recmessage = "00" Then recmessage = "0"
        If recmessage = "01" Then recmessage = "1"
        If recmessage = "02" Then recmessage = "2"
        If recmessage = "03" Then recmessage = "3"
        If recmessage = "04" Then recmessage = "4"
        If recmessage = "05" Then recmessage = "5"
        If recmessage = "06" Then recmessage = "6"
        If recmessage = "07" Then recmessage = "7"
        ' An empty reply becomes "Z", the marker for no response, which ServerMsg counts toward
        ' shutdown.
        If recmessage = "" Then recmessage = "Z"
        ServerMsg()
    End Sub

    ''' <summary>
    ''' The client-mode counterpart of Timer1. AppendOutput starts it after putting the server's
    ''' text in RptTextBox. Only the first character is kept, so "07" becomes "0" and "Z" stays "Z".
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        Timer3.Enabled = False
        recmessage = RptTextBox.Text
        ' Len of an empty string is 0, so an empty box passes through as "" and matches no case in
        ' ServerMsg.
        If Len(recmessage) > 1 Then
            recmessage = recmessage.Substring(0, 1)

        End If
        ServerMsg()
    End Sub
    ''' <summary>
    ''' Sends the queued command, normally the "00" poll set by ServerMsg, one timer interval after
    ''' a reply was handled. This paces the poll loop.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        Timer4.Enabled = False

        ' Cleared so that the reply check after this write sees only text that arrives after it.
        recmessage = ""
        PicaxeWrite()


    End Sub

    ''' <summary>
    ''' Handles one reply marker. Digits "0" to "7" mean the controller answered: both failure
    ''' counters are reset and the next "00" poll is queued on Timer4. "Z" and "X" count failures
    ''' and retry. The eleventh failure in a row resets the display, shows a warning and ends the
    ''' program.
    ''' </summary>
    Sub ServerMsg()

        Select Case recmessage

            Case "Z"
                ' Worked count: zcode goes 1, 2 and so on up to 10 over ten empty replies, and
                ' each is followed by a "00" retry through Timer4. The eleventh empty reply finds
                ' zcode at 10 and takes the shutdown branch.
                If zcode < 10 Then
                    zcode = zcode + 1
                    cmdwrite = "00"
                    Timer4.Enabled = True

                ElseIf zcode = 10 Then
                    ' The status label is made visible and red only on the failure paths. Success
                    ' replies change only its text.
                    txtSerialStatusRpt.Text = "Serial Communications Lost"
                    txtSerialStatusRpt.Visible = True
                    txtSerialStatusRpt.ForeColor = Color.Red

                    ' The display is reset to grounded and all-off without sending any command,
                    ' because the link is what failed.
                    selectedant = "0"
                    ColorAntennas()

                    ' set all controls to off properly for the case where the serial port is not working
                    contall = "1"
                    ctrlButton1.BackColor = Color.Transparent
                    ctrlTextBox1.ForeColor = Color.Black
                    cont1 = "0"

                    ctrlButton2.BackColor = Color.Transparent
                    ctrlTextBox2.ForeColor = Color.Black
                    cont2 = "0"

                    ctrlButton3.BackColor = Color.Transparent
                    ctrlTextBox3.ForeColor = Color.Black
                    cont3 = "0"

                    ctrlButton4.BackColor = Color.Transparent
                    ctrlTextBox4.ForeColor = Color.Black
                    cont4 = "0"

                    ctrlButton5.BackColor = Color.Transparent
                    ctrlTextBox5.ForeColor = Color.Black
                    cont5 = "0"

                    ctrlButton6.BackColor = Color.Transparent
                    ctrlTextBox6.ForeColor = Color.Black
                    cont6 = "0"

                    ctrlButton7.BackColor = Color.Transparent
                    ctrlTextBox7.ForeColor = Color.Black
                    cont7 = "0"

                    ctrlButtonAll.BackColor = Color.Black
                    ctrlTextBoxAll.ForeColor = Color.Red

                    ' The wording depends on the mode, because a "Z" can come from the serial
                    ' timer or, in client mode, as the first character of the server's text.
                    If clientConfiged = "0" Then
                        MessageBox.Show("Warning!  There is no serial ommunication with the Picaxe control circuit!  Correct the problem before continuing to use this program!  The program will now close")
                    Else
                        MessageBox.Show("Warning!  The Host Server is connected but there is no serial ommunication with the Picaxe control circuit!  Correct the problem before continuing to use this program!  The program will now close")
                    End If


                    ' Both links are closed before End, as on the other exit paths.
                    SerialPort1.Close()
                    clientSocket.Close()
                    recmessage = ""

                    End
                End If

            ' Unlike "Z", the retry is sent at once through PicaxeWrite rather than through
            ' Timer4. While the connection stays unusable, the retries therefore run nested inside
            ' the failing call until xcode reaches 10.
            Case "X"
                If xcode < 10 Then
                    xcode = xcode + 1
                    recmessage = ""
                    cmdwrite = "00"
                    PicaxeWrite()

                ElseIf xcode = 10 Then

                    txtSerialStatusRpt.Text = "Serial Communications Lost"
                    txtSerialStatusRpt.Visible = True
                    txtSerialStatusRpt.ForeColor = Color.Red

                    selectedant = "0"
                    ColorAntennas()

                    ' set all controls to off properly for the case where the serial port is not working
                    contall = "1"
                    ctrlButton1.BackColor = Color.Transparent
                    ctrlTextBox1.ForeColor = Color.Black
                    cont1 = "0"

                    ctrlButton2.BackColor = Color.Transparent
                    ctrlTextBox2.ForeColor = Color.Black
                    cont2 = "0"

                    ctrlButton3.BackColor = Color.Transparent
                    ctrlTextBox3.ForeColor = Color.Black
                    cont3 = "0"

                    ctrlButton4.BackColor = Color.Transparent
                    ctrlTextBox4.ForeColor = Color.Black
                    cont4 = "0"

                    ctrlButton5.BackColor = Color.Transparent
                    ctrlTextBox5.ForeColor = Color.Black
                    cont5 = "0"

                    ctrlButton6.BackColor = Color.Transparent
                    ctrlTextBox6.ForeColor = Color.Black
                    cont6 = "0"

                    ctrlButton7.BackColor = Color.Transparent
                    ctrlTextBox7.ForeColor = Color.Black
                    cont7 = "0"

                    ctrlButtonAll.BackColor = Color.Black
                    ctrlTextBoxAll.ForeColor = Color.Red

                    MessageBox.Show("Warning!  The Host Server is no longer connected.  There is no serial communication with the Picaxe control circuit!      Correct the problem before continuing to use this program!  The program will now close.")

                    SerialPort1.Close()
                    clientSocket.Close()
                    recmessage = ""

                    End
                End If

            ' Any digit reply counts as success. The digit itself is not used to update the
            ' screen.
            Case "0"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                ' A success resets both counters, so only failures in an unbroken row count toward
                ' the limit.
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                ' Timer4 sends the "00" poll one interval later instead of writing here, so the
                ' call chain does not grow deeper with each reply.
                Timer4.Enabled = True

            Case "1"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                Timer4.Enabled = True

            Case "2"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                Timer4.Enabled = True

            Case "3"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                Timer4.Enabled = True

            Case "4"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                Timer4.Enabled = True

            Case "5"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                Timer4.Enabled = True

            Case "6"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                Timer4.Enabled = True

            Case "7"
                txtSerialStatusRpt.Text = "Serial Communications OK"
                xcode = 0
                zcode = 0
                cmdwrite = "00"
                Timer4.Enabled = True

        End Select

        ' Cleared after every case, including when no case matched. An unmatched reply is
        ' therefore dropped, and no further poll is queued until PicaxeWrite runs again.
        recmessage = ""

    End Sub

    ''' <summary>
    ''' End stops the process immediately after the port and the socket are closed, so no later
    ''' closing logic runs.
    ''' </summary>
    Private Sub RemoteStationContBase_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        SerialPort1.Close()
        clientSocket.Close()
        End
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Close serial port socket in client cases before exiting program.
        SerialPort1.Close()
        clientSocket.Close()
        End
    End Sub
    ''' <summary>
    ''' Cancelling keeps the focus in the box until a whole number from 1 to 65535 is entered; both
    ''' "abc" and "70000" are refused. The value is only checked here and is not copied into
    ''' Firewallport.
    ''' </summary>
    Private Sub PortTextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PortTextBox.Validating
        Dim portNumber As Integer
        ' OrElse stops at the first test that is true, so the range checks run only when the text
        ' parsed.
        If Not Integer.TryParse(PortTextBox.Text, portNumber) OrElse
       portNumber < 1 OrElse portNumber > 65535 Then
            MessageBox.Show(portNumber)
            MessageBox.Show("Port number must be an integer " &
                            "between 1 and 65535.", "Invalid Port Number",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            PortTextBox.SelectAll()
            e.Cancel = True
        End If
    End Sub

    Private Delegate Sub WriteText(ByVal text As String)

    ''' <summary>
    ''' The connection may call this from a non-UI thread. Invoke runs AppendOutput on the form's
    ''' thread and waits for it, so the text box and the timer are touched only from the UI thread.
    ''' </summary>
    Private Sub InvokeAppendOutput(ByVal message As String)
        Invoke(New Action(Of String)(AddressOf AppendOutput), message)
    End Sub

    ''' <summary>
    ''' Stores the latest server text and starts Timer3, which hands the text to ServerMsg on its
    ''' next tick. A second message that arrives before that tick replaces the first.
    ''' </summary>
    Private Sub AppendOutput(ByVal message As String)
        RptTextBox.Text = message
        Timer3.Enabled = True
    End Sub

    ''' <summary>
    ''' Each tick opens a fresh connection through StartClient. If that fails, the user is sent to
    ''' setup and the program ends.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        StartClient()

    End Sub

    Private Sub ServerTextBox_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServerTextBox.Validated

    End Sub

    ''' <summary>
    ''' Hovering turns the caption blue. MouseLeave restores red or black from the stored state, so
    ''' the highlight never changes the state itself.
    ''' </summary>
    Private Sub ctrlButton1_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton1.MouseHover
        ctrlTextBox1.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton1_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton1.MouseLeave
        ' Any state other than "0", including an empty one, restores red.
        If cont1 = "0" Then
            ctrlTextBox1.ForeColor = Color.Black
        Else : ctrlTextBox1.ForeColor = Color.Red
        End If

    End Sub
    Private Sub ctrlButton2_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton2.MouseHover
        ctrlTextBox2.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton2_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton2.MouseLeave
        If cont2 = "0" Then
            ctrlTextBox2.ForeColor = Color.Black
        Else : ctrlTextBox2.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton3_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton3.MouseHover
        ctrlTextBox3.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton3_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton3.MouseLeave
        If cont3 = "0" Then
            ctrlTextBox3.ForeColor = Color.Black
        Else : ctrlTextBox3.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton4_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton4.MouseHover
        ctrlTextBox4.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton4_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton4.MouseLeave
        If cont4 = "0" Then
            ctrlTextBox4.ForeColor = Color.Black
        Else : ctrlTextBox4.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton5_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton5.MouseHover
        ctrlTextBox5.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton5_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton5.MouseLeave
        If cont5 = "0" Then
            ctrlTextBox5.ForeColor = Color.Black
        Else : ctrlTextBox5.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton6_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton6.MouseHover
        ctrlTextBox6.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton6_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton6.MouseLeave
        If cont6 = "0" Then
            ctrlTextBox6.ForeColor = Color.Black
        Else : ctrlTextBox6.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButton7_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton7.MouseHover
        ctrlTextBox7.ForeColor = Color.Blue
    End Sub

    Private Sub ctrlButton7_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButton7.MouseLeave
        If cont7 = "0" Then
            ctrlTextBox7.ForeColor = Color.Black
        Else : ctrlTextBox7.ForeColor = Color.Red
        End If
    End Sub

    Private Sub ctrlButtonAll_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButtonAll.MouseHover
        ctrlTextBoxAll.ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' contall decides the colour, and ContAllColor keeps contall current after every click.
    ''' </summary>
    Private Sub ctrlButtonAll_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles ctrlButtonAll.MouseLeave
        If contall = "0" Then
            ctrlTextBoxAll.ForeColor = Color.Black
        Else : ctrlTextBoxAll.ForeColor = Color.Red
        End If
    End Sub

    Private Sub antButton1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton1.MouseHover
        antTextBox1.ForeColor = Color.Blue
    End Sub

    Private Sub antButton1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton1.MouseLeave
        ' The caption returns to red only when this antenna is the selected one.
        If selectedant = "1" Then
            antTextBox1.ForeColor = Color.Red
        Else
            antTextBox1.ForeColor = Color.Black
        End If
    End Sub

    Private Sub antButton2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton2.MouseHover
        antTextBox2.ForeColor = Color.Blue
    End Sub

    Private Sub antButton2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton2.MouseLeave
        If selectedant = "2" Then
            antTextBox2.ForeColor = Color.Red
        Else
            antTextBox2.ForeColor = Color.Black
        End If

    End Sub

    Private Sub antButton3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton3.MouseHover
        antTextBox3.ForeColor = Color.Blue
    End Sub

    Private Sub antButton3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton3.MouseLeave

        If selectedant = "3" Then
            antTextBox3.ForeColor = Color.Red
        Else
            antTextBox3.ForeColor = Color.Black
        End If

    End Sub

    Private Sub antButton4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton4.MouseHover
        antTextBox4.ForeColor = Color.Blue
    End Sub

    Private Sub antButton4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton4.MouseLeave
        If selectedant = "4" Then
            antTextBox4.ForeColor = Color.Red
        Else
            antTextBox4.ForeColor = Color.Black
        End If

    End Sub

    Private Sub antButton5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton5.MouseHover

        antTextBox5.ForeColor = Color.Blue
    End Sub

    Private Sub antButton5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton5.MouseLeave
        If selectedant = "5" Then
            antTextBox5.ForeColor = Color.Red
        Else
            antTextBox5.ForeColor = Color.Black
        End If
    End Sub

    Private Sub antButton6_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton6.MouseHover
        antTextBox6.ForeColor = Color.Blue
    End Sub

    Private Sub antButton6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antButton6.MouseLeave
        If selectedant = "6" Then
            antTextBox6.ForeColor = Color.Red
        Else
            antTextBox6.ForeColor = Color.Black
        End If
    End Sub


    Private Sub antButtonGnd_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles antButtonGnd.MouseHover
        If selectedant = "0" Then
            antTextBoxGnd.ForeColor = Color.Blue
        Else
            antTextBoxGnd.ForeColor = Color.Blue
        End If

    End Sub

    ''' <summary>
    ''' The caption is red only while the station is grounded, matching the colour ColorAntennas
    ''' gives the ground row.
    ''' </summary>
    Private Sub antButtonGnd_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles antButtonGnd.MouseLeave
        If selectedant = "0" Then
            antTextBoxGnd.ForeColor = Color.Red
        Else
            antTextBoxGnd.ForeColor = Color.Black
        End If

    End Sub
End Class
