' The jobs of SIMBOX, each through Form1 as the program joins it. The tests run under stubs/start
' (see README.md): the box stand-in answers at /dev/ttyUSB0 and logs to $SIMBOX_LOG, and the
' server stand-in sends tests/telemetry.txt. tests.runsettings gives them a settings store of their own.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    <Fact>
    Public Sub StartShowsDefaultsThenSavedSettings()
        Dim form As Form1 = OpenForm()
        Assert.Equal("SIMBOX 2 Rev:R1C Bye T.Lantelix", form.Text)
        Assert.Equal({"100", "100", "", "11000", ""},
                     {form.TextBox1.Text, form.TextBox2.Text, form.TextBox3.Text, form.TextBox4.Text, form.TextBox5.Text})
        Assert.True(form.RadioButton1.Checked)
        Assert.True(form.CheckBox3.Checked AndAlso form.CheckBox5.Checked AndAlso form.CheckBox9.Checked)
        Assert.False(form.CheckBox1.Checked OrElse form.CheckBox6.Checked OrElse form.CheckBox15.Checked)
        form.Close()

        SaveSetting("Simbox", "Myini", "RPMSCALE", "9000")
        SaveSetting("Simbox", "Myini", "MAXRPM2", "7000")
        SaveSetting("Simbox", "Myini", "button2", "True")
        SaveSetting("Simbox", "Myini", "IGNRED", "1")
        SaveSetting("Simbox", "Myini", "SCALE", "")
        form = OpenForm(clean:=False)
        Assert.Equal("0", form.TextBox1.Text)
        Assert.Equal("9000", form.TextBox4.Text)
        Assert.Equal("7000", form.TextBox5.Text)
        Assert.True(form.RadioButton2.Checked)
        Assert.True(form.CheckBox15.Checked)
        form.Close()
    End Sub

    <Fact>
    Public Sub ClosingSavesTheBoxes()
        Dim form As Form1 = OpenForm()
        form.TextBox1.Text = "90"
        form.TextBox3.Text = "8000"
        form.RadioButton2.Checked = True
        form.CheckBox12.Checked = True
        form.Close()
        Assert.Equal("90", GetSetting("Simbox", "Myini", "SCALE"))
        Assert.Equal("8000", GetSetting("Simbox", "Myini", "MAXRPM"))
        Assert.Equal("True", GetSetting("Simbox", "Myini", "button2"))
        Assert.Equal("1", GetSetting("Simbox", "Myini", "SH2RED"))
    End Sub

    <Fact>
    Public Sub SavedPortThatEchoesBringsTheBoxOnLine()
        Dim form As Form1 = OpenForm()
        Assert.Equal("SIMBOX 3 On Line.", form.Label17.Text)
        Assert.Equal(0, form.ListBox1.Items.Count)
        form.Close()
    End Sub

    <Fact>
    Public Sub SavedPortThatStaysSilentMakesTheScanFindTheBox()
        Dim silent As Process = StartBox("/dev/ttyUSB1", silent:=True)
        Try
            Dim form As Form1 = OpenForm(port:="/dev/ttyUSB1")
            Assert.Equal("SIMBOX 3 On Line.", form.Label17.Text)
            Assert.Contains("/dev/ttyUSB0", form.ListBox1.Items.Cast(Of String)())
            form.Close()
            Assert.Equal("/dev/ttyUSB0", GetSetting("Simbox", "Myini", "COMPORT"))
        Finally
            Process.Start("kill", silent.Id.ToString()).WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub PacketFromTheServerReachesTheFormAndTheBox()
        Dim frame As String = "A@403606000000Q"
        Dim form As Form1 = OpenForm()
        WaitFor(Function() form.Label15.Text = frame AndAlso form.Label31.Text = "Connected to Simadapter")
        Assert.Equal("Stand-in Sim", form.Label32.Text)
        Assert.Equal({"7250", "18000", "3", "-", "OFF", " ON", "180", "47.50"},
                     {form.Label1.Text, form.Label3.Text, form.Label4.Text, form.Label5.Text, form.Label11.Text,
                      form.Label37.Text, form.Label13.Text, form.Label19.Text})
        form.Close()
        WaitFor(Function() IO.File.ReadAllLines(Environment.GetEnvironmentVariable("SIMBOX_LOG")).Contains(frame))

        ' A box that goes away while the form runs: the form goes on making each new frame.
        Dim box As Process = StartBox("/dev/ttyUSB1")
        form = OpenForm(port:="/dev/ttyUSB1")
        Process.Start("kill", box.Id.ToString()).WaitForExit()
        Assert.Equal(0, form.ListBox1.Items.Count)
        form.TextBox1.Text = "50"
        WaitFor(Function() form.Label15.Text = "A@401806000000Q")
        form.Close()
    End Sub

End Class

Public Module FormHelpers

    ''' <summary>
    ''' Opens Form1 as the program does, after saving the port to probe; clean starts from no
    ''' saved settings at all.
    ''' </summary>
    Public Function OpenForm(Optional ByVal port As String = "/dev/ttyUSB0", Optional ByVal clean As Boolean = True) As Form1
        For Each left As Form In Application.OpenForms.Cast(Of Form).ToList()
            left.Close()
        Next
        If clean AndAlso GetAllSettings("Simbox", "Myini") IsNot Nothing Then DeleteSetting("Simbox")
        SaveSetting("Simbox", "Myini", "COMPORT", port)
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Links one more box stand-in at the given port; a silent one never answers.</summary>
    Public Function StartBox(ByVal link As String, Optional ByVal silent As Boolean = False) As Process
        Dim box As Process = Process.Start("socat", "pty,link=" & link & ",raw,echo=0 EXEC:""mono " &
            IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Simbox.exe") & " " & IO.Path.GetTempFileName() &
            If(silent, " --silent", "") & """")
        WaitFor(Function() IO.File.Exists(link))
        Return box
    End Function

    ''' <summary>Lets the form run its timer and packets until the condition holds, 10 s at most.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As DateTime = DateTime.Now.AddSeconds(10)
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(condition())
    End Sub

End Module
