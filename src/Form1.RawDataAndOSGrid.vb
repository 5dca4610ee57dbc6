Imports System.Threading
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This writes the same layout as SAVE_RAW_DATA_Click, but it does not check Timer1 or the
    ''' record count first.
    ''' </summary>
    Private Sub DATA_NOT_SAVED()
        On Error GoTo PROBLEM_SAVING
        SaveFileDialog1.FileName = data_filename

        Beep()

        If English_Button.Checked = True Then SaveFileDialog1.Title = "Raw data is not saved! Save to Disk now?"
        If French_Button.Checked = True Then SaveFileDialog1.Title = "Données brutes non sauvegardées! Sauvergarde sur disque maintenant?"
        If German_Button.Checked = True Then SaveFileDialog1.Title = "Rohdaten nicht gespeichert! Nun auf Laufwerk speichern?"
        If Spanish_Button.Checked = True Then SaveFileDialog1.Title = "¡Los datos brutos no se han guardado! ¿Guardar en Disco ahora?"
        SaveFileDialog1.Filter = "Aquameter Files (*.amf)|*.amf"
        SaveFileDialog1.DefaultExt = "amf"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.FilterIndex = 1

        ' Cancel or an empty name returns before any file is opened, and Filesaved is left
        ' unchanged.
        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Filename = SaveFileDialog1.FileName
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        Me.Refresh()
        Me.Cursor = Cursors.WaitCursor
        ' Header: "$", a version code, then Max_d4 down to Max_d1, each followed by a comma. No
        ' line break follows, so the first record continues on the header line.
        Print(1, "$")           ' RECORD VERSION
        Print(1, ",")
        ' A METER_VER outside 2 to 6 writes no code, which leaves an empty field between two
        ' commas.
        If METER_VER = 2 Then Print(1, "#") ' VB = V2 ASCII CONVERTER
        If METER_VER = 3 Then Print(1, "%") ' VB = V3 ASCII CONVERTER
        If METER_VER = 4 Then Print(1, "*") ' VB = V4 ASCII CONVERTER
        If METER_VER = 5 Then Print(1, "2") ' VB = V5 ASCII CONVERTER
        If METER_VER = 6 Then Print(1, "Z") ' VB = V6 ASCII CONVERTER
        Print(1, ",")

        Print(1, Max_d4)
        Print(1, ",")
        Print(1, Max_d3)
        Print(1, ",")
        Print(1, Max_d2)
        Print(1, ",")
        Print(1, Max_d1)
        Print(1, ",")

        ' Only version 6 records carry GS_Data columns and a trailer line of firmware and serial
        ' bytes. Other versions go straight to the end marker.
        If METER_VER = 6 Then GoTo ver6

        ' Both bounds are inclusive: Maxrecord + 1 records, each with SENT_LENGTH + 1 fields, and
        ' every field is followed by a comma, including the last one.
        For xx = 0 To Maxrecord
            ' The guard avoids dividing by zero when there is a single record, in which case the
            ' bar stays at 0. For example, xx = 5 and Maxrecord = 10 gives 50.
            If Maxrecord > 0 Then ProgressBar1.Value = xx / Maxrecord * 100
            For yy = 0 To SENT_LENGTH

                TextBox1.Text = "Saving " & xx + 1 & " of " & vbCrLf & Maxrecord + 1 & " Records"

                If Data(xx, yy) = "," Then Data(xx, yy) = "."
                Print(1, Data(xx, yy))
                Print(1, ",")
            Next yy

            Print(1, vbCr)
            Print(1, vbLf)
            TextBox1.Refresh()
            If xx = 0 Then GroupBox16.Refresh()
        Next xx
        GoTo skip
ver6:
        For xx = 0 To Maxrecord
            If Maxrecord > 0 Then ProgressBar1.Value = xx / Maxrecord * 100
            For yy = 0 To SENT_LENGTH

                TextBox1.Text = "Saving " & xx + 1 & " of " & vbCrLf & Maxrecord + 1 & " Records"

                If Data(xx, yy) = "," Then Data(xx, yy) = "."
                Print(1, Data(xx, yy))
                Print(1, ",")
            Next yy
            ' GS_LENGTH + 1 byte values are appended as numbers after the text fields, on the same
            ' line.
            For yy = 0 To GS_LENGTH

                Print(1, GS_Data(xx, yy))
                Print(1, ",")
                TextBox1.Refresh()
                If xx = 0 Then GroupBox16.Refresh()
            Next yy
            Print(1, vbCr)
            Print(1, vbLf)
        Next xx
        ' Only MFW(1..3) and MSN(1..9) are written, so for version 6 these arrays need at least 4
        ' and 10 elements.
        Print(1, MFW(1))
        Print(1, ",")
        Print(1, MFW(2))
        Print(1, ",")
        Print(1, MFW(3))
        Print(1, ",")

        Print(1, MSN(1))
        Print(1, ",")
        Print(1, MSN(2))
        Print(1, ",")
        Print(1, MSN(3))
        Print(1, ",")
        Print(1, MSN(4))
        Print(1, ",")
        Print(1, MSN(5))
        Print(1, ",")
        Print(1, MSN(6))
        Print(1, ",")
        Print(1, MSN(7))
        Print(1, ",")
        Print(1, MSN(8))
        Print(1, ",")
        Print(1, MSN(9))

        Print(1, vbCr)
        Print(1, vbLf)
skip:

        ' Both layouts end with a line holding "$$".
        Print(1, "$")
        Print(1, "$")
        Print(1, vbCr)
        Print(1, vbLf)


        FileClose(1)
        FILE_NAME_BOX.Text = "Raw Data File: " & Filename
        ' Filesaved is set only after the file has been closed without an error.
        Filesaved = 1
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        Me.Cursor = Cursors.Arrow
        Exit Sub
' GoTo -1 ends the error that led here, so cleanup runs under Resume Next and a failure in it is
' skipped. A close that cannot write what is left raises and keeps file number 1 open, so a second
' close frees it.
PROBLEM_SAVING:
        On Error GoTo -1
        On Error Resume Next
        FileClose(1)
        FileClose(1)
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        Me.Cursor = Cursors.Arrow
        Beep()
        file_open_error.ShowDialog()
    End Sub
    Private Sub SAVE_RAW_DATA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SAVE_RAW_DATA.Click
        ' No save is started while Timer1 is enabled.
        If Timer1.Enabled = True Then Exit Sub
        On Error GoTo PROBLEM_SAVING
        ' A negative Maxrecord or Record means there is nothing to write, so the dialog is not
        ' shown.
        If Maxrecord < 0 Then Exit Sub
        If Record < 0 Then Exit Sub

        SaveFileDialog1.FileName = data_filename
        If English_Button.Checked = True Then SaveFileDialog1.Title = "Save Raw Data File to Disk in .amf Format"
        If French_Button.Checked = True Then SaveFileDialog1.Title = "Sauvegarder toutes les données dans le format de données brutes (.amf)"
        If German_Button.Checked = True Then SaveFileDialog1.Title = "Als Rohdaten speichern"
        If Spanish_Button.Checked = True Then SaveFileDialog1.Title = "Guardar datos brutos en formato .amf"
        SaveFileDialog1.Filter = "Aquameter Files (*.amf)|*.amf"
        SaveFileDialog1.DefaultExt = "amf"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.FilterIndex = 1

        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Filename = SaveFileDialog1.FileName
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
        GroupBox16.Visible = True
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        Me.Refresh()
        ' From here on, an error moves to the next statement, and any error met on the way reaches
        ' PROBLEM_SAVING once the file is closed.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Print(1, "$")           ' RECORD VERSION
        Print(1, ",")
        If METER_VER = 2 Then Print(1, "#") ' VB = V2 ASCII CONVERTER
        If METER_VER = 3 Then Print(1, "%") ' VB = V3 ASCII CONVERTER
        If METER_VER = 4 Then Print(1, "*") ' VB = V4 ASCII CONVERTER
        If METER_VER = 5 Then Print(1, "2") ' VB = V5 ASCII CONVERTER
        If METER_VER = 6 Then Print(1, "Z") ' VB = V6 ASCII CONVERTER
        Print(1, ",")

        Print(1, Max_d4)
        Print(1, ",")
        Print(1, Max_d3)
        Print(1, ",")
        Print(1, Max_d2)
        Print(1, ",")
        Print(1, Max_d1)
        Print(1, ",")

        If METER_VER = 6 Then GoTo ver6

        For xx = 0 To Maxrecord
            If Maxrecord > 0 Then ProgressBar1.Value = xx / Maxrecord * 100
            For yy = 0 To SENT_LENGTH
                TextBox1.Text = "Saving " & xx + 1 & " of " & vbCrLf & Maxrecord + 1 & " Records"
                ' A field holding a single comma is written as a dot, so it cannot add an extra
                ' separator and shift every later column of the record.
                If Data(xx, yy) = "," Then Data(xx, yy) = "."
                Print(1, Data(xx, yy))
                Print(1, ",")
            Next yy
            Print(1, vbCr)
            Print(1, vbLf)
            TextBox1.Refresh()
            If xx = 0 Then GroupBox16.Refresh()
        Next xx
        GoTo skip
ver6:
        For xx = 0 To Maxrecord
            If Maxrecord > 0 Then ProgressBar1.Value = xx / Maxrecord * 100
            For yy = 0 To SENT_LENGTH
                TextBox1.Text = "Saving " & xx + 1 & " of " & vbCrLf & Maxrecord + 1 & " Records"
                If Data(xx, yy) = "," Then Data(xx, yy) = "."
                Print(1, Data(xx, yy))
                Print(1, ",")
            Next yy
            For yy = 0 To GS_LENGTH

                If Data(xx, yy) = "," Then Data(xx, yy) = "."
                Print(1, GS_Data(xx, yy))
                Print(1, ",")
            Next yy
            Print(1, vbCr)
            Print(1, vbLf)
            TextBox1.Refresh()
            If xx = 0 Then GroupBox16.Refresh()
        Next xx
        Print(1, MFW(1))
        Print(1, ",")
        Print(1, MFW(2))
        Print(1, ",")
        Print(1, MFW(3))
        Print(1, ",")

        Print(1, MSN(1))
        Print(1, ",")
        Print(1, MSN(2))
        Print(1, ",")
        Print(1, MSN(3))
        Print(1, ",")
        Print(1, MSN(4))
        Print(1, ",")
        Print(1, MSN(5))
        Print(1, ",")
        Print(1, MSN(6))
        Print(1, ",")
        Print(1, MSN(7))
        Print(1, ",")
        Print(1, MSN(8))
        Print(1, ",")
        Print(1, MSN(9))

        Print(1, vbCr)
        Print(1, vbLf)
skip:

        Print(1, "$")
        Print(1, "$")
        Print(1, vbCr)
        Print(1, vbLf)
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        FileClose(1)
        If Err.Number <> 0 Then GoTo PROBLEM_SAVING
        FILE_NAME_BOX.Text = "Raw Data File: " & Filename
        Filesaved = 1
        Me.Cursor = Cursors.Arrow
        Exit Sub
PROBLEM_SAVING:
        On Error Resume Next
        FileClose(1)
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        Me.Cursor = Cursors.Arrow
        Beep()
        file_open_error.ShowDialog()

    End Sub
    ''' <summary>
    ''' Reads back the .amf layout that SAVE_RAW_DATA_Click writes, then lists and shows the records as
    ''' the end of an upload does. A file not in that layout ends in File_Corrupt, which keeps the
    ''' records read before the damage.
    ''' </summary>
    Private Sub OPEN_FILE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPEN_FILE.Click
        Dim fields() As String
        Dim first As Integer             'Index in fields of the record's first field
        If Timer1.Enabled = True Then Exit Sub
        If Filesaved = 0 Then
            DATA_NOT_SAVED()
        End If

        OpenFileDialog1.FileName = ""
        If English_Button.Checked = True Then OpenFileDialog1.Title = "Open Raw Data File in .amf Format"
        If French_Button.Checked = True Then OpenFileDialog1.Title = "Ouvrir le fichier de données brutes (.amf)"
        If German_Button.Checked = True Then OpenFileDialog1.Title = "Rohdaten-Datei öffnen (.amf)"
        If Spanish_Button.Checked = True Then OpenFileDialog1.Title = "Abrir archivo de datos brutos en formato .amf"
        OpenFileDialog1.Filter = "Aquameter Files (*.amf)|*.amf"
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        Filename = OpenFileDialog1.FileName

        Me.Cursor = Cursors.WaitCursor
        Clear_all_boxes()
        CheckedListBox1.Items.Clear()
        Equipment_box.Enabled = False
        data_filename = ""
        Maxrecord = -1
        Filecount = -1
        Filesaved = 1
        SENT_LENGTH = 320
        GS_LENGTH = 76
        On Error GoTo Corrupt
        FileOpen(1, Filename, OpenMode.Input, OpenAccess.Read)
        ' The first line holds the header, "$", the version code and the four count digits, and
        ' then the first record.
        fields = Split(LineInput(1), ",")
        METER_VER = InStr("#%*2Z", fields(1)) + 1
        If fields(0) <> "$" Or Len(fields(1)) <> 1 Or METER_VER < 2 Then GoTo Corrupt
        Max_d4 = fields(2)
        Max_d3 = fields(3)
        Max_d2 = fields(4)
        Max_d1 = fields(5)
        first = 6
        ' A record line holds SENT_LENGTH + 1 fields and, for version 6, GS_LENGTH + 1 byte values,
        ' each followed by a comma.
        Do While UBound(fields) = first + SENT_LENGTH + 1 + IIf(METER_VER = 6, GS_LENGTH + 1, 0)
            For yy = 0 To SENT_LENGTH
                Data(Filecount + 1, yy) = fields(first + yy)
            Next
            If METER_VER = 6 Then
                For yy = 0 To GS_LENGTH
                    GS_Data(Filecount + 1, yy) = CByte(fields(first + SENT_LENGTH + 1 + yy))
                Next
            End If
            Filecount = Filecount + 1
            first = 0
            fields = Split(LineInput(1), ",")
        Loop
        ' Version 6 ends its records with the 3 firmware and 9 serial number bytes.
        If METER_VER = 6 Then
            If UBound(fields) <> 11 Then GoTo Corrupt
            For yy = 1 To 3
                MFW(yy) = CByte(fields(yy - 1))
            Next
            For yy = 1 To 9
                MSN(yy) = CByte(fields(yy + 2))
            Next
            Show_meter_details()
            fields = Split(LineInput(1), ",")
        End If
        If UBound(fields) <> 0 Or fields(0) <> "$$" Then GoTo Corrupt
        FileClose(1)
        Maxrecord = Filecount
        GoTo Show_records
Corrupt:
        File_Corrupt()
Show_records:
        On Error Resume Next
        FILE_NAME_BOX.Text = "Raw Data File: " & Filename
        Fill_Checkbox()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Const n As Double = 0.0016863406406478845

    ''' <summary>
    ''' Latitude and Longitude, in signed decimal degrees, to the national grid easting and northing
    ''' (Grideast, Gridnorth) by the transverse Mercator projection from the true origin 49 N 2 W
    ''' at 400000 m E, -100000 m N; grid_to_os_ref then makes Gridref. A and B are the ellipsoid's
    ''' axes already multiplied by the scale factor F0.
    ''' </summary>
    Private Sub map_to_os_grid_ref()
        PHI0 = 49 * PI / 180
        LAMBDA0 = -2 * PI / 180
        E0 = 400000
        N0 = -100000
        phi = Latitude * PI / 180
        P = Longitude * PI / 180 - LAMBDA0
        nu = A / Math.Sqrt(1 - e2 * Math.Sin(phi) ^ 2)
        rho = A * (1 - e2) / (1 - e2 * Math.Sin(phi) ^ 2) ^ 1.5
        eta2 = nu / rho - 1
        diff = phi - PHI0
        sum = phi + PHI0
        ' M is the meridional arc from the origin's latitude to phi.
        M = B * ((1 + n + 5 / 4 * n2 + 5 / 4 * n3) * diff - (3 * n + 3 * n2 + 21 / 8 * n3) * Math.Sin(diff) * Math.Cos(sum) _
            + (15 / 8 * n2 + 15 / 8 * n3) * Math.Sin(2 * diff) * Math.Cos(2 * sum) - 35 / 24 * n3 * Math.Sin(3 * diff) * Math.Cos(3 * sum))
        Gridnorth = M + N0 + nu / 2 * Math.Sin(phi) * Math.Cos(phi) * P ^ 2 _
            + nu / 24 * Math.Sin(phi) * Math.Cos(phi) ^ 3 * (5 - Math.Tan(phi) ^ 2 + 9 * eta2) * P ^ 4 _
            + nu / 720 * Math.Sin(phi) * Math.Cos(phi) ^ 5 * (61 - 58 * Math.Tan(phi) ^ 2 + Math.Tan(phi) ^ 4) * P ^ 6
        Grideast = E0 + nu * Math.Cos(phi) * P + nu / 6 * Math.Cos(phi) ^ 3 * (nu / rho - Math.Tan(phi) ^ 2) * P ^ 3 _
            + nu / 120 * Math.Cos(phi) ^ 5 * (5 - 18 * Math.Tan(phi) ^ 2 + Math.Tan(phi) ^ 4 + 14 * eta2 - 58 * Math.Tan(phi) ^ 2 * eta2) * P ^ 5
        ' grid_to_os_ref checks the position in thousandths of an arc-second; degrees are put back
        ' for the callers, which go on to map_to_UTM.
        Latitude = Latitude * 3600000
        Longitude = Longitude * 3600000
        grid_to_os_ref()
        Latitude = Latitude / 3600000
        Longitude = Longitude / 3600000
    End Sub

    ''' <summary>
    ''' Lists records 0 to Maxrecord in CheckedListBox1 under Label29's headings: the tag (record +
    ''' 1), the date and the time, each ticked unless column 17 holds "-", as CheckAllBox ticks them;
    ''' then shows the first record that is not empty.
    ''' </summary>
    Private Sub Fill_Checkbox()
        CheckedListBox1.Items.Clear()
        For xx = 0 To Maxrecord
            CheckedListBox1.Items.Add(Format(xx + 1, "0000") & "    " & Data(xx, 0) & Data(xx, 1) & "/" & Data(xx, 2) & Data(xx, 3) & "/" & Data(xx, 4) & Data(xx, 5) _
                & "    " & Data(xx, 6) & Data(xx, 7) & ":" & Data(xx, 8) & Data(xx, 9) & ":" & Data(xx, 10) & Data(xx, 11), Data(xx, 17) <> "-")
        Next

        ' Selects the first record whose character 19 is not "-".
        For Record = 0 To Maxrecord

            If Data(Record, 19) <> "-" Then
                CheckedListBox1.SetSelected(Record, True)
                Exit For

            End If
        Next
    End Sub

    Public Sub grid_to_os_ref()
        ' Easting must lie strictly between 0 and 700000 and northing strictly between 0 and
        ' 1000000. Latitude and Longitude are then checked against fixed bounds in their stored
        ' units.
        If Grideast <= 0 Or Grideast >= 700000 Or Gridnorth <= 0 Or Gridnorth >= 1000000 Then
            Gridref = "Out of Area"
        ElseIf Latitude > 216000000 Then
            OSGB_BOX.Text = "Out of Area"
            Gridref = "Out of Area"
        ElseIf Latitude < 180000000 Then
            OSGB_BOX.Text = "Out of Area"
            Gridref = "Out of Area"
        ElseIf Longitude > 10800000 Then
            OSGB_BOX.Text = "Out of Area"
            Gridref = "Out of Area"
        ElseIf Longitude < -28800000 Then
            Gridref = "Out of Area"
            OSGB_BOX.Text = "Out of Area"
        Else
            ' Worked example: Grideast 651234 and Gridnorth 313456 give x2 = 6512 and y2 = 3134,
            ' then x1 = 6 and y1 = 3, leaving x2 = 512 and y2 = 134. Digits below the hundreds are
            ' dropped, not rounded.
            x2 = Int(Grideast / 100)
            y2 = Int(Gridnorth / 100)
            x1 = Int(x2 / 1000)
            y1 = Int(y2 / 1000)
            x2 = Int(x2 - x1 * 1000)
            y2 = Int(y2 - y1 * 1000)
            ' "000" pads values, so 7 becomes "007", keeping each part three digits wide.
            xS2 = Format(x2, "000")
            yS2 = Format(y2, "000")

            ' The row is picked by northing and the column by easting. Within the bounds, y1 runs
            ' 0 to 9 and x1 runs 0 to 6, so NatGridCodes needs at least 10 by 7 entries.
            Gridref = NatGridCodes(y1, x1) & " " & xS2 & " " & yS2
        End If
    End Sub
End Class
