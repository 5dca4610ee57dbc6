' Turns the selected reading's text into numbers and updates the location display. Data(Record,
' column) is read as one character per column. Each Convert_ reader takes a fixed run of columns
' from the row given by the shared Record. It weights each digit by place value in the shared Lon
' scratch array and stores the sum in that record's slot of an array such as sal or ec, so Record
' must be set before any reader runs. The GS routines decode raw bytes held in GS_U, GS_H and GS_L
' into GS. The remaining handlers switch latitude and longitude between degrees-minutes and
' decimal degrees, clear the form's boxes and show warning dialogs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "TRIAXUS PROFILER"

    ''' <summary>
    ''' Builds pressure from digit columns 77 to 80, with column 93 placing the decimal point. With
    ''' "0" the weights are 1000, 100, 10, 1, so digits 1,0,1,3 give 1013. With "1" they are 100,
    ''' 10, 1, 0.1, so the same digits give 101.3. Any other value leaves the digits unweighted and
    ''' simply adds them.
    ''' </summary>
    Private Sub Convert_BARO()


        Lon(1) = Data(Record, 77)
        Lon(2) = Data(Record, 78)
        Lon(3) = Data(Record, 79)
        Lon(4) = Data(Record, 80)

        If Data(Record, 93) = "0" Then Lon(1) = Lon(1) * 10 ^ 3 : Lon(2) = Lon(2) * 10 ^ 2 : Lon(3) = Lon(3) * 10 ^ 1 '3.3bar
        If Data(Record, 93) = "1" Then Lon(1) = Lon(1) * 10 ^ 2 : Lon(2) = Lon(2) * 10 ^ 1 : Lon(4) = Lon(4) * 10 ^ -1


        baro(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4)

    End Sub

    ''' <summary>
    ''' Weights columns 70 to 73 as tens, units, tenths and hundredths, so digits 0,8,5,2 give 8.52.
    ''' A "-" in column 70 skips the reading, and dox(Record) keeps whatever it held before.
    ''' </summary>
    Private Sub Convert_DO()


        If Data(Record, 70) = "-" Then

        Else
            Lon(1) = Data(Record, 70)
            Lon(2) = Data(Record, 71)
            Lon(3) = Data(Record, 72)
            Lon(4) = Data(Record, 73)

            Lon(1) = Lon(1) * 10 ^ 1 : Lon(3) = Lon(3) * 10 ^ -1 : Lon(4) = Lon(4) * 10 ^ -2


            dox(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4)

        End If

    End Sub

    ''' <summary>
    ''' Same layout and weights as Convert_DO, on columns 66 to 69: 3,5,1,2 gives 35.12. A "-"
    ''' leaves sal(Record) unchanged.
    ''' </summary>
    Private Sub Convert_SAL()


        If Data(Record, 66) = "-" Then

        Else
            Lon(1) = Data(Record, 66)
            Lon(2) = Data(Record, 67)
            Lon(3) = Data(Record, 68)
            Lon(4) = Data(Record, 69)

            Lon(1) = Lon(1) * 10 ^ 1 : Lon(3) = Lon(3) * 10 ^ -1 : Lon(4) = Lon(4) * 10 ^ -2


            sal(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4)
        End If

    End Sub

    ''' <summary>
    ''' Three digits in columns 74 to 76 as tens, units and tenths, so 1,2,5 gives 12.5. Only Lon(1)
    ''' to Lon(3) are used.
    ''' </summary>
    Private Sub Convert_SSG()

        If Data(Record, 74) = "-" Then

        Else
            Lon(1) = Data(Record, 74)
            Lon(2) = Data(Record, 75)
            Lon(3) = Data(Record, 76)

            Lon(1) = Lon(1) * 10 ^ 1 : Lon(3) = Lon(3) * 10 ^ -1


            ssg(Record) = Lon(1) + Lon(2) + Lon(3)
        End If



    End Sub

    Private Sub Convert_TURB()
        '      0?    1NTU
        '      1.5   1.5NTU
        '      10    10NTU
        '      15    15NTU
        '      25    25NTU
        '      50    50NTU
        '      100   100NTU
        '      200   200NTU
        '      400   400NTU
        '      1000  1000NTU
        '      0?    0-2000FTU
        '      1.5   0-3000FTU
        '      1500  0-15000FTU

        If Data(Record, 12) = "-" Then
        Else
            Lon(1) = Data(Record, 12)
            Lon(2) = Data(Record, 13)

            ' Column 14 is read as a digit only when it is not the point, since "." cannot be
            ' converted to a number. In the point case Lon(3) keeps an earlier value, but it is
            ' not added.
            If Not Data(Record, 14) = "." Then Lon(3) = Data(Record, 14)

            Lon(4) = Data(Record, 15)


            ' Column 14 decides the layout. A "." means two digits, the point, then one digit, so
            ' 0,1,.,5 gives 0 + 1 + 0.5 = 1.5. Otherwise all four columns are digits weighted
            ' 1000, 100, 10, 1, so 1,5,0,0 gives 1500.
            If Data(Record, 14) = "." Then
                Lon(1) = Lon(1) * 10 ^ 1 : Lon(4) = Lon(4) * 10 ^ -1      '1.5NTU
                turb(Record) = Lon(1) + Lon(2) + Lon(4)
            End If

            If Not Data(Record, 14) = "." Then
                Lon(1) = Lon(1) * 10 ^ 3 : Lon(2) = Lon(2) * 10 ^ 2 : Lon(3) = Lon(3) * 10 ^ 1  '1500FTU
                turb(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4)
            End If
        End If

    End Sub

    Private Sub Convert_RES()


        ' Resistivity is zeroed first, so a "-" in column 87 leaves 0 instead of the previous
        ' value, unlike the other readers.
        res(Record) = 0

        If Data(Record, 87) = "-" Then
        Else
            Lon(1) = Data(Record, 87)
            Lon(2) = Data(Record, 88)
            Lon(3) = Data(Record, 89)
            Lon(4) = Data(Record, 90)
            Lon(5) = Data(Record, 91)
            Lon(6) = Data(Record, 92)



            ' Six digits are weighted 100000 down to 1, so 0,0,1,2,3,4 gives 1234. Lon(6) is the
            ' units digit and needs no scaling.
            Lon(1) = Lon(1) * 10 ^ 5
            Lon(2) = Lon(2) * 10 ^ 4
            Lon(3) = Lon(3) * 10 ^ 3
            Lon(4) = Lon(4) * 10 ^ 2
            Lon(5) = Lon(5) * 10 ^ 1


            res(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)
        End If

    End Sub

    ''' <summary>
    ''' Decodes 16-bit sign-and-magnitude: the top bit of GS_H is the sign, and its other 7 bits
    ''' with GS_L form the magnitude. GS_H=129, GS_L=44 gives sign -1 and GS_H=1, then (256+44)*-1 =
    ''' -300. GS_H is left with the sign bit removed.
    ''' </summary>
    Private Sub Convert_GS_0DP()      '0 DP NEG
        Neg_FLAG = 1
        If GS_H > 127 Then Neg_FLAG = -1
        If GS_H > 127 Then GS_H = GS_H - 128
        GS = ((GS_H * 256 + GS_L) * Neg_FLAG)

    End Sub

    ''' <summary>
    ''' Same decoding with one implied decimal place, so the bytes from the 0DP example give -30.0.
    ''' </summary>
    Private Sub Convert_GS_1DP()      '1 DP NEG
        Neg_FLAG = 1
        If GS_H > 127 Then Neg_FLAG = -1
        If GS_H > 127 Then GS_H = GS_H - 128
        GS = ((GS_H * 256) + (GS_L)) / 10 * Neg_FLAG

    End Sub

    ''' <summary>
    ''' Two implied decimal places, so the same bytes give -3.00.
    ''' </summary>
    Private Sub Convert_GS_2DP()    '2 DP NEG
        Neg_FLAG = 1
        If GS_H > 127 Then Neg_FLAG = -1
        If GS_H > 127 Then GS_H = GS_H - 128
        GS = ((GS_H * 256) + (GS_L)) / 100 * Neg_FLAG


    End Sub

    ''' <summary>
    ''' Combines three unsigned bytes with no sign bit: GS_U=1, GS_H=2, GS_L=3 gives 65536 + 512 + 3
    ''' = 66051.
    ''' </summary>
    Private Sub Convert_EC_0DP()


        GS = (GS_U * 65536) + (GS_H * 256) + (GS_L)


    End Sub

    ''' <summary>
    ''' Same six-digit weighting as Convert_RES, on columns 60 to 65. Here tds(Record) is not reset,
    ''' so a "-" keeps its earlier value.
    ''' </summary>
    Private Sub Convert_TDS()

        If Data(Record, 60) = "-" Then

        Else

            Lon(1) = Data(Record, 60)
            Lon(2) = Data(Record, 61)
            Lon(3) = Data(Record, 62)
            Lon(4) = Data(Record, 63)
            Lon(5) = Data(Record, 64)
            Lon(6) = Data(Record, 65)


            Lon(1) = Lon(1) * 10 ^ 5
            Lon(2) = Lon(2) * 10 ^ 4
            Lon(3) = Lon(3) * 10 ^ 3
            Lon(4) = Lon(4) * 10 ^ 2
            Lon(5) = Lon(5) * 10 ^ 1


            tds(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)
        End If

    End Sub

    ''' <summary>
    ''' Columns 54 to 59 with the same weights, so 0,0,1,4,1,3 gives 1413. A "-" leaves ec(Record)
    ''' unchanged.
    ''' </summary>
    Private Sub Convert_EC()

        If Data(Record, 54) = "-" Then

        Else

            Lon(1) = Data(Record, 54)
            Lon(2) = Data(Record, 55)
            Lon(3) = Data(Record, 56)
            Lon(4) = Data(Record, 57)
            Lon(5) = Data(Record, 58)
            Lon(6) = Data(Record, 59)


            Lon(1) = Lon(1) * 10 ^ 5
            Lon(2) = Lon(2) * 10 ^ 4
            Lon(3) = Lon(3) * 10 ^ 3
            Lon(4) = Lon(4) * 10 ^ 2
            Lon(5) = Lon(5) * 10 ^ 1

            ec(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)
        End If

    End Sub

    ''' <summary>
    ''' Keeps the two format buttons exclusive by hand: ticking this one unticks DD_DD_BUTTON.
    ''' Record is taken from the list selection before the guards run, so Record changes even when
    ''' the handler exits early.
    ''' </summary>
    Private Sub DD_MM_BUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DD_MM_BUTTON.Click
        If DD_MM_BUTTON.Checked Then

            DD_DD_BUTTON.Checked = False
            Record = CheckedListBox1.SelectedIndex
            If Maxrecord < 0 Then Exit Sub
            If Record < 0 Then Exit Sub
            Convert_to_digilat()
            LAT_BOX.Text = ""
            ' The degrees-minutes text is copied straight from the record's characters. Column 25
            ' comes first, then a space, degrees from 26 to 27, and minutes as two digits, a point
            ' and four decimals, such as 51°30.1234'.
            If DD_MM_BUTTON.Checked = True Then LAT_BOX.Text = Data(Record, 25) & " " & Data(Record, 26) & Data(Record, 27) & "°" & Data(Record, 28) & Data(Record, 29) & "." & Data(Record, 30) & Data(Record, 31) & Data(Record, 32) & Data(Record, 33) & "'"
            If DD_MM_BUTTON.Checked = False And Not Data(Record, 36) = "-" Then LAT_BOX.Text = Data(Record, 25) & " " & Format(Digilat(Record), "#0.00000") & "°"

            LON_BOX.Text = ""
            ' Longitude takes three degree digits from columns 35 to 37, followed by minutes from
            ' column 38 onward.
            If DD_MM_BUTTON.Checked = True Then LON_BOX.Text = Data(Record, 34) & " " & Data(Record, 35) & Data(Record, 36) & Data(Record, 37) & "°" & Data(Record, 38) & Data(Record, 39) & "." & Data(Record, 40) & Data(Record, 41) & Data(Record, 42) & Data(Record, 43) & "'"
            If DD_MM_BUTTON.Checked = False And Not Data(Record, 39) = "-" Then LON_BOX.Text = Data(Record, 34) & " " & Format(Digilon(Record), "##0.00000") & "°"
        End If

    End Sub

    ''' <summary>
    ''' Mirrors DD_MM_BUTTON_Click. Because it unticks the other button first, the checks below take
    ''' the decimal-degree branches and format Digilat and Digilon after Convert_to_digilat has run.
    ''' </summary>
    Private Sub DD_DD_BUTTON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DD_DD_BUTTON.Click
        If DD_DD_BUTTON.Checked Then

            DD_MM_BUTTON.Checked = False

            Record = CheckedListBox1.SelectedIndex
            If Maxrecord < 0 Then Exit Sub
            If Record < 0 Then Exit Sub
            Convert_to_digilat()

            LAT_BOX.Text = ""
            If DD_MM_BUTTON.Checked = True Then LAT_BOX.Text = Data(Record, 25) & " " & Data(Record, 26) & Data(Record, 27) & "°" & Data(Record, 28) & Data(Record, 29) & "." & Data(Record, 30) & Data(Record, 31) & Data(Record, 32) & Data(Record, 33) & "'"
            ' "#0.00000" gives at least one integer digit and exactly five decimals, such as
            ' 51.50206. Longitude's "##0.00000" also forces five decimals.
            If DD_MM_BUTTON.Checked = False And Not Data(Record, 36) = "-" Then LAT_BOX.Text = Data(Record, 25) & " " & Format(Digilat(Record), "#0.00000") & "°"
            LON_BOX.Text = ""
            If DD_MM_BUTTON.Checked = True Then LON_BOX.Text = Data(Record, 34) & " " & Data(Record, 35) & Data(Record, 36) & Data(Record, 37) & "°" & Data(Record, 38) & Data(Record, 39) & "." & Data(Record, 40) & Data(Record, 41) & Data(Record, 42) & Data(Record, 43) & "'"
            If DD_MM_BUTTON.Checked = False And Not Data(Record, 39) = "-" Then LON_BOX.Text = Data(Record, 34) & " " & Format(Digilon(Record), "##0.00000") & "°"
        End If

    End Sub

    Private Sub GroupBox8_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox8.Enter

    End Sub

    Private Sub Label15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label15.Click

    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar1.Click

    End Sub

    ''' <summary>
    ''' Sets Month to the three-letter name of the month number in Temp1, for dates such as
    ''' "15-Jan-2023". A number outside 1 to 12 gives "---".
    ''' </summary>
    Private Sub Convert_Month()
        Month = "---"
        ' Mid is 1-based and each name is three letters, so month n starts at 3n-2. Temp1=4 starts
        ' at 10 and yields "Apr".
        If Temp1 >= 1 And Temp1 <= 12 Then Month = Mid("JanFebMarAprMayJunJulAugSepOctNovDec", CInt(Temp1) * 3 - 2, 3)
    End Sub

#End Region

#Region "TRIAXUS PROFILER FORM_LOAD"

    ''' <summary>
    ''' Blanks each reading, calibration, location and probe text box. It also returns the six AUX
    ''' channel panels to a disabled, unticked state.
    ''' </summary>
    Private Sub Clear_all_boxes()

        Me.TEMP_BOX.Text = ""
        Me.BARO_BOX.Text = ""
        Me.DEPTH_BOX.Text = ""
        Me.TURB_BOX.Text = ""
        Me.TURB_ZERO_CAL_DATE_BOX.Text = ""
        Me.TURB_RANGE_CAL_DATE_BOX.Text = ""
        Me.PH_BOX.Text = ""
        Me.MV_BOX.Text = ""
        Me.PH7_CAL_BOX.Text = ""
        Me.PH4_CAL_BOX.Text = ""
        Me.ORP_BOX.Text = ""
        Me.ORP_CAL_BOX.Text = ""
        Me.DO_BOX.Text = ""
        Me.DO_ZERO_CAL_BOX.Text = ""
        Me.DO_CAL_100_BOX.Text = ""
        Me.EC_BOX.Text = ""
        Me.RES_BOX.Text = ""
        Me.EC_CAL_BOX.Text = ""
        Me.EC_cal_value_box.Text = ""
        Me.TDS_BOX.Text = ""
        Me.SAL_BOX.Text = ""
        Me.SSG_BOX.Text = ""
        Me.LAT_BOX.Text = ""
        Me.LON_BOX.Text = ""
        Me.ALT_BOX.Text = ""
        Me.OSGB_BOX.Text = ""
        Me.UTM_BOX.Text = ""
        Me.EC_NOTE_BOX.Text = ""
        Me.AUX7_OUT.Text = ""
        Me.AUX1_OUT.Text = ""
        Me.AUX1_P1.Text = ""
        Me.AUX1_P2.Text = ""
        Me.AUX1_P3.Text = ""
        Me.AUX1_GS_BOX.Text = ""
        Me.GroupBox10.Enabled = False
        Me.AUX1_CheckBox.Checked = False
        Me.AUX2_OUT.Text = ""
        Me.AUX2_P1.Text = ""
        Me.AUX2_P2.Text = ""
        Me.AUX2_P3.Text = ""
        Me.AUX2_GS_BOX.Text = ""
        Me.GroupBox11.Enabled = False
        Me.AUX2_CheckBox.Checked = False
        Me.AUX3_OUT.Text = ""
        Me.AUX3_P1.Text = ""
        Me.AUX3_P2.Text = ""
        Me.AUX3_P3.Text = ""
        Me.AUX3_GS_BOX.Text = ""
        Me.GroupBox12.Enabled = False
        Me.AUX3_CheckBox.Checked = False
        Me.AUX4_OUT.Text = ""
        Me.AUX4_P1.Text = ""
        Me.AUX4_P2.Text = ""
        Me.AUX4_P3.Text = ""
        Me.AUX4_GS_BOX.Text = ""
        Me.GroupBox13.Enabled = False
        Me.AUX4_CheckBox.Checked = False
        Me.AUX5_OUT.Text = ""
        Me.AUX5_P1.Text = ""
        Me.AUX5_P2.Text = ""
        Me.AUX5_P3.Text = ""
        Me.AUX5_GS_BOX.Text = ""
        Me.GroupBox14.Enabled = False
        Me.AUX5_CheckBox.Checked = False
        Me.AUX6_OUT.Text = ""
        Me.AUX6_P1.Text = ""
        Me.AUX6_P2.Text = ""
        Me.AUX6_P3.Text = ""
        Me.AUX6_GS_BOX.Text = ""
        Me.GroupBox15.Enabled = False
        Me.AUX6_CheckBox.Checked = False

        Me.Probe_details_box.Text = ""
        Me.Meter_details_box.Text = ""
        Me.Probe_type_box.Text = ""


        ' Refresh repaints at once instead of waiting for the message loop, so the blank boxes
        ' show even if long work follows.
        Me.Refresh()


    End Sub

    Private Sub Google_warning()

        ' Beeps, then blocks on the modal warning dialog. The Refresh afterwards repaints the area
        ' the dialog covered.
        Beep()
        Google_warning_box.ShowDialog()
        Me.Refresh()

    End Sub

    Private Sub Google_map_warning()

        Beep()
        Google_Map_box.ShowDialog()
        ' Cancel is passed back by setting the shared Temp2 to 0. Any other result leaves Temp2 as
        ' it was.
        If Google_Map_box.DialogResult = DialogResult.Cancel Then Temp2 = 0

        Me.Refresh()

    End Sub

#End Region

End Class
