' Exports the logged records to a file in one of two forms: a tab-separated table saved with an
' .xls name, or a plain text report. Only records ticked in CheckedListBox1 are written, and the
' check boxes choose which readings go out. Both handlers share the form's state. Record is used
' as the loop counter, and Data(Record, n) holds each record as numbered text positions that are
' joined into fields. The table builds each cell directly from Data and from the Convert_ helpers.
' The report instead loads each record into the on-screen boxes and copies their text. Both write
' through file number 1, show progress in ProgressBar1 and TextBox1, and reach Err_Out only for
' failures that happen before the file is open.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SAVE_EXCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_EXCEL.Click
        ' While Timer1 runs, export is refused and nothing is opened.
        If Timer1.Enabled = True Then Exit Sub
        On Error GoTo Err_Out

        ' A negative Maxrecord means there are no records to export.
        If Maxrecord < 0 Then Exit Sub

        ' Record must be a valid index at this point, because the AUX column headers are read from
        ' AUX1_TYP(Record) through AUX6_TYP(Record) before the loop reuses Record.
        If Record < 0 Then Exit Sub

        ' The name is cleared first so that a cancelled dialog leaves it empty, and the empty test
        ' after ShowDialog then ends the export without opening a file.
        SaveFileDialog1.FileName = ""
        If English_Button.Checked = True Then
            SaveFileDialog1.Title = "Export Data in Tab Delimited Text Format for import into Excel"
        End If
        If French_Button.Checked = True Then
            SaveFileDialog1.Title = "Exporter toutes les données cochées, sous format Microsoft Excel"
        End If
        If German_Button.Checked = True Then
            SaveFileDialog1.Title = "Als Excel-Datei exportieren"
        End If
        If Spanish_Button.Checked = True Then
            SaveFileDialog1.Title = "Exportar datos en formato Microsoft Excel"
        End If
        SaveFileDialog1.Filter = "XLS Files (*.xls)|*.xls"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "xls"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Filename = SaveFileDialog1.FileName
        ' File number 1 is also used by the text export. It stays open until FileClose(1) after
        ' the loop.
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        GroupBox16.Visible = True 'creates the text in the background of progress bar
        Refresh()
        ' From here on, a failing line is skipped and the export continues, so a bad field gives a
        ' missing or stale cell instead of stopping the file.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' The header writes the column titles in exactly the order the loop below writes the
        ' cells, and under the same check box tests. Any column added or moved must change both
        ' places, or the data will sit under the wrong titles.
        Print(1, "Tag" & vbTab)
        Print(1, "Date & Time" & vbTab)
        ' The temperature unit text is taken from record 0 only, so every row is titled with the
        ' first record's unit.
        If TEMP_CheckBox.Checked = True Then Print(1, "Temp (" & Data(0, 20) & ")" & vbTab)
        If BARO_CheckBox.Checked = True Then
            Print(1, "Baro" & " (")
            ' The pressure unit comes from the code at index 93 of record 0: "0" gives mb and "1"
            ' gives mmHg.
            If Data(0, 93) = "0" Then Print(1, "mb)" & vbTab)
            If Data(0, 93) = "1" Then Print(1, "mmHg)" & vbTab)
        End If
        ' The Depth column is gated by METER_VER > 2 both here and in the loop, which keeps the
        ' header and rows aligned.
        If Depth_CheckBox.Checked = True And METER_VER > 2 Then Print(1, "Depth (" & Data(0, 157) & ")" & vbTab)
        If TURB_CHECKBOX.Checked = True Then
            Print(1, "Turb (NTU)" & vbTab)
        End If
        If PH_CheckBox.Checked = True Then
            Print(1, "pH" & vbTab)
        End If
        If MV_CheckBox.Checked = True Then
            Print(1, "pHmV" & vbTab)
        End If
        If ORP_CheckBox.Checked = True Then
            Print(1, "ORP (REDOX)" & vbTab)
        End If
        If DO_Checkbox.Checked = True Then
            Print(1, "DO (% Sat)" & vbTab)
            Print(1, "DO (mg/L)" & vbTab)
        End If
        If EC_CheckBox.Checked = True Then
            Print(1, "EC (uS/cm ")
            ' The EC reference code at index 95 picks the suffix: "0" gives ABS, "1" gives @20C,
            ' and "2" gives @25C.
            If Data(0, 95) = "0" Then Print(1, "ABS)" & vbTab)
            If Data(0, 95) = "1" Then Print(1, "@20C)" & vbTab)
            If Data(0, 95) = "2" Then Print(1, "@25C)" & vbTab)
        End If
        If RES_CheckBox.Checked = True Then
            Print(1, "RES (Ohms.cm)" & vbTab)
        End If
        If TDS_CheckBox.Checked = True Then
            Print(1, "TDS (mg/L)" & vbTab)
        End If
        If SAL_CheckBox.Checked = True Then
            Print(1, "SAL (")
            If Data(0, 96) = "0" Then Print(1, "PSU)" & vbTab)
            If Data(0, 96) = "1" Then Print(1, "ppt)" & vbTab)
        End If
        If SSG_CheckBox.Checked = True Then
            Print(1, "SSG (st)" & vbTab)
        End If
        If Ammonia_Checkbox.Checked = True Then
            Print(1, "NH3 (mg/L)" & vbTab)
        End If
        If AUX1_CheckBox.Checked = True Then Print(1, AUX1_TYP(Record) & vbTab)
        If AUX2_CheckBox.Checked = True Then Print(1, AUX2_TYP(Record) & vbTab)
        If AUX3_CheckBox.Checked = True Then Print(1, AUX3_TYP(Record) & vbTab)
        If AUX4_CheckBox.Checked = True Then Print(1, AUX4_TYP(Record) & vbTab)
        If AUX5_CheckBox.Checked = True Then Print(1, AUX5_TYP(Record) & vbTab)
        If AUX6_CheckBox.Checked = True Then Print(1, AUX6_TYP(Record) & vbTab)
        If LAT_CheckBox.Checked = True Then Print(1, "Lat" & vbTab)
        If LON_CheckBox.Checked = True Then Print(1, "Lon" & vbTab)
        If ALT_CheckBox.Checked = True Then Print(1, "Alt (" & Data(0, 49) & ")" & vbTab)
        If OSGB_CheckBox.Checked = True Then Print(1, "OSGB" & vbTab)
        ' UTM is the last column, so no tab follows it here or in the rows.
        If UTM_CheckBox.Checked = True Then Print(1, "UTM")
        ' This ends the header row with CR LF, the same ending each data row gets from vbCr then
        ' vbLf.
        Print(1, vbCrLf)
        For Record = 0 To Maxrecord
            ' The percentage is Record / Maxrecord * 100. For example, with Maxrecord = 4 and
            ' Record = 1 it is 25. The test skips the division when there is only one record.
            If Maxrecord > 0 Then ProgressBar1.Value = (Record / Maxrecord * 100)
            TextBox1.Text = "Exporting " & Record + 1 & " of " & vbCrLf & Maxrecord + 1 & " Records"
            TextBox1.Refresh()
            If Record = 0 Then
                GroupBox16.Refresh()
            End If
            ' List items are matched to records by index. An unticked record jumps to SKIPIT and
            ' writes nothing, not even a line ending.
            If CheckedListBox1.GetItemChecked(Record) = False Then GoTo SKIPIT
            ' The tag is the list position plus one. Tags therefore keep their numbering when
            ' earlier records are skipped: the fourth record is always 0004.
            Print(1, Format(Record + 1, "0000"))
            Print(1, vbTab)
            ' Temp1 is built from the two digit characters at indices 2 and 3, so "1" and "2" give
            ' 12. It is set before Convert_Month runs, and Month is then used in the date text.
            Temp1 = (CSng(Data(Record, 2)) * 10) + CSng(Data(Record, 3))
            Decade = "/20"
            Convert_Month()
            ' Indices 0–1, Month, "/20" with indices 4–5, and then indices 6–11 as hh:mm:ss are
            ' joined. The fixed "/20" turns the stored two-digit year into a four-digit one.
            text_out = (Data(Record, 0) & Data(Record, 1) & "/" &
                                       Month & Decade &
                                       Data(Record, 4) & Data(Record, 5) & " " &
                                       Data(Record, 6) & Data(Record, 7) & ":" &
                                       Data(Record, 8) & Data(Record, 9) & ":" &
                                       Data(Record, 10) & Data(Record, 11))
            Print(1, text_out) 'DATE & TIME

            Print(1, vbTab)
            If TEMP_CheckBox.Checked = True Then
                ' Meters below version 6 store temperature in indices 16–19. Version 6 and later
                ' add index 15 at the end.
                If METER_VER < 6 Then text_out = (Data(Record, 16) & Data(Record, 17) & Data(Record, 18) & Data(Record, 19))
                If METER_VER > 5 Then
                    text_out = (Data(Record, 16) & Data(Record, 17) & Data(Record, 18) & Data(Record, 19) & Data(Record, 15))
                End If
                Print(1, text_out) 'TEMP
                Print(1, vbTab)
            End If
            If BARO_CheckBox.Checked = True Then
                ' The pressure code chooses the layout. With "0", the four digits are written as
                ' they are, so 1, 0, 1, 3 give 1013. With "1", a point goes before the last digit,
                ' so 7, 6, 0, 5 give 760.5.
                If Data(Record, 93) = "0" Then text_out = (Data(Record, 77) & Data(Record, 78) & Data(Record, 79) & Data(Record, 80))
                If Data(Record, 93) = "1" Then text_out = (Data(Record, 77) & Data(Record, 78) & Data(Record, 79) & "." & Data(Record, 80))
                Print(1, text_out) 'BARO
                Print(1, vbTab)
            End If
            If Depth_CheckBox.Checked = True And METER_VER > 2 Then
                ' The placeholder stays when index 153 is "-". Otherwise convert_depth runs and
                ' the value is read from depth(Record).
                text_out = "--.--"
                If Data(Record, 153) <> "-" Then
                    convert_depth()
                    text_out = depth(Record)
                End If
                Print(1, text_out) 'DEPTH
                Print(1, vbTab)
            End If
            If TURB_CHECKBOX.Checked = True Then
                text_out = (Data(Record, 12) & Data(Record, 13) & Data(Record, 14) & Data(Record, 15))
                ' A "-" at a digit position marks a missing reading. The cell is then left empty,
                ' but the tab after it is still written so later columns stay in place.
                If Data(Record, 12) = "-" Then text_out = ("")
                Print(1, text_out) 'TURB
                Print(1, vbTab)
            End If
            If PH_CheckBox.Checked = True Then
                ' The point is inserted between the pairs of characters, so 0, 7, 0, 2 give 07.02.
                text_out = (Data(Record, 21) & Data(Record, 22) & "." & Data(Record, 23) & Data(Record, 24))
                If Data(Record, 22) = "-" Then text_out = ("")
                Print(1, text_out) 'PH
                Print(1, vbTab)
            End If
            If MV_CheckBox.Checked = True Then
                ' Index 82 is not used here. The value is index 81, then 83–85, a point, and index
                ' 86.
                text_out = (Data(Record, 81) & Data(Record, 83) & Data(Record, 84) & Data(Record, 85) & "." & Data(Record, 86))
                If Data(Record, 83) = "-" Then text_out = ("")
                Print(1, text_out) 'MV
                Print(1, vbTab)
            End If
            If ORP_CheckBox.Checked = True Then
                text_out = (Data(Record, 139) & Data(Record, 140) & Data(Record, 141) & Data(Record, 142) & Data(Record, 143) & "." & Data(Record, 144))
                If Data(Record, 141) = "-" Then text_out = ("")
                Print(1, text_out) 'ORP
                Print(1, vbTab)
            End If
            If DO_Checkbox.Checked = True Then
                ' Both DO columns are written when DO is ticked. Percent saturation uses indices
                ' 50–53 and mg/L uses indices 70–73, each with a point before the last digits.
                text_out = (Data(Record, 50) & Data(Record, 51) & Data(Record, 52) & "." & Data(Record, 53))
                If Data(Record, 51) = "-" Then text_out = ("")
                Print(1, text_out) 'DO% SAT
                Print(1, vbTab)
                text_out = (Data(Record, 70) & Data(Record, 71) & "." & Data(Record, 72) & Data(Record, 73))
                If Data(Record, 51) = "-" Then text_out = ("")
                Print(1, text_out) 'DO MG/L
                Print(1, vbTab)
            End If
            If EC_CheckBox.Checked = True Then
                text_out = (Data(Record, 54) & Data(Record, 55) & Data(Record, 56) & Data(Record, 57) & Data(Record, 58) & Data(Record, 59))
                If Data(Record, 55) = "-" Then text_out = ("")
                Print(1, text_out) 'EC
                Print(1, vbTab)
            End If
            If RES_CheckBox.Checked = True Then
                text_out = (Data(Record, 87) & Data(Record, 88) & Data(Record, 89) & Data(Record, 90) & Data(Record, 91) & Data(Record, 92))
                If Data(Record, 88) = "-" Then text_out = ("")
                Print(1, text_out) 'RES
                Print(1, vbTab)
            End If
            If TDS_CheckBox.Checked = True Then
                text_out = (Data(Record, 60) & Data(Record, 61) & Data(Record, 62) & Data(Record, 63) & Data(Record, 64) & Data(Record, 65))
                If Data(Record, 62) = "-" Then text_out = ("")
                Print(1, text_out) 'TDS
                Print(1, vbTab)
            End If
            If SAL_CheckBox.Checked = True Then
                ' Both salinity codes produce the same digit layout. The code only changes the
                ' unit written in the header.
                If Data(Record, 96) = "0" Then text_out = (Data(Record, 66) & Data(Record, 67) & "." & Data(Record, 68) & Data(Record, 69))
                If Data(Record, 96) = "1" Then text_out = (Data(Record, 66) & Data(Record, 67) & "." & Data(Record, 68) & Data(Record, 69))
                If Data(Record, 66) = "-" Then text_out = ("")
                Print(1, text_out) 'SAL
                Print(1, vbTab)
            End If
            If SSG_CheckBox.Checked = True Then
                text_out = (Data(Record, 74) & Data(Record, 75) & "." & Data(Record, 76))
                If Data(Record, 75) = "-" Then text_out = ("")
                Print(1, text_out) 'SSG
                Print(1, vbTab)
            End If

            If Ammonia_Checkbox.Checked = True Then
                ' Convert_AUX7 is called again for each record before AUX7(Record) is read. The
                ' cell is blanked when the status character at index 320 is "3".
                Convert_AUX7()
                text_out = AUX7(Record)
                If Data(Record, 320) = "3" Then text_out = ""
                Print(1, text_out) 'NH3
                Print(1, vbTab)
            End If

            If AUX1_CheckBox.Checked = True Then
                ' Each AUX block follows the same pattern: convert, read the array at Record, and
                ' blank the cell if its status character is "3". The status index moves up by 26
                ' per channel, from 164 through 294.
                Convert_AUX1()
                text_out = AUX1(Record)
                If Data(Record, 164) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX2_CheckBox.Checked = True Then
                Convert_AUX2()
                text_out = AUX2(Record)
                If Data(Record, 190) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX3_CheckBox.Checked = True Then
                Convert_AUX3()
                text_out = AUX3(Record)
                If Data(Record, 216) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX4_CheckBox.Checked = True Then
                Convert_AUX4()
                text_out = AUX4(Record)
                If Data(Record, 242) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX5_CheckBox.Checked = True Then
                Convert_AUX5()
                text_out = AUX5(Record)
                If Data(Record, 268) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If
            If AUX6_CheckBox.Checked = True Then
                Convert_AUX6()
                text_out = AUX6(Record)
                If Data(Record, 294) = "3" Then text_out = ""
                Print(1, text_out)
                Print(1, vbTab)
            End If

            If LAT_CheckBox.Checked = True Then
                ' Convert_to_digilat is called before Digilat(Record) is read.
                Convert_to_digilat()
                ' Cleared so that a record without a position does not repeat the cell before.
                text_out = ""
                ' In degrees-and-minutes mode the hemisphere letter, degrees, and minutes are
                ' copied as stored. For example, this gives text such as N 51°30.0000'.
                If DD_MM_BUTTON.Checked = True Then text_out = (Data(Record, 25) & " " & Data(Record, 26) & Data(Record, 27) & "°" & Data(Record, 28) & Data(Record, 29) & "." & Data(Record, 30) & Data(Record, 31) & Data(Record, 32) & Data(Record, 33) & "'")
                If DD_MM_BUTTON.Checked = False And Data(Record, 36) <> "-" Then text_out = Format(Digilat(Record), "#0.00000")
                ' This test comes last, so it wins. It puts a minus in front of the formatted
                ' Digilat value, which holds no sign of its own, just as the S test at the end of
                ' this method shows.
                If DD_MM_BUTTON.Checked = False And Data(Record, 25) = "S" Then text_out = ("-" & Format(Digilat(Record), "#0.00000"))
                Print(1, text_out) 'LATITUDE not OSGB
                Print(1, vbTab)
            End If

            If LON_CheckBox.Checked = True Then
                Convert_to_digilat()
                text_out = ""
                ' The longitude form is the same as latitude, but with three degree characters
                ' (indices 35–37) and the hemisphere at index 34.
                If DD_MM_BUTTON.Checked = True Then text_out = (Data(Record, 34) & " " & Data(Record, 35) & Data(Record, 36) & Data(Record, 37) & "°" & Data(Record, 38) & Data(Record, 39) & "." & Data(Record, 40) & Data(Record, 41) & Data(Record, 42) & Data(Record, 43) & "'")
                If DD_MM_BUTTON.Checked = False And Data(Record, 39) <> "-" Then text_out = Format(Digilon(Record), "##0.00000")
                ' A W hemisphere is written with a leading minus over the unsigned Digilon value.
                If DD_MM_BUTTON.Checked = False And Data(Record, 34) = "W" Then text_out = ("-" & Format(Digilon(Record), "##0.00000"))
                Print(1, text_out) 'LONGITUDE not OSGB
                Print(1, vbTab)
            End If

            If ALT_CheckBox.Checked = True Then
                text_out = (Data(Record, 44) & Data(Record, 45) & Data(Record, 46) & Data(Record, 47) & Data(Record, 48))
                Print(1, text_out) 'ALTITUDE
                Print(1, vbTab)
            End If

            If OSGB_CheckBox.Checked = True Then
                ' A "-" at the first latitude digit means the record has no position, so the grid
                ' reference conversion is skipped.
                If Data(Record, 26) = "-" Then GoTo skip_OSGB2
                Latitude = 0
                Longitude = 0
                Lat(1) = Data(Record, 26)
                Lat(2) = Data(Record, 27)
                Lat(3) = Data(Record, 28)
                Lat(4) = Data(Record, 29)
                Lat(5) = Data(Record, 30)
                Lat(6) = Data(Record, 31)
                Lat(7) = Data(Record, 32)
                Lat(8) = Data(Record, 33)
                Lathemi = Data(Record, 25)
                ' Latitude is rebuilt from its digits. Lat(1)*10 + Lat(2) gives whole degrees. The
                ' six minute digits are weighted from 100000 down to 1, which is minutes times
                ' 10000, so dividing by 600000 gives minutes / 60. For example, 5, 1 and 3, 0, 0,
                ' 0, 0, 0 give 51 + 300000/600000 = 51.5.
                Lat(1) = Lat(1) * 10
                Lat(3) = Lat(3) * 100000
                Lat(4) = Lat(4) * 10000
                Lat(5) = Lat(5) * 1000
                Lat(6) = Lat(6) * 100
                Lat(7) = Lat(7) * 10
                Latitude = Lat(1) + Lat(2) + ((Lat(3) + Lat(4) + Lat(5) + Lat(6) + Lat(7) + Lat(8)) / 600000)
                If Lathemi = "S" Then
                    Latitude = Latitude * -1
                End If
                Lon(1) = Data(Record, 35)
                Lon(2) = Data(Record, 36)
                Lon(3) = Data(Record, 37)
                Lon(4) = Data(Record, 38)
                Lon(5) = Data(Record, 39)
                Lon(6) = Data(Record, 40)
                Lon(7) = Data(Record, 41)
                Lon(8) = Data(Record, 42)
                Lon(9) = Data(Record, 43)
                Lonhemi = Data(Record, 34)
                ' Longitude has three degree digits weighted 100, 10 and 1, and the minutes are
                ' handled as for latitude. For example, 0, 0, 1 and 3, 0, 0, 0, 0, 0 give 1.5,
                ' which becomes −1.5 for W.
                Lon(1) = Lon(1) * 100
                Lon(2) = Lon(2) * 10
                Lon(4) = Lon(4) * 100000
                Lon(5) = Lon(5) * 10000
                Lon(6) = Lon(6) * 1000
                Lon(7) = Lon(7) * 100
                Lon(8) = Lon(8) * 10
                Longitude = Lon(1) + Lon(2) + Lon(3) + ((Lon(4) + Lon(5) + Lon(6) + Lon(7) + Lon(8) + Lon(9)) / 600000)
                If Lonhemi = "W" Then
                    Longitude = Longitude * -1
                End If
                ' Latitude and Longitude are set as signed decimal degrees just before this call,
                ' and Gridref is read right after it.
                map_to_os_grid_ref()
                text_out = Gridref
                Print(1, text_out) 'OSGB GRid Ref
                Print(1, vbTab)
            End If
skip_OSGB2:

            If UTM_CheckBox.Checked = True Then
                ' This block uses the same position test and the same digit rebuild as the OSGB
                ' block. It feeds map_to_UTM, whose result is read from UTMref.
                If Data(Record, 26) = "-" Then GoTo skip_utm2
                Latitude = 0
                Longitude = 0
                Lat(1) = Data(Record, 26)
                Lat(2) = Data(Record, 27)
                Lat(3) = Data(Record, 28)
                Lat(4) = Data(Record, 29)
                Lat(5) = Data(Record, 30)
                Lat(6) = Data(Record, 31)
                Lat(7) = Data(Record, 32)
                Lat(8) = Data(Record, 33)
                Lathemi = Data(Record, 25)
                Lat(1) = Lat(1) * 10
                Lat(3) = Lat(3) * 100000
                Lat(4) = Lat(4) * 10000
                Lat(5) = Lat(5) * 1000
                Lat(6) = Lat(6) * 100
                Lat(7) = Lat(7) * 10
                Latitude = Lat(1) + Lat(2) + ((Lat(3) + Lat(4) + Lat(5) + Lat(6) + Lat(7) + Lat(8)) / 600000)
                If Lathemi = "S" Then
                    Latitude = Latitude * -1
                End If
                Lon(1) = Data(Record, 35)
                Lon(2) = Data(Record, 36)
                Lon(3) = Data(Record, 37)
                Lon(4) = Data(Record, 38)
                Lon(5) = Data(Record, 39)
                Lon(6) = Data(Record, 40)
                Lon(7) = Data(Record, 41)
                Lon(8) = Data(Record, 42)
                Lon(9) = Data(Record, 43)
                Lonhemi = Data(Record, 34)
                Lon(1) = Lon(1) * 100
                Lon(2) = Lon(2) * 10
                Lon(4) = Lon(4) * 100000
                Lon(5) = Lon(5) * 10000
                Lon(6) = Lon(6) * 1000
                Lon(7) = Lon(7) * 100
                Lon(8) = Lon(8) * 10
                Longitude = Lon(1) + Lon(2) + Lon(3) + ((Lon(4) + Lon(5) + Lon(6) + Lon(7) + Lon(8) + Lon(9)) / 600000)
                If Lonhemi = "W" Then
                    Longitude = Longitude * -1
                End If
                UTMref = ""
                map_to_UTM()
                text_out = UTMref
                Print(1, text_out)
            End If
skip_utm2:

            ' CR and LF together end the data row.
            Print(1, vbCr)
            Print(1, vbLf)
SKIPIT:
        Next Record
        ' The file is closed only after the loop. Errors inside the loop are ignored, so the close
        ' is still reached.
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        FileClose(1)
        Me.Cursor = Cursors.Arrow
        ' After the loop, Record is past the last index, and Latitude, Longitude, Gridref and
        ' UTMref hold values from the last exported row. This part restores them for the selected
        ' record. It runs only when an item is selected and OSGB is ticked.
        If CheckedListBox1.SelectedIndex < 0 Then Exit Sub
        If OSGB_CheckBox.Checked = False Then Exit Sub
        Record = CheckedListBox1.SelectedIndex
        ' Here the position comes from Digilat and Digilon, not from rebuilding digits. The sign
        ' is applied from the hemisphere characters at indices 25 and 34.
        Convert_to_digilat()
        Latitude = Digilat(Record)
        If Data(Record, 25) = "S" Then Latitude = Latitude * -1
        Longitude = Digilon(Record)
        If Data(Record, 34) = "W" Then Longitude = Longitude * -1
        map_to_os_grid_ref()
        OSGB_BOX.Text = Gridref

        ' The UTM box is refreshed from the same Latitude and Longitude, so it also updates only
        ' under the OSGB condition above.
        UTMref = ""
        map_to_UTM()
        UTM_BOX.Text = UTMref

        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        Exit Sub
' Only failures up to opening the file land here. The UI is reset and file_open_error is shown.
Err_Out:
        On Error Resume Next
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        Me.Cursor = Cursors.Arrow
        Beep()
        file_open_error.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the text report: the report header (operator, company, site name), then for each ticked
    ''' record its tag, date and time, each ticked reading as the form shows it for that record, and
    ''' its positions through print_pos.
    ''' </summary>
    Private Sub SAVE_AS_TEXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SAVE_AS_TEXT.Click
        ' The same guards as the table export apply: no export while Timer1 runs, and none without
        ' records or a selected Record.
        If Timer1.Enabled = True Then Exit Sub
        On Error GoTo Err_Out
        If Maxrecord < 0 Then Exit Sub
        If Record < 0 Then Exit Sub

        SaveFileDialog1.FileName = ""
        If English_Button.Checked = True Then SaveFileDialog1.Title = "Export Data as a Text Report"
        If French_Button.Checked = True Then SaveFileDialog1.Title = "Exporter toutes les données cochées, sous forme de rapport texte"
        If German_Button.Checked = True Then SaveFileDialog1.Title = "Als Text-Report exportieren"
        If Spanish_Button.Checked = True Then SaveFileDialog1.Title = "Exportar datos en formato de informe de texto"
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.DefaultExt = "txt"
        SaveFileDialog1.FilterIndex = 1
        SaveFileDialog1.ShowDialog()
        If SaveFileDialog1.FileName = "" Then Exit Sub
        Filename = SaveFileDialog1.FileName
        FileOpen(1, Filename, OpenMode.Output, OpenAccess.Write)
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        GroupBox16.Visible = True
        Refresh()
        ' Only the dialog and opening the file reach Err_Out, as in SAVE_EXCEL_Click.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' Three header lines are written from the label and text box pairs, one pair per line,
        ' before any record.
        PrintLine(1, Trim(Label26.Text) & " " & TextBox2.Text)
        PrintLine(1, Trim(Label27.Text) & " " & TextBox3.Text)
        PrintLine(1, Trim(Label28.Text) & " " & TextBox4.Text)
        For Record = 0 To Maxrecord
            ' Progress is computed as in the table export, with the same check for a single
            ' record.
            If Maxrecord > 0 Then ProgressBar1.Value = (Record / Maxrecord * 100)
            TextBox1.Text = "Exporting " & Record + 1 & " of " & vbCrLf & Maxrecord + 1 & " Records"
            TextBox1.Refresh()
            If CheckedListBox1.GetItemChecked(Record) = False Then GoTo SKIP_RECORD
            Temp1 = (CSng(Data(Record, 2)) * 10) + CSng(Data(Record, 3))
            Decade = "-20"
            Convert_Month()
            ' A blank line separates records. The tag line uses "-" as the date separator where
            ' the table uses "/".
            PrintLine(1)
            PrintLine(1, "Tag " & Format(Record + 1, "0000") & ": " & Data(Record, 0) & Data(Record, 1) & "-" & Month & Decade & Data(Record, 4) & Data(Record, 5) & " " _
                & Data(Record, 6) & Data(Record, 7) & ":" & Data(Record, 8) & Data(Record, 9) & ":" & Data(Record, 10) & Data(Record, 11))
            ' The boxes show the record as selecting it in the list does.
            If Data(Record, 19) = "-" Then
                Clear_all_boxes()
            Else
                fillboxes()
            End If
            ' Each reading line copies a label and its box as fillboxes or Clear_all_boxes left
            ' them. The report therefore shows the on-screen text, not a format made from Data
            ' here.
            If TEMP_CheckBox.Checked = True Then PrintLine(1, Label13.Text & " " & TEMP_BOX.Text)
            If BARO_CheckBox.Checked = True Then PrintLine(1, Label7.Text & " " & BARO_BOX.Text)
            If Depth_CheckBox.Checked = True Then PrintLine(1, Trim(Depth_Label.Text) & " " & DEPTH_BOX.Text)
            If TURB_CHECKBOX.Checked = True Then PrintLine(1, Label1.Text & " " & TURB_BOX.Text)
            If PH_CheckBox.Checked = True Then PrintLine(1, Label6.Text & " " & PH_BOX.Text)
            If MV_CheckBox.Checked = True Then PrintLine(1, Label12.Text & " " & MV_BOX.Text)
            If ORP_CheckBox.Checked = True Then PrintLine(1, Label11.Text & " " & ORP_BOX.Text)
            If DO_Checkbox.Checked = True Then PrintLine(1, Label10.Text & " " & DO_BOX.Text)
            If EC_CheckBox.Checked = True Then PrintLine(1, Label17.Text & " " & EC_BOX.Text)
            If RES_CheckBox.Checked = True Then PrintLine(1, Label14.Text & " " & RES_BOX.Text)
            If TDS_CheckBox.Checked = True Then PrintLine(1, Label21.Text & " " & TDS_BOX.Text)
            If SAL_CheckBox.Checked = True Then PrintLine(1, Label18.Text & " " & SAL_BOX.Text)
            If SSG_CheckBox.Checked = True Then PrintLine(1, Label20.Text & " " & SSG_BOX.Text)
            If Ammonia_Checkbox.Checked = True Then PrintLine(1, Label61.Text & " " & AUX7_OUT.Text)
            ' AUX lines use the type box text followed by a colon, while the fixed readings use
            ' their label text with only a space.
            If AUX1_CheckBox.Checked = True Then PrintLine(1, AUX1_TYPE.Text & ": " & AUX1_OUT.Text)
            If AUX2_CheckBox.Checked = True Then PrintLine(1, AUX2_TYPE.Text & ": " & AUX2_OUT.Text)
            If AUX3_CheckBox.Checked = True Then PrintLine(1, AUX3_TYPE.Text & ": " & AUX3_OUT.Text)
            If AUX4_CheckBox.Checked = True Then PrintLine(1, AUX4_TYPE.Text & ": " & AUX4_OUT.Text)
            If AUX5_CheckBox.Checked = True Then PrintLine(1, AUX5_TYPE.Text & ": " & AUX5_OUT.Text)
            If AUX6_CheckBox.Checked = True Then PrintLine(1, AUX6_TYPE.Text & ": " & AUX6_OUT.Text)
            If ALT_CheckBox.Checked = True Then PrintLine(1, Label23.Text & " " & ALT_BOX.Text)
            ' print_pos is called with temp_record set to the current record. Its output ends this
            ' record's block, followed by a blank line.
            temp_record = Record
            print_pos()
            PrintLine(1)
SKIP_RECORD:
        Next Record
        FileClose(1)
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        Me.Cursor = Cursors.Arrow
        ' The boxes show the selected record again.
        CheckedListBox1_SelectedIndexChanged(CheckedListBox1, EventArgs.Empty)
        Exit Sub
' As in the table export, this resets the progress display and cursor and shows file_open_error.
Err_Out:
        On Error Resume Next
        ProgressBar1.Visible = False
        GroupBox16.Visible = False
        GroupBox8.Refresh()
        Me.Cursor = Cursors.Arrow
        Beep()
        file_open_error.ShowDialog()
    End Sub

End Class
