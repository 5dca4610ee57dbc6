' Uploads stored records from a meter over a USB serial port in two stages. UPLOAD_Click probes
' each serial port that is not already open for each of three meter models, works out the last
' record index from the one that answers, and starts Timer1 with SerialPort1 left open. Each
' Timer1_Tick then reads one record into row xx of Data (and of GS_Data for model 6), so the form
' can redraw and Button1 can cancel between records. After the last record the tick checks a
' trailer and ends at Transfer_done, or at Transfer_failed, which keeps the complete records and
' then finishes through Transfer_done.
Imports System.Math
Imports System.Drawing.Drawing2D


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub UPLOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UPLOAD.Click
        ' While Timer1 runs an upload is under way, so a second click must not probe ports or
        ' clear the arrays under it.
        If Timer1.Enabled = True Then Exit Sub

        ' Filesaved is cleared by Transfer_done after records came in, so this runs before those
        ' records are wiped below.
        If Filesaved = 0 Then
            DATA_NOT_SAVED()
        End If
        Upload_Box.ShowDialog()
        If Upload_Box.DialogResult = DialogResult.Cancel Then  'NO   return
            Exit Sub
        End If
        If Upload_Box.DialogResult = DialogResult.OK Then  'yes 
            Upload_Box.Hide()
        End If
        Me.Refresh()

        Me.Cursor = Cursors.WaitCursor

        Clear_all_boxes()


        ' From here a port that fails to open or a read that times out is not fatal: execution
        ' carries on to the compare and close, and the loop moves to the next port.
        On Error Resume Next

        CharX = ""
        CharY = ""
        Meter_details_box.Text = ""
        data_filename = ""
        Equipment_box.Enabled = False
        Maxrecord = -1
        Filecount = -1
        port_flag = 0


        ' Clears every slot a transfer can fill: rows 0 to 10000 cover up to TOTAL_MEM (9998)
        ' records, and the columns cover SENT_LENGTH (320) and GS_LENGTH (76).
        For xx = 0 To 10000
            For yy = 0 To 322
                Data(xx, yy) = ""
            Next
            For yy = 0 To 80
                GS_Data(xx, yy) = 0
            Next

        Next

        ' Models are probed newest first: 6 with "Z", then 5 with "v", then 4 with "t". METER_VER
        ' and TOTAL_MEM are set before each loop so that they describe the model that answers when
        ' the code jumps to Meter_found.
        METER_VER = 6
        TOTAL_MEM = 9998
        SENT_LENGTH = 320
        GS_LENGTH = 76
        ' port_flag becomes 1 for any port listed, so it is still 0 after all three loops only
        ' when the machine has no serial ports.
        For Each port In My.Computer.Ports.SerialPortNames
            SerialPort1.PortName = port

            port_flag = 1
            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()

                SerialPort1.WriteLine("Z")
                ' A short timeout keeps probing quick. Meter_found raises it to 2000 ms for the
                ' transfer.
                SerialPort1.ReadTimeout = 200
                CharX = SerialPort1.ReadByte
                CharY = SerialPort1.ReadByte

                ' CharX and CharY hold the bytes as decimal text, so the reply is compared against
                ' strings of digits.
                If CharX = "36" And CharY = "53" Then
                    GoTo Meter_found
                End If
                If SerialPort1.IsOpen = True Then
                    SerialPort1.Close()
                End If


            End If

        Next


        ' Reached only when no port gave the model 6 reply.
        METER_VER = 5
        TOTAL_MEM = 1999

        SENT_LENGTH = 320
        For Each port In My.Computer.Ports.SerialPortNames
            SerialPort1.PortName = port

            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
                port_flag = 1
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()

                SerialPort1.WriteLine("v")
                SerialPort1.ReadTimeout = 200
                CharX = SerialPort1.ReadByte
                CharY = SerialPort1.ReadByte

                If CharX = "36" And CharY = "50" Then
                    GoTo Meter_found
                End If
                If SerialPort1.IsOpen = True Then
                    SerialPort1.Close()
                End If


            End If

        Next

        METER_VER = 4
        TOTAL_MEM = 1056

        SENT_LENGTH = 320
        For Each port In My.Computer.Ports.SerialPortNames
            SerialPort1.PortName = port
            port_flag = 1
            If SerialPort1.IsOpen = False Then
                SerialPort1.Open()
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()

                SerialPort1.WriteLine("t")
                SerialPort1.ReadTimeout = 200
                CharX = SerialPort1.ReadByte
                CharY = SerialPort1.ReadByte

                If CharX = "36" And CharY = "36" Then
                    GoTo Meter_found
                End If
                If SerialPort1.IsOpen = True Then
                    SerialPort1.Close()
                End If


            End If

        Next

        ' Falling through here means no port answered any of the three probes.
        On Error Resume Next
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        End If

        Filesaved = 1
        Me.Cursor = Cursors.Arrow
        Beep()
        If English_Button.Checked = True Then
            Error_box.Label1.Text = "Could not find Aquameter" & vbCrLf & "Ensure Aquameter is connected, switched on" & vbCrLf & "and displaying the 'USB CONNECTED' message"
        End If
        If French_Button.Checked = True Then
            Error_box.Label1.Text = "Aquameter introuvable" & vbCrLf & "Vérifier que l'Aquameter est connecté et allumé," & vbCrLf & "et que le message 'USB CONNECTÉ' est affiché"
        End If
        If German_Button.Checked = True Then
            Error_box.Label1.Text = "Aquameter nicht gefunden" & vbCrLf & "Sicherstellen, dass Aquameter angeschlossen und eingeschaltet ist" & vbCrLf & "und die Mitteilung 'USB ANGESCHLOSSEN' angezeigt wird"
        End If
        If Spanish_Button.Checked = True Then
            Error_box.Label1.Text = "No se ha encontrado Aquameter" & vbCrLf & "Asegúrese de que Aquameter está conectado, enchufado" & vbCrLf & "y que muestre el mensaje USB CONECTADO"
        End If
        ' When no port exists at all, the no-port message replaces the text just set.
        If port_flag = 0 Then
            Error_box.Text = "Serial Port Error!"
            Error_box.Label1.Text = "No USB serial port detected " & vbCrLf & "Ensure Aquameter is connected, Windows drivers are" & vbCrLf & "correctly installed and have had time to load" & vbCrLf & vbCrLf & "This can take several minutes"
        End If

        Error_box.ShowDialog()
        If SerialPort1.IsOpen = True Then
            SerialPort1.DiscardInBuffer()
        End If
        If SerialPort1.IsOpen = True Then
            SerialPort1.DiscardOutBuffer()
        End If
        If SerialPort1.IsOpen = True Then
            SerialPort1.Close()
        End If

        If port_flag = 0 Then
            Error_box.Text = "Serial Port Error!"
            Error_box.Label1.Text = "No USB serial port detected " & vbCrLf & "Ensure drivers are correctly installed and have had time to load"
            Exit Sub
        End If
        Exit Sub

Meter_found:
        ' The four bytes after the model reply are digit characters, most significant first.
        Max_d4 = Chr(SerialPort1.ReadByte)
        Max_d3 = Chr(SerialPort1.ReadByte)
        Max_d2 = Chr(SerialPort1.ReadByte)
        Max_d1 = Chr(SerialPort1.ReadByte)

        SerialPort1.ReadTimeout = 2000

        ' Maxrecord is the last record index, not a count. For example, model 5 (TOTAL_MEM 1999)
        ' sending 1, 9, 4, 9 gives 1999 - 1949 = 50, so records 0 to 50 are read. A number above
        ' TOTAL_MEM, such as 1057 on model 4, gives -1 and no records. If a digit fails to
        ' convert, the error is skipped and Maxrecord stays at -1 from the reset above.
        Maxrecord = TOTAL_MEM - (CType(Max_d4, Single) * 1000 + CType(Max_d3, Single) * 100 + CType(Max_d2, Single) * 10 + CType(Max_d1, Single))
        ProgressBar1.Visible = True
        GroupBox16.Visible = True
        ProgressBar1.Value = 0

        CheckedListBox1.Items.Clear()
        FILE_NAME_BOX.Text = ""
        FILE_NAME_BOX.Refresh()

        ' Upload_Click returns after this, and the transfer continues in Timer1_Tick with the port
        ' still open.
        If Timer1.Enabled = False Then
            Timer1.Enabled = True

        End If


        ' xx is the record row shared with Timer1_Tick; Cancel_Flag is cleared so a cancel from an
        ' earlier upload does not stop this one.
        xx = 0
        Cancel_Flag = 0

        Button1.Visible = True
        Uploading = 1

    End Sub

    ''' <summary>
    ''' Each tick reads exactly one record. The position is carried between ticks in xx, Filecount
    ''' and Maxrecord.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A negative Maxrecord means there is nothing to read, so the upload finishes without
        ' touching the port.
        If Maxrecord < 0 Then
            GoTo Transfer_done
        End If
        ' The flag is checked only at the start of a tick, so a cancel takes effect between
        ' records, never partway through one.
        If Cancel_Flag = 1 Then
            GoTo Transfer_failed
        End If


        ' Any read timeout or conversion error from here on goes to Transfer_failed, which keeps
        ' whatever records were complete.
        On Error GoTo Transfer_failed
        ' The guard avoids dividing by zero when only record 0 exists. With Maxrecord 50 and xx 25
        ' the bar shows 50.
        If Maxrecord > 0 Then
            ProgressBar1.Value = xx / Maxrecord * 100
        End If

        ' Shown 1-based: record row 0 is "Uploading 1 of 51" when Maxrecord is 50.
        TextBox1.Text = "Uploading " & xx + 1 & " of " & vbCrLf & Maxrecord + 1 & " Records"

        TextBox1.Refresh()


        ' The loop is inclusive, so each record is SENT_LENGTH + 1 = 321 bytes, each stored as a
        ' one-character string.
        For yy = 0 To SENT_LENGTH
            Temp1 = SerialPort1.ReadByte
            Data(xx, yy) = Chr(Temp1)

        Next


        ' Model 6 sends GS_LENGTH + 1 = 77 more bytes per record, stored as numbers.
        If METER_VER > 5 Then
            For yy = 0 To GS_LENGTH
                GS_Data(xx, yy) = SerialPort1.ReadByte
            Next
        End If
        ' Filecount advances only after every read for the record has succeeded, because a failed
        ' read jumps to Transfer_failed before reaching this line.
        Filecount = Filecount + 1

        xx = xx + 1
        ' With Maxrecord 50, xx reaches 51 after the 51st record, and the stop is reached.
        If xx >= Maxrecord + 1 Then
            If Timer1.Enabled = True Then
                Timer1.Enabled = False
            End If
            If METER_VER > 5 Then
                ' After the last record, model 6 sends 3 firmware bytes and then 9 serial-number
                ' bytes, before the trailer.
                MFW(1) = SerialPort1.ReadByte
                MFW(2) = SerialPort1.ReadByte
                MFW(3) = SerialPort1.ReadByte

                MSN(1) = SerialPort1.ReadByte
                MSN(2) = SerialPort1.ReadByte
                MSN(3) = SerialPort1.ReadByte
                MSN(4) = SerialPort1.ReadByte
                MSN(5) = SerialPort1.ReadByte
                MSN(6) = SerialPort1.ReadByte
                MSN(7) = SerialPort1.ReadByte
                MSN(8) = SerialPort1.ReadByte
                MSN(9) = SerialPort1.ReadByte
                Show_meter_details()
            End If
            CharX = ""
            CharY = ""
            CharX = SerialPort1.ReadByte
            CharY = SerialPort1.ReadByte

            ' The upload is accepted only if this two-byte trailer matches. Any other reply goes
            ' to Transfer_failed.
            If CharX = "36" And CharY = "36" Then
                GoTo Transfer_done
            End If
            GoTo Transfer_failed

        End If
        Exit Sub

' Reached after a matched trailer, when there were no records, or from Transfer_failed once
' Maxrecord has been cut back to the records that were complete.
Transfer_done:
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        End If

        If Maxrecord < 0 Then
            Beep()
        End If
        ' Filesaved is cleared when Maxrecord is 0 or more, that is, when any record came in.
        If Maxrecord > -1 Then
            Filesaved = 0
        End If
        If SerialPort1.IsOpen = True Then
            SerialPort1.Close()
        End If

        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        TextBox1.Text = ""
        Fill_Checkbox()
        Button1.Visible = False


        If English_Button.Checked = True Then
            FILE_NAME_BOX.Text = "Raw Data File: Not Saved"
        End If
        If French_Button.Checked = True Then
            FILE_NAME_BOX.Text = "Fichier données brutes. Non sauvegardé"
        End If
        If German_Button.Checked = True Then
            FILE_NAME_BOX.Text = ("Rohdaten-Datei: Nicht gespeichert")
        End If
        If Spanish_Button.Checked = True Then
            FILE_NAME_BOX.Text = "Archivo de datos brutos: No guardado"
        End If
        ' This replaces the language text set just above.
        If Maxrecord < 0 Then
            FILE_NAME_BOX.Text = "No Records to Upload"
        End If
        Me.Cursor = Cursors.Arrow

        On Error Resume Next
        Exit Sub

Transfer_failed:

        ' This stops errors during cleanup from jumping back into Transfer_failed.
        On Error Resume Next
        If Timer1.Enabled = True Then
            Timer1.Enabled = False
        End If

        Button1.Visible = False
        Me.Cursor = Cursors.Arrow
        If English_Button.Checked = True Then
            Error_box.Label1.Text = "        There was a problem with the data transfer" & vbCrLf & "        Please try again"
        End If
        If French_Button.Checked = True Then
            Error_box.Label1.Text = "Un problème est survenu durant le transfert des données" & vbCrLf & "Veuillez réessayer"
        End If
        If German_Button.Checked = True Then
            Error_box.Label1.Text = "Ein Problem trat während der Datenübertragung auf" & vbCrLf & "Probieren Sie es noch mal"
        End If
        If Spanish_Button.Checked = True Then
            Error_box.Label1.Text = "Ocurrió un problema con la transferencia de datos" & vbCrLf & "Vuelva a intentarlo"
        End If
        ' Leftover bytes from a broken transfer are dropped here, and the port is closed later in
        ' Transfer_done.
        If SerialPort1.IsOpen = True Then
            SerialPort1.DiscardInBuffer()
        End If
        If SerialPort1.IsOpen = True Then
            SerialPort1.DiscardOutBuffer()
        End If

        Me.Cursor = Cursors.Arrow
        Beep()
        ' A user cancel also comes through here, so it shows this message and keeps the records
        ' read so far.
        Error_box.ShowDialog()
        ' Filecount starts at -1 and counts only fully read records. If a failure hits while
        ' reading record 3, Filecount is 2, so Transfer_done lists just records 0 to 2.
        Maxrecord = Filecount
        GoTo Transfer_done

    End Sub

    ''' <summary>
    ''' Button1 is shown only while a transfer runs. Setting the flag makes the next tick stop the
    ''' transfer.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cancel_Flag = 1
    End Sub

    ''' <summary>
    ''' Shows the model 6 meter's serial number and firmware from MSN and MFW, and names the raw
    ''' data file after the serial number.
    ''' </summary>
    Private Sub Show_meter_details()
        Equipment_box.Enabled = True
        ' MSN and MFW hold byte values, so each is joined as decimal text. For example, MFW values
        ' 1, 2, 3 show "S/W:1.23".
        Meter_details_box.Text = "S/N:" & MSN(1) & MSN(2) & MSN(3) & MSN(4) & MSN(5) & MSN(6) & MSN(7) & MSN(8) & MSN(9) & " S/W:" & MFW(1) & "." & MFW(2) & MFW(3)
        ' This is called only for model 6, so for models 4 and 5 data_filename stays at the empty
        ' value set in UPLOAD_Click.
        data_filename = "Aquameter " & MSN(1) & MSN(2) & MSN(3) & MSN(4) & MSN(5) & MSN(6) & MSN(7) & MSN(8) & MSN(9) & " Data"
    End Sub

End Class
