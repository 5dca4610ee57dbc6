' Sets up the form's shared record arrays and Ordnance Survey square table when the form loads,
' and asks about unsaved data when it closes. Load marks the data as saved, so closing before
' anything changes the Filesaved flag skips the prompt.
#Region "Imports"
Imports System.IO.Ports
Imports System.Threading
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Menu Stuff "
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a zero flag calls DATA_NOT_SAVED; any other value lets the form close without
        ' asking.
        If Filesaved = 0 Then
            Call DATA_NOT_SAVED()
        End If
        On Error Resume Next

    End Sub

#End Region

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Filesaved = 1
        ' Both counters start at -1, one below the first array index 0.
        Maxrecord = -1.0F
        Filecount = -1
        ' Room for every record index the meter can send (0 to 10000) before any array is used.
        ReDim Data(10000, 322), GS_Data(10000, 80)
        ' Each per-reading array has the same upper bound as Data's first dimension, so one record
        ' index reaches the same row in all of them.
        ReDim temp(10000), turb(10000), baro(10000), depth(10000), ph(10000), dox(10000), sal(10000), ssg(10000), orp(10000), mv(10000), ec(10000), res(10000), tds(10000)
        ReDim AUX1(10000), AUX2(10000), AUX3(10000), AUX4(10000), AUX5(10000), AUX6(10000), AUX7(10000)
        ReDim AUX1_TYP(10000), AUX2_TYP(10000), AUX3_TYP(10000), AUX4_TYP(10000), AUX5_TYP(10000), AUX6_TYP(10000)
        ReDim AUX1_UNITS(10000), AUX2_UNITS(10000), AUX3_UNITS(10000), AUX4_UNITS(10000), AUX5_UNITS(10000), AUX6_UNITS(10000)
        ReDim PROBE_VER(10000), Digilat(10000), Digilon(10000), LAT_DEG(10000), LAT_FRAC(10000), LON_DEG(10000), LON_FRAC(10000)
        ReDim MFW(3), MSN(9), Lat(8), Lon(9)
        ' The Ordnance Survey's 100 km squares: the row is the northing's 100 km digit, the column
        ' the easting's, as grid_to_os_ref looks them up.
        Dim squares() As String = Split("SV SW SX SY SZ TV TW SQ SR SS ST SU TQ TR SL SM SN SO SP TL TM SF SG SH SJ SK TF TG SA SB SC SD SE TA TB " & _
            "NV NW NX NY NZ OV OW NQ NR NS NT NU OQ OR NL NM NN NO NP OL OM NF NG NH NJ NK OF OG NA NB NC ND NE OA OB")
        ReDim NatGridCodes(9, 6)
        ' Integer division and Mod fill 10 rows of 7 in order; for example xx = 8 gives row 1,
        ' column 1, which holds "SR".
        For xx = 0 To 69
            NatGridCodes(xx \ 7, xx Mod 7) = squares(xx)
        Next
        On Error Resume Next

    End Sub


End Class
