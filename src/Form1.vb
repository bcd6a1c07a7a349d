' Bridges racing-simulator telemetry to a serial-attached dashboard box. At startup the form
' restores its settings and opens the saved serial port, or scans every port, and accepts the box
' only if it echoes a fixed probe frame. Each telemetry packet raised by the client control then
' goes through recieve. It updates the labels, tracks per-lap fuel use, merges the configured lamp
' sources and, once the box has answered, writes one frame to the port. A timer keeps the client
' control connected, and closing the form stops the timer, releases the port and saves the
' settings.
Imports System.IO.Ports
Public Class Form1

    ''' <summary>
    ''' Set when opening or probing a port fails; Form1_Load uses it to decide whether to fall back
    ''' to scanning with Findcom.
    ''' </summary>
    Dim comerror As Boolean
    Dim Simtype As String
    Dim SIMBOX As String
    ''' <summary>
    ''' Holds "ON" only after a port has echoed the probe frame; recieve builds and sends frames
    ''' only in that case.
    ''' </summary>
    Dim SIMBOXON As String
    Dim nextpos As Integer
    Dim endpos As Integer
    Dim AKCOM As String
    Dim COMSELE As String
    Dim returndata As String
    Dim comport As New SerialPort()
    Dim msg As String
    Dim title As String
    Dim style As MsgBoxStyle
    Dim response As MsgBoxResult
    Dim DUMMY As String

    Dim Timecom As Integer
    Dim LIGHTS As Integer
    Dim LIGHTSSET As String
    Dim GEARSET As String
    Dim SPEEDKmh As Integer
    Dim SpeGaugeCal As Integer
    Dim SpeScaleadju As Integer
    Dim SperpmGauge As String
    Dim SpeGauge As String
    Dim rpmGaugeCal As Integer
    Dim Scaleadju As Integer
    Dim rpmGauge As String
    Dim fact As Single
    ''' <summary>
    ''' nyttvarav holds the lap number of the current packet and nyttvaravold the last lap boundary
    ''' seen, so an increase marks a completed lap.
    ''' </summary>
    Dim nyttvarav As Integer
    Dim nyttvaravold As Integer
    Dim count2 As Integer
    ''' <summary>
    ''' Blink phase for the speed-limiter lamps, flipped between 0 and 1 by recieve while the
    ''' limiter is on.
    ''' </summary>
    Dim spelim As Integer
    ''' <summary>
    ''' Fuel level recorded at the last lap boundary or after a refuel; each lap's usage is measured
    ''' against it.
    ''' </summary>
    Dim literleftold As Single

    ''' <summary>
    ''' Sum of the lap usages included in the average; divided by count2 for the average shown in
    ''' Label28.
    ''' </summary>
    Dim literavg As Double
    ''' <summary>
    ''' Packet counter that paces the speed-limiter blink.
    ''' </summary>
    Dim Count As Integer

    Private Sub SimAdapterClientControl1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimAdapterClientControl1.Load

    End Sub

    ''' <summary>
    ''' Handles each telemetry packet from the client control (attached in Form1_Load), so
    ''' everything here runs once per packet. The lamp booleans are locals that start False, and
    ''' each enabled source can only set them, so several sources lighting the same lamp combine as
    ''' a logical OR.
    ''' </summary>
    Public Sub recieve(ByVal sender As Object, _
                       ByVal e As SimAdapter.Framework.Network.ReceivingDataEventArgs)
        Dim RPM As Integer
        Dim MAXRPM As Integer
        Dim GEAR As Integer
        Dim PITSTATUS As Boolean
        Dim SpeedLimiter As Integer
        Dim Redlight As Boolean
        Dim Bluelight As Boolean
        Dim Yellowlight As Boolean
        Dim Extralight As Boolean
        Dim WaterTemp As Integer
        Dim OilTemp As Integer
        Dim Speed As Double
        Dim ShiftLight As Integer
        Dim FUEL As Single
        Dim Lapstatu As Integer
        Dim Ignition As Boolean

        RPM = e.Data.RPM

        MAXRPM = e.Data.MaxRPM

        GEAR = e.Data.Gear

        PITSTATUS = e.Data.Pit

        SpeedLimiter = e.Data.SpeedLimiter

        WaterTemp = e.Data.WaterTemp

        OilTemp = e.Data.OilTemp

        Speed = e.Data.Speed

        ShiftLight = e.Data.ShiftLight

        FUEL = e.Data.Fuel

        Lapstatu = e.Data.CurrentLap

        Ignition = e.Data.Ignition

        ' Val returns 0 for empty or non-numeric text, which makes the matching gauge field come
        ' out as 000.
        Scaleadju = Val(TextBox1.Text)

        SpeScaleadju = Val(TextBox2.Text)
        Label19.Text = String.Format("{0:N2}", FUEL)

        nyttvarav = Lapstatu

        ' A fuel rise means a refuel, or the very first packet since literleftold starts at 0, so
        ' the lap statistics restart from the current level.
        If FUEL > literleftold Then
            count2 = 0
            Label30.Text = "0"
            literavg = 0
            literleftold = FUEL
            Label25.Text = "N/A"
            Label28.Text = "N/A"
        End If

        ' A lap number lower than the last boundary means the lap counter went back; clearing
        ' nyttvaravold lets the next lap increase set a fresh baseline.
        If nyttvaravold > nyttvarav Then
            nyttvaravold = 0
            literleftold = 0
            count2 = 0
            literavg = 0
            Label30.Text = "0"
            Label28.Text = "N/A"
        End If

        ' Runs once per lap boundary. The first lap measured after a reset is shown in Label25 but
        ' kept out of the average because count2 is still 0. Example: fuel 50 at the baseline,
        ' 47.5 one lap later and 45 the lap after gives Label25 2.50 with no average, then 2.50
        ' again with an average of 2.50 over one lap.
        If nyttvarav > nyttvaravold Then

            nyttvaravold = nyttvarav
            If FUEL >= literleftold Then
                count2 = 0
                Label30.Text = "0"
                literavg = 0
                literleftold = FUEL
                Label25.Text = "N/A"
                Label28.Text = "N/A"
                Label30.Text = "0"

            Else

                Label25.Text = String.Format("{0:N2}", literleftold - FUEL)
                If count2 > 0 Then
                    literavg = literavg + (literleftold - FUEL)
                    Label28.Text = String.Format("{0:N2}", literavg / count2)
                    Label30.Text = count2
                End If
                count2 = count2 + 1
                literleftold = FUEL


            End If

        End If




        ' LIGHTS is a field, so it is cleared before the lamp bits are summed again.
        LIGHTS = 0
        ' First shift stage: with no RPM threshold entered, the simulator's own shift-light flag
        ' (-1 meaning on) decides; otherwise RPM above the typed threshold does.
        If TextBox3.Text = "" Then
            If ShiftLight = -1 Then
                If CheckBox9.CheckState = CheckState.Checked Then
                    Redlight = True
                End If
                If CheckBox8.CheckState = CheckState.Checked Then
                    Bluelight = True
                End If
                If CheckBox7.CheckState = CheckState.Checked Then
                    Yellowlight = True
                End If
                If CheckBox19.CheckState = CheckState.Checked Then
                    Extralight = True
                End If
            End If
        Else
            If RPM > Val(TextBox3.Text) Then
                If CheckBox9.CheckState = CheckState.Checked Then
                    Redlight = True
                End If
                If CheckBox8.CheckState = CheckState.Checked Then
                    Bluelight = True
                End If
                If CheckBox7.CheckState = CheckState.Checked Then
                    Yellowlight = True
                End If
                If CheckBox19.CheckState = CheckState.Checked Then
                    Extralight = True
                End If
            End If
        End If

        ' Second shift stage follows the same rule with its own threshold box and checkboxes, so
        ' two RPM points can light different lamps.
        If TextBox5.Text = "" Then
            If ShiftLight = -1 Then
                If CheckBox12.CheckState = CheckState.Checked Then
                    Redlight = True
                End If
                If CheckBox11.CheckState = CheckState.Checked Then
                    Bluelight = True
                End If
                If CheckBox10.CheckState = CheckState.Checked Then
                    Yellowlight = True
                End If
                If CheckBox20.CheckState = CheckState.Checked Then
                    Extralight = True
                End If
            End If
        Else
            If RPM > Val(TextBox5.Text) Then
                If CheckBox12.CheckState = CheckState.Checked Then
                    Redlight = True
                End If
                If CheckBox11.CheckState = CheckState.Checked Then
                    Bluelight = True
                End If
                If CheckBox10.CheckState = CheckState.Checked Then
                    Yellowlight = True
                End If
                If CheckBox20.CheckState = CheckState.Checked Then
                    Extralight = True
                End If

            End If
        End If

        If PITSTATUS Then
            Label5.Text = "Pits"
            If CheckBox6.CheckState = CheckState.Checked Then
                Redlight = True
            End If
            If CheckBox5.CheckState = CheckState.Checked Then
                Bluelight = True
            End If
            If CheckBox4.CheckState = CheckState.Checked Then
                Yellowlight = True
            End If
            If CheckBox17.CheckState = CheckState.Checked Then
                Extralight = True
            End If
        Else
            Label5.Text = "-"

        End If
        ' While the limiter is on, Count advances once per packet and spelim flips each time it
        ' passes 3, so the limiter lamps are lit for four packets and dark for four. Setting Count
        ' to 3 while the limiter is off makes the first limiter packet flip the phase straight
        ' away.
        If SpeedLimiter = -1 Then
            Label11.Text = " ON"

            Count = Count + 1
            If Count > 3 Then
                Count = 0
                If spelim = 0 Then
                    spelim = 1
                Else
                    spelim = 0
                End If
            End If
            If spelim = 1 And CheckBox1.CheckState = CheckState.Checked Then
                Redlight = True
            End If
            If spelim = 1 And CheckBox2.CheckState = CheckState.Checked Then
                Bluelight = True
            End If
            If spelim = 1 And CheckBox3.CheckState = CheckState.Checked Then
                Yellowlight = True
            End If
            If spelim = 1 And CheckBox18.CheckState = CheckState.Checked Then
                Extralight = True
            End If

        Else
            Count = 3
            Label11.Text = "OFF"
        End If

        If Ignition Then
            If CheckBox15.CheckState = CheckState.Checked Then
                Redlight = True
            End If
            If CheckBox14.CheckState = CheckState.Checked Then
                Bluelight = True
            End If
            If CheckBox13.CheckState = CheckState.Checked Then
                Yellowlight = True
            End If
            If CheckBox16.CheckState = CheckState.Checked Then
                Extralight = True
            End If
            Label37.Text = " ON"
        Else
            Label37.Text = "OFF"

        End If

        ' Each lamp is one bit (red 1, blue 2, yellow 4, extra 8), and 64 is added so the code
        ' travels as one printable character. Red plus yellow gives 5 + 64 = 69, the character
        ' "E", and no lamps gives "@".
        If Redlight Then
            LIGHTS = LIGHTS + 1
        End If
        If Bluelight Then
            LIGHTS = LIGHTS + 2
        End If
        If Yellowlight Then
            LIGHTS = LIGHTS + 4
        End If
        If Extralight Then
            LIGHTS = LIGHTS + 8
        End If
        LIGHTS = LIGHTS + 64
        LIGHTSSET = ChrW(LIGHTS)

        Label1.Text = RPM
        Label3.Text = MAXRPM
        Label4.Text = GEAR
        ' Gear is sent shifted up by one, so reverse (-1) becomes "0", neutral "1" and third gear
        ' "4".
        GEARSET = GEAR + 1
        If GEAR = 0 Then
            Label4.Text = "-"
        End If
        If GEAR = -1 Then
            Label4.Text = "R"
        End If

        fact = 1
        ' When the car's maximum RPM exceeds the gauge scale in TextBox4, the reading is halved
        ' (RadioButton1) or divided by MAXRPM / scale (RadioButton2). Otherwise, or with neither
        ' button checked, fact stays 1.
        If MAXRPM > Val(TextBox4.Text) Then
            If RadioButton1.Checked Then
                fact = 2
            End If

            If RadioButton2.Checked Then
                fact = MAXRPM / Val(TextBox4.Text)

            End If
        End If
        ' Assigning to an Integer rounds, so the RPM is taken in hundreds: 8450 RPM gives 84.5,
        ' rounded to 84, and with a 100 percent scale and fact 1 it stays 84, sent as "084". With
        ' a maximum of 18000, a scale of 11000 and RadioButton2, 84 / 1.636 rounds to 51, sent as
        ' "051".
        rpmGaugeCal = RPM / 100
        rpmGaugeCal = (rpmGaugeCal * Scaleadju / 100) / fact
        rpmGauge = rpmGaugeCal

        ' Prefixing "000" and keeping the right three characters gives a fixed three-digit field;
        ' a value above 999 keeps only its last three digits.
        rpmGauge = "000" + rpmGauge
        rpmGauge = Microsoft.VisualBasic.Right(rpmGauge, 3)


        '3,6 Km/h = 1 m/s  
        SPEEDKmh = Speed * 60 * 60 / 1000
        Label13.Text = SPEEDKmh
        ' SPEEDKmh was rounded on assignment, and the speed field is that value times the scale
        ' percentage, divided by 3. Example: 50 m/s is 180 km/h, and at 100 percent 180 / 3 = 60
        ' is sent as "060".
        SpeGaugeCal = SPEEDKmh
        SpeGaugeCal = SpeGaugeCal * SpeScaleadju / 100
        SpeGaugeCal = SpeGaugeCal / 3
        SpeGauge = SpeGaugeCal
        SpeGauge = "000" + SpeGauge
        SpeGauge = Microsoft.VisualBasic.Right(SpeGauge, 3)

        ' Frames are built and shown only after a port has answered the probe, so with no box
        ' found the frame label never changes.
        If SIMBOXON = "ON" Then
            If comport.IsOpen Then
                ' Frame layout: "A", the lamp character, the gear digits, 3 RPM digits, 3 speed
                ' digits, then "00000Q". Label15 shows the frame even when the port is closed, as
                ' it is once the box has gone away.
                Try
                    ' A write timeout or I/O error closes the port, so IsOpen is false for later
                    ' packets and they skip the write.
                    comport.Write("A" + LIGHTSSET + GEARSET + rpmGauge + SpeGauge + "00000Q")
                Catch usrerr As TimeoutException
                    comport.Close()
                Catch usrerr As IO.IOException
                    comport.Close()
                End Try
            End If
            Label15.Text = "A" + LIGHTSSET + GEARSET + rpmGauge + SpeGauge + "00000Q"
        End If

    End Sub

    ''' <summary>
    ''' Restores the settings saved by Form1_Closing, tries the saved port before scanning the
    ''' others, then attaches the packet handler and starts the reconnect timer. GetSetting returns
    ''' text such as "1" or "TRUE", which Visual Basic converts to CheckState and Boolean on
    ''' assignment.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DUMMY As String
        COMSELE = GetSetting("Simbox", "Myini", "COMPORT", "COM1")
        Scaleadju = Val(GetSetting("Simbox", "Myini", "SCALE", "100"))
        SpeScaleadju = Val(GetSetting("Simbox", "Myini", "SCALE2", "100"))
        CheckBox1.CheckState = GetSetting("Simbox", "Myini", "SPLSHLED", "1")
        CheckBox2.CheckState = GetSetting("Simbox", "Myini", "SPLPILED", "0")
        TextBox3.Text = GetSetting("Simbox", "Myini", "MAXRPM", "")
        TextBox4.Text = GetSetting("Simbox", "Myini", "RPMSCALE", "11000")
        TextBox5.Text = GetSetting("Simbox", "Myini", "MAXRPM2", "")
        TextBox1.Text = Scaleadju
        TextBox2.Text = SpeScaleadju
        RadioButton1.Checked = GetSetting("Simbox", "Myini", "button1", "TRUE")
        RadioButton2.Checked = GetSetting("Simbox", "Myini", "button2", "FALSE")
        CheckBox1.CheckState = GetSetting("Simbox", "Myini", "SPEDLIMRED", "0")
        CheckBox2.CheckState = GetSetting("Simbox", "Myini", "SPEDLIMBLU", "0")
        CheckBox3.CheckState = GetSetting("Simbox", "Myini", "SPEDLIMYEL", "1")
        CheckBox6.CheckState = GetSetting("Simbox", "Myini", "PITRED", "0")
        CheckBox5.CheckState = GetSetting("Simbox", "Myini", "PITBLU", "1")
        CheckBox4.CheckState = GetSetting("Simbox", "Myini", "PITYEL", "0")
        CheckBox9.CheckState = GetSetting("Simbox", "Myini", "SH1RED", "1")
        CheckBox8.CheckState = GetSetting("Simbox", "Myini", "SH1BLU", "0")
        CheckBox7.CheckState = GetSetting("Simbox", "Myini", "SH1YEL", "0")
        CheckBox12.CheckState = GetSetting("Simbox", "Myini", "SH2RED", "0")
        CheckBox11.CheckState = GetSetting("Simbox", "Myini", "SH2BLU", "0")
        CheckBox10.CheckState = GetSetting("Simbox", "Myini", "SH2YEL", "0")
        CheckBox12.CheckState = GetSetting("Simbox", "Myini", "SH2RED", "0")
        CheckBox11.CheckState = GetSetting("Simbox", "Myini", "SH2BLU", "0")
        CheckBox10.CheckState = GetSetting("Simbox", "Myini", "SH2YEL", "0")


        CheckBox15.CheckState = GetSetting("Simbox", "Myini", "IGNRED", "0")
        CheckBox14.CheckState = GetSetting("Simbox", "Myini", "IGNBLU", "0")
        CheckBox13.CheckState = GetSetting("Simbox", "Myini", "IGNYEL", "0")

        CheckBox18.CheckState = GetSetting("Simbox", "Myini", "SPEDLIMEXLED", "0")
        CheckBox17.CheckState = GetSetting("Simbox", "Myini", "PITEXLED", "0")
        CheckBox16.CheckState = GetSetting("Simbox", "Myini", "IGNEXLED", "0")
        CheckBox19.CheckState = GetSetting("Simbox", "Myini", "SH1EXLED", "0")
        CheckBox20.CheckState = GetSetting("Simbox", "Myini", "SH2EXLED", "0")

        Me.Text = "SIMBOX 2 Rev:R1C Bye T.Lantelix"
        Label25.Text = "N/A"
        ' 8 data bits, no parity, one stop bit, no handshake at 38400 baud; Findcom keeps these
        ' settings and changes only the port name.
        comport.DataBits = 8
        comport.Parity = Parity.None
        comport.StopBits = StopBits.One
        comport.Handshake = Handshake.None
        comport.BaudRate = 38400
        comport.PortName = COMSELE
        Try
            comport.Open()
            If comport.IsOpen Then
                ' The read timeout is set only after a successful open. ReadExisting below returns
                ' only what is already buffered, so the counting loop is what gives the box time
                ' to reply.
                comport.ReadTimeout = 1000
            Else
                comport.Close()
                comerror = True
            End If

        Catch usrerr As InvalidOperationException
            comport.Close()
            comerror = True
        Catch usrerr As UnauthorizedAccessException
            comport.Close()
            comerror = True
        Catch usrerr As IO.IOException
            comport.Close()
            comerror = True
        End Try

        If Not comerror Then
            ' Probe: the box counts as present only if it echoes this exact frame. The counting
            ' loop is a busy wait before reading, and a reply that has not fully arrived by then
            ' fails the comparison, so the port is rejected.
            comport.Write("A0100000000000Q")
            Timecom = 0
            Do While Timecom < 542000
                Timecom = Timecom + 1
                DUMMY = Timecom
            Loop

            Try
                returndata = comport.ReadExisting
            Catch usrerr As TimeoutException
                returndata = ""
            End Try
            If returndata = "A0100000000000Q" Then
                Label17.Text = "SIMBOX 3 On Line."
                SIMBOXON = "ON"
            Else
                comerror = True
            End If
        End If
        ' Any failure, including a port that opened but gave no echo, falls back to scanning every
        ' port.
        If comerror Then
            Call Findcom()
        End If


        ' The client control talks to a telemetry server on the local machine, using server port
        ' 9090 and 9092 as its own port.
        SimAdapterClientControl1.ServerIP = New System.Net.IPAddress(New Byte() {127, 0, 0, 1})
        SimAdapterClientControl1.ServerPort = 9090
        SimAdapterClientControl1.ClientPort = 9092


        ' The handler is attached only after the serial setup, so packets arriving during the
        ' probe are not processed.
        AddHandler SimAdapterClientControl1.ReceivingData, AddressOf recieve

        ' Every 200 ms the timer refreshes the status labels and retries the connection.
        Timer1.Interval = 200
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' The timer is stopped first so a tick cannot call Connect again while the client is
    ''' disconnecting; the port is closed before the settings are written.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing

        Timer1.Enabled = False

        SimAdapterClientControl1.Disconnect()

        Try
            If comport.IsOpen Then
                comport.Close()
            End If

            comerror = True
        Catch usrerr As InvalidOperationException
            comport.Close()
            comerror = True
        Catch usrerr As UnauthorizedAccessException
            comport.Close()
            comerror = True
        Catch usrerr As IO.IOException
            comport.Close()
            comerror = True
        End Try

        ' Checkbox states are saved as their numeric CheckState values and radio buttons as
        ' Boolean text, the forms that Form1_Load converts back.
        SaveSetting("Simbox", "Myini", "SCALE", TextBox1.Text)
        SaveSetting("Simbox", "Myini", "SCALE2", TextBox2.Text)
        SaveSetting("Simbox", "Myini", "MAXRPM", TextBox3.Text)
        SaveSetting("Simbox", "Myini", "RPMSCALE", TextBox4.Text)
        SaveSetting("Simbox", "Myini", "MAXRPM2", TextBox5.Text)
        SaveSetting("Simbox", "Myini", "SPEDLIMRED", CheckBox1.CheckState)
        SaveSetting("Simbox", "Myini", "SPEDLIMBLU", CheckBox2.CheckState)
        SaveSetting("Simbox", "Myini", "SPEDLIMYEL", CheckBox3.CheckState)
        SaveSetting("Simbox", "Myini", "PITRED", CheckBox6.CheckState)
        SaveSetting("Simbox", "Myini", "PITBLU", CheckBox5.CheckState)
        SaveSetting("Simbox", "Myini", "PITYEL", CheckBox4.CheckState)
        SaveSetting("Simbox", "Myini", "SH1RED", CheckBox9.CheckState)
        SaveSetting("Simbox", "Myini", "SH1BLU", CheckBox8.CheckState)
        SaveSetting("Simbox", "Myini", "SH1YEL", CheckBox7.CheckState)
        SaveSetting("Simbox", "Myini", "SH2RED", CheckBox12.CheckState)
        SaveSetting("Simbox", "Myini", "SH2BLU", CheckBox11.CheckState)
        SaveSetting("Simbox", "Myini", "SH2YEL", CheckBox10.CheckState)

        SaveSetting("Simbox", "Myini", "IGNRED", CheckBox15.CheckState)
        SaveSetting("Simbox", "Myini", "IGNBLU", CheckBox14.CheckState)
        SaveSetting("Simbox", "Myini", "IGNYEL", CheckBox13.CheckState)

        SaveSetting("Simbox", "Myini", "button1", RadioButton1.Checked)
        SaveSetting("Simbox", "Myini", "button2", RadioButton2.Checked)
        SaveSetting("Simbox", "Myini", "SPEDLIMEXLED", CheckBox18.CheckState)
        SaveSetting("Simbox", "Myini", "PITEXLED", CheckBox17.CheckState)
        SaveSetting("Simbox", "Myini", "IGNEXLED", CheckBox16.CheckState)
        SaveSetting("Simbox", "Myini", "SH1EXLED", CheckBox19.CheckState)
        SaveSetting("Simbox", "Myini", "SH2EXLED", CheckBox20.CheckState)


    End Sub

    ''' <summary>
    ''' Connect is retried on every tick while disconnected, so the client reconnects on its own
    ''' once the telemetry server is reachable.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Label32.Text = SimAdapterClientControl1.SimAdapterInfo.CurrentSimName



        If SimAdapterClientControl1.Connected Then
            Label31.Text = "Connected to Simadapter"
        Else
            Label31.Text = "Not Connected to Simadapter"
            SimAdapterClientControl1.Connect()
        End If

    End Sub
    ''' <summary>
    ''' Tries the serial ports the machine reports, in order, sending the probe frame to each. The
    ''' first port that echoes it becomes active and is saved as the new COMPORT setting. Port names
    ''' are copied into ListBox1 and read back from it by index.
    ''' </summary>
    Private Sub Findcom()

        For Each port As String In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(port)
        Next

        If comport.IsOpen Then
            comport.Close()
        End If
        ' endpos is the port count; when it is 0 the user is told and SIMBOXON stays unset, so no
        ' frame is ever written.
        nextpos = 0
        endpos = My.Computer.Ports.SerialPortNames.Count
        If endpos = 0 Then
            msg = "COMPORT MISSING !"   ' Define message.
            style = MsgBoxStyle.OkOnly   ' Define buttons.
            title = "COMPORT"   ' Define title.
            ' Display message.
            response = MsgBox(msg, style, title)

            Exit Sub
        End If

        Do

            ' comerror is cleared for each port so that an earlier failure does not mark the next
            ' candidate as failed.
            comerror = False
            COMSELE = ListBox1.Items.Item(nextpos)
            comport.PortName = COMSELE
            Try
                comport.Open()
                If comport.IsOpen Then
                    comport.ReadTimeout = 1000
                Else
                    comport.Close()
                    comerror = True
                End If

            Catch usrerr As InvalidOperationException
                comport.Close()
                comerror = True
            Catch usrerr As UnauthorizedAccessException
                comport.Close()
                comerror = True
            Catch usrerr As IO.IOException
                comport.Close()
                comerror = True
            End Try

            If comerror Then
            Else
                Timecom = 0
                comport.Write("A0100000000000Q")
                Do While Timecom < 542000
                    Timecom = Timecom + 1
                    DUMMY = Timecom
                Loop

                Try
                    returndata = comport.ReadExisting
                Catch usrerr As TimeoutException
                    returndata = ""
                End Try
                If returndata = "A0100000000000Q" Then
                    Label17.Text = "SIMBOX 3 On Line."
                    SIMBOXON = "ON"
                    SaveSetting("Simbox", "Myini", "COMPORT", COMSELE)
                    Exit Sub

                Else
                    comerror = True
                End If
            End If

            ' A port that opened but did not echo is closed first, because the next pass changes
            ' PortName, which SerialPort does not allow while the port is open.
            If comport.IsOpen Then
                comport.Close()
            End If
            nextpos = nextpos + 1
        Loop While endpos > nextpos
        ' Reached only after every port has failed; SIMBOXON is left unchanged, so frames are not
        ' sent.
        msg = "NO SIMBOX FOUND !"   ' Define message.
        style = MsgBoxStyle.OkOnly   ' Define buttons.
        title = "SIMBOX MISSING"   ' Define title.
        ' Display message.
        response = MsgBox(msg, style, title)

    End Sub

End Class
