' Turns the single-character digit fields of one parsed meter record, Data(Record, n), into
' numbers stored per record in depth, ph, mv, orp, AUX1 and AUX2, and updates the matching form
' controls. Every method reads the row chosen by the shared Record index, so Record must be set
' before any of them is called. Each builds its value as a sum of digits times place weights,
' using the shared Lon array as scratch that each call overwrites. A "-" in a field marks either a
' missing reading or a negative sign, depending on its position. The two AUX methods also pick a
' sensor type from a code field and may show a GS value from GS_Data.
Imports System.Math
Imports System.IO.Ports
Imports System.Convert


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Depth is reset to 0 first, so it stays 0 when the meter version is below 3 or the reading is
    ''' missing.
    ''' </summary>
    Private Sub convert_depth()
        depth(Record) = 0
        If METER_VER < 3 Then Exit Sub
        If Data(Record, 153) = "-" Then Exit Sub


        ' Fields 153 to 156 are tens, ones, tenths and hundredths; for example "1","2","3","4"
        ' gives 10 + 2 + 0.3 + 0.04 = 12.34.
        Lon(1) = CSng(Data(Record, 153))
        Lon(2) = CSng(Data(Record, 154))
        Lon(3) = CSng(Data(Record, 155))
        Lon(4) = CSng(Data(Record, 156))

        Lon(1) = Lon(1) * 10
        Lon(3) = Lon(3) * 0.1
        Lon(4) = Lon(4) * 0.01

        depth(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4)


        ' Field 152 holds the sign, so with it set the example becomes -12.34.
        If Data(Record, 152) = "-" Then
            depth(Record) = depth(Record) * -1
        End If


        ' This point is only reached when field 153 is not "-", so the checkbox is ticked for
        ' every record whose depth was decoded.
        If Data(Record, 153) <> "-" Then
            Depth_CheckBox.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Unlike convert_depth, ph(Record) is not reset, so a "-" in field 21 leaves its earlier value
    ''' in place.
    ''' </summary>
    Private Sub Convert_PH()
        If Data(Record, 21) = "-" Then Exit Sub

        ' Fields 21 to 24 use the same weights as depth; for example "0","7","2","5" gives 7.25.
        ' There is no sign field.
        Lon(1) = CSng(Data(Record, 21))
        Lon(2) = CSng(Data(Record, 22))
        Lon(3) = CSng(Data(Record, 23))
        Lon(4) = CSng(Data(Record, 24))

        Lon(1) = Lon(1) * 10
        Lon(3) = Lon(3) * 0.1
        Lon(4) = Lon(4) * 0.01

        ph(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4)

    End Sub
    ''' <summary>
    ''' Five digits in fields 82 to 86 are thousands down to tenths, with the sign in field 81; for
    ''' example "0","1","2","3","4" gives 123.4, or -123.4 when field 81 is "-".
    ''' </summary>
    Private Sub Convert_MV()
        If Data(Record, 82) = "-" Then Exit Sub


        Lon(1) = CSng(Data(Record, 82))
        Lon(2) = CSng(Data(Record, 83))
        Lon(3) = CSng(Data(Record, 84))
        Lon(4) = CSng(Data(Record, 85))
        Lon(5) = CSng(Data(Record, 86))

        Lon(1) = Lon(1) * 1000
        Lon(2) = Lon(2) * 100
        Lon(3) = Lon(3) * 10
        Lon(5) = Lon(5) * 0.1

        mv(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5)

        If Data(Record, 81) = "-" Then
            mv(Record) = mv(Record) * -1
        End If

    End Sub
    ''' <summary>
    ''' Same layout as Convert_MV, one field lower: sign in 139 and digits in 140 to 144.
    ''' </summary>
    Private Sub Convert_ORP()

        If Data(Record, 140) = "-" Then Exit Sub
        ' An empty field 140 is also treated as no reading, because CSng would fail on an empty
        ' string.
        If Data(Record, 140) = "" Then Exit Sub

        Lon(1) = CSng(Data(Record, 140))
        Lon(2) = CSng(Data(Record, 141))
        Lon(3) = CSng(Data(Record, 142))
        Lon(4) = CSng(Data(Record, 143))
        Lon(5) = CSng(Data(Record, 144))

        Lon(1) = Lon(1) * 1000
        Lon(2) = Lon(2) * 100
        Lon(3) = Lon(3) * 10
        Lon(5) = Lon(5) * 0.1

        orp(Record) = Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5)

        If Data(Record, 139) = "-" Then
            orp(Record) = orp(Record) * -1
        End If

    End Sub
    ''' <summary>
    ''' Probe version, value, type label and units are cleared before decoding, and the GS box is
    ''' disabled, so a record that fails a later check shows no stale type or GS value.
    ''' </summary>
    Private Sub Convert_AUX1()

        PROBE_VER(Record) = Data(Record, 145)
        AUX1(Record) = 0 : AUX1_TYPE.Text = "" : AUX1_TYP(Record) = ""
        AUX1_UNITS(Record) = ""

        AUX1_GS_BOX_Label.Enabled = False
        AUX1_GS_BOX.Enabled = False
        AUX1_GS_BOX.Text = ""
        ' GS_U is shared with Convert_AUX2, and each method resets it so one channel's flag does
        ' not carry into the other.
        GS_U = 0


        If Data(Record, 165) = "1" Then AUX1_TYPE.Text = "Ammonium" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "NH4" : AUX1_UNITS_SHORT = "mg/L"
        If Data(Record, 165) = "2" Then AUX1_TYPE.Text = "Chloride" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "Cl" : AUX1_UNITS_SHORT = "mg/L"
        If Data(Record, 165) = "3" Then AUX1_TYPE.Text = "Fluoride" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = " F" : AUX1_UNITS_SHORT = "mg/L"
        If Data(Record, 165) = "4" Then AUX1_TYPE.Text = "Nitrate" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "NO3" : AUX1_UNITS_SHORT = "mg/L"
        If Data(Record, 165) = "5" Then AUX1_TYPE.Text = "Calcium" : AUX1_UNITS(Record) = "mg/L" : AUX1_TYPE_SHORT = "Ca2" : AUX1_UNITS_SHORT = "mg/L"

        If Data(Record, 165) = "@" Then AUX1_TYPE.Text = "Turbidity" : AUX1_UNITS(Record) = "NTU" : AUX1_TYPE_SHORT = "TURB" : AUX1_UNITS_SHORT = "NTU"

        If Data(Record, 165) = "A" Then AUX1_TYPE.Text = "Chlorophyll" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "Cphl" : AUX1_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 165) = "B" Then AUX1_TYPE.Text = "BGA-PC" : AUX1_UNITS(Record) = "Cells/mL" : AUX1_TYPE_SHORT = "BGA-PC" : AUX1_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 165) = "C" Then AUX1_TYPE.Text = "BGA-PE" : AUX1_UNITS(Record) = "Cells/mL" : AUX1_TYPE_SHORT = "BGA-PE" : AUX1_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 165) = "D" Then AUX1_TYPE.Text = "Rhodamine Wt" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "Rhod" : AUX1_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 165) = "E" Then AUX1_TYPE.Text = "Fluorescein" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "Fcein" : AUX1_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 165) = "F" Then AUX1_TYPE.Text = "Refined Oil" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "R-Oil" : AUX1_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 165) = "G" Then AUX1_TYPE.Text = "CDOM" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "CDOM" : AUX1_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 165) = "H" Then AUX1_TYPE.Text = "Crude Oil" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "C-Oil" : AUX1_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 165) = "I" Then AUX1_TYPE.Text = "Tryptophan" : AUX1_UNITS(Record) = "ug/L" : AUX1_TYPE_SHORT = "TPHAN" : AUX1_UNITS_SHORT = "ug/L" : GS_U = 1


        ' Only probe version 9 in field 145 gets a type label and a value; otherwise AUX1 stays 0
        ' and AUX1_TYP stays empty.
        If PROBE_VER(Record) <> "9" Then Exit Sub

        ' The combined label, for example "Chloride (mg/L)", is set even when the checks below
        ' then exit without a value.
        AUX1_TYP(Record) = AUX1_TYPE.Text + " (" + AUX1_UNITS(Record) + ")"

        ' On these exits AUX1 stays 0 and AUX1_OUT keeps whatever text it already had.
        If Data(Record, 163) = "" Then Exit Sub
        If Data(Record, 164) = "3" Then Exit Sub
        GroupBox10.Enabled = True

        ' Fields 158 to 163 are six digits, from hundred-thousands down to ones.
        Lon(1) = CSng(Data(Record, 158))
        Lon(2) = CSng(Data(Record, 159))
        Lon(3) = CSng(Data(Record, 160))
        Lon(4) = CSng(Data(Record, 161))
        Lon(5) = CSng(Data(Record, 162))
        Lon(6) = CSng(Data(Record, 163))

        Lon(1) = Lon(1) * 100000
        Lon(2) = Lon(2) * 10000
        Lon(3) = Lon(3) * 1000
        Lon(4) = Lon(4) * 100
        Lon(5) = Lon(5) * 10

        ' Field 164 holds both sign and resolution: 4 to 6 mean negative, 1 and 5 mean tenths, 2
        ' and 6 mean hundredths, and 3 has already caused an exit above.
        Neg_FLAG = 1
        If Data(Record, 164) > 3 Then
            Neg_FLAG = -1
        End If

        ' For example, digits 0,0,1,2,3,4 with field 164 = "5" give 1234 × -1 = -1234, which
        ' becomes -123.4 after the division below and is shown as "-123.4 mg/L".
        AUX1(Record) = (Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)) * Neg_FLAG

        ' The whole-number text is written first and replaced by one of the blocks below when a
        ' decimal resolution applies.
        AUX1_OUT.Text = Format(AUX1(Record), "###,##0") + " " + AUX1_UNITS(Record)

        If Data(Record, 164) = "1" Or Data(Record, 164) = "5" Then   'Resolution = 0.1
            AUX1(Record) = AUX1(Record) / 10
            AUX1_OUT.Text = Format(AUX1(Record), "###,##0.0") + " " + AUX1_UNITS(Record)
        End If

        If Data(Record, 164) = "2" Or Data(Record, 164) = "6" Then  'Resolution = 0.01
            AUX1(Record) = AUX1(Record) / 100
            AUX1_OUT.Text = Format(AUX1(Record), "###,##0.00") + " " + AUX1_UNITS(Record)
        End If


        ' GS is shown only for codes A to I, on meters above version 5 with S_W above 406. AUX1
        ' uses GS_Data columns 0 and 1, and the box text is built from GS after the Convert_GS_2DP
        ' call.
        If METER_VER > 5 And GS_U = 1 And S_W > 406 Then   'Version > 5 and sW > 406
            AUX1_GS_BOX_Label.Enabled = True
            AUX1_GS_BOX.Enabled = True
            GS_L = GS_Data(Record, 0)
            GS_H = GS_Data(Record, 1)
            Convert_GS_2DP()

            AUX1_GS_BOX.Text = " x" + CStr(GS)

        End If


    End Sub
    ''' <summary>
    ''' Mirrors Convert_AUX1 for the second channel: type code in field 191, digits in 184 to 189,
    ''' sign and resolution in 190, GroupBox11, and GS_Data columns 2 and 3. It also reads the probe
    ''' version from field 145.
    ''' </summary>
    Private Sub Convert_AUX2()

        PROBE_VER(Record) = Data(Record, 145)
        AUX2(Record) = 0 : AUX2_TYPE.Text = "" : AUX2_UNITS(Record) = "" : AUX2_TYP(Record) = ""

        AUX2_GS_BOX_Label.Enabled = False
        AUX2_GS_BOX.Enabled = False
        AUX2_GS_BOX.Text = ""
        ' Reset again so the GS decision depends only on this channel's type code.
        GS_U = 0

        If Data(Record, 191) = "1" Then AUX2_TYPE.Text = "Ammonium" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "NH4" : AUX2_UNITS_SHORT = "mg/L"
        If Data(Record, 191) = "2" Then AUX2_TYPE.Text = "Chloride" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "Cl" : AUX2_UNITS_SHORT = "mg/L"
        If Data(Record, 191) = "3" Then AUX2_TYPE.Text = "Fluoride" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = " F" : AUX2_UNITS_SHORT = "mg/L"
        If Data(Record, 191) = "4" Then AUX2_TYPE.Text = "Nitrate" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "NO3" : AUX2_UNITS_SHORT = "mg/L"
        If Data(Record, 191) = "5" Then AUX2_TYPE.Text = "Calcium" : AUX2_UNITS(Record) = "mg/L" : AUX2_TYPE_SHORT = "Ca2" : AUX2_UNITS_SHORT = "mg/L"

        If Data(Record, 191) = "@" Then AUX2_TYPE.Text = "Turbidity" : AUX2_UNITS(Record) = "NTU" : AUX2_TYPE_SHORT = "TURB" : AUX2_UNITS_SHORT = "NTU"

        If Data(Record, 191) = "A" Then AUX2_TYPE.Text = "Chlorophyll" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "Cphl" : AUX2_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 191) = "B" Then AUX2_TYPE.Text = "BGA-PC" : AUX2_UNITS(Record) = "Cells/mL" : AUX2_TYPE_SHORT = "BGA-PC" : AUX2_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 191) = "C" Then AUX2_TYPE.Text = "BGA-PE" : AUX2_UNITS(Record) = "Cells/mL" : AUX2_TYPE_SHORT = "BGA-PE" : AUX2_UNITS_SHORT = "C/mL" : GS_U = 1
        If Data(Record, 191) = "D" Then AUX2_TYPE.Text = "Rhodamine Wt" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "Rhod" : AUX2_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 191) = "E" Then AUX2_TYPE.Text = "Fluorescein" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "Fcein" : AUX2_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 191) = "F" Then AUX2_TYPE.Text = "Refined Oil" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "R-Oil" : AUX2_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 191) = "G" Then AUX2_TYPE.Text = "CDOM" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "CDOM" : AUX2_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 191) = "H" Then AUX2_TYPE.Text = "Crude Oil" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "C-Oil" : AUX2_UNITS_SHORT = "ug/L" : GS_U = 1
        If Data(Record, 191) = "I" Then AUX2_TYPE.Text = "Tryptophan" : AUX2_UNITS(Record) = "ug/L" : AUX2_TYPE_SHORT = "TPHAN" : AUX2_UNITS_SHORT = "ug/L" : GS_U = 1

        ' As for AUX1, only probe version 9 gets a label and a value.
        If PROBE_VER(Record) <> "9" Then Exit Sub

        AUX2_TYP(Record) = AUX2_TYPE.Text + " (" + AUX2_UNITS(Record) + ")"

        ' An empty last digit field or a code of 3 ends decoding with AUX2 at 0 and AUX2_OUT
        ' unchanged.
        If Data(Record, 189) = "" Then Exit Sub
        If Data(Record, 190) = "3" Then Exit Sub
        GroupBox11.Enabled = True

        Lon(1) = CSng(Data(Record, 184))
        Lon(2) = CSng(Data(Record, 185))
        Lon(3) = CSng(Data(Record, 186))
        Lon(4) = CSng(Data(Record, 187))
        Lon(5) = CSng(Data(Record, 188))
        Lon(6) = CSng(Data(Record, 189))

        Lon(1) = Lon(1) * 100000
        Lon(2) = Lon(2) * 10000
        Lon(3) = Lon(3) * 1000
        Lon(4) = Lon(4) * 100
        Lon(5) = Lon(5) * 10

        Neg_FLAG = 1
        ' A code above 3 means negative; for example 6 gives a negative value shown with two
        ' decimals.
        If Data(Record, 190) > 3 Then
            Neg_FLAG = -1
        End If

        AUX2(Record) = (Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)) * Neg_FLAG

        AUX2_OUT.Text = Format(AUX2(Record), "###,##0") + " " + AUX2_UNITS(Record)

        If Data(Record, 190) = "1" Or Data(Record, 190) = "5" Then   'Resolution = 0.1
            AUX2(Record) = AUX2(Record) / 10
            AUX2_OUT.Text = Format(AUX2(Record), "###,##0.0") + " " + AUX2_UNITS(Record)
        End If

        If Data(Record, 190) = "2" Or Data(Record, 190) = "6" Then  'Resolution = 0.01
            AUX2(Record) = AUX2(Record) / 100
            AUX2_OUT.Text = Format(AUX2(Record), "###,##0.00") + " " + AUX2_UNITS(Record)
        End If


        ' Same GS conditions as AUX1, but reading GS_Data columns 2 and 3.
        If METER_VER > 5 And GS_U = 1 And S_W > 406 Then   'Version > 5 and sW > 406
            AUX2_GS_BOX_Label.Enabled = True
            AUX2_GS_BOX.Enabled = True
            GS_L = GS_Data(Record, 2)
            GS_H = GS_Data(Record, 3)
            Convert_GS_2DP()

            AUX2_GS_BOX.Text = " x" + CStr(GS)

        End If


    End Sub
End Class
