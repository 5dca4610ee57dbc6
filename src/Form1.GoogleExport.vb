' Writes the checked records of the shared Data table to a KML file with one Placemark per record
' whose latitude hemisphere character is "N" or "S". A first pass over the checked list counts
' usable records and shows warnings. A second pass writes each Placemark: a name built from date
' and time characters, an HTML description holding the fields whose checkboxes are ticked, and a
' point. The loop uses the shared Record as its counter, so the parameterless Convert_ and map_
' routines are called after Record is set, and their results are read from arrays indexed by
' Record. Afterwards Record and the grid-reference boxes are set back to the selected list item.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SAVE_GOOGLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_GOOGLE.Click

        ' The click does nothing while Timer1 runs, when no records exist (Maxrecord below 0) or
        ' when Record is negative. The handler set next covers every statement up to the On Error
        ' Resume Next further down.
        If Timer1.Enabled Then Exit Sub
        On Error GoTo findtheerror
        If Maxrecord < 0 Then Exit Sub
        If Record < 0 Then Exit Sub

        'print a warning if user is trying to save non-green data:
        Temp1 = 0
        Temp2 = 0
        ' First pass over the checked items: Temp2 counts the records that can be placed, and
        ' Temp1 flags any record that cannot. For example, with three checked records marked N, N
        ' and blank, Temp1 = 1 and Temp2 = 2, so the warning appears and two placemarks are
        ' written.
        For Record = 0 To Maxrecord Step 1
            If CheckedListBox1.GetItemChecked(Record) Then
                If Data(Record, 25) = "N" Or Data(Record, 25) = "S" Then
                    Temp2 = Temp2 + 1
                End If
                If Data(Record, 25) <> "N" And Data(Record, 25) <> "S" Then Temp1 = 1
            End If
        Next
        If Temp1 = 1 Then Call Google_warning()
        ' More than 200 placeable records triggers the separate map warning, but the export still
        ' goes ahead.
        If Temp2 > 200 Then Call Google_map_warning()

        ' With nothing placeable the export ends here, before any dialog or file is opened.
        If Temp2 = 0 Then
            Exit Sub
        End If

        'Name file dialog
        SaveFileDialog1.FileName = ""
        ' The dialog title follows whichever language button is checked; if none is checked, the
        ' title keeps its previous text.
        If English_Button.Checked Then SaveFileDialog1.Title = "Export Data in Google Format"
        If French_Button.Checked Then SaveFileDialog1.Title = "Exporter toutes les données cochées, sous format Google"
        If German_Button.Checked Then SaveFileDialog1.Title = "Als Google-Datei exportieren"
        If Spanish_Button.Checked Then SaveFileDialog1.Title = "Exportar datos en formato Google"
        SaveFileDialog1.Filter = "KML Files (*.kml)|*.kml"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "kml"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.ShowDialog()

        ' The name was cleared before ShowDialog, so an empty name here means the dialog was
        ' cancelled.
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Filename = SaveFileDialog1.FileName
        'open file for writing
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)

        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        GroupBox16.Visible = True
        ' The form is repainted now so the progress group is visible before the loop ties up the
        ' UI thread.
        Me.Refresh()

        Me.Cursor = Cursors.WaitCursor

        ' From here on, a failing statement is skipped and execution carries on, so findtheerror
        ' only receives errors raised earlier, such as one from FileOpen.
        On Error Resume Next
        ' Chr(34) supplies the double quotes around attribute values. The header and the "pushpin"
        ' style defined below are written once; each Placemark refers back to that style through
        ' styleUrl.
        Print(1, "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>" & vbNewLine)
        Print(1, "<kml xmlns=" & Chr(34) & "http://www.opengis.net/kml/2.2" & Chr(34) & ">" & vbNewLine)
        Print(1, "<Document>" & vbNewLine)
        Print(1, "  <name>Aquameter Data</name>" & vbNewLine)
        Print(1, "  <open>1</open>" & vbNewLine)
        ' The chosen file path is written into the document description, with its XML special
        ' characters escaped.
        Print(1, "  <description>File " & System.Security.SecurityElement.Escape(Filename) & "</description>" & vbNewLine)
        Print(1, "  <Style id=" & Chr(34) & "pushpin" & Chr(34) & ">" & vbNewLine)
        Print(1, "   <IconStyle>" & vbNewLine)
        Print(1, "    <Icon>" & vbNewLine)
        Print(1, "     <href>http://maps.google.com/mapfiles/kml/pushpin/ylw-pushpin.png</href>" & vbNewLine)
        Print(1, "    </Icon>" & vbNewLine)
        Print(1, "   </IconStyle>" & vbNewLine)
        Print(1, "  </Style>" & vbNewLine)
        Print(1, "<Folder>" & vbNewLine)
        Print(1, "  <name>Aquameter Data</name>" & vbNewLine)
        Print(1, "  <visibility>1</visibility>" & vbNewLine)

        Temp2 = 0
        Temp3 = 2
        For Record = 0 To Maxrecord Step 1
            ' The Maxrecord guard avoids 0/0 when only one record exists. Otherwise, Record 3 of
            ' Maxrecord 6 gives 50.
            If Maxrecord > 0 Then ProgressBar1.Value = (Record / Maxrecord) * 100
            ' Record is zero-based, so both numbers are shown plus one.
            TextBox1.Text = "Exporting " & Record + 1 & " of " & vbNewLine & Maxrecord + 1 & " Records"
            ' The explicit refreshes repaint the text because the loop never lets the form process
            ' paint messages.
            TextBox1.Refresh()
            If Record = 0 Then GroupBox16.Refresh()
            If CheckedListBox1.GetItemChecked(Record) Then
                ' Records without an N or S hemisphere jump to invalid before any Placemark text
                ' is written, so no half-built element is left in the file.
                If Data(Record, 25) <> "N" And Data(Record, 25) <> "S" Then GoTo invalid
                Print(1, " <Placemark>" & vbNewLine)
                Print(1, "  <name>")
                'check tag type, as this MCAM #'s are different for the different tag types:
                Temp1 = (CSng(Data(Record, 2)) * 10) + CSng(Data(Record, 3))
                Decade = "-20"
                Convert_Month()
                ' The name joins two characters, a dash, Month (set by Convert_Month), "-20" and
                ' two more characters. A space and three colon-separated pairs follow.
                text_out = Data(Record, 0) & Data(Record, 1) & "-" & Month & Decade & Data(Record, 4) & Data(Record, 5) & " " & Data(Record, 6) & Data(Record, 7) & ":" & Data(Record, 8) & Data(Record, 9) & ":" & Data(Record, 10) & Data(Record, 11)
                ' The label uses the one-based record number padded to four digits, so record
                ' index 0 becomes "Tag 0001".
                Print(1, "Tag " & Format((Record + 1), "0000") & ": " & text_out)
                Print(1, "</name>" & vbNewLine)
                Print(1, "  <visibility>1</visibility>" & vbNewLine)
                ' The description is wrapped in CDATA so the HTML tags inside it (<b>, <br>) need
                ' no XML escaping.
                Print(1, "  <description><![CDATA[")
                If TEMP_CheckBox.Checked = True Then
                    ' Meters below version 6 show four temperature characters; version 6 and above
                    ' append Data(Record, 15) as a fifth before the unit in Data(Record, 20).
                    If METER_VER < 6 Then text_out = "<b>Temp: </b>" & Data(Record, 16) & Data(Record, 17) & Data(Record, 18) & Data(Record, 19) & " " & Data(Record, 20) & "<br>"
                    If METER_VER > 5 Then text_out = "<b>Temp: </b>" & Data(Record, 16) & Data(Record, 17) & Data(Record, 18) & Data(Record, 19) & Data(Record, 15) & " " & Data(Record, 20) & "<br>"
                    Print(1, text_out)
                End If
                If BARO_CheckBox.Checked = True Then
                    ' Data(Record, 93) selects the unit: "0" prints the four characters as mb, and
                    ' "1" puts a decimal point before the last one and prints mmHg.
                    If Data(Record, 93) = "0" Then text_out = "<b>Baro: </b>" & Data(Record, 77) & Data(Record, 78) & Data(Record, 79) & Data(Record, 80) & "mb<br>"
                    If Data(Record, 93) = "1" Then text_out = "<b>Baro: </b>" & Data(Record, 77) & Data(Record, 78) & Data(Record, 79) & "." & Data(Record, 80) & "mmHg<br>"
                    Print(1, text_out)
                End If
                ' Depth is only offered for meter versions above 2. The dashed placeholder stays
                ' unless Data(Record, 153) holds something other than "-", in which case
                ' convert_depth fills depth(Record). For example, 3.456 is printed as "3.46".
                If Depth_CheckBox.Checked = True And METER_VER > 2 Then
                    'Depth is 5 digits+decimal point
                    text_out = "<b>Depth: </b>--.-- " & Data(Record, 157) & "<br>"
                    If Data(Record, 153) <> "-" Then
                        convert_depth()
                        text_out = "<b>Depth: </b>" & Format((depth(Record)), "##0.00") & " " & Data(Record, 157) & "<br>"
                    End If
                    Print(1, text_out)
                End If
                If TURB_CHECKBOX.Checked = True Then
                    'turb is currently 4 digits.
                    text_out = "<b>Turb: </b>" & Data(Record, 12) & Data(Record, 13) & Data(Record, 14) & Data(Record, 15) & " NTU<br>"
                    Print(1, text_out)
                End If
                If PH_CheckBox.Checked = True Then
                    'ph is x.xx
                    text_out = "<b>pH: </b>" & Data(Record, 21) & Data(Record, 22) & "." & Data(Record, 23) & Data(Record, 24) & "<br>"
                    Print(1, text_out)
                End If

                If MV_CheckBox.Checked = True Then
                    ' The raw characters form the fallback text. When Data(Record, 82) is not "-",
                    ' Convert_MV's value in mv(Record) replaces them, rounded to one decimal.
                    text_out = "<b>pHmV: </b>" & Data(Record, 81) & Data(Record, 83) & Data(Record, 84) & Data(Record, 85) & "." & Data(Record, 86) & " mV<br>"
                    If Data(Record, 82) <> "-" Then
                        Convert_MV()
                        text_out = "<b>pHmV: </b>" & Format((mv(Record)), "###0.0") & "mV<br>"
                    End If
                    Print(1, text_out)
                End If
                If ORP_CheckBox.Checked = True Then
                    ' The same fallback pattern is used, here keyed on Data(Record, 140).
                    text_out = "<b>ORP: </b>" & Data(Record, 139) & Data(Record, 140) & Data(Record, 141) & Data(Record, 142) & Data(Record, 143) & "." & Data(Record, 144) & " mV<br>"
                    If Data(Record, 140) <> "-" Then
                        Convert_ORP()
                        text_out = "<b>ORP: </b>" & Format((orp(Record)), "###0.0") & "mV<br>"
                    End If
                    Print(1, text_out)
                End If
                If DO_Checkbox.Checked = True Then
                    text_out = "<b>DO: </b>" & Data(Record, 50) & Data(Record, 51) & Data(Record, 52) & "." & Data(Record, 53) & "% / " & Data(Record, 70) & Data(Record, 71) & "." & Data(Record, 72) & Data(Record, 73) & "mg/L<br>"
                    Print(1, text_out)
                End If
                If EC_CheckBox.Checked = True Then
                    text_out = "<b>EC: </b>" & Data(Record, 54) & Data(Record, 55) & Data(Record, 56) & Data(Record, 57) & Data(Record, 58) & Data(Record, 59) & "uS/cm<br>"
                    ' EC, RES and TDS are printed as whole numbers ("#####0"), so a converted
                    ' 1234.6 appears as 1235.
                    If Data(Record, 54) <> "-" Then
                        Convert_EC()
                        text_out = "<b>EC: </b>" & Format((ec(Record)), "#####0") & "uS/cm<br>"
                    End If
                    Print(1, text_out)
                End If
                If RES_CheckBox.Checked = True Then
                    text_out = "<b>RES: </b>" & Data(Record, 87) & Data(Record, 88) & Data(Record, 89) & Data(Record, 90) & Data(Record, 91) & Data(Record, 92) & " Ohm.cm<br>"
                    If Data(Record, 87) <> "-" Then
                        Convert_RES()
                        text_out = "<b>RES: </b>" & Format((res(Record)), "#####0") & " Ohm.cm<br>"
                        ' This zero test reads ec(Record), not res(Record), so the resistivity
                        ' shows dashes whenever that EC entry is zero.
                        If ec(Record) = 0 Then text_out = "<b>RES: </b>---- Ohm.cm<br>"
                    End If
                    Print(1, text_out)
                End If

                If TDS_CheckBox.Checked = True Then
                    text_out = "<b>TDS: </b>" & Data(Record, 60) & Data(Record, 61) & Data(Record, 62) & Data(Record, 63) & Data(Record, 64) & Data(Record, 65) & "mg/L<br>"
                    If Data(Record, 60) <> "-" Then
                        Convert_TDS()
                        text_out = "<b>TDS: </b>" & Format((tds(Record)), "#####0") & "mg/L<br>"
                    End If
                    Print(1, text_out)
                End If
                If SAL_CheckBox.Checked Then
                    ' Data(Record, 96) picks the salinity unit label; the digits are printed in
                    ' the same layout either way.
                    If Data(Record, 96) = "0" Then text_out = "<b>SAL: </b>" & Data(Record, 66) & Data(Record, 67) & "." & Data(Record, 68) & Data(Record, 69) & " PSU<br>"
                    If Data(Record, 96) = "1" Then text_out = "<b>SAL: </b>" & Data(Record, 66) & Data(Record, 67) & "." & Data(Record, 68) & Data(Record, 69) & "ppt<br>"
                    Print(1, text_out)
                End If
                If SSG_CheckBox.Checked Then
                    text_out = "<b>SSG: </b>" & Data(Record, 74) & Data(Record, 75) & "." & Data(Record, 76) & "st<br>"
                    Print(1, text_out)
                End If
                If Ammonia_Checkbox.Checked Then
                    ' The converted result is read back from the AUX7_OUT text box rather than
                    ' from an array. A status character of "3" replaces it with dashes.
                    Convert_AUX7()
                    text_out = "<b>NH3: </b>" & AUX7_OUT.Text & "<br>"
                    If Data(Record, 320) = "3" Then text_out = "<b>NH3: ------</b><br>"
                    Print(1, text_out)
                End If
                If AUX1_CheckBox.Checked Then
                    ' Each auxiliary channel's status character sits 26 positions after the
                    ' previous one (164, 190, 216, 242, 268, 294, and 320 for NH3).
                    Convert_AUX1()
                    text_out = "<b>" & AUX1_TYPE_SHORT & ": </b>" & AUX1_OUT.Text & "<br>"
                    If Data(Record, 164) = "3" Then text_out = "<b>" & AUX1_TYPE_SHORT & ": </b>------<br>"
                    Print(1, text_out)
                End If
                If AUX2_CheckBox.Checked Then
                    Convert_AUX2()
                    text_out = "<b>" & AUX2_TYPE_SHORT & ": </b>" & AUX2_OUT.Text & "<br>"
                    If Data(Record, 190) = "3" Then text_out = "<b>" & AUX2_TYPE_SHORT & ": </b>------<br>"
                    Print(1, text_out)
                End If
                If AUX3_CheckBox.Checked Then
                    Convert_AUX3()
                    text_out = "<b>" & AUX3_TYPE_SHORT & ": </b>" & AUX3_OUT.Text & "<br>"
                    If Data(Record, 216) = "3" Then text_out = "<b>" & AUX3_TYPE_SHORT & ": </b>------<br>"
                    Print(1, text_out)
                End If
                If AUX4_CheckBox.Checked Then
                    Convert_AUX4()
                    text_out = "<b>" & AUX4_TYPE_SHORT & ": </b>" & AUX4_OUT.Text & "<br>"
                    If Data(Record, 242) = "3" Then text_out = "<b>" & AUX4_TYPE_SHORT & ": </b>------<br>"
                    Print(1, text_out)
                End If
                If AUX5_CheckBox.Checked Then
                    Convert_AUX5()
                    text_out = "<b>" & AUX5_TYPE_SHORT & ": </b>" & AUX5_OUT.Text & "<br>"
                    If Data(Record, 268) = "3" Then text_out = "<b>" & AUX5_TYPE_SHORT & ": </b>------<br>"
                    Print(1, text_out)
                End If
                If AUX6_CheckBox.Checked Then
                    Convert_AUX6()
                    text_out = "<b>" & AUX6_TYPE_SHORT & ": </b>" & AUX6_OUT.Text & "<br>"
                    If Data(Record, 294) = "3" Then text_out = "<b>" & AUX6_TYPE_SHORT & ": </b>------<br>"
                    Print(1, text_out)
                End If

                ' Latitude and Longitude are signed for the grid references: S and W are negative.
                Convert_to_digilat()
                Latitude = Digilat(Record)
                If Data(Record, 25) = "S" Then Latitude = Latitude * -1
                Longitude = Digilon(Record)
                If Data(Record, 34) = "W" Then Longitude = Longitude * -1
                If LAT_CheckBox.Checked Then
                    If DD_MM_BUTTON.Checked Then text_out = "<b>Lat: </b>" & Data(Record, 25) & " " & Data(Record, 26) & Data(Record, 27) & " " & Data(Record, 28) & Data(Record, 29) & "." & Data(Record, 30) & Data(Record, 31) & Data(Record, 32) & Data(Record, 33) & "<br>"
                    ' In decimal mode the hemisphere letter carries the direction, so the unsigned
                    ' Digilat value is printed rather than the signed Latitude.
                    If DD_MM_BUTTON.Checked = False Then text_out = "<b>Lat: </b>" & Data(Record, 25) & " " & Format((Digilat(Record)), "#0.00000") & "<br>"
                    Print(1, text_out)
                End If

                If LON_CheckBox.Checked Then
                    If DD_MM_BUTTON.Checked Then text_out = "<b>Lon: </b>" & Data(Record, 34) & " " & Data(Record, 35) & Data(Record, 36) & Data(Record, 37) & " " & Data(Record, 38) & Data(Record, 39) & "." & Data(Record, 40) & Data(Record, 41) & Data(Record, 42) & Data(Record, 43) & "<br>"
                    If DD_MM_BUTTON.Checked = False Then text_out = "<b>Lon: </b>" & Data(Record, 34) & " " & Format((Digilon(Record)), "##0.00000") & "<br>"
                    Print(1, text_out)
                End If

                If OSGB_CheckBox.Checked Then
                    map_to_os_grid_ref()
                    text_out = "<b>OSGB Grid Ref: </b>" & Gridref & "<br>"
                    Print(1, text_out)
                End If

                If UTM_CheckBox.Checked Then
                    ' UTMref is cleared for each record so a reference left from the previous
                    ' record is not printed again.
                    UTMref = ""
                    map_to_UTM()
                    text_out = "<b>UTM: </b>" & UTMref & "<br>"
                    Print(1, text_out)
                End If

                If ALT_CheckBox.Checked Then
                    text_out = "<b>Alt: </b>" & Data(Record, 44) & Data(Record, 45) & Data(Record, 46) & Data(Record, 47) & Data(Record, 48) & " " & Data(Record, 49) & "<br>"
                    Print(1, text_out)
                End If
                Print(1, "]]></description>" & vbNewLine)
                Print(1, "  <styleUrl>#pushpin</styleUrl>" & vbNewLine)
                Print(1, "  <Point>" & vbNewLine)
                ' KML expects longitude, then latitude, then altitude (fixed at 0 here). The
                ' fraction is padded to seven digits, so degree 3 with fraction 500 becomes
                ' "3.0000500".
                Print(1, "   <coordinates>")
                ' The minus sign comes from the hemisphere letter rather than from the degree
                ' value, so a point just west of 0° still comes out as "-0.…".
                If Data(Record, 34) = "W" Then Print(1, "-")
                Print(1, Format((LON_DEG(Record)), "##0") & "." & Format((LON_FRAC(Record)), "0000000"))
                Print(1, ",")
                If Data(Record, 25) = "S" Then Print(1, "-")
                Print(1, Format((LAT_DEG(Record)), "#0") & "." & Format((LAT_FRAC(Record)), "0000000"))
                Print(1, ",0</coordinates>" & vbNewLine)
                Print(1, "  </Point>" & vbNewLine)
                Print(1, " </Placemark>" & vbNewLine)
            End If
' Skipped records land here and go straight on to the next one.
invalid:
        Next
        Print(1, "</Folder>" & vbNewLine)
        Print(1, "</Document>" & vbNewLine)
        Print(1, "</kml>" + vbNewLine)
        ' The closing tags are written after the loop, so the file is well-formed even when every
        ' checked record was skipped.
        FileClose(1)

        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        Me.Cursor = Cursors.Arrow
        ' Without a list selection there is no record to restore, and the display boxes are left
        ' as they are.
        If CheckedListBox1.SelectedIndex < 0 Then Exit Sub

        'restore Record and digilat
        Record = CheckedListBox1.SelectedIndex
        Convert_to_digilat()
        Latitude = Digilat(Record)
        If Data(Record, 25) = "S" Then Latitude = Latitude * -1
        Longitude = Digilon(Record)
        If Data(Record, 34) = "W" Then Longitude = Longitude * -1

        map_to_os_grid_ref()
        OSGB_BOX.Text = Gridref

        'display utm
        UTMref = ""
        map_to_UTM()
        UTM_BOX.Text = UTMref
        Exit Sub
' Reached only from errors raised before On Error Resume Next took over. The progress display is
' hidden even if it was never shown, and the file error dialog is opened.
findtheerror:
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        On Error Resume Next
        Me.Cursor = Cursors.Arrow
        Beep()
        file_open_error.ShowDialog()
    End Sub
End Class
