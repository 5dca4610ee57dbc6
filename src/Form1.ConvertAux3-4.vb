' Decodes the third and fourth auxiliary sensor channels of the current record in Data(Record,
' ...) into numeric values, labels and on-screen text. Each routine first clears that channel's
' per-record values and controls. It then maps a one-character type code to a name and units, and
' stops early for an older probe version, a missing last digit or status "3". Otherwise it builds
' a signed, decimal-scaled number from six digit fields and may show a multiplier computed by
' Convert_GS_2DP. Lon, Neg_FLAG, GS_U, GS_L, GS_H and GS are shared form-level scratch values that
' each call overwrites.
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Const A As Double = 6375836.6448
    Private Const B As Double = 6354369.181351548

    ''' <summary>
    ''' Fills AUX3, AUX3_UNITS, AUX3_TYP and PROBE_VER at index Record, and fills AUX3_TYPE_SHORT,
    ''' AUX3_UNITS_SHORT and the AUX3 controls, so Record must point at a loaded row of Data before
    ''' the call.
    ''' </summary>
    Private Sub Convert_AUX3()

        ' PROBE_VER is stored before any early exit, so it is recorded even when the channel is
        ' not displayed.
        PROBE_VER(Record) = Data(Record, 145)
        ' Clearing first means an early exit or an unrecognised type code leaves zero and empty
        ' text rather than the previous record's values.
        AUX3(Record) = 0
        AUX3_TYPE.Text = ""
        AUX3_UNITS(Record) = ""
        AUX3_TYP(Record) = ""
        AUX3_GS_BOX_Label.Enabled = False
        AUX3_GS_BOX.Enabled = False
        AUX3_GS_BOX.Text = ""
        GS_U = 0

        ' Each code is tested separately and at most one matches. Codes "1" to "5" and "@" leave
        ' GS_U at 0. Codes "A" to "I" set GS_U to 1, and that later allows the multiplier box to
        ' be shown.
        If Data(Record, 217) = "1" Then
            AUX3_TYPE.Text = "Ammonium"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "NH4"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "2" Then
            AUX3_TYPE.Text = "Chloride"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "Cl"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "3" Then
            AUX3_TYPE.Text = "Fluoride"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = " F"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "4" Then
            AUX3_TYPE.Text = "Nitrate"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "NO3"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "5" Then
            AUX3_TYPE.Text = "Calcium"
            AUX3_UNITS(Record) = "mg/L"
            AUX3_TYPE_SHORT = "Ca2"
            AUX3_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 217) = "@" Then
            AUX3_TYPE.Text = "Turbidity"
            AUX3_UNITS(Record) = "NTU"
            AUX3_TYPE_SHORT = "TURB"
            AUX3_UNITS_SHORT = "NTU"
        End If
        If Data(Record, 217) = "A" Then
            AUX3_TYPE.Text = "Chlorophyll"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "Cphl"
            AUX3_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 217) = "B" Then
            AUX3_TYPE.Text = "BGA-PC"
            AUX3_UNITS(Record) = "Cells/mL"
            AUX3_TYPE_SHORT = "BGA-PC"
            AUX3_UNITS_SHORT = "C/mL"
            GS_U = 1
        End If
        If Data(Record, 217) = "C" Then
            AUX3_TYPE.Text = "BGA-PE"
            AUX3_UNITS(Record) = "Cells/mL"
            AUX3_TYPE_SHORT = "BGA-PE"
            AUX3_UNITS_SHORT = "C/mL"
            GS_U = 1
        End If
        If Data(Record, 217) = "D" Then
            AUX3_TYPE.Text = "Rhodamine Wt"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "Rhod"
            AUX3_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 217) = "E" Then
            AUX3_TYPE.Text = "Fluorescein"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "Fcein"
            AUX3_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 217) = "F" Then
            AUX3_TYPE.Text = "Refined Oil"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "R-Oil"
            AUX3_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 217) = "G" Then
            AUX3_TYPE.Text = "CDOM"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "CDOM"
            AUX3_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 217) = "H" Then
            AUX3_TYPE.Text = "Crude Oil"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "C-Oil"
            AUX3_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 217) = "I" Then
            AUX3_TYPE.Text = "Tryptophan"
            AUX3_UNITS(Record) = "ug/L"
            AUX3_TYPE_SHORT = "TPHAN"
            AUX3_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If

        ' Any of these exits leaves AUX3 at 0, AUX3_TYP empty and GroupBox12 unchanged.
        If PROBE_VER(Record) <> "9" Then Exit Sub 'Old style probe so don't display

        'No Probe connected
        If Data(Record, 215) = "" Then Exit Sub
        'Probe is OFF
        If Data(Record, 216) = "3" Then Exit Sub

        GroupBox12.Enabled = True
        ' For code "@" this gives "Turbidity (NTU)".
        AUX3_TYP(Record) = AUX3_TYPE.Text & " (" & AUX3_UNITS(Record) & ")"
        ' Fields 210 to 215 hold one decimal digit each, most significant first, and the
        ' multiplications below turn them into place values. For example, digits 0,1,2,3,4,5 give
        ' 0+10000+2000+300+40+5 = 12345.
        Lon(1) = Data(Record, 210)
        Lon(2) = Data(Record, 211)
        Lon(3) = Data(Record, 212)
        Lon(4) = Data(Record, 213)
        Lon(5) = Data(Record, 214)
        Lon(6) = Data(Record, 215)
        Lon(1) = Lon(1) * 100000
        Lon(2) = Lon(2) * 10000
        Lon(3) = Lon(3) * 1000
        Lon(4) = Lon(4) * 100
        Lon(5) = Lon(5) * 10
        ' Status "3" has already exited, so statuses 0 to 2 give a positive value and 4 to 6 give
        ' a negative one.
        Neg_FLAG = 1
        If Data(Record, 216) > 3 Then Neg_FLAG = -1
        AUX3(Record) = (Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)) * Neg_FLAG
        ' The whole-number format is written first and is replaced below only when the status
        ' calls for decimals.
        AUX3_OUT.Text = Format(AUX3(Record), "###,##0") & " " & AUX3_UNITS(Record)

        ' Statuses 1 and 5 mean one decimal place and 2 and 6 mean two. For example, 12345 with
        ' status "5" becomes -12345 / 10 = -1234.5 and shows as "-1,234.5".
        If Data(Record, 216) = "1" Or Data(Record, 216) = "5" Then
            AUX3(Record) = AUX3(Record) / 10
            AUX3_OUT.Text = Format(AUX3(Record), "###,##0.0") & " " & AUX3_UNITS(Record)
        End If

        If Data(Record, 216) = "2" Or Data(Record, 216) = "6" Then
            AUX3(Record) = AUX3(Record) / 100
            AUX3_OUT.Text = Format(AUX3(Record), "###,##0.00") & " " & AUX3_UNITS(Record)
        End If

        'Don't display slope if Old Style Probe
        'Don't display slope if no probe detected
        If METER_VER > 5 And GS_U = 1 And S_W > 406 Then
            ' The box is enabled only when METER_VER is above 5, the type code is one of "A" to
            ' "I" and S_W is above 406.
            AUX3_GS_BOX_Label.Enabled = True
            AUX3_GS_BOX.Enabled = True
            ' Columns 4 and 5 of GS_Data belong to this channel. GS_L and GS_H must be set before
            ' Convert_GS_2DP runs, and GS is read only after it returns.
            GS_L = GS_Data(Record, 4)
            GS_H = GS_Data(Record, 5)
            Convert_GS_2DP()
            AUX3_GS_BOX.Text = " x" & GS
        End If
    End Sub

    ''' <summary>
    ''' Mirrors Convert_AUX3 using type code 243, digits 236 to 241, status 242, GroupBox13 and
    ''' GS_Data columns 6 and 7. A change to either routine usually has to be copied to the other.
    ''' Because the two share GS_U, Lon and Neg_FLAG, running one overwrites the other's scratch
    ''' values.
    ''' </summary>
    Private Sub Convert_AUX4()

        PROBE_VER(Record) = Data(Record, 145)
        AUX4(Record) = 0
        AUX4_TYPE.Text = ""
        AUX4_UNITS(Record) = ""
        AUX4_TYP(Record) = ""
        AUX4_GS_BOX_Label.Enabled = False
        AUX4_GS_BOX.Enabled = False
        AUX4_GS_BOX.Text = ""
        GS_U = 0

        ' Same code table as AUX3. An unmatched code leaves the type name and units empty and GS_U
        ' at 0.
        If Data(Record, 243) = "1" Then
            AUX4_TYPE.Text = "Ammonium"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "NH4"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "2" Then
            AUX4_TYPE.Text = "Chloride"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "Cl"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "3" Then
            AUX4_TYPE.Text = "Fluoride"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = " F"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "4" Then
            AUX4_TYPE.Text = "Nitrate"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "NO3"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "5" Then
            AUX4_TYPE.Text = "Calcium"
            AUX4_UNITS(Record) = "mg/L"
            AUX4_TYPE_SHORT = "Ca2"
            AUX4_UNITS_SHORT = "mg/L"
        End If
        If Data(Record, 243) = "@" Then
            AUX4_TYPE.Text = "Turbidity"
            AUX4_UNITS(Record) = "NTU"
            AUX4_TYPE_SHORT = "TURB"
            AUX4_UNITS_SHORT = "NTU"
        End If
        If Data(Record, 243) = "A" Then
            AUX4_TYPE.Text = "Chlorophyll"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "Cphl"
            AUX4_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 243) = "B" Then
            AUX4_TYPE.Text = "BGA-PC"
            AUX4_UNITS(Record) = "Cells/mL"
            AUX4_TYPE_SHORT = "BGA-PC"
            AUX4_UNITS_SHORT = "C/mL"
            GS_U = 1
        End If
        If Data(Record, 243) = "C" Then
            AUX4_TYPE.Text = "BGA-PE"
            AUX4_UNITS(Record) = "Cells/mL"
            AUX4_TYPE_SHORT = "BGA-PE"
            AUX4_UNITS_SHORT = "C/mL"
            GS_U = 1
        End If
        If Data(Record, 243) = "D" Then
            AUX4_TYPE.Text = "Rhodamine Wt"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "Rhod"
            AUX4_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 243) = "E" Then
            AUX4_TYPE.Text = "Fluorescein"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "Fcein"
            AUX4_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 243) = "F" Then
            AUX4_TYPE.Text = "Refined Oil"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "R-Oil"
            AUX4_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 243) = "G" Then
            AUX4_TYPE.Text = "CDOM"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "CDOM"
            AUX4_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 243) = "H" Then
            AUX4_TYPE.Text = "Crude Oil"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "C-Oil"
            AUX4_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If
        If Data(Record, 243) = "I" Then
            AUX4_TYPE.Text = "Tryptophan"
            AUX4_UNITS(Record) = "ug/L"
            AUX4_TYPE_SHORT = "TPHAN"
            AUX4_UNITS_SHORT = "ug/L"
            GS_U = 1
        End If

        ' An early exit leaves AUX4 at 0, AUX4_TYP empty and GroupBox13 unchanged.
        If PROBE_VER(Record) <> "9" Then Exit Sub 'Old style probe so don't display

        ' No Probe connected
        If Data(Record, 241) = "" Then Exit Sub
        'Probe is OFF
        If Data(Record, 242) = "3" Then Exit Sub

        GroupBox13.Enabled = True
        AUX4_TYP(Record) = AUX4_TYPE.Text & " (" & AUX4_UNITS(Record) & ")"
        ' Fields 236 to 241 are digits from the hundred-thousands place down to the units place,
        ' as with AUX3.
        Lon(1) = Data(Record, 236)
        Lon(2) = Data(Record, 237)
        Lon(3) = Data(Record, 238)
        Lon(4) = Data(Record, 239)
        Lon(5) = Data(Record, 240)
        Lon(6) = Data(Record, 241)
        Lon(1) = Lon(1) * 100000
        Lon(2) = Lon(2) * 10000
        Lon(3) = Lon(3) * 1000
        Lon(4) = Lon(4) * 100
        Lon(5) = Lon(5) * 10
        Neg_FLAG = 1
        ' A status above 3 makes the value negative. Status 3 never reaches this point.
        If Data(Record, 242) > 3 Then Neg_FLAG = -1
        AUX4(Record) = (Lon(1) + Lon(2) + Lon(3) + Lon(4) + Lon(5) + Lon(6)) * Neg_FLAG
        AUX4_OUT.Text = Format(AUX4(Record), "###,##0") & " " & AUX4_UNITS(Record)

        If Data(Record, 242) = "1" Or Data(Record, 242) = "5" Then
            AUX4(Record) = AUX4(Record) / 10
            AUX4_OUT.Text = Format(AUX4(Record), "###,##0.0") & " " & AUX4_UNITS(Record)
        End If

        ' Two decimal places: 12345 with status "2" becomes 123.45 and shows as "123.45".
        If Data(Record, 242) = "2" Or Data(Record, 242) = "6" Then
            AUX4(Record) = AUX4(Record) / 100
            AUX4_OUT.Text = Format(AUX4(Record), "###,##0.00") & " " & AUX4_UNITS(Record)
        End If

        'Don't display slope if Old Style Probe
        'Don't display slope if no probe detected
        If METER_VER > 5 And GS_U = 1 And S_W > 406 Then
            AUX4_GS_BOX_Label.Enabled = True
            AUX4_GS_BOX.Enabled = True
            ' Columns 6 and 7 of GS_Data feed Convert_GS_2DP for this channel, and the resulting
            ' GS is shown after "x".
            GS_L = GS_Data(Record, 6)
            GS_H = GS_Data(Record, 7)
            Convert_GS_2DP()
            AUX4_GS_BOX.Text = " x" & GS
        End If
    End Sub

End Class
