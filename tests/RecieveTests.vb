' The per-packet rules of Form1.recieve: fuel per lap, lamps, gear, needles and frame. The form is
' loaded with the box stand-in on line, its boxes are set as a user would, and packets are handed
' to it as the client control hands them on.
Public Class RecieveTests

    Private Shared Function Send(ByVal form As Form1, ByVal data As SimData) As String
        form.recieve(form.SimAdapterClientControl1, New ReceivingDataEventArgs(data))
        Return form.Label15.Text
    End Function

    ''' <summary>Last lap's usage, the average and the laps counted after one packet.</summary>
    Private Shared Function Lap(ByVal form As Form1, ByVal number As Integer, ByVal fuel As Single) As String()
        Send(form, New SimData With {.CurrentLap = number, .Fuel = fuel})
        Return {form.Label25.Text, form.Label28.Text, form.Label30.Text}
    End Function

    ''' <summary>The lamp character of the frame of each packet in turn.</summary>
    Private Shared Function Lamps(ByVal form As Form1, ByVal ParamArray packets As SimData()) As String
        Return String.Concat(packets.Select(Function(packet) Send(form, packet).Substring(1, 1)))
    End Function

    <Fact>
    Public Sub FuelPerLapLeavesOutTheFirstLapAndResets()
        Dim form As Form1 = OpenForm()
        Assert.Equal({"N/A", "N/A", "0"}, Lap(form, 1, 50.0F))
        Assert.Equal({"2.50", "N/A", "0"}, Lap(form, 2, 47.5F))
        Assert.Equal({"2.50", "2.50", "1"}, Lap(form, 3, 45.0F))
        ' A refuel resets before the lap checks and becomes the new baseline.
        Assert.Equal({"N/A", "N/A", "0"}, Lap(form, 3, 60.0F))
        Assert.Equal({"3.00", "N/A", "0"}, Lap(form, 4, 57.0F))
        Assert.Equal({"2.00", "2.00", "1"}, Lap(form, 5, 55.0F))
        ' A lap counter going backwards resets everything.
        Assert.Equal({"N/A", "N/A", "0"}, Lap(form, 1, 54.0F))
        Assert.Equal({"4.00", "N/A", "0"}, Lap(form, 2, 50.0F))
        Assert.Equal("50.00", form.Label19.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub LampsAddUpFromTheirTickedSources()
        ' Defaults: shift light 1 red, pit blue, limiter yellow.
        Dim form As Form1 = OpenForm()
        Assert.Equal("@A", Lamps(form, New SimData, New SimData With {.ShiftLight = True}))

        ' The limiter toggles on its first packet after being off, then every 4 packets.
        Dim limiter As New SimData With {.SpeedLimiter = True}
        Assert.Equal("@DDDD@@@@D", Lamps(form, New SimData, limiter, limiter, limiter, limiter,
                                          limiter, limiter, limiter, limiter, limiter))
        Assert.Equal(" ON", form.Label11.Text)

        ' Filled boxes leave the sim's flag aside and light when RPM is above their value.
        form.TextBox3.Text = "7000"
        form.TextBox5.Text = "7200"
        form.CheckBox11.Checked = True
        Assert.Equal("@AC", Lamps(form, New SimData With {.RPM = 7000, .ShiftLight = True},
                                  New SimData With {.RPM = 7100}, New SimData With {.RPM = 7250}))
        form.TextBox3.Text = "abc"
        Assert.Equal("A", Lamps(form, New SimData With {.RPM = 1}))

        form.TextBox3.Text = ""
        form.CheckBox17.Checked = True
        form.CheckBox15.Checked = True
        form.CheckBox13.Checked = True
        Assert.Equal("JEO", Lamps(form, New SimData With {.Pit = True}, New SimData With {.Ignition = True},
                                  New SimData With {.Pit = True, .Ignition = True}))
        Assert.Equal({"Pits", " ON"}, {form.Label5.Text, form.Label37.Text})
        form.Close()
    End Sub

    <Fact>
    Public Sub GearAndNeedlesMakeTheFrame()
        ' Defaults: both scales 100 %, Split Half, "Maxrpm on Scale" 11000.
        Dim form As Form1 = OpenForm()
        Dim packet As New SimData With {.RPM = 7250, .Gear = -1, .Speed = 50}
        Assert.Equal("A@007206000000Q", Send(form, packet))
        Assert.Equal({"R", "180"}, {form.Label4.Text, form.Label13.Text})
        packet.Gear = 0
        Assert.Equal("A@107206000000Q", Send(form, packet))
        Assert.Equal("-", form.Label4.Text)
        packet.Gear = 9
        Assert.Equal("A@1007206000000Q", Send(form, packet))
        Assert.Equal("9", form.Label4.Text)

        packet.MaxRPM = 18000
        Assert.Equal("A@1003606000000Q", Send(form, packet))
        form.RadioButton2.Checked = True
        Assert.Equal("A@1004406000000Q", Send(form, packet))
        form.TextBox4.Text = "20000"
        form.TextBox1.Text = "50"
        form.TextBox2.Text = "50"
        Assert.Equal("A@1003603000000Q", Send(form, packet))

        form.TextBox1.Text = "100"
        form.TextBox2.Text = "100"
        Assert.Equal("A@1020000100000Q", Send(form, New SimData With {.RPM = 120000, .Gear = 9, .Speed = 1}))
        Assert.Equal("4", form.Label13.Text)
        form.Close()
    End Sub

End Class
