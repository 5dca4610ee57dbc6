Imports System.Threading
Imports System.IO
Imports System.IO.Ports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
  Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

  Friend WithEvents AUX4_P3_Label As System.Windows.Forms.Label
  Friend WithEvents AUX4_OUT As System.Windows.Forms.TextBox
  Friend WithEvents Label47 As System.Windows.Forms.Label
  Friend WithEvents AUX4_P1 As System.Windows.Forms.TextBox
  Friend WithEvents Label48 As System.Windows.Forms.Label
  Friend WithEvents AUX4_CheckBox As System.Windows.Forms.CheckBox
  Friend WithEvents AUX4_P2 As System.Windows.Forms.TextBox
  Friend WithEvents Label49 As System.Windows.Forms.Label
  Friend WithEvents AUX4_TYPE As System.Windows.Forms.TextBox
  Friend WithEvents Label50 As System.Windows.Forms.Label
  Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
  Friend WithEvents AUX5_P3 As System.Windows.Forms.TextBox
  Friend WithEvents AUX5_P3_Label As System.Windows.Forms.Label
  Friend WithEvents AUX5_OUT As System.Windows.Forms.TextBox
  Friend WithEvents Label52 As System.Windows.Forms.Label
  Friend WithEvents AUX5_P1 As System.Windows.Forms.TextBox
  Friend WithEvents Label53 As System.Windows.Forms.Label
  Friend WithEvents AUX5_CheckBox As System.Windows.Forms.CheckBox
  Friend WithEvents AUX5_P2 As System.Windows.Forms.TextBox
  Friend WithEvents Label54 As System.Windows.Forms.Label
  Friend WithEvents AUX5_TYPE As System.Windows.Forms.TextBox
  Friend WithEvents Label55 As System.Windows.Forms.Label
  Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
  Friend WithEvents AUX6_P3 As System.Windows.Forms.TextBox
  Friend WithEvents AUX6_P3_Label As System.Windows.Forms.Label
  Friend WithEvents AUX6_OUT As System.Windows.Forms.TextBox
  Friend WithEvents Label57 As System.Windows.Forms.Label
  Friend WithEvents AUX6_P1 As System.Windows.Forms.TextBox
  Friend WithEvents Label58 As System.Windows.Forms.Label
  Friend WithEvents AUX6_CheckBox As System.Windows.Forms.CheckBox
  Friend WithEvents AUX6_P2 As System.Windows.Forms.TextBox
  Friend WithEvents Label59 As System.Windows.Forms.Label
  Friend WithEvents AUX6_TYPE As System.Windows.Forms.TextBox
  Friend WithEvents Label60 As System.Windows.Forms.Label
  Friend WithEvents Spanish_Button As System.Windows.Forms.RadioButton
  Friend WithEvents Ammonia_Checkbox As System.Windows.Forms.CheckBox
  Friend WithEvents AUX7_OUT As System.Windows.Forms.TextBox
  Friend WithEvents Label61 As System.Windows.Forms.Label
  Friend WithEvents Label64 As System.Windows.Forms.Label
  Friend WithEvents Label63 As System.Windows.Forms.Label
  Friend WithEvents Equipment_box As System.Windows.Forms.GroupBox
  Friend WithEvents pH10_cal_box As System.Windows.Forms.TextBox
  Friend WithEvents Label62 As System.Windows.Forms.Label
  Friend WithEvents EC_cal_value_box As System.Windows.Forms.TextBox
  Friend WithEvents AUX1_P3 As System.Windows.Forms.TextBox
  Friend WithEvents AUX1_GS_BOX As System.Windows.Forms.TextBox
  Friend WithEvents AUX1_GS_BOX_Label As System.Windows.Forms.Label
  Friend WithEvents AUX2_GS_BOX As System.Windows.Forms.TextBox
  Friend WithEvents AUX2_GS_BOX_Label As System.Windows.Forms.Label
  Friend WithEvents AUX3_GS_BOX As System.Windows.Forms.TextBox
  Friend WithEvents AUX3_GS_BOX_Label As System.Windows.Forms.Label
  Friend WithEvents AUX4_GS_BOX As System.Windows.Forms.TextBox
  Friend WithEvents AUX4_GS_BOX_Label As System.Windows.Forms.Label
  Friend WithEvents AUX5_GS_BOX As System.Windows.Forms.TextBox
  Friend WithEvents AUX5_GS_BOX_Label As System.Windows.Forms.Label
  Friend WithEvents AUX6_GS_BOX As System.Windows.Forms.TextBox
  Friend WithEvents AUX6_GS_BOX_Label As System.Windows.Forms.Label
  Friend WithEvents Probe_type_box As System.Windows.Forms.TextBox
  Friend WithEvents Label72 As System.Windows.Forms.Label
  Friend WithEvents Probe_details_box As System.Windows.Forms.TextBox
  Friend WithEvents Meter_details_box As System.Windows.Forms.TextBox
  Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
  ''' <summary>
  ''' Setting Value outside Minimum..Maximum throws ArgumentOutOfRangeException. Any value computed
  ''' from a record count has to fall inside the range set beforehand.
  ''' </summary>
  Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
  Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  ''' <summary>
  ''' A Windows Forms Timer raises Tick on the UI thread, and only while that thread is pumping
  ''' messages. Any long blocking read on the UI thread holds back every tick until it returns.
  ''' </summary>
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Button1 As System.Windows.Forms.Button
  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

#End Region



  Dim Uploading As Single            'Uploading=1 when uploading, Uploading=0 otherwise
  Dim Cancel_Flag As Single          'flag to cancel operations if stop button is clicked
  Dim port_flag As Integer           'Serial port is closed if port_flag=0, open if port_flag=1
  Dim res_count As Integer           'Counters for subroutine MTCOUNT
  Dim aux1_count As Integer
  Dim aux2_count As Integer
  Dim aux3_count As Integer
  Dim aux4_count As Integer
  Dim aux5_count As Integer
  Dim aux6_count As Integer
  Dim aux7_count As Integer
  Dim data_filename As String
  Dim Filecount As Integer
  Dim S_W As Integer                 'Probe slope (IA) & intercept (IO) words
  ''' <summary>
  ''' All three are Byte. Storing a result above 255 in any of them throws OverflowException while
  ''' integer overflow checking is on, which is the VB.NET default.
  ''' </summary>
  Dim GS_L, GS_H, GS_U As Byte     'Low, High, and total groundscan baud rate selection bits
  Dim GS As Single                   'Groundscan flag, GS=1 in groundscan mode, GS=0 not in GS mode
  Dim Neg_FLAG As Single             '=1 if data is negative, =0 if data is positive
  ''' <summary>
  ''' In VB.NET one As clause gives its type to every name in the comma list, so B2, B3 and B7 are
  ''' all Double. The same holds for every comma list in these declarations.
  ''' </summary>
  Dim B2, B3, B7 As Double           'Variables used in the UTM conversion (map_to_UTM)
  Dim C7 As String
  Dim F7, F9, F11, F13 As Double
  Dim E16, F16, G16, H16, I16 As Double
  Dim E19, F19 As Double
  Dim E22, F22, G22, H22 As Double
  Dim E25 As Double
  Dim E28, F28, H28, I28, J28 As Double
  Dim E31, F31, G31, H31, I31, J31 As Double
  Dim E34, F34, H34, I34 As Double
  Dim UTMref As String               'UTM reference code output to UTM_BOX.Text
  Dim LAT_DEG() As Double            'Latitude array in degree format
  Dim LON_DEG() As Double            'Longitude array in degree format
  Dim LAT_FRAC() As Double           'Latitude array in fractional format
  Dim LON_FRAC() As Double           'Longitude array in fractional format
  Dim LAT_DP As Double               'Latitude variable for UTM calc
  Dim LON_DP As Double               'Longitude variable for UTM calc
  Dim fix_flag As Integer            'Flag to identify in configuration includes GPS
  'Main data arrays for pro's water quality meter
  Dim avg_temp, avg_baro, avg_depth, avg_turb, avg_ph, avg_mv, avg_orp, avg_do, avg_ec, avg_res, avg_tds, avg_sal, avg_ssg As Double
  Dim avg_aux1, avg_aux2, avg_aux3, avg_aux4, avg_aux5, avg_aux6, avg_aux7 As Double
  ''' <summary>
  ''' Each reading array is declared without a size, so it stays Nothing until it is ReDim'd.
  ''' Indexing one before that throws NullReferenceException.
  ''' </summary>
  Dim temp() As Double
  Dim turb() As Double
  Dim baro() As Double
  Dim depth() As Double
  Dim ph() As Double
  Dim dox() As Double
  Dim sal() As Double
  Dim ssg() As Double
  Dim orp() As Double
  Dim mv() As Double
  Dim ec() As Double
  Dim res() As Double
  Dim tds() As Double
  Dim AUX1() As Double
  Dim AUX2() As Double
  Dim AUX3() As Double
  Dim AUX4() As Double
  Dim AUX5() As Double
  Dim AUX6() As Double
  Dim AUX7() As Double
  ''' <summary>
  ''' Like the reading arrays, the AUX type and unit arrays stay Nothing until they are sized.
  ''' </summary>
  Dim AUX1_TYP() As String
  Dim AUX2_TYP() As String
  Dim AUX3_TYP() As String
  Dim AUX4_TYP() As String
  Dim AUX5_TYP() As String
  Dim AUX6_TYP() As String
  Dim AUX1_TYPE_SHORT As String
  Dim AUX2_TYPE_SHORT As String
  Dim AUX3_TYPE_SHORT As String
  Dim AUX4_TYPE_SHORT As String
  Dim AUX5_TYPE_SHORT As String
  Dim AUX6_TYPE_SHORT As String
  Dim AUX1_UNITS_SHORT As String
  Dim AUX2_UNITS_SHORT As String
  Dim AUX3_UNITS_SHORT As String
  Dim AUX4_UNITS_SHORT As String
  Dim AUX5_UNITS_SHORT As String
  Dim AUX6_UNITS_SHORT As String
  Dim AUX1_UNITS() As String
  Dim AUX2_UNITS() As String
  Dim AUX3_UNITS() As String
  Dim AUX4_UNITS() As String
  Dim AUX5_UNITS() As String
  Dim AUX6_UNITS() As String
  'Variables for meter and probe groups of bytes for a memory dump
  'Variables MFW and MSN hold the meter firmware and serial number bytes
  Dim MFW() As Byte
  ''' <summary>
  ''' Nothing until sized. The same applies to MFW above.
  ''' </summary>
  Dim MSN() As Byte
  Dim temp_high As Integer
  Dim temp_low As Integer
  Dim baro_high As Integer
  Dim baro_low As Integer
  Dim turb_high As Integer
  Dim turb_low As Integer
  Dim depth_high As Integer
  Dim depth_low As Integer
  Dim ph_high As Integer
  Dim ph_low As Integer
  Dim mv_high As Integer
  Dim mv_low As Integer
  Dim orp_high As Integer
  Dim orp_low As Integer
  Dim do_high As Integer
  Dim do_low As Integer
  Dim ec_high As Integer
  Dim ec_low As Integer
  Dim res_high As Integer
  Dim res_low As Integer
  Dim tds_high As Integer
  Dim tds_low As Integer
  Dim sal_high As Integer
  Dim sal_low As Integer
  Dim ssg_high As Integer
  Dim ssg_low As Integer
  Dim AUX1_low As Integer
  Dim AUX1_high As Integer
  Dim AUX2_low As Integer
  Dim AUX2_high As Integer
  Dim AUX3_low As Integer
  Dim AUX3_high As Integer
  Dim AUX4_low As Integer
  Dim AUX4_high As Integer
  Dim AUX5_low As Integer
  Dim AUX5_high As Integer
  Dim AUX6_low As Integer
  Dim AUX6_high As Integer
  Dim AUX7_low As Integer
  Dim AUX7_high As Integer
  Dim badge As Integer
  Dim total_records As Integer
  Dim METER_VER As Integer
  ''' <summary>
  ''' Nothing until sized, like the other unsized arrays.
  ''' </summary>
  Dim PROBE_VER() As String
  Dim TOTAL_MEM As Integer
  Dim SENT_LENGTH As Integer
  Dim GS_LENGTH As Integer
  'Misc variables
  Dim Decade As String               'Variable for the year 20XX
  Dim sp As String                   'Text string for spacing data
  Dim com_port As Integer            'Com port integer output from radio buttons
  Dim temp_record As Integer         'Temporary counter
  Dim text_out, text_in As String      'Text transmitted and received by the serial port
  Dim CharX, CharY As String           'Temporary string holders
  Dim xx As Integer                    'Temporary counters
  ''' <summary>
  ''' yy, Fx and Fy are all Single, while xx above is Integer.
  ''' </summary>
  Dim yy, Fx, Fy As Single
  Dim Pos_format As String           'Flag which defines whether the lat-lon output is dd.dd or dd.mm.mm
  ''' <summary>
  ''' Single holds whole numbers exactly only up to 16,777,216 (2^24). A larger record count would
  ''' be rounded.
  ''' </summary>
  Dim Maxrecord As Single            'Total # of pts., Max_record Subroutine
  Dim Max_d4, Max_d3, Max_d2, Max_d1 As String 'Temporary data holders for Maxrecord subroutine
  ''' <summary>
  ''' Inside this class the name Year means this String field and hides the Visual Basic runtime
  ''' function Year(). The runtime function has to be called as DateAndTime.Year.
  ''' </summary>
  Dim Year As String               'Variable for year
  ''' <summary>
  ''' Hides the runtime function Day() in the same way. Call DateAndTime.Day to get the day of a
  ''' date.
  ''' </summary>
  Dim Day As String                'Variable for day from jan 1, 1980
  ''' <summary>
  ''' Hides the runtime function Month() in the same way. Call DateAndTime.Month to get the month of
  ''' a date.
  ''' </summary>
  Dim Month As String              'Variable for current month of last calibration
  Dim Temp1 As Double                'Temporary variables
  Dim Temp2 As Double
  Dim Temp3 As Double
  ''' <summary>
  ''' Also a Single, so record numbers above 16,777,216 can no longer all be told apart.
  ''' </summary>
  Dim Record As Single               'Current record #
  Dim Digilat() As Double            'Latitude array in double data type for COM1 data
  Dim Digilon() As Double            'Longitude array in double data type for COM1 data
  ''' <summary>
  ''' Single keeps about 7 significant digits. Near 51 degrees the gap between neighbouring values
  ''' is about 3.8E-06 degree, roughly 0.4 m of latitude. Near 180 degrees of longitude the gap is
  ''' about 1.5E-05 degree.
  ''' </summary>
  Dim Lat() As Single                'Latitude array in single data type for COM1 data
  Dim Lon() As Single                'longitude array in single data type for COM1 data
  Dim Lathemi As String            'Latitude hemisphere (N or S) for COM1 data
  Dim Lonhemi As String            'Longitude hemisphere (E or W) for COM1 data
  ''' <summary>
  ''' Nothing until sized. On this two-dimensional array, ReDim Preserve can change only the last
  ''' dimension, so trying to grow the first dimension while keeping the data fails.
  ''' </summary>
  Dim Data(,) As String            'Data array used as the text output file for meter data
  ''' <summary>
  ''' Each element is a Byte from 0 to 255. The ReDim Preserve rule for Data applies here too.
  ''' </summary>
  Dim GS_Data(,) As Byte            'Data array used as text output file for GS data
  Dim M As Double                    'Meridonial arc (see UTM conversion routines)
  Dim P As Double                    'UTM conversion variables
  Dim sum As Double
  Dim diff As Double
  Dim LAMBDA0 As Double              'Conversion constants for UTM conversion factors
  Dim PHI0 As Double
  Dim E0 As Double
  Dim N0 As Double
  Dim x1 As Double
  Dim y1 As Double
  Dim x2 As Double
  Dim y2 As Double
  Dim xS2 As String
  Dim yS2 As String
  Dim x As Double
  Dim y As Double
  Dim old_phi As Double              'UTM conversion variables
  Dim phi As Double
  Dim nu As Double
  Dim rho As Double
  Dim eta2 As Double
  'Reference ellipsoid definitions and UTM constants
  Const F0 = 0.9996                'Scale factor on the central meridian
  ''' <summary>
  ''' Worked out from A and B as (A² − B²) / A², about (6375836.6448² − 6354369.18135²) /
  ''' 6375836.6448² ≈ 0.00672267. Nothing recomputes it, so it has to be updated by hand whenever A
  ''' or B changes.
  ''' </summary>
  Const e2 = 0.006722670021691496  'Eccentricity squared
  ''' <summary>
  ''' Equals n × n, about 0.00168634² ≈ 2.8437E-06. Keep it in step with n.
  ''' </summary>
  Const n2 = 2.8437447563007176E-06 'n-squared
  ''' <summary>
  ''' Equals n × n × n ≈ 4.7955E-09. Keep it in step with n and n2.
  ''' </summary>
  Const n3 = 4.7955223541792146E-09 ' n-cubed
  ''' <summary>
  ''' Rounded to 11 decimal places, so results computed with it can differ in the last digits from
  ''' results computed with Math.PI.
  ''' </summary>
  Const PI = 3.14159265359         'Value of pi (180 degrees)
  Dim Latitude As Double             'Latitude in degree format
  Dim Longitude As Double            'Longitude in degree format
  Dim Gridnorth As Double            'UTM northing
  Dim Grideast As Double             'UTM easting
  Dim Gridref As String            'UTM reference output for UTM_BOX.text
  Dim I() As Double                  'Returned values for LL2UTM & UTM2LL functions and for DMS function
  ''' <summary>
  ''' Nothing until filled. Looking up a code before then throws NullReferenceException.
  ''' </summary>
  Dim NatGridCodes(,) As String    'NatGridCodes contains the UTM column, row values
  Dim Filesaved As Integer           'Flag identifying if a file is currently saved or if it is new
  Dim Filename As String           'Current filename, Filename=FILE_NAME_BOX.Text


End Class
