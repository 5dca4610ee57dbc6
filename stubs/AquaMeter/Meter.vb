' A stand-in for the Aquameter water-quality meter, a device these machines lack (not the meter's
' own firmware). It puts the meter's end of a serial line on a pseudo-terminal that socat links as
' /dev/ttyUSB0, which AquaLink lists as a serial port, and it answers an upload the way
' UPLOAD_Click and Timer1_Tick read it. Its memory is an .amf raw data file, the layout that
' SAVE_RAW_DATA_Click writes: the header's version code gives the model and its digits the count,
' and the records it sends are the file's records.
'
'   mono AquaMeter.exe <file.amf> [--stop-after N] [--port /dev/ttyUSB0]
'
' --stop-after N sends only the first N records and then falls silent, as a broken transfer does.
' Enter, or the end of standard input, switches it off.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Threading

Module Meter

    Sub Main(ByVal args() As String)
        Dim stopAfter As Integer = -1
        Dim port As String = "/dev/ttyUSB0"
        For index As Integer = 1 To args.Length - 2 Step 2
            If args(index) = "--stop-after" Then stopAfter = CInt(args(index + 1))
            If args(index) = "--port" Then port = args(index + 1)
        Next

        ' A line a record: the header and the first record share the first line; model 6 adds a
        ' line of 3 firmware and 9 serial number bytes; "$$" ends the file.
        Dim lines() As String = File.ReadAllText(args(0), System.Text.Encoding.Default).Split(New String() {vbCrLf}, StringSplitOptions.None)
        Dim fields() As String = lines(0).Split(","c)
        Dim probe, answer As String
        Select Case fields(1)
            Case "Z" : probe = "Z" : answer = "$5"
            Case "2" : probe = "v" : answer = "$2"
            Case "*" : probe = "t" : answer = "$$"
            Case Else
                Console.Error.WriteLine("Version code """ & fields(1) & """ is not a model 4, 5 or 6 meter.")
                Environment.Exit(2)
                Return
        End Select
        Dim model6 As Boolean = fields(1) = "Z"

        Dim reply As New List(Of Byte)
        For Each character As Char In answer & fields(2) & fields(3) & fields(4) & fields(5)
            reply.Add(CByte(AscW(character)))
        Next
        Dim first As Integer = 6
        Dim records As Integer = 0
        Dim line As Integer = 0
        Do While fields.Length > first + 321 And records <> stopAfter
            ' Each field is one character of the record; model 6 then has 77 byte values.
            For field As Integer = first To first + 320
                reply.Add(CByte(AscW(fields(field)) And 255))
            Next
            If model6 Then
                For field As Integer = first + 321 To first + 397
                    reply.Add(CByte(fields(field).Trim()))
                Next
            End If
            records += 1
            first = 0
            line += 1
            fields = lines(line).Split(","c)
        Loop
        If records <> stopAfter Then
            If model6 Then
                For Each value As String In fields
                    reply.Add(CByte(value.Trim()))
                Next
            End If
            reply.Add(36)
            reply.Add(36)
        End If

        Dim meterEnd As String = Path.Combine(Path.GetTempPath(), "aquameter-" & Process.GetCurrentProcess().Id)
        Dim socat As Process = Process.Start("socat", "pty,raw,echo=0,link=" & port & " pty,raw,echo=0,link=" & meterEnd)
        Do Until File.Exists(meterEnd) And File.Exists(port)
            Thread.Sleep(50)
        Loop
        Dim serial As New FileStream(meterEnd, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Dim listener As New Thread(Sub()
                                       ' Every other byte, another model's probe among them, gets no answer.
                                       Try
                                           Do
                                               Dim received As Integer = serial.ReadByte()
                                               If received = AscW(probe) Then
                                                   serial.Write(reply.ToArray(), 0, reply.Count)
                                                   serial.Flush()
                                               End If
                                           Loop
                                       Catch ex As IOException
                                           ' The line is gone: the meter is being switched off.
                                       End Try
                                   End Sub)
        listener.IsBackground = True
        listener.Start()
        Console.WriteLine("Aquameter model " & If(model6, "6", If(probe = "v", "5", "4")) & " on " & port & ", sending " & records & " records of " & args(0) & ". Press Enter to switch it off.")
        Console.ReadLine()
        ' socat removes its links when it is asked to end.
        Process.Start("kill", CStr(socat.Id)).WaitForExit()
        socat.WaitForExit()
    End Sub

End Module
