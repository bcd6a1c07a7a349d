' Stand-in for the SIMBOX dashboard box. socat puts it behind a pty linked at /dev/ttyUSB0: what
' is written to that port comes in on standard input, and what this writes to standard output goes
' back to the port. Like the box, it echoes the probe frame and takes every other frame silently.
' Each frame it takes, from "A" to "Q", is written to the log file, one a line.
' Usage: Simbox.exe LOGFILE [--silent]   (--silent: never answers, as a port where no SIMBOX is)
Module Program
    Sub Main(ByVal args As String())
        Dim silent As Boolean = args.Contains("--silent")
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim frame As New StringBuilder
        Dim b As Integer = input.ReadByte()
        Do While b >= 0
            If frame.Length > 0 OrElse b = AscW("A") Then frame.Append(ChrW(b))
            If b = AscW("Q") AndAlso frame.Length > 0 Then
                Dim text As String = frame.ToString()
                frame.Clear()
                If text = "A0100000000000Q" AndAlso Not silent Then
                    output.Write(Encoding.ASCII.GetBytes(text), 0, text.Length)
                    output.Flush()
                End If
                File.AppendAllText(args(0), text & vbLf)
            End If
            b = input.ReadByte()
        Loop
    End Sub
End Module
