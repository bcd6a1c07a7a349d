' Stand-in for the SimAdapter server program, which reads a running simulator and sends its live
' data to SimAdapter clients. This one sends one data packet per line of a telemetry file, or of
' standard input when no file is named, in the plain text datagrams of the client stand-in in
' stubs/SimAdapter. A line is "Name=value" pairs separated by spaces, for example
' "RPM=7250 MaxRPM=18000 Gear=3 Speed=50 Fuel=47.5 CurrentLap=2 Ignition=1".
' Usage: SimAdapterServer.exe [--port 9090] [--sim NAME] [--interval MS] [FILE]
Module Program
    Private client As IPEndPoint

    ''' <summary>
    ''' Answers connect requests with the sim's name, then sends the next line to the connected
    ''' client at a steady pace; after the last line it goes on sending the last one until stopped.
    ''' Until a line has come, the sim's name is sent instead, so the client stays connected.
    ''' </summary>
    Sub Main(ByVal args As String())
        Dim port As Integer = 9090
        Dim simName As String = "Stand-in Sim"
        Dim interval As Integer = 100
        Dim input As TextReader = Console.In
        Dim i As Integer = 0
        Do While i < args.Length
            Select Case args(i)
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--sim" : i += 1 : simName = args(i)
                Case "--interval" : i += 1 : interval = CInt(args(i))
                Case Else : input = File.OpenText(args(i))
            End Select
            i += 1
        Loop

        Dim lines As New BlockingCollection(Of String)
        Dim udp As New UdpClient(New IPEndPoint(IPAddress.Loopback, port))
        StartBackground(Sub()
                            Dim line As String = input.ReadLine()
                            Do Until line Is Nothing
                                If line.Trim() <> "" Then lines.Add(line.Trim())
                                line = input.ReadLine()
                            Loop
                        End Sub)
        StartBackground(Sub() Listen(udp, simName))

        Dim last As String = Nothing
        Do
            Thread.Sleep(interval)
            Dim target As IPEndPoint = client
            If target Is Nothing Then Continue Do
            Dim line As String = Nothing
            If lines.TryTake(line) Then last = line
            Send(udp, If(last Is Nothing, "SIM " & simName, "DATA " & last), target)
        Loop
    End Sub

    Private Sub Listen(ByVal udp As UdpClient, ByVal simName As String)
        Dim remote As New IPEndPoint(IPAddress.Any, 0)
        Do
            Dim text As String = Encoding.ASCII.GetString(udp.Receive(remote))
            If text.StartsWith("CONNECT") Then
                client = remote
                Send(udp, "SIM " & simName, remote)
            ElseIf text = "DISCONNECT" Then
                client = Nothing
            End If
        Loop
    End Sub

    Private Sub Send(ByVal udp As UdpClient, ByVal text As String, ByVal target As IPEndPoint)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        udp.Send(bytes, bytes.Length, target)
    End Sub

    Private Sub StartBackground(ByVal work As ThreadStart)
        Dim worker As New Thread(work)
        worker.IsBackground = True
        worker.Start()
    End Sub
End Module
