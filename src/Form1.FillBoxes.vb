' Fills the form's display boxes for one stored meter record: the row of Data and GS_Data that
' Record selects. Character fields from that row are joined into readings, unit suffixes and
' calibration-date strings. Helper routines such as Convert_EC, Convert_Month and the Convert_GS_*
' family are called first, and their results are read back through shared form variables (depth,
' ec, Month, GS, Temp1 and others). METER_VER decides the layout: at 2 or lower there is no depth,
' below 4 the auxiliary group boxes are disabled and skipped, and above 5 the calibration boxes
' gain a GS_Data value and probe details appear. Latitude and longitude digits are also turned
' into decimal degrees for the UTM and OS grid reference routines.
Imports System
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Record must point at a loaded row before this is called. Boxes are rewritten in a fixed
    ''' top-to-bottom order, and several later steps use values left by earlier ones: ec for
    ''' resistivity, Temp1/Month/Decade for the pH10 box, and GS_U for the AUX P3 boxes. A "-" in a
    ''' leading digit field marks an absent reading, and most blocks test for it before converting.
    ''' </summary>
    Private Sub fillboxes()

        ' Versions below 6 show four characters, then the degree sign and the unit character. From
        ' version 6 up, field 15 is inserted before the degree sign. For whole-number versions
        ' exactly one of the two assignments runs.
        If METER_VER < 6 Then
            TEMP_BOX.Text = Data(Record, 16) & Data(Record, 17) & Data(Record, 18) & Data(Record, 19) & "°" & Data(Record, 20)
        End If

        If METER_VER > 5 Then
            TEMP_BOX.Text = Data(Record, 16) & Data(Record, 17) & Data(Record, 18) & Data(Record, 19) & Data(Record, 15) & "°" & Data(Record, 20)
        End If

        ' Field 93 selects the pressure unit. "0" gives four digits in mb. "1" puts a point before
        ' the last digit for mmHg, e.g. "7","6","0","5" -> "760.5 mmHg". Any other value leaves
        ' BARO_BOX holding the previous record's text.
        If Data(Record, 93) = "0" Then
            BARO_BOX.Text = Data(Record, 77) & Data(Record, 78) & Data(Record, 79) & Data(Record, 80) & " mb"
        End If

        If Data(Record, 93) = "1" Then
            BARO_BOX.Text = Data(Record, 77) & Data(Record, 78) & Data(Record, 79) & "." & Data(Record, 80) & " mmHg"
        End If

        ' Cleared first so that a record without depth (field 153 is "-" or METER_VER is 2 or
        ' lower) does not keep the last record's value.
        DEPTH_BOX.Text = ""
        If Not Data(Record, 153) = "-" And METER_VER > 2 Then
            convert_depth()
            ' convert_depth runs before depth(Record) is read. "##0.00" always gives two decimals,
            ' e.g. 3.5 -> "3.50", followed by the unit text in field 157.
            DEPTH_BOX.Text = Format(depth(Record), "##0.00") & " " & Data(Record, 157)
        End If

        ' Re-enabled on every call because the AUX1 section further down disables GroupBox2 when
        ' field 145 is "9".
        GroupBox2.Enabled = True
        TURB_BOX.Text = Data(Record, 12) & Data(Record, 13) & Data(Record, 14) & Data(Record, 15) & " NTU"
        Temp1 = 0
        ' Temp1 is reset to 0 just above, so a "-" in field 129 leaves it 0, which later selects
        ' the "-- --- --" placeholder.
        If Not Data(Record, 129) = "-" Then 'turbidity zero cal day 
            ' Two digit characters become one number, e.g. "1","2" -> 12. Any non-numeric text
            ' other than the guarded "-", including an empty field, makes CSng raise
            ' InvalidCastException and stops the fill.
            Temp1 = CSng(Data(Record, 129)) * 10 + CSng(Data(Record, 130))
        End If
        ' Each date string has the shape: two characters, "-", Month, "-20", two characters.
        ' Decade and Month are shared fields, so they are set again before every date, with Temp1
        ' computed first.
        Decade = "-20"
        Convert_Month()

        ' The placeholder and blanking tests run after the date text, so later assignments win. A
        ' zero Temp1 gives "-- --- --", and a "-" in the first turbidity digit (field 12) empties
        ' the box entirely.
        TURB_ZERO_CAL_DATE_BOX.Text = Data(Record, 127) & Data(Record, 128) & "-" & Month & Decade & Data(Record, 131) & Data(Record, 132)
        If Temp1 = 0 Then
            TURB_ZERO_CAL_DATE_BOX.Text = "-- --- --"
        End If
        If Data(Record, 12) = "-" Then
            TURB_ZERO_CAL_DATE_BOX.Text = ""
        End If

        'turb range cal day
        Temp1 = 0
        ' Same pattern for the range calibration: the date text comes from fields 133–138 and the
        ' number from fields 135–136.
        If Not Data(Record, 135) = "-" Then
            Temp1 = CSng(Data(Record, 135)) * 10 + CSng(Data(Record, 136))
        End If
        Decade = "-20"
        Convert_Month()

        TURB_RANGE_CAL_DATE_BOX.Text = Data(Record, 133) & Data(Record, 134) & "-" & Month & Decade & Data(Record, 137) & Data(Record, 138)
        If Temp1 = 0 Then
            TURB_RANGE_CAL_DATE_BOX.Text = "-- --- --"
        End If
        If Data(Record, 12) = "-" Then
            TURB_RANGE_CAL_DATE_BOX.Text = ""
        End If

        ' pH is shown as two characters, a point and two more, e.g. "0","7","0","2" -> "07.02". A
        ' "-" in field 21 blanks it.
        PH_BOX.Text = Data(Record, 21) & Data(Record, 22) & "." & Data(Record, 23) & Data(Record, 24)
        If Data(Record, 21) = "-" Then
            PH_BOX.Text = ""
        End If
        MV_BOX.Text = Data(Record, 81) & Data(Record, 82) & Data(Record, 83) & Data(Record, 84) & Data(Record, 85) & "." & Data(Record, 86) & " mV"
        ' The raw text built above is replaced whenever field 82 is not "-". Convert_MV runs
        ' first, and mv(Record) is formatted with one decimal, e.g. -12.34 -> "-12.3". Otherwise
        ' the box is blanked.
        If Not Data(Record, 82) = "-" Then
            Convert_MV()
            MV_BOX.Text = Format(mv(Record), "###0.0") & " mV"
        End If
        If Data(Record, 82) = "-" Then
            MV_BOX.Text = ""
        End If

        ORP_BOX.Text = Data(Record, 139) & Data(Record, 140) & Data(Record, 141) & Data(Record, 142) & Data(Record, 143) & "." & Data(Record, 144) & " mV"
        ' Only the ORP value is converted inside this check. When field 140 is "-", the ORP and
        ' calibration boxes below are blanked.
        If Not Data(Record, 140) = "-" Then
            Convert_ORP()
            ' "#,##0.0" adds group separators and one decimal, e.g. 1234.56 -> "1,234.6" in a
            ' culture that groups with commas.
            ORP_BOX.Text = Format(orp(Record), "#,##0.0") & " mV"
        End If
        If Data(Record, 140) = "-" Then
            ORP_BOX.Text = ""
        End If

        'orp cal day 
        Temp1 = 0
        ' The ORP calibration date comes from fields 146–151, and the two-digit number in fields
        ' 148–149 decides the placeholder.
        If Not Data(Record, 148) = "-" Then
            Temp1 = CSng(Data(Record, 148)) * 10 + CSng(Data(Record, 149))
        End If
        Decade = "-20"
        Convert_Month()
        ' GS_L and GS_H receive a pair of GS_Data entries just before Convert_GS_1DP runs. The GS
        ' text left afterwards is appended only when METER_VER is above 5. Every calibration box
        ' below repeats this load-then-convert step with its own pair, so the pair must be loaded
        ' immediately before its conversion call.
        GS_L = GS_Data(Record, 12)
        GS_H = GS_Data(Record, 13)
        Convert_GS_1DP()

        If METER_VER < 6 Then
            ORP_CAL_BOX.Text = Data(Record, 146) & Data(Record, 147) & "-" & Month & Decade & Data(Record, 150) & Data(Record, 151)
        End If
        If METER_VER > 5 Then
            ORP_CAL_BOX.Text = Data(Record, 146) & Data(Record, 147) & "-" & Month & Decade & Data(Record, 150) & Data(Record, 151) & "  " & GS & " mV"
        End If
        ' Tested after the version branch, so the placeholder also replaces the GS suffix. Field
        ' 140 being "-" overrides both.
        If Temp1 = 0 Then
            ORP_CAL_BOX.Text = "-- --- --"
        End If
        If Data(Record, 140) = "-" Then
            ORP_CAL_BOX.Text = ""
        End If

        ' The probe code in field 145 is kept per record in PROBE_VER. The same field is tested
        ' again in the AUX1 section to remove turbidity.
        PROBE_VER(Record) = Data(Record, 145)

        'ph7 cal day 
        Temp1 = 0
        ' The pH7 date uses fields 103–108, the number in fields 105–106 and GS_Data entries
        ' 14–15. Like pH4 and pH10, it is blanked when the pH reading (field 21) is "-".
        If Not Data(Record, 105) = "-" Then
            Temp1 = CSng(Data(Record, 105)) * 10 + CSng(Data(Record, 106))
        End If
        Decade = "-20"
        Convert_Month()


        GS_L = GS_Data(Record, 14)
        GS_H = GS_Data(Record, 15)
        Convert_GS_1DP()

        If METER_VER < 6 Then
            PH7_CAL_BOX.Text = Data(Record, 103) & Data(Record, 104) & "-" & Month & Decade & Data(Record, 107) & Data(Record, 108)
        End If
        If METER_VER > 5 Then
            PH7_CAL_BOX.Text = Data(Record, 103) & Data(Record, 104) & "-" & Month & Decade & Data(Record, 107) & Data(Record, 108) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            PH7_CAL_BOX.Text = "-- --- --"
        End If
        If Data(Record, 21) = "-" Then
            PH7_CAL_BOX.Text = ""
        End If

        'ph4 cal day 
        Temp1 = 0
        ' pH4 uses fields 97–102, the number in fields 99–100 and GS_Data entries 16–17, with "
        ' mV/pH" after the value.
        If Not Data(Record, 99) = "-" Then
            Temp1 = CSng(Data(Record, 99)) * 10 + CSng(Data(Record, 100))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 16)
        GS_H = GS_Data(Record, 17)
        Convert_GS_1DP()

        If METER_VER < 6 Then
            PH4_CAL_BOX.Text = Data(Record, 97) & Data(Record, 98) & "-" & Month & Decade & Data(Record, 101) & Data(Record, 102)
        End If
        If METER_VER > 5 Then
            PH4_CAL_BOX.Text = Data(Record, 97) & Data(Record, 98) & "-" & Month & Decade & Data(Record, 101) & Data(Record, 102) & "  " & GS & " mV/pH"
        End If

        If Temp1 = 0 Then
            PH4_CAL_BOX.Text = "-- --- --"
        End If
        If Data(Record, 21) = "-" Then
            PH4_CAL_BOX.Text = ""
        End If

        'ph10 cal day 
        GS_L = GS_Data(Record, 18)
        ' pH10 does not reset Temp1 or call Convert_Month, and it joins the same fields 97–102 as
        ' pH4. Its date text and placeholder decision therefore repeat the pH4 block's; only the
        ' GS pair, GS_Data entries 18–19, differs.
        GS_H = GS_Data(Record, 19)
        Convert_GS_1DP()

        If METER_VER < 6 Then
            pH10_cal_box.Text = Data(Record, 97) & Data(Record, 98) & "-" & Month & Decade & Data(Record, 101) & Data(Record, 102)
        End If
        If METER_VER > 5 Then
            pH10_cal_box.Text = Data(Record, 97) & Data(Record, 98) & "-" & Month & Decade & Data(Record, 101) & Data(Record, 102) & "  " & GS & " mV/pH"
        End If

        If Temp1 = 0 Then
            pH10_cal_box.Text = "-- --- --"
        End If
        If Data(Record, 21) = "-" Then
            pH10_cal_box.Text = ""
        End If

        ' One box shows saturation from fields 50–53 and concentration from fields 70–73, e.g.
        ' "0","9","8","5" and "0","8","1","2" -> "098.5% / 08.12 mg/L".
        DO_BOX.Text = Data(Record, 50) & Data(Record, 51) & Data(Record, 52) & "." & Data(Record, 53) & "% / " & Data(Record, 70) & Data(Record, 71) & "." & Data(Record, 72) & Data(Record, 73) & " mg/L"
        'do zero cal day
        Temp1 = 0

        ' The zero calibration uses the date in fields 109–114, the number in fields 111–112 and
        ' GS_Data entries 22–23 shown in volts. It is blanked when field 50 is "-".
        If Not Data(Record, 111) = "-" Then
            Temp1 = CSng(Data(Record, 111)) * 10 + CSng(Data(Record, 112))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 22)
        GS_H = GS_Data(Record, 23)
        Convert_GS_1DP()

        If METER_VER < 6 Then
            DO_ZERO_CAL_BOX.Text = Data(Record, 109) & Data(Record, 110) & "-" & Month & Decade & Data(Record, 113) & Data(Record, 114)
        End If
        If METER_VER > 5 Then
            DO_ZERO_CAL_BOX.Text = Data(Record, 109) & Data(Record, 110) & "-" & Month & Decade & Data(Record, 113) & Data(Record, 114) & "  " & GS & " V"
        End If

        If Temp1 = 0 Then
            DO_ZERO_CAL_BOX.Text = "-- --- --"
        End If
        If Data(Record, 50) = "-" Then
            DO_ZERO_CAL_BOX.Text = ""
        End If

        ' do 100 cal day
        Temp1 = 0
        ' The 100% calibration follows the same steps with fields 115–120, the number in fields
        ' 117–118 and GS_Data entries 24–25.
        If Not Data(Record, 117) = "-" Then
            Temp1 = CSng(Data(Record, 117)) * 10 + CSng(Data(Record, 118))
        End If
        Decade = "-20"
        Convert_Month()


        GS_L = GS_Data(Record, 24)
        GS_H = GS_Data(Record, 25)
        Convert_GS_1DP()

        If METER_VER < 6 Then
            DO_CAL_100_BOX.Text = Data(Record, 115) & Data(Record, 116) & "-" & Month & Decade & Data(Record, 119) & Data(Record, 120)
        End If
        If METER_VER > 5 Then
            DO_CAL_100_BOX.Text = Data(Record, 115) & Data(Record, 116) & "-" & Month & Decade & Data(Record, 119) & Data(Record, 120) & "  " & GS & " V"
        End If

        If Temp1 = 0 Then
            DO_CAL_100_BOX.Text = "-- --- --"
        End If
        If Data(Record, 50) = "-" Then
            DO_CAL_100_BOX.Text = ""
        End If

        EC_BOX.Text = Data(Record, 54) & Data(Record, 55) & Data(Record, 56) & Data(Record, 57) & Data(Record, 58) & Data(Record, 59) & " uS/cm"
        ' When field 54 is not "-", Convert_EC runs and ec(Record) is formatted with no decimals
        ' and group separators, e.g. 12345 -> "12,345 uS/cm". Otherwise the six raw characters
        ' stay.
        If Not Data(Record, 54) = "-" Then
            Convert_EC()
            EC_BOX.Text = Format(ec(Record), "###,##0") & " uS/cm"
        End If

        RES_BOX.Text = Data(Record, 87) & Data(Record, 88) & Data(Record, 89) & Data(Record, 90) & Data(Record, 91) & Data(Record, 92) & " Ohm.cm"
        ' Resistivity is shown from res(Record) after Convert_RES runs. The zero test below reads
        ' ec(Record), so Convert_EC above must run first. When field 54 was "-", ec(Record) keeps
        ' whatever it already held.
        If Not Data(Record, 87) = "-" Then
            Convert_RES()
            RES_BOX.Text = Format(res(Record), "#####0") & " Ohm.cm"
            ' A conductivity of exactly 0 shows "----" instead of the formatted resistivity.
            If ec(Record) = 0 Then
                RES_BOX.Text = "----"
            End If
        End If
        'ec cal day
        Temp1 = 0
        ' The EC calibration uses fields 121–126, the number in fields 123–124, GS_Data entries
        ' 20–21 and Convert_GS_2DP, and shows GS after " C = ". It is blanked when field 55, not
        ' field 54, is "-".
        If Not Data(Record, 123) = "-" Then
            Temp1 = CSng(Data(Record, 123)) * 10 + CSng(Data(Record, 124))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 20)
        GS_H = GS_Data(Record, 21)
        Convert_GS_2DP()

        If METER_VER < 6 Then
            EC_CAL_BOX.Text = Data(Record, 121) & Data(Record, 122) & "-" & Month & Decade & Data(Record, 125) & Data(Record, 126)
        End If
        If METER_VER > 5 Then
            EC_CAL_BOX.Text = Data(Record, 121) & Data(Record, 122) & "-" & Month & Decade & Data(Record, 125) & Data(Record, 126) & " C = " & GS
        End If

        If Temp1 = 0 Then
            EC_CAL_BOX.Text = "-- --- --"
        End If
        If Data(Record, 55) = "-" Then
            EC_CAL_BOX.Text = ""
        End If

        If METER_VER < 6 Then
            EC_cal_value_box.Enabled = False
        End If

        ' When METER_VER is above 5 and Temp1 is nonzero, the value is built from three GS_Data
        ' entries (62–64) through Convert_EC_0DP. If METER_VER is above 5 but Temp1 is 0, the box
        ' keeps its previous Enabled state and text. This is the only assignment to GS_U in this
        ' method, and the AUX sections below test it.
        If METER_VER > 5 And Not Temp1 = 0 Then
            EC_cal_value_box.Enabled = True
            GS_L = GS_Data(Record, 62)
            GS_H = GS_Data(Record, 63)
            GS_U = GS_Data(Record, 64)
            Convert_EC_0DP()
            EC_cal_value_box.Text = GS & " uS/cm"
        End If

        ' Field 95 picks the compensation label. Any value other than "0", "1" or "2" leaves the
        ' previous text.
        If Data(Record, 95) = "0" Then EC_NOTE_BOX.Text = "None (ABS)"
        If Data(Record, 95) = "1" Then EC_NOTE_BOX.Text = "20°C"
        If Data(Record, 95) = "2" Then EC_NOTE_BOX.Text = "25°C"

        TDS_BOX.Text = Data(Record, 60) & Data(Record, 61) & Data(Record, 62) & Data(Record, 63) & Data(Record, 64) & Data(Record, 65) & " mg/L"
        ' Converted the same way as EC: Convert_TDS runs, then tds(Record) gets no decimals and
        ' group separators.
        If Not Data(Record, 60) = "-" Then
            Convert_TDS()
            TDS_BOX.Text = Format(tds(Record), "###,##0") & " mg/L"
        End If

        ' Field 96 selects the salinity unit. Any other value leaves SAL_BOX unchanged from the
        ' previous record.
        If Data(Record, 96) = "0" Then SAL_BOX.Text = Data(Record, 66) & Data(Record, 67) & "." & Data(Record, 68) & Data(Record, 69) & " PSU"
        If Data(Record, 96) = "1" Then SAL_BOX.Text = Data(Record, 66) & Data(Record, 67) & "." & Data(Record, 68) & Data(Record, 69) & " ppt"

        SSG_BOX.Text = Data(Record, 74) & Data(Record, 75) & "." & Data(Record, 76) & " st"
        ' Probe details are filled only above version 5; otherwise both probe boxes keep earlier
        ' text. The serial number is nine GS_Data entries (65–73), and the software version is
        ' entry 74, a point, then entries 75–76.
        If METER_VER > 5 Then
            Probe_details_box.Text = "S/N:" & GS_Data(Record, 65) & GS_Data(Record, 66) & GS_Data(Record, 67) & GS_Data(Record, 68) & GS_Data(Record, 69) & GS_Data(Record, 70) & GS_Data(Record, 71) & GS_Data(Record, 72) & GS_Data(Record, 73) & " S/W:" & GS_Data(Record, 74) & "." & GS_Data(Record, 75) & GS_Data(Record, 76)

            ' The last two serial entries select the probe type, e.g. entries 72 = 5 and 73 = 9
            ' give 59. The box is cleared first, so a code outside the ten listed leaves it empty.
            GS = GS_Data(Record, 72) * 10 + GS_Data(Record, 73)

            Probe_type_box.Text = ""

            If GS = 20 Then Probe_type_box.Text = "AP-2000-D"
            If GS = 30 Then Probe_type_box.Text = "AP-Lite"
            If GS = 40 Then Probe_type_box.Text = "AP-700"
            If GS = 50 Then Probe_type_box.Text = "AP–800"
            If GS = 60 Then Probe_type_box.Text = "AP-700-D"
            If GS = 70 Then Probe_type_box.Text = "AP–800-D"
            If GS = 10 Then Probe_type_box.Text = "AP–2000"
            If GS = 59 Then Probe_type_box.Text = "AP-5000"
            If GS = 29 Then Probe_type_box.Text = "AP-6000/7000"
            If GS = 53 Then Probe_type_box.Text = "AquaPlus"

            ' S_W packs the three version entries into one number, e.g. 1, 2, 3 -> 123.
            S_W = GS_Data(Record, 74) * 100 + GS_Data(Record, 75) * 10 + GS_Data(Record, 76)
        End If

        'latitude -----------------------------------------------------------------------------------------------------------
        Convert_to_digilat()
        ' Convert_to_digilat has been called before either box is filled, and Digilat and Digilon
        ' are read in the decimal branches. With DD_MM_BUTTON checked, the raw hemisphere, degrees
        ' and minutes are shown, e.g. "N 51°30.1234'".
        LAT_BOX.Text = ""

        If DD_MM_BUTTON.Checked = True Then
            LAT_BOX.Text = Data(Record, 25) & " " & Data(Record, 26) & Data(Record, 27) & "°" & Data(Record, 28) & Data(Record, 29) & "." & Data(Record, 30) & Data(Record, 31) & Data(Record, 32) & Data(Record, 33) & "'"
        End If

        ' Decimal degrees are shown only when field 36 is not "-"; otherwise LAT_BOX stays empty.
        ' Five decimals are kept, e.g. 51.502057 -> "51.50206".
        If DD_MM_BUTTON.Checked = False And Not Data(Record, 36) = "-" Then
            LAT_BOX.Text = Data(Record, 25) & " " & Format(Digilat(Record), "#0.00000") & "°"
        End If

        'longitude -----------------------------------------------------------------------------------------------------------
        LON_BOX.Text = ""
        If DD_MM_BUTTON.Checked = True Then
            ' Longitude has three degree characters (fields 35–37), then minutes with four
            ' decimals (fields 38–43).
            LON_BOX.Text = Data(Record, 34) & " " & Data(Record, 35) & Data(Record, 36) & Data(Record, 37) & "°" & Data(Record, 38) & Data(Record, 39) & "." & Data(Record, 40) & Data(Record, 41) & Data(Record, 42) & Data(Record, 43) & "'"
        End If

        ' The decimal branch is guarded by field 39 and uses three integer places at most, e.g.
        ' 2.75 -> "2.75000".
        If DD_MM_BUTTON.Checked = False And Not Data(Record, 39) = "-" Then
            LON_BOX.Text = Data(Record, 34) & " " & Format(Digilon(Record), "##0.00000") & "°"
        End If

        ' Five altitude characters followed by the unit character in field 49.
        ALT_BOX.Text = Data(Record, 44) & Data(Record, 45) & Data(Record, 46) & Data(Record, 47) & Data(Record, 48) & " " & Data(Record, 49)

        'Local grid refs
        Latitude = 0
        Longitude = 0
        ' Latitude, Longitude and both grid boxes are reset, so a record without a position shows
        ' nothing here.
        OSGB_BOX.Text = ""
        UTM_BOX.Text = ""

        ' A "-" in the first latitude digit falls through the empty branch to end0, and an empty
        ' field jumps there directly. Both paths skip the grid conversion.
        If Data(Record, 26) = "-" Then
        ElseIf Data(Record, 26) = "" Then
            GoTo end0
        Else
            Lat(1) = Data(Record, 26)
            Lat(2) = Data(Record, 27)
            Lat(3) = Data(Record, 28)
            Lat(4) = Data(Record, 29)
            Lat(5) = Data(Record, 30)
            Lat(6) = Data(Record, 31)
            Lat(7) = Data(Record, 32)
            Lat(8) = Data(Record, 33)

            'Now change to decimal degrees
            Lathemi = Data(Record, 25)

            ' Each digit is weighted by its place. Lat(1) is tens of degrees and Lat(2) units.
            ' Lat(3) to Lat(8) are the minute digits mm.mmmm, scaled into a whole count of
            ' ten-thousandths of a minute.
            Lat(1) = Lat(1) * 10
            Lat(3) = Lat(3) * 100000
            Lat(4) = Lat(4) * 10000
            Lat(5) = Lat(5) * 1000
            Lat(6) = Lat(6) * 100
            Lat(7) = Lat(7) * 10

            ' Dividing by 600000 (60 × 10000) turns ten-thousandths of a minute into degrees. For
            ' example, digits 5,1,3,0,1,2,3,4 give 51 + 301234/600000 = 51.502057.
            Latitude = Lat(1) + Lat(2) + (Lat(3) + Lat(4) + Lat(5) + Lat(6) + Lat(7) + Lat(8)) / 600000

            ' Southern latitudes become negative. Any hemisphere text other than "S" leaves the
            ' value positive.
            If Lathemi = "S" Then Latitude = Latitude * (-1)

            'Longitude---------------------------------------------------------------------
            Lon(1) = Data(Record, 35)
            Lon(2) = Data(Record, 36)
            Lon(3) = Data(Record, 37)
            Lon(4) = Data(Record, 38)
            Lon(5) = Data(Record, 39)
            Lon(6) = Data(Record, 40)
            Lon(7) = Data(Record, 41)
            Lon(8) = Data(Record, 42)
            Lon(9) = Data(Record, 43)

            'Now change to decimal degrees
            Lonhemi = Data(Record, 34)

            ' Longitude digits weigh as hundreds, tens and units of degrees, followed by six
            ' minute digits scaled as for latitude.
            Lon(1) = Lon(1) * 100
            Lon(2) = Lon(2) * 10
            Lon(4) = Lon(4) * 100000
            Lon(5) = Lon(5) * 10000
            Lon(6) = Lon(6) * 1000
            Lon(7) = Lon(7) * 100
            Lon(8) = Lon(8) * 10

            ' For example, digits 0,0,2,4,5,0,0,0,0 give 2 + 450000/600000 = 2.75, and a "W"
            ' hemisphere makes it -2.75.
            Longitude = Lon(1) + Lon(2) + Lon(3) + (Lon(4) + Lon(5) + Lon(6) + Lon(7) + Lon(8) + Lon(9)) / 600000

            If Lonhemi = "W" Then Longitude = Longitude * (-1)
            ' Latitude and Longitude are set before both grid routines are called. UTMref is
            ' cleared before map_to_UTM, and its value afterwards is shown. Gridref is not cleared
            ' here, so OSGB_BOX shows whatever Gridref holds after map_to_os_grid_ref.
            UTMref = ""
            map_to_UTM()
            UTM_BOX.Text = UTMref

            map_to_os_grid_ref()
            OSGB_BOX.Text = Gridref

        End If

' Reached by every path through the grid block, whether or not a position was converted.
end0:

        ' Meters below version 4 get all six auxiliary group boxes disabled and jump to end1. This
        ' skips the turbidity override and every AUX section.
        If METER_VER < 4 Then
            GroupBox10.Enabled = False
            GroupBox11.Enabled = False
            GroupBox12.Enabled = False
            GroupBox13.Enabled = False
            GroupBox14.Enabled = False
            GroupBox15.Enabled = False
        End If

        If METER_VER < 4 Then
            GoTo end1
        End If
        'AUX1 ---------------------------------------------------------------------------------------------------------------------- 
        If Data(Record, 145) = "9" Then
            TURB_BOX.Text = ""
            TURB_ZERO_CAL_DATE_BOX.Text = ""
            TURB_RANGE_CAL_DATE_BOX.Text = ""
            TURB_CHECKBOX.Checked = False
            GroupBox2.Enabled = False
        End If

        'ammonia checkboxes
        Ammonia_Checkbox.Checked = False

        ' Ammonia_Checkbox was cleared just above and is set by any AUX section whose type field
        ' is "1". The type fields sit 26 apart (165, 191, 217, 243, 269, 295). Each section first
        ' resets its output and three calibration boxes and enables its group and P3 controls, so
        ' a previous record's state does not carry over.
        AUX1_OUT.Text = ""
        AUX1_P1.Text = ""
        AUX1_P2.Text = ""
        AUX1_P3.Text = ""
        GroupBox10.Enabled = True
        AUX1_CheckBox.Checked = True
        AUX1_P3.Enabled = True
        AUX1_P3_Label.Enabled = True
        ' Type "0" marks an empty socket: the group is disabled and unchecked, and the GoTo below
        ' skips to the next section.
        If Data(Record, 165) = "0" Then
            AUX1_TYPE.Text = "Empty"
            GroupBox10.Enabled = False
            AUX1_CheckBox.Checked = False
        End If
        If Data(Record, 165) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 165) = "0" Then GoTo AUX1_skip
        ' "-----" is set before Convert_AUX1 runs, so it remains if that routine does not replace
        ' it.
        AUX1_OUT.Text = "-----"
        Convert_AUX1()

        Temp1 = 0
        ' Temp1 is built from fields 168–169 when field 166 is not "-". The P1 date text uses
        ' fields 166–171.
        If Not Data(Record, 166) = "-" Then
            Temp1 = CSng(Data(Record, 168)) * 10 + CSng(Data(Record, 169))
        End If
        Decade = "-20"
        Convert_Month()

        ' AUX1 calibration values use Convert_GS_0DP with the GS_Data pairs 26–27, 28–29 and 30–31
        ' for P1, P2 and P3 in turn, each followed by " mV" above version 5.
        GS_L = GS_Data(Record, 26)
        GS_H = GS_Data(Record, 27)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX1_P1.Text = Data(Record, 166) & Data(Record, 167) & "-" & Month & Decade & Data(Record, 170) & Data(Record, 171)
        End If
        If METER_VER > 5 Then
            AUX1_P1.Text = Data(Record, 166) & Data(Record, 167) & "-" & Month & Decade & Data(Record, 170) & Data(Record, 171) & "  " & GS & " mV"
        End If
        ' Unlike the main calibration boxes, AUX boxes are never blanked for a "-" reading. A zero
        ' Temp1 only gives the placeholder.
        If Temp1 = 0 Then
            AUX1_P1.Text = "-- --- --"
        End If

        'aux1_p2 cal day
        Temp1 = 0
        If Not Data(Record, 174) = "-" Then
            Temp1 = CSng(Data(Record, 174)) * 10 + CSng(Data(Record, 175))
        End If
        Decade = "-20"
        Convert_Month()


        GS_L = GS_Data(Record, 28)
        GS_H = GS_Data(Record, 29)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX1_P2.Text = Data(Record, 172) & Data(Record, 173) & "-" & Month & Decade & Data(Record, 176) & Data(Record, 177)
        End If
        If METER_VER > 5 Then
            AUX1_P2.Text = Data(Record, 172) & Data(Record, 173) & "-" & Month & Decade & Data(Record, 176) & Data(Record, 177) & "  " & GS & " mV"
        End If


        If Temp1 = 0 Then
            AUX1_P2.Text = "-- --- --"
        End If

        'aux1_p3 cal day
        Temp1 = 0
        If Not Data(Record, 180) = "-" Then
            Temp1 = CSng(Data(Record, 180)) * 10 + CSng(Data(Record, 181))
        End If
        Decade = "-20"
        Convert_Month()
        GS_L = GS_Data(Record, 30)
        GS_H = GS_Data(Record, 31)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX1_P3.Text = Data(Record, 178) & Data(Record, 179) & "-" & Month & Decade & Data(Record, 182) & Data(Record, 183)
        End If
        If METER_VER > 5 Then
            AUX1_P3.Text = Data(Record, 178) & Data(Record, 179) & "-" & Month & Decade & Data(Record, 182) & Data(Record, 183) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX1_P3.Text = "-- --- --"
        End If

        ' No line in the AUX sections assigns GS_U, so this test, and the same one in AUX2–AUX6,
        ' sees the value left by the EC calibration block. A value of 1 empties and disables P3
        ' and its label.
        If GS_U = 1 Then
            AUX1_P3.Text = ""
            AUX1_P3.Enabled = False
            AUX1_P3_Label.Enabled = False
        End If


        'AUX2 ----------------------------------------------------------------------------------------------------------------------     
AUX1_skip:
        ' AUX2 repeats the AUX1 steps with type field 191, calibration fields 192–209 and GS_Data
        ' entries 32–37.
        AUX2_OUT.Text = ""
        AUX2_P1.Text = ""
        AUX2_P2.Text = ""
        AUX2_P3.Text = ""
        GroupBox11.Enabled = True
        AUX2_CheckBox.Checked = True
        AUX2_P3.Enabled = True
        AUX2_P3_Label.Enabled = True
        If Data(Record, 191) = "0" Then
            AUX2_TYPE.Text = "Empty"
            GroupBox11.Enabled = False
            AUX2_CheckBox.Checked = False
        End If
        If Data(Record, 191) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 191) = "0" Then GoTo AUX2_skip
        AUX2_OUT.Text = "-----"
        Convert_AUX2()

        'aux2_p1 cal day
        Temp1 = 0

        If Not Data(Record, 194) = "-" Then
            ' The P1 number comes from fields 194–195, checked on field 194 itself.
            Temp1 = CSng(Data(Record, 194)) * 10 + CSng(Data(Record, 195))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 32)
        GS_H = GS_Data(Record, 33)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX2_P1.Text = Data(Record, 192) & Data(Record, 193) & "-" & Month & Decade & Data(Record, 196) & Data(Record, 197)
        End If
        If METER_VER > 5 Then
            AUX2_P1.Text = Data(Record, 192) & Data(Record, 193) & "-" & Month & Decade & Data(Record, 196) & Data(Record, 197) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX2_P1.Text = "-- --- --"
        End If

        'aux2_p2 cal day
        Temp1 = 0

        If Not Data(Record, 200) = "-" Then
            Temp1 = CSng(Data(Record, 200)) * 10 + CSng(Data(Record, 201))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 34)
        GS_H = GS_Data(Record, 35)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX2_P2.Text = Data(Record, 198) & Data(Record, 199) & "-" & Month & Decade & Data(Record, 202) & Data(Record, 203)
        End If
        If METER_VER > 5 Then
            AUX2_P2.Text = Data(Record, 198) & Data(Record, 199) & "-" & Month & Decade & Data(Record, 202) & Data(Record, 203) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX2_P2.Text = "-- --- --"
        End If

        'aux2_p3 cal day
        Temp1 = 0

        If Not Data(Record, 206) = "-" Then
            Temp1 = CSng(Data(Record, 206)) * 10 + CSng(Data(Record, 207))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 36)
        GS_H = GS_Data(Record, 37)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX2_P3.Text = Data(Record, 204) & Data(Record, 205) & "-" & Month & Decade & Data(Record, 208) & Data(Record, 209)
        End If
        If METER_VER > 5 Then
            AUX2_P3.Text = Data(Record, 204) & Data(Record, 205) & "-" & Month & Decade & Data(Record, 208) & Data(Record, 209) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX2_P3.Text = "-- --- --"
        End If

        If GS_U = 1 Then
            AUX2_P3.Text = ""
            AUX2_P3.Enabled = False
            AUX2_P3_Label.Enabled = False
        End If

        'AUX3 -------------------------------------------------------------------------------------------------------------
AUX2_skip:

        ' AUX3 repeats the same steps with type field 217, calibration fields 218–235 and GS_Data
        ' entries 38–43.
        AUX3_OUT.Text = ""
        AUX3_P1.Text = ""
        AUX3_P2.Text = ""
        AUX3_P3.Text = ""
        GroupBox12.Enabled = True
        AUX3_CheckBox.Checked = True
        AUX3_P3.Enabled = True
        AUX3_P3_Label.Enabled = True
        If Data(Record, 217) = "0" Then
            AUX3_TYPE.Text = "Empty"
            GroupBox12.Enabled = False
            AUX3_CheckBox.Checked = False
        End If

        If Data(Record, 217) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 217) = "0" Then GoTo AUX3_skip

        AUX3_OUT.Text = "-----"

        Convert_AUX3()

        'aux3_p1 cal day
        Temp1 = 0

        If Not Data(Record, 220) = "-" Then
            Temp1 = CSng(Data(Record, 220)) * 10 + CSng(Data(Record, 221))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 38)
        GS_H = GS_Data(Record, 39)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX3_P1.Text = Data(Record, 218) & Data(Record, 219) & "-" & Month & Decade & Data(Record, 222) & Data(Record, 223)
        End If
        If METER_VER > 5 Then
            AUX3_P1.Text = Data(Record, 218) & Data(Record, 219) & "-" & Month & Decade & Data(Record, 222) & Data(Record, 223) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX3_P1.Text = "-- --- --"
        End If

        'aux3_p2 cal day
        Temp1 = 0

        If Not Data(Record, 226) = "-" Then
            Temp1 = CSng(Data(Record, 226)) * 10 + CSng(Data(Record, 227))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 40)
        GS_H = GS_Data(Record, 41)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX3_P2.Text = Data(Record, 224) & Data(Record, 225) & "-" & Month & Decade & Data(Record, 228) & Data(Record, 229)
        End If
        If METER_VER > 5 Then
            AUX3_P2.Text = Data(Record, 224) & Data(Record, 225) & "-" & Month & Decade & Data(Record, 228) & Data(Record, 229) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX3_P2.Text = "-- --- --"
        End If

        'aux3_p3 cal day
        Temp1 = 0

        If Not Data(Record, 232) = "-" Then
            Temp1 = CSng(Data(Record, 232)) * 10 + CSng(Data(Record, 233))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 42)
        GS_H = GS_Data(Record, 43)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX3_P3.Text = Data(Record, 230) & Data(Record, 231) & "-" & Month & Decade & Data(Record, 234) & Data(Record, 235)
        End If
        If METER_VER > 5 Then
            AUX3_P3.Text = Data(Record, 230) & Data(Record, 231) & "-" & Month & Decade & Data(Record, 234) & Data(Record, 235) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX3_P3.Text = "-- --- --"
        End If

        If GS_U = 1 Then
            AUX3_P3.Text = ""
            AUX3_P3.Enabled = False
            AUX3_P3_Label.Enabled = False
        End If

        'AUX4 -------------------------------------------------------------------------------------------------------------------
AUX3_skip:

        ' AUX4 repeats the same steps with type field 243, calibration fields 244–261 and GS_Data
        ' entries 44–49.
        AUX4_OUT.Text = ""
        AUX4_P1.Text = ""
        AUX4_P2.Text = ""
        AUX4_P3.Text = ""
        GroupBox13.Enabled = True
        AUX4_CheckBox.Checked = True
        AUX4_P3.Enabled = True
        AUX4_P3_Label.Enabled = True
        If Data(Record, 243) = "0" Then
            AUX4_TYPE.Text = "Empty"
            GroupBox13.Enabled = False
            AUX4_CheckBox.Checked = False
        End If
        If Data(Record, 243) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If
        If Data(Record, 243) = "0" Then GoTo AUX4_skip

        AUX4_OUT.Text = "-----"

        Convert_AUX4()

        'aux4_p1 cal day
        Temp1 = 0

        If Not Data(Record, 246) = "-" Then
            Temp1 = CSng(Data(Record, 246)) * 10 + CSng(Data(Record, 247))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 44)
        GS_H = GS_Data(Record, 45)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX4_P1.Text = Data(Record, 244) & Data(Record, 245) & "-" & Month & Decade & Data(Record, 248) & Data(Record, 249)
        End If
        If METER_VER > 5 Then
            AUX4_P1.Text = Data(Record, 244) & Data(Record, 245) & "-" & Month & Decade & Data(Record, 248) & Data(Record, 249) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX4_P1.Text = "-- --- --"
        End If

        'aux4_p2 cal day
        Temp1 = 0

        If Not Data(Record, 252) = "-" Then
            Temp1 = CSng(Data(Record, 252)) * 10 + CSng(Data(Record, 253))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 46)
        GS_H = GS_Data(Record, 47)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX4_P2.Text = Data(Record, 250) & Data(Record, 251) & "-" & Month & Decade & Data(Record, 254) & Data(Record, 255)
        End If
        If METER_VER > 5 Then
            AUX4_P2.Text = Data(Record, 250) & Data(Record, 251) & "-" & Month & Decade & Data(Record, 254) & Data(Record, 255) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX4_P2.Text = "-- --- --"
        End If

        'aux4_p3 cal day
        Temp1 = 0

        If Not Data(Record, 258) = "-" Then
            Temp1 = CSng(Data(Record, 258)) * 10 + CSng(Data(Record, 259))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 48)
        GS_H = GS_Data(Record, 49)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX4_P3.Text = Data(Record, 256) & Data(Record, 257) & "-" & Month & Decade & Data(Record, 260) & Data(Record, 261)
        End If
        If METER_VER > 5 Then
            AUX4_P3.Text = Data(Record, 256) & Data(Record, 257) & "-" & Month & Decade & Data(Record, 260) & Data(Record, 261) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX4_P3.Text = "-- --- --"
        End If


        If GS_U = 1 Then
            AUX4_P3.Text = ""
            AUX4_P3.Enabled = False
            AUX4_P3_Label.Enabled = False
        End If

        'AUX5 ---------------------------------------------------------------------------------------------------------------------------- 
AUX4_skip:


        ' AUX5 repeats the same steps with type field 269, calibration fields 270–287 and GS_Data
        ' entries 50–55.
        AUX5_OUT.Text = ""
        AUX5_P1.Text = ""
        AUX5_P2.Text = ""
        AUX5_P3.Text = ""
        GroupBox14.Enabled = True
        AUX5_CheckBox.Checked = True
        AUX5_P3.Enabled = True
        AUX5_P3_Label.Enabled = True
        If Data(Record, 269) = "0" Then
            AUX5_TYPE.Text = "Empty"
            GroupBox14.Enabled = False
            AUX5_CheckBox.Checked = False
        End If

        If Data(Record, 269) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If

        If Data(Record, 269) = "0" Then GoTo AUX5_skip

        AUX5_OUT.Text = "-----"

        Convert_AUX5()

        'aux5_p1 cal day
        Temp1 = 0

        If Not Data(Record, 272) = "-" Then
            Temp1 = CSng(Data(Record, 272)) * 10 + CSng(Data(Record, 273))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 50)
        GS_H = GS_Data(Record, 51)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX5_P1.Text = Data(Record, 270) & Data(Record, 271) & "-" & Month & Decade & Data(Record, 274) & Data(Record, 275)
        End If
        If METER_VER > 5 Then
            AUX5_P1.Text = Data(Record, 270) & Data(Record, 271) & "-" & Month & Decade & Data(Record, 274) & Data(Record, 275) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX5_P1.Text = "-- --- --"
        End If

        'aux5_p2 cal day
        Temp1 = 0

        If Not Data(Record, 278) = "-" Then
            Temp1 = CSng(Data(Record, 278)) * 10 + CSng(Data(Record, 279))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 52)
        GS_H = GS_Data(Record, 53)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX5_P2.Text = Data(Record, 276) & Data(Record, 277) & "-" & Month & Decade & Data(Record, 280) & Data(Record, 281)
        End If
        If METER_VER > 5 Then
            AUX5_P2.Text = Data(Record, 276) & Data(Record, 277) & "-" & Month & Decade & Data(Record, 280) & Data(Record, 281) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX5_P2.Text = "-- --- --"
        End If

        'aux5_p3 cal day
        Temp1 = 0

        If Not Data(Record, 284) = "-" Then
            Temp1 = CSng(Data(Record, 284)) * 10 + CSng(Data(Record, 285))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 54)
        GS_H = GS_Data(Record, 55)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX5_P3.Text = Data(Record, 282) & Data(Record, 283) & "-" & Month & Decade & Data(Record, 286) & Data(Record, 287)
        End If
        If METER_VER > 5 Then
            AUX5_P3.Text = Data(Record, 282) & Data(Record, 283) & "-" & Month & Decade & Data(Record, 286) & Data(Record, 287) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX5_P3.Text = "-- --- --"
        End If

        If GS_U = 1 Then
            AUX5_P3.Text = ""
            AUX5_P3.Enabled = False
            AUX5_P3_Label.Enabled = False
        End If

        ' AUX6 ---------------------------------------------------------------------------------------------------------------------
AUX5_skip:

        ' AUX6 repeats the same steps with type field 295, calibration fields 296–313 and GS_Data
        ' entries 56–61.
        AUX6_OUT.Text = ""
        AUX6_P1.Text = ""
        AUX6_P2.Text = ""
        AUX6_P3.Text = ""
        GroupBox15.Enabled = True
        AUX6_CheckBox.Checked = True
        AUX6_P3.Enabled = True
        AUX6_P3_Label.Enabled = True
        If Data(Record, 295) = "0" Then
            AUX6_TYPE.Text = "Empty"
            GroupBox15.Enabled = False
            AUX6_CheckBox.Checked = False
        End If
        If Data(Record, 295) = "1" Then
            Ammonia_Checkbox.Checked = True
        End If
        If Data(Record, 295) = "0" Then GoTo AUX6_skip

        AUX6_OUT.Text = "-----"
        Convert_AUX6()

        'aux6_p1 cal day
        Temp1 = 0

        If Not Data(Record, 298) = "-" Then
            Temp1 = CSng(Data(Record, 298)) * 10 + CSng(Data(Record, 299))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 56)
        GS_H = GS_Data(Record, 57)
        Convert_GS_0DP()
        If METER_VER < 6 Then
            AUX6_P1.Text = Data(Record, 296) & Data(Record, 297) & "-" & Month & Decade & Data(Record, 300) & Data(Record, 301)
        End If
        If METER_VER > 5 Then
            AUX6_P1.Text = Data(Record, 296) & Data(Record, 297) & "-" & Month & Decade & Data(Record, 300) & Data(Record, 301) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX6_P1.Text = "-- --- --"
        End If

        'aux6_p2 cal day
        Temp1 = 0

        If Not Data(Record, 304) = "-" Then
            Temp1 = CSng(Data(Record, 304)) * 10 + CSng(Data(Record, 305))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 58)
        GS_H = GS_Data(Record, 59)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX6_P2.Text = Data(Record, 302) & Data(Record, 303) & "-" & Month & Decade & Data(Record, 306) & Data(Record, 307)
        End If
        If METER_VER > 5 Then
            AUX6_P2.Text = Data(Record, 302) & Data(Record, 303) & "-" & Month & Decade & Data(Record, 306) & Data(Record, 307) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX6_P2.Text = "-- --- --"
        End If

        'aux6_p3 cal day
        Temp1 = 0

        If Not Data(Record, 310) = "-" Then
            Temp1 = CSng(Data(Record, 310)) * 10 + CSng(Data(Record, 311))
        End If
        Decade = "-20"
        Convert_Month()

        GS_L = GS_Data(Record, 60)
        GS_H = GS_Data(Record, 61)
        Convert_GS_0DP()

        If METER_VER < 6 Then
            AUX6_P3.Text = Data(Record, 308) & Data(Record, 309) & "-" & Month & Decade & Data(Record, 312) & Data(Record, 313)
        End If
        If METER_VER > 5 Then
            AUX6_P3.Text = Data(Record, 308) & Data(Record, 309) & "-" & Month & Decade & Data(Record, 312) & Data(Record, 313) & "  " & GS & " mV"
        End If

        If Temp1 = 0 Then
            AUX6_P3.Text = "-- --- --"
        End If

        If GS_U = 1 Then
            AUX6_P3.Text = ""
            AUX6_P3.Enabled = False
            AUX6_P3_Label.Enabled = False
        End If

AUX6_skip:

        'AUX7 ---------------------------------------------------------------------------------------------------------------------
        AUX7_OUT.Text = "-----"
        ' AUX7 has no type test and no calibration boxes. For version 4 and up, its output is
        ' always set to "-----" before Convert_AUX7 runs.
        Convert_AUX7()

' Versions below 4 arrive here directly from the jump after end0.
end1:


    End Sub


End Class
