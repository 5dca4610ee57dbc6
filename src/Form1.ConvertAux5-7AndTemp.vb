' Turns the fixed-column characters of one reading, Data(Record, column), into numbers for the
' AUX5, AUX6 and AUX7 channels and for temperature. The results go into per-record arrays and, for
' the auxiliary channels, into form controls. Each routine works on the row chosen by the shared
' Record index and uses the shared Lon array as scratch for digit weights. Digit characters are
' assigned straight to numbers and compared with numbers, which relies on Option Strict Off for
' implicit conversion. The auxiliary routines decode a value only when column 145 holds probe
' version "9".
Option Strict Off
Option Explicit On
Imports System
Imports System.IO.Ports
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



#Region "Convert AUX5"
    ''' <summary>
    ''' Decodes the AUX5 channel of the current Record: the type comes from column 269,
    ''' six digits from columns 262 to 267, and the sign and decimal code from column 268.
    ''' </summary>
    Private Sub Convert_AUX5()

        ' Zeroing the value and blanking the type text first means an early exit below leaves zero
        ' and blank, not the previous record's values.
        PROBE_VER(Record) = Data(Record, 145)
        AUX5(Record) = 0

        AUX5_TYPE.Text = ""
        AUX5_UNITS(Record) = ""
        AUX5_TYP(Record) = ""

        AUX5_GS_BOX_Label.Enabled = False
        AUX5_GS_BOX.Enabled = False
        AUX5_GS_BOX.Text = ""
        GS_U = 0


        ' These are separate Ifs, not ElseIf. An unlisted code leaves the type text and units
        ' blank, and AUX5_TYPE_SHORT and AUX5_UNITS_SHORT keep whatever an earlier call set, since
        ' they are not cleared above.
        If Data(Record, 269) = "1" Then AUX5_TYPE.Text = "Ammonium" : AUX5_UNITS(Record) = "mg/L" : AUX5_TYPE_SHORT = "NH4" : AUX5_UNITS_SHORT = "mg/L"
        If Data(Record, 269) = "2" Then AUX5_TYPE.Text = "Chloride" : AUX5_UNITS(Record) = "mg/L" : AUX5_TYPE_SHORT = "Cl" : AUX5_UNITS_SHORT = "mg/L"
        If Data(Record, 269) = "3" Then AUX5_TYPE.Text = "Fluoride" : AUX5_UNITS(Record) = "mg/L" : AUX5_TYPE_SHORT = " F" : AUX5_UNITS_SHORT = "mg/L"
        If Data(Record, 269) = "4" Then AUX5_TYPE.Text = "Nitrate" : AUX5_UNITS(Record) = "mg/L" : AUX5_TYPE_SHORT = "NO3" : AUX5_UNITS_SHORT = "mg/L"
        If Data(Record, 269) = "5" Then AUX5_TYPE.Text = "Calcium" : AUX5_UNITS(Record) = "mg/L" : AUX5_TYPE_SHORT = "Ca2" : AUX5_UNITS_SHORT = "mg/L"

        If Data(Record, 269) = "@" Then AUX5_TYPE.Text = "Turbidity" : AUX5_UNITS(Record) = "NTU" : AUX5_TYPE_SHORT = "TURB" : AUX5_UNITS_SHORT = "NTU"
        If Data(Record, 269) = "A" Then AUX5_TYPE.Text = "Chlorophyll" : AUX5_UNITS(Record) = "ug/L" : AUX5_TYPE_SHORT = "Cphl" : AUX5_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 269) = "B" Then AUX5_TYPE.Text = "BGA-PC" : AUX5_UNITS(Record) = "Cells/mL" : AUX5_TYPE_SHORT = "BGA-PC" : AUX5_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 269) = "C" Then AUX5_TYPE.Text = "BGA-PE" : AUX5_UNITS(Record) = "Cells/mL" : AUX5_TYPE_SHORT = "BGA-PE" : AUX5_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 269) = "D" Then AUX5_TYPE.Text = "Rhodamine Wt" : AUX5_UNITS(Record) = "ug/L" : AUX5_TYPE_SHORT = "Rhod" : AUX5_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 269) = "E" Then AUX5_TYPE.Text = "Fluorescein" : AUX5_UNITS(Record) = "ug/L" : AUX5_TYPE_SHORT = "Fcein" : AUX5_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 269) = "F" Then AUX5_TYPE.Text = "Refined Oil" : AUX5_UNITS(Record) = "ug/L" : AUX5_TYPE_SHORT = "R-Oil" : AUX5_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 269) = "G" Then AUX5_TYPE.Text = "CDOM" : AUX5_UNITS(Record) = "ug/L" : AUX5_TYPE_SHORT = "CDOM" : AUX5_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 269) = "H" Then AUX5_TYPE.Text = "Crude Oil" : AUX5_UNITS(Record) = "ug/L" : AUX5_TYPE_SHORT = "C-Oil" : AUX5_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 269) = "I" Then AUX5_TYPE.Text = "Tryptophan" : AUX5_UNITS(Record) = "ug/L" : AUX5_TYPE_SHORT = "TPHAN" : AUX5_UNITS_SHORT = "ug/L" : GS_U = 1


        ' Any of these exits leaves AUX5 at 0, AUX5_TYP empty and GroupBox14 unchanged.
        If PROBE_VER(Record) <> "9" Then Exit Sub
        If Data(Record, 267) = "" Then Exit Sub
        If Data(Record, 268) = "3" Then Exit Sub

        GroupBox14.Enabled = True
        AUX5_TYP(Record) = AUX5_TYPE.Text & " (" & AUX5_UNITS(Record) & ")"
        ' Six digit characters, most significant first.
        Lon(1) = Data(Record, 262)
        Lon(2) = Data(Record, 263)
        Lon(3) = Data(Record, 264)
        Lon(4) = Data(Record, 265)
        Lon(5) = Data(Record, 266)
        Lon(6) = Data(Record, 267)

        ' Weighting by place value gives the integer, e.g. digits 0,0,1,2,3,4 give 1234.
        Lon(1) = Lon(1) * 100000
        Lon(2) = Lon(2) * 10000
        Lon(3) = Lon(3) * 1000
        Lon(4) = Lon(4) * 100
        Lon(5) = Lon(5) * 10
        Neg_FLAG = 1


        ' Column 268 codes 4 to 6 mean negative and 0 to 2 positive. Code 3 has already exited.
        If Data(Record, 268) > 3 Then Neg_FLAG = -1
        AUX5(Record) = (Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)) * Neg_FLAG
        AUX5_OUT.Text = Format(AUX5(Record), "###,##0") & " " & AUX5_UNITS(Record)

        ' Codes 1 and 5 give one decimal place and 2 and 6 give two, e.g. 001234 with code "5"
        ' gives -123.4, shown as "-123.4 mg/L".
        If Data(Record, 268) = "1" Or Data(Record, 268) = "5" Then
            AUX5(Record) = AUX5(Record) / 10
            AUX5_OUT.Text = Format(AUX5(Record), "###,##0.0") & " " & AUX5_UNITS(Record)
        End If
        If Data(Record, 268) = "2" Or Data(Record, 268) = "6" Then
            AUX5(Record) = AUX5(Record) / 100
            AUX5_OUT.Text = Format(AUX5(Record), "###,##0.00") & " " & AUX5_UNITS(Record)
        End If

        If METER_VER > 5 And GS_U = 1 And S_W > 406 Then
            AUX5_GS_BOX_Label.Enabled = True
            AUX5_GS_BOX.Enabled = True

            GS_L = GS_Data(Record, 8)
            GS_H = GS_Data(Record, 9)
            Convert_GS_2DP()
            AUX5_GS_BOX.Text = " x" & GS
        End If


    End Sub
#End Region

#Region "Convert AUX6"
    ''' <summary>
    ''' Decodes AUX6 in the same way as Convert_AUX5, with the type in column 295, digits in 288 to
    ''' 293, the sign and decimal code in 294, GroupBox15 and GS_Data entries 10 and 11.
    ''' </summary>
    Private Sub Convert_AUX6()

        PROBE_VER(Record) = Data(Record, 145)
        AUX6(Record) = 0

        AUX6_TYPE.Text = ""
        AUX6_UNITS(Record) = ""
        AUX6_TYP(Record) = ""

        AUX6_GS_BOX_Label.Enabled = False
        AUX6_GS_BOX.Enabled = False
        AUX6_GS_BOX.Text = ""
        GS_U = 0

        If Data(Record, 295) = "1" Then AUX6_TYPE.Text = "Ammonium" : AUX6_UNITS(Record) = "mg/L" : AUX6_TYPE_SHORT = "NH4" : AUX6_UNITS_SHORT = "mg/L"
        If Data(Record, 295) = "2" Then AUX6_TYPE.Text = "Chloride" : AUX6_UNITS(Record) = "mg/L" : AUX6_TYPE_SHORT = "Cl" : AUX6_UNITS_SHORT = "mg/L"
        If Data(Record, 295) = "3" Then AUX6_TYPE.Text = "Fluoride" : AUX6_UNITS(Record) = "mg/L" : AUX6_TYPE_SHORT = " F" : AUX6_UNITS_SHORT = "mg/L"
        If Data(Record, 295) = "4" Then AUX6_TYPE.Text = "Nitrate" : AUX6_UNITS(Record) = "mg/L" : AUX6_TYPE_SHORT = "NO3" : AUX6_UNITS_SHORT = "mg/L"
        If Data(Record, 295) = "5" Then AUX6_TYPE.Text = "Calcium" : AUX6_UNITS(Record) = "mg/L" : AUX6_TYPE_SHORT = "Ca2" : AUX6_UNITS_SHORT = "mg/L"

        If Data(Record, 295) = "@" Then AUX6_TYPE.Text = "Turbidity" : AUX6_UNITS(Record) = "NTU" : AUX6_TYPE_SHORT = "TURB" : AUX6_UNITS_SHORT = "NTU"
        If Data(Record, 295) = "A" Then AUX6_TYPE.Text = "Chlorophyll" : AUX6_UNITS(Record) = "ug/L" : AUX6_TYPE_SHORT = "Cphl" : AUX6_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 295) = "B" Then AUX6_TYPE.Text = "BGA-PC" : AUX6_UNITS(Record) = "Cells/mL" : AUX6_TYPE_SHORT = "BGA-PC" : AUX6_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 295) = "C" Then AUX6_TYPE.Text = "BGA-PE" : AUX6_UNITS(Record) = "Cells/mL" : AUX6_TYPE_SHORT = "BGA-PE" : AUX6_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 295) = "D" Then AUX6_TYPE.Text = "Rhodamine Wt" : AUX6_UNITS(Record) = "ug/L" : AUX6_TYPE_SHORT = "Rhod" : AUX6_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 295) = "E" Then AUX6_TYPE.Text = "Fluorescein" : AUX6_UNITS(Record) = "ug/L" : AUX6_TYPE_SHORT = "Fcein" : AUX6_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 295) = "F" Then AUX6_TYPE.Text = "Refined Oil" : AUX6_UNITS(Record) = "ug/L" : AUX6_TYPE_SHORT = "R-Oil" : AUX6_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 295) = "G" Then AUX6_TYPE.Text = "CDOM" : AUX6_UNITS(Record) = "ug/L" : AUX6_TYPE_SHORT = "CDOM" : AUX6_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 295) = "H" Then AUX6_TYPE.Text = "Crude Oil" : AUX6_UNITS(Record) = "ug/L" : AUX6_TYPE_SHORT = "C-Oil" : AUX6_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 295) = "I" Then AUX6_TYPE.Text = "Tryptophan" : AUX6_UNITS(Record) = "ug/L" : AUX6_TYPE_SHORT = "TPHAN" : AUX6_UNITS_SHORT = "ug/L" : GS_U = 1

        ' Unlike AUX5, the label is built before the exit checks, so it is set even when no value
        ' is decoded. With an unlisted code it becomes just " ()".
        AUX6_TYP(Record) = AUX6_TYPE.Text & " (" & AUX6_UNITS(Record) & ")"


        If PROBE_VER(Record) <> "9" Then Exit Sub
        If Data(Record, 293) = "" Then Exit Sub
        If Data(Record, 294) = "3" Then Exit Sub

        GroupBox15.Enabled = True

        Lon(1) = Data(Record, 288)
        Lon(2) = Data(Record, 289)
        Lon(3) = Data(Record, 290)
        Lon(4) = Data(Record, 291)
        Lon(5) = Data(Record, 292)
        Lon(6) = Data(Record, 293)

        Lon(1) = Lon(1) * 100000
        Lon(2) = Lon(2) * 10000
        Lon(3) = Lon(3) * 1000
        Lon(4) = Lon(4) * 100
        Lon(5) = Lon(5) * 10
        Neg_FLAG = 1

        ' Same sign rule as AUX5: codes 4 to 6 negate.
        If Data(Record, 294) > 3 Then Neg_FLAG = -1
        AUX6(Record) = (Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)) * Neg_FLAG
        AUX6_OUT.Text = Format(AUX6(Record), "###,##0") & " " & AUX6_UNITS(Record)

        If Data(Record, 294) = "1" Or Data(Record, 294) = "5" Then
            AUX6(Record) = AUX6(Record) / 10
            AUX6_OUT.Text = Format(AUX6(Record), "###,##0.0") & " " & AUX6_UNITS(Record)
        End If
        If Data(Record, 294) = "2" Or Data(Record, 294) = "6" Then
            AUX6(Record) = AUX6(Record) / 100
            AUX6_OUT.Text = Format(AUX6(Record), "###,##0.00") & " " & AUX6_UNITS(Record)
        End If

        ' Same GS gate as AUX5, but reading GS_Data entries 10 and 11.
        If METER_VER > 5 And GS_U = 1 And S_W > 406 Then
            AUX6_GS_BOX_Label.Enabled = True
            AUX6_GS_BOX.Enabled = True
            GS_L = GS_Data(Record, 10)
            GS_H = GS_Data(Record, 11)
            Convert_GS_2DP()
            AUX6_GS_BOX.Text = " x" & GS
        End If


    End Sub
#End Region

#Region "Convert AUX7"
    ''' <summary>
    ''' Decodes a six-digit AUX7 value from columns 314 to 319, with a decimal code in 320. It has
    ''' no type column and no sign handling, and its output is always labelled mg/L.
    ''' </summary>
    Private Sub Convert_AUX7()

        PROBE_VER(Record) = Data(Record, 145)
        AUX7(Record) = 0

        If PROBE_VER(Record) <> "9" Then Exit Sub
        If Data(Record, 319) = "" Then Exit Sub
        ' A "-" in the last digit column is treated like an empty one.
        If Data(Record, 319) = "-" Then Exit Sub
        If Data(Record, 320) = "3" Then Exit Sub

        Lon(1) = Data(Record, 314)
        Lon(2) = Data(Record, 315)
        Lon(3) = Data(Record, 316)
        Lon(4) = Data(Record, 317)
        Lon(5) = Data(Record, 318)
        Lon(6) = Data(Record, 319)

        Lon(1) = Lon(1) * 100000
        Lon(2) = Lon(2) * 10000
        Lon(3) = Lon(3) * 1000
        Lon(4) = Lon(4) * 100
        Lon(5) = Lon(5) * 10


        AUX7(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)
        ' Only codes 1 and 2 scale the value. Any other code keeps the integer, yet the display
        ' always has two decimals, e.g. 001234 with code "2" shows "12.34 mg/L".
        If Data(Record, 320) = "1" Then AUX7(Record) = AUX7(Record) / 10
        If Data(Record, 320) = "2" Then AUX7(Record) = AUX7(Record) / 100
        AUX7_OUT.Text = Format(AUX7(Record), "###,##0.00") & " mg/L"


    End Sub
#End Region

#Region "Convert TEMP"
    ''' <summary>
    ''' Builds temp(Record) from columns 15 to 19. Column 16 holds a tens digit or a minus, 17 the
    ''' units digit, 18 a decimal point or a third integer digit, 19 tenths, and 15 hundredths on
    ''' meters above version 5.
    ''' </summary>
    Private Sub Convert_TEMP()
        ' A "-" in the units column exits and leaves temp(Record) as it was, since nothing is
        ' zeroed first.
        If Data(Record, 17) = "-" Then Exit Sub
        ' A minus counts as tens digit 0 here, and the sign is applied at the end.
        If Data(Record, 16) <> "-" Then Lon(1) = Data(Record, 16) Else Lon(1) = 0

        Lon(2) = Data(Record, 17)
        If Data(Record, 18) <> "." Then Lon(3) = Data(Record, 18)
        Lon(4) = Data(Record, 19)

        Lon(1) = Lon(1) * 10
        Lon(4) = Lon(4) * 0.1

        ' E.g. "2","3",".","4" gives 20 + 3 + 0.4 = 23.4.
        temp(Record) = Lon(1) + Lon(2) + Lon(4)
        ' When column 18 is a digit, the reading is a whole number from columns 16 to 18, e.g.
        ' "1","0","5" gives 105, and column 19 is read but not added.
        If Data(Record, 18) <> "." Then Lon(1) = Data(Record, 16) : Lon(2) = Data(Record, 17) : Lon(3) = Data(Record, 18) : Lon(4) = Data(Record, 19) : Lon(1) = Lon(1) * 100 : Lon(2) = Lon(2) * 10 : temp(Record) = Lon(1) + Lon(2) + Lon(3)

        ' Adds the hundredths digit, e.g. 23.4 with column 15 "7" gives 23.47.
        If METER_VER > 5 Then temp(Record) = temp(Record) + Data(Record, 15) / 100
        ' Negating after the hundredths are added keeps them part of the magnitude, e.g.
        ' "-","5",".","2" with "3" gives -5.23.
        If Data(Record, 16) = "-" Then temp(Record) = temp(Record) * -1

    End Sub
#End Region

End Class
