' Stand-in for the SimAdapter client library (namespace SimAdapter.Framework.Network), which
' can't be had here. It holds only what Form1 uses and talks to the server stand-in in
' stubs/SimAdapterServer over UDP with its own plain text datagrams:
'   client -> server  "CONNECT <password>", "DISCONNECT"
'   server -> client  "SIM <sim name>", "DATA Name=value Name=value ..."

''' <summary>
''' The client control: Connect asks the server for its sim, and each data datagram that comes
''' back is raised as one ReceivingData event on the form's UI thread.
''' </summary>
Public Class SimAdapterClientControl
    Inherits System.Windows.Forms.UserControl

    Public Event ReceivingData(ByVal sender As Object, ByVal e As ReceivingDataEventArgs)

    Public Property ServerIP As IPAddress
    Public Property ServerPort As Integer
    Public Property ClientPort As Integer
    Public Property Password As String = ""
    Public ReadOnly Property SimAdapterInfo As New SimAdapterInfo

    Private udp As UdpClient
    Private answered As Boolean
    Private lastHeard As DateTime

    ''' <summary>True once the server has answered, while it has been heard from in the last 2 s.</summary>
    Public ReadOnly Property Connected As Boolean
        Get
            Return answered AndAlso (DateTime.UtcNow - lastHeard).TotalSeconds < 2
        End Get
    End Property

    ''' <summary>Binds ClientPort on the first call only, then sends a connect request. Never blocks.</summary>
    Public Sub Connect()
        If udp Is Nothing Then
            Try
                udp = New UdpClient(ClientPort)
            Catch ex As SocketException
                Exit Sub
            End Try
            Dim receiver As New Thread(AddressOf ReceiveLoop)
            receiver.IsBackground = True
            receiver.Start(udp)
        End If
        Send("CONNECT " & Password)
    End Sub

    Public Sub Disconnect()
        If udp Is Nothing Then Exit Sub
        Send("DISCONNECT")
        udp.Close()
        udp = Nothing
        answered = False
        SimAdapterInfo.CurrentSimName = ""
    End Sub

    Private Sub Send(ByVal text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        udp.Send(bytes, bytes.Length, New IPEndPoint(ServerIP, ServerPort))
    End Sub

    Private Sub ReceiveLoop(ByVal client As Object)
        Dim remote As New IPEndPoint(IPAddress.Any, 0)
        Try
            Do
                Dim text As String = Encoding.ASCII.GetString(CType(client, UdpClient).Receive(remote))
                lastHeard = DateTime.UtcNow
                If text.StartsWith("SIM ") Then
                    SimAdapterInfo.CurrentSimName = text.Substring(4)
                    answered = True
                ElseIf text.StartsWith("DATA ") AndAlso IsHandleCreated Then
                    Dim args As New ReceivingDataEventArgs(SimData.Parse(text.Substring(5)))
                    BeginInvoke(New Action(Sub() RaiseEvent ReceivingData(Me, args)))
                End If
            Loop
        Catch ex As Exception
            ' The socket was closed by Disconnect, or the form is gone: the thread ends.
        End Try
    End Sub
End Class

Public Class SimAdapterInfo
    Public Property CurrentSimName As String = ""
End Class

Public Class ReceivingDataEventArgs
    Inherits EventArgs

    Public ReadOnly Property Data As SimData

    Public Sub New(ByVal data As SimData)
        Me.Data = data
    End Sub
End Class

''' <summary>One packet of the sim's live values. Speed is in m/s, Fuel in litres.</summary>
Public Class SimData
    Public Property RPM As Integer
    Public Property MaxRPM As Integer
    Public Property Gear As Integer
    Public Property Pit As Boolean
    Public Property SpeedLimiter As Boolean
    Public Property WaterTemp As Single
    Public Property OilTemp As Single
    Public Property Speed As Single
    Public Property ShiftLight As Boolean
    Public Property Fuel As Single
    Public Property CurrentLap As Integer
    Public Property Ignition As Boolean

    ''' <summary>Reads "Name=value" pairs separated by spaces; a member left out stays 0 or False.</summary>
    Public Shared Function Parse(ByVal text As String) As SimData
        Dim data As New SimData
        For Each pair As String In text.Split(" "c)
            Dim parts As String() = pair.Split("="c)
            Dim member = GetType(SimData).GetProperty(parts(0))
            If parts.Length = 2 AndAlso member IsNot Nothing Then
                member.SetValue(data, CTypeDynamic(Val(parts(1)), member.PropertyType))
            End If
        Next
        Return data
    End Function
End Class
