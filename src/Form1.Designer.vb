Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.UPLOAD = New System.Windows.Forms.Button
        Me.SAVE_GOOGLE = New System.Windows.Forms.Button
        Me.SAVE_EXCEL = New System.Windows.Forms.Button
        Me.SAVE_RAW_DATA = New System.Windows.Forms.Button
        Me.SAVE_AS_TEXT = New System.Windows.Forms.Button
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.OPEN_FILE = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckAllBox = New System.Windows.Forms.CheckBox
        Me.BARO_CheckBox = New System.Windows.Forms.CheckBox
        Me.TEMP_CheckBox = New System.Windows.Forms.CheckBox
        Me.TURB_CHECKBOX = New System.Windows.Forms.CheckBox
        Me.PH_CheckBox = New System.Windows.Forms.CheckBox
        Me.DO_Checkbox = New System.Windows.Forms.CheckBox
        Me.RES_CheckBox = New System.Windows.Forms.CheckBox
        Me.EC_CheckBox = New System.Windows.Forms.CheckBox
        Me.SSG_CheckBox = New System.Windows.Forms.CheckBox
        Me.SAL_CheckBox = New System.Windows.Forms.CheckBox
        Me.TDS_CheckBox = New System.Windows.Forms.CheckBox
        Me.OSGB_CheckBox = New System.Windows.Forms.CheckBox
        Me.ALT_CheckBox = New System.Windows.Forms.CheckBox
        Me.LON_CheckBox = New System.Windows.Forms.CheckBox
        Me.LAT_CheckBox = New System.Windows.Forms.CheckBox
        Me.MV_CheckBox = New System.Windows.Forms.CheckBox
        Me.ORP_CheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Depth_CheckBox = New System.Windows.Forms.CheckBox
        Me.UTM_CheckBox = New System.Windows.Forms.CheckBox
        Me.AUX1_CheckBox = New System.Windows.Forms.CheckBox
        Me.AUX2_CheckBox = New System.Windows.Forms.CheckBox
        Me.AUX3_CheckBox = New System.Windows.Forms.CheckBox
        Me.AUX4_CheckBox = New System.Windows.Forms.CheckBox
        Me.AUX5_CheckBox = New System.Windows.Forms.CheckBox
        Me.AUX6_CheckBox = New System.Windows.Forms.CheckBox
        Me.Spanish_Button = New System.Windows.Forms.RadioButton
        Me.French_Button = New System.Windows.Forms.RadioButton
        Me.German_Button = New System.Windows.Forms.RadioButton
        Me.English_Button = New System.Windows.Forms.RadioButton
        Me.Ammonia_Checkbox = New System.Windows.Forms.CheckBox
        Me.Equipment_box = New System.Windows.Forms.GroupBox
        Me.Probe_type_box = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Probe_details_box = New System.Windows.Forms.TextBox
        Me.Meter_details_box = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip8 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip9 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FILE_NAME_BOX = New System.Windows.Forms.TextBox
        Me.TURB_RANGE_CAL_DATE_BOX = New System.Windows.Forms.TextBox
        Me.TURB_ZERO_CAL_DATE_BOX = New System.Windows.Forms.TextBox
        Me.PH4_CAL_BOX = New System.Windows.Forms.TextBox
        Me.DO_CAL_100_BOX = New System.Windows.Forms.TextBox
        Me.DO_ZERO_CAL_BOX = New System.Windows.Forms.TextBox
        Me.EC_NOTE_BOX = New System.Windows.Forms.TextBox
        Me.EC_CAL_BOX = New System.Windows.Forms.TextBox
        Me.OSGB_BOX = New System.Windows.Forms.TextBox
        Me.PH7_CAL_BOX = New System.Windows.Forms.TextBox
        Me.DD_DD_BUTTON = New System.Windows.Forms.RadioButton
        Me.DD_MM_BUTTON = New System.Windows.Forms.RadioButton
        Me.ORP_CAL_BOX = New System.Windows.Forms.TextBox
        Me.UTM_BOX = New System.Windows.Forms.TextBox
        Me.AUX1_P1 = New System.Windows.Forms.TextBox
        Me.AUX1_P2 = New System.Windows.Forms.TextBox
        Me.AUX2_P3 = New System.Windows.Forms.TextBox
        Me.AUX2_P1 = New System.Windows.Forms.TextBox
        Me.AUX2_P2 = New System.Windows.Forms.TextBox
        Me.AUX3_P3 = New System.Windows.Forms.TextBox
        Me.AUX3_P1 = New System.Windows.Forms.TextBox
        Me.AUX3_P2 = New System.Windows.Forms.TextBox
        Me.AUX4_P3 = New System.Windows.Forms.TextBox
        Me.AUX4_P1 = New System.Windows.Forms.TextBox
        Me.AUX4_P2 = New System.Windows.Forms.TextBox
        Me.AUX5_P3 = New System.Windows.Forms.TextBox
        Me.AUX5_P1 = New System.Windows.Forms.TextBox
        Me.AUX5_P2 = New System.Windows.Forms.TextBox
        Me.AUX6_P3 = New System.Windows.Forms.TextBox
        Me.AUX6_P1 = New System.Windows.Forms.TextBox
        Me.AUX6_P2 = New System.Windows.Forms.TextBox
        Me.pH10_cal_box = New System.Windows.Forms.TextBox
        Me.EC_cal_value_box = New System.Windows.Forms.TextBox
        Me.AUX1_P3 = New System.Windows.Forms.TextBox
        Me.AUX1_GS_BOX = New System.Windows.Forms.TextBox
        Me.AUX2_GS_BOX = New System.Windows.Forms.TextBox
        Me.AUX3_GS_BOX = New System.Windows.Forms.TextBox
        Me.AUX4_GS_BOX = New System.Windows.Forms.TextBox
        Me.AUX5_GS_BOX = New System.Windows.Forms.TextBox
        Me.AUX6_GS_BOX = New System.Windows.Forms.TextBox
        Me.MV_BOX = New System.Windows.Forms.TextBox
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DEPTH_BOX = New System.Windows.Forms.TextBox
        Me.Depth_Label = New System.Windows.Forms.Label
        Me.BARO_BOX = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TEMP_BOX = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TURB_BOX = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PH_BOX = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.ORP_BOX = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.DO_BOX = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.RES_BOX = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.EC_BOX = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.AUX7_OUT = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.SSG_BOX = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.SAL_BOX = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TDS_BOX = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.ALT_BOX = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.LON_BOX = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.LAT_BOX = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.AUX1_GS_BOX_Label = New System.Windows.Forms.Label
        Me.AUX1_P3_Label = New System.Windows.Forms.Label
        Me.AUX1_OUT = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.AUX1_TYPE = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.AUX2_GS_BOX_Label = New System.Windows.Forms.Label
        Me.AUX2_P3_Label = New System.Windows.Forms.Label
        Me.AUX2_OUT = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.AUX2_TYPE = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.AUX3_GS_BOX_Label = New System.Windows.Forms.Label
        Me.AUX3_P3_Label = New System.Windows.Forms.Label
        Me.AUX3_OUT = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.AUX3_TYPE = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.AUX4_GS_BOX_Label = New System.Windows.Forms.Label
        Me.AUX4_P3_Label = New System.Windows.Forms.Label
        Me.AUX4_OUT = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.AUX4_TYPE = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.AUX5_GS_BOX_Label = New System.Windows.Forms.Label
        Me.AUX5_P3_Label = New System.Windows.Forms.Label
        Me.AUX5_OUT = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.AUX5_TYPE = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.AUX6_GS_BOX_Label = New System.Windows.Forms.Label
        Me.AUX6_P3_Label = New System.Windows.Forms.Label
        Me.AUX6_OUT = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.AUX6_TYPE = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox9.SuspendLayout()
        Me.Equipment_box.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.SuspendLayout()
        '
        'UPLOAD
        '
        Me.UPLOAD.BackColor = System.Drawing.SystemColors.Control
        Me.UPLOAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UPLOAD.Location = New System.Drawing.Point(691, 404)
        Me.UPLOAD.Name = "UPLOAD"
        Me.UPLOAD.Size = New System.Drawing.Size(104, 52)
        Me.UPLOAD.TabIndex = 0
        Me.UPLOAD.Text = "Upload Data From Aquameter"
        Me.ToolTip1.SetToolTip(Me.UPLOAD, resources.GetString("UPLOAD.ToolTip"))
        Me.UPLOAD.UseVisualStyleBackColor = False
        '
        'SAVE_GOOGLE
        '
        Me.SAVE_GOOGLE.BackColor = System.Drawing.SystemColors.Control
        Me.SAVE_GOOGLE.Location = New System.Drawing.Point(804, 468)
        Me.SAVE_GOOGLE.Name = "SAVE_GOOGLE"
        Me.SAVE_GOOGLE.Size = New System.Drawing.Size(105, 52)
        Me.SAVE_GOOGLE.TabIndex = 1
        Me.SAVE_GOOGLE.Text = "Export as Google File"
        Me.ToolTip1.SetToolTip(Me.SAVE_GOOGLE, resources.GetString("SAVE_GOOGLE.ToolTip"))
        Me.SAVE_GOOGLE.UseVisualStyleBackColor = False
        '
        'SAVE_EXCEL
        '
        Me.SAVE_EXCEL.BackColor = System.Drawing.SystemColors.Control
        Me.SAVE_EXCEL.Location = New System.Drawing.Point(804, 404)
        Me.SAVE_EXCEL.Name = "SAVE_EXCEL"
        Me.SAVE_EXCEL.Size = New System.Drawing.Size(105, 52)
        Me.SAVE_EXCEL.TabIndex = 2
        Me.SAVE_EXCEL.Text = "Export as Excel File"
        Me.ToolTip1.SetToolTip(Me.SAVE_EXCEL, resources.GetString("SAVE_EXCEL.ToolTip"))
        Me.SAVE_EXCEL.UseVisualStyleBackColor = False
        '
        'SAVE_RAW_DATA
        '
        Me.SAVE_RAW_DATA.BackColor = System.Drawing.SystemColors.Control
        Me.SAVE_RAW_DATA.Location = New System.Drawing.Point(691, 532)
        Me.SAVE_RAW_DATA.Name = "SAVE_RAW_DATA"
        Me.SAVE_RAW_DATA.Size = New System.Drawing.Size(104, 52)
        Me.SAVE_RAW_DATA.TabIndex = 3
        Me.SAVE_RAW_DATA.Text = "Save as Raw Data"
        Me.ToolTip1.SetToolTip(Me.SAVE_RAW_DATA, resources.GetString("SAVE_RAW_DATA.ToolTip"))
        Me.SAVE_RAW_DATA.UseVisualStyleBackColor = False
        '
        'SAVE_AS_TEXT
        '
        Me.SAVE_AS_TEXT.BackColor = System.Drawing.SystemColors.Control
        Me.SAVE_AS_TEXT.Location = New System.Drawing.Point(804, 532)
        Me.SAVE_AS_TEXT.Name = "SAVE_AS_TEXT"
        Me.SAVE_AS_TEXT.Size = New System.Drawing.Size(105, 52)
        Me.SAVE_AS_TEXT.TabIndex = 4
        Me.SAVE_AS_TEXT.Text = "Export as Text Report"
        Me.ToolTip1.SetToolTip(Me.SAVE_AS_TEXT, resources.GetString("SAVE_AS_TEXT.ToolTip"))
        Me.SAVE_AS_TEXT.UseVisualStyleBackColor = False
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(6, 26)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(184, 349)
        Me.CheckedListBox1.TabIndex = 5
        Me.CheckedListBox1.ThreeDCheckBoxes = True
        Me.ToolTip8.SetToolTip(Me.CheckedListBox1, resources.GetString("CheckedListBox1.ToolTip"))
        '
        'OPEN_FILE
        '
        Me.OPEN_FILE.BackColor = System.Drawing.SystemColors.Control
        Me.OPEN_FILE.Location = New System.Drawing.Point(691, 468)
        Me.OPEN_FILE.Name = "OPEN_FILE"
        Me.OPEN_FILE.Size = New System.Drawing.Size(104, 52)
        Me.OPEN_FILE.TabIndex = 6
        Me.OPEN_FILE.Text = "Open Raw Data File"
        Me.ToolTip1.SetToolTip(Me.OPEN_FILE, resources.GetString("OPEN_FILE.ToolTip"))
        Me.OPEN_FILE.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'CheckAllBox
        '
        Me.CheckAllBox.AutoSize = True
        Me.CheckAllBox.Location = New System.Drawing.Point(21, 3)
        Me.CheckAllBox.Name = "CheckAllBox"
        Me.CheckAllBox.Size = New System.Drawing.Size(130, 17)
        Me.CheckAllBox.TabIndex = 27
        Me.CheckAllBox.Text = "Check / Un-Check All"
        Me.ToolTip1.SetToolTip(Me.CheckAllBox, resources.GetString("CheckAllBox.ToolTip"))
        Me.CheckAllBox.UseVisualStyleBackColor = True
        '
        'BARO_CheckBox
        '
        Me.BARO_CheckBox.AutoSize = True
        Me.BARO_CheckBox.Checked = True
        Me.BARO_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BARO_CheckBox.Location = New System.Drawing.Point(194, 31)
        Me.BARO_CheckBox.Name = "BARO_CheckBox"
        Me.BARO_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.BARO_CheckBox.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.BARO_CheckBox, resources.GetString("BARO_CheckBox.ToolTip"))
        Me.BARO_CheckBox.UseVisualStyleBackColor = True
        '
        'TEMP_CheckBox
        '
        Me.TEMP_CheckBox.AutoSize = True
        Me.TEMP_CheckBox.Checked = True
        Me.TEMP_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TEMP_CheckBox.Location = New System.Drawing.Point(194, 12)
        Me.TEMP_CheckBox.Name = "TEMP_CheckBox"
        Me.TEMP_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.TEMP_CheckBox.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.TEMP_CheckBox, resources.GetString("TEMP_CheckBox.ToolTip"))
        Me.TEMP_CheckBox.UseVisualStyleBackColor = True
        '
        'TURB_CHECKBOX
        '
        Me.TURB_CHECKBOX.AutoSize = True
        Me.TURB_CHECKBOX.Checked = True
        Me.TURB_CHECKBOX.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TURB_CHECKBOX.Location = New System.Drawing.Point(194, 15)
        Me.TURB_CHECKBOX.Name = "TURB_CHECKBOX"
        Me.TURB_CHECKBOX.Size = New System.Drawing.Size(15, 14)
        Me.TURB_CHECKBOX.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.TURB_CHECKBOX, resources.GetString("TURB_CHECKBOX.ToolTip"))
        Me.TURB_CHECKBOX.UseVisualStyleBackColor = True
        '
        'PH_CheckBox
        '
        Me.PH_CheckBox.AutoSize = True
        Me.PH_CheckBox.Checked = True
        Me.PH_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PH_CheckBox.Location = New System.Drawing.Point(194, 13)
        Me.PH_CheckBox.Name = "PH_CheckBox"
        Me.PH_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.PH_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.PH_CheckBox, resources.GetString("PH_CheckBox.ToolTip"))
        Me.PH_CheckBox.UseVisualStyleBackColor = True
        '
        'DO_Checkbox
        '
        Me.DO_Checkbox.AutoSize = True
        Me.DO_Checkbox.Checked = True
        Me.DO_Checkbox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DO_Checkbox.Location = New System.Drawing.Point(194, 16)
        Me.DO_Checkbox.Name = "DO_Checkbox"
        Me.DO_Checkbox.Size = New System.Drawing.Size(15, 14)
        Me.DO_Checkbox.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.DO_Checkbox, resources.GetString("DO_Checkbox.ToolTip"))
        Me.DO_Checkbox.UseVisualStyleBackColor = True
        '
        'RES_CheckBox
        '
        Me.RES_CheckBox.AutoSize = True
        Me.RES_CheckBox.Checked = True
        Me.RES_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RES_CheckBox.Location = New System.Drawing.Point(194, 34)
        Me.RES_CheckBox.Name = "RES_CheckBox"
        Me.RES_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.RES_CheckBox.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.RES_CheckBox, resources.GetString("RES_CheckBox.ToolTip"))
        Me.RES_CheckBox.UseVisualStyleBackColor = True
        '
        'EC_CheckBox
        '
        Me.EC_CheckBox.AutoSize = True
        Me.EC_CheckBox.Checked = True
        Me.EC_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EC_CheckBox.Location = New System.Drawing.Point(194, 12)
        Me.EC_CheckBox.Name = "EC_CheckBox"
        Me.EC_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.EC_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.EC_CheckBox, resources.GetString("EC_CheckBox.ToolTip"))
        Me.EC_CheckBox.UseVisualStyleBackColor = True
        '
        'SSG_CheckBox
        '
        Me.SSG_CheckBox.AutoSize = True
        Me.SSG_CheckBox.Checked = True
        Me.SSG_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SSG_CheckBox.Location = New System.Drawing.Point(194, 53)
        Me.SSG_CheckBox.Name = "SSG_CheckBox"
        Me.SSG_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.SSG_CheckBox.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.SSG_CheckBox, resources.GetString("SSG_CheckBox.ToolTip"))
        Me.SSG_CheckBox.UseVisualStyleBackColor = True
        '
        'SAL_CheckBox
        '
        Me.SAL_CheckBox.AutoSize = True
        Me.SAL_CheckBox.Checked = True
        Me.SAL_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SAL_CheckBox.Location = New System.Drawing.Point(194, 32)
        Me.SAL_CheckBox.Name = "SAL_CheckBox"
        Me.SAL_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.SAL_CheckBox.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.SAL_CheckBox, resources.GetString("SAL_CheckBox.ToolTip"))
        Me.SAL_CheckBox.UseVisualStyleBackColor = True
        '
        'TDS_CheckBox
        '
        Me.TDS_CheckBox.AutoSize = True
        Me.TDS_CheckBox.Checked = True
        Me.TDS_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TDS_CheckBox.Location = New System.Drawing.Point(194, 14)
        Me.TDS_CheckBox.Name = "TDS_CheckBox"
        Me.TDS_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.TDS_CheckBox.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.TDS_CheckBox, resources.GetString("TDS_CheckBox.ToolTip"))
        Me.TDS_CheckBox.UseVisualStyleBackColor = True
        '
        'OSGB_CheckBox
        '
        Me.OSGB_CheckBox.AutoSize = True
        Me.OSGB_CheckBox.Location = New System.Drawing.Point(187, 80)
        Me.OSGB_CheckBox.Name = "OSGB_CheckBox"
        Me.OSGB_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.OSGB_CheckBox.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.OSGB_CheckBox, resources.GetString("OSGB_CheckBox.ToolTip"))
        Me.OSGB_CheckBox.UseVisualStyleBackColor = True
        '
        'ALT_CheckBox
        '
        Me.ALT_CheckBox.AutoSize = True
        Me.ALT_CheckBox.Checked = True
        Me.ALT_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ALT_CheckBox.Location = New System.Drawing.Point(187, 61)
        Me.ALT_CheckBox.Name = "ALT_CheckBox"
        Me.ALT_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.ALT_CheckBox.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.ALT_CheckBox, resources.GetString("ALT_CheckBox.ToolTip"))
        Me.ALT_CheckBox.UseVisualStyleBackColor = True
        '
        'LON_CheckBox
        '
        Me.LON_CheckBox.AutoSize = True
        Me.LON_CheckBox.Checked = True
        Me.LON_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LON_CheckBox.Location = New System.Drawing.Point(187, 42)
        Me.LON_CheckBox.Name = "LON_CheckBox"
        Me.LON_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.LON_CheckBox.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.LON_CheckBox, resources.GetString("LON_CheckBox.ToolTip"))
        Me.LON_CheckBox.UseVisualStyleBackColor = True
        '
        'LAT_CheckBox
        '
        Me.LAT_CheckBox.AutoSize = True
        Me.LAT_CheckBox.Checked = True
        Me.LAT_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LAT_CheckBox.Location = New System.Drawing.Point(187, 23)
        Me.LAT_CheckBox.Name = "LAT_CheckBox"
        Me.LAT_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.LAT_CheckBox.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.LAT_CheckBox, resources.GetString("LAT_CheckBox.ToolTip"))
        Me.LAT_CheckBox.UseVisualStyleBackColor = True
        '
        'MV_CheckBox
        '
        Me.MV_CheckBox.AutoSize = True
        Me.MV_CheckBox.Checked = True
        Me.MV_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MV_CheckBox.Location = New System.Drawing.Point(194, 30)
        Me.MV_CheckBox.Name = "MV_CheckBox"
        Me.MV_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.MV_CheckBox.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.MV_CheckBox, resources.GetString("MV_CheckBox.ToolTip"))
        Me.MV_CheckBox.UseVisualStyleBackColor = True
        '
        'ORP_CheckBox
        '
        Me.ORP_CheckBox.AutoSize = True
        Me.ORP_CheckBox.Checked = True
        Me.ORP_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ORP_CheckBox.Location = New System.Drawing.Point(193, 46)
        Me.ORP_CheckBox.Name = "ORP_CheckBox"
        Me.ORP_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.ORP_CheckBox.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.ORP_CheckBox, resources.GetString("ORP_CheckBox.ToolTip"))
        Me.ORP_CheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox9.Controls.Add(Me.Label28)
        Me.GroupBox9.Controls.Add(Me.Label27)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.TextBox4)
        Me.GroupBox9.Controls.Add(Me.TextBox3)
        Me.GroupBox9.Controls.Add(Me.TextBox2)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 494)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(201, 91)
        Me.GroupBox9.TabIndex = 48
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Report Header"
        Me.ToolTip1.SetToolTip(Me.GroupBox9, resources.GetString("GroupBox9.ToolTip"))
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(2, 68)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 13)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = " Site name:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 43)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "  Company:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(54, 13)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = " Operator:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(66, 65)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(124, 20)
        Me.TextBox4.TabIndex = 2
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(66, 40)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(124, 20)
        Me.TextBox3.TabIndex = 1
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(66, 15)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(124, 20)
        Me.TextBox2.TabIndex = 0
        '
        'Depth_CheckBox
        '
        Me.Depth_CheckBox.AutoSize = True
        Me.Depth_CheckBox.Checked = True
        Me.Depth_CheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Depth_CheckBox.Location = New System.Drawing.Point(194, 51)
        Me.Depth_CheckBox.Name = "Depth_CheckBox"
        Me.Depth_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.Depth_CheckBox.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Depth_CheckBox, resources.GetString("Depth_CheckBox.ToolTip"))
        Me.Depth_CheckBox.UseVisualStyleBackColor = True
        '
        'UTM_CheckBox
        '
        Me.UTM_CheckBox.AutoSize = True
        Me.UTM_CheckBox.Location = New System.Drawing.Point(187, 101)
        Me.UTM_CheckBox.Name = "UTM_CheckBox"
        Me.UTM_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.UTM_CheckBox.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.UTM_CheckBox, resources.GetString("UTM_CheckBox.ToolTip"))
        Me.UTM_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX1_CheckBox
        '
        Me.AUX1_CheckBox.AutoSize = True
        Me.AUX1_CheckBox.Location = New System.Drawing.Point(194, 11)
        Me.AUX1_CheckBox.Name = "AUX1_CheckBox"
        Me.AUX1_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX1_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX1_CheckBox, resources.GetString("AUX1_CheckBox.ToolTip"))
        Me.AUX1_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX2_CheckBox
        '
        Me.AUX2_CheckBox.AutoSize = True
        Me.AUX2_CheckBox.Location = New System.Drawing.Point(194, 11)
        Me.AUX2_CheckBox.Name = "AUX2_CheckBox"
        Me.AUX2_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX2_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX2_CheckBox, resources.GetString("AUX2_CheckBox.ToolTip"))
        Me.AUX2_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX3_CheckBox
        '
        Me.AUX3_CheckBox.AutoSize = True
        Me.AUX3_CheckBox.Location = New System.Drawing.Point(194, 11)
        Me.AUX3_CheckBox.Name = "AUX3_CheckBox"
        Me.AUX3_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX3_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX3_CheckBox, resources.GetString("AUX3_CheckBox.ToolTip"))
        Me.AUX3_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX4_CheckBox
        '
        Me.AUX4_CheckBox.AutoSize = True
        Me.AUX4_CheckBox.Location = New System.Drawing.Point(194, 11)
        Me.AUX4_CheckBox.Name = "AUX4_CheckBox"
        Me.AUX4_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX4_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX4_CheckBox, resources.GetString("AUX4_CheckBox.ToolTip"))
        Me.AUX4_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX5_CheckBox
        '
        Me.AUX5_CheckBox.AutoSize = True
        Me.AUX5_CheckBox.Location = New System.Drawing.Point(194, 11)
        Me.AUX5_CheckBox.Name = "AUX5_CheckBox"
        Me.AUX5_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX5_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX5_CheckBox, resources.GetString("AUX5_CheckBox.ToolTip"))
        Me.AUX5_CheckBox.UseVisualStyleBackColor = True
        '
        'AUX6_CheckBox
        '
        Me.AUX6_CheckBox.AutoSize = True
        Me.AUX6_CheckBox.Location = New System.Drawing.Point(194, 11)
        Me.AUX6_CheckBox.Name = "AUX6_CheckBox"
        Me.AUX6_CheckBox.Size = New System.Drawing.Size(15, 14)
        Me.AUX6_CheckBox.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.AUX6_CheckBox, resources.GetString("AUX6_CheckBox.ToolTip"))
        Me.AUX6_CheckBox.UseVisualStyleBackColor = True
        '
        'Spanish_Button
        '
        Me.Spanish_Button.AutoSize = True
        Me.Spanish_Button.Image = Global.AquaLink.My.Resources.Resources.FLGSPAIN
        Me.Spanish_Button.Location = New System.Drawing.Point(867, 92)
        Me.Spanish_Button.Name = "Spanish_Button"
        Me.Spanish_Button.Size = New System.Drawing.Size(46, 32)
        Me.Spanish_Button.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.Spanish_Button, "Cambiar a idioma español")
        Me.Spanish_Button.UseVisualStyleBackColor = True
        '
        'French_Button
        '
        Me.French_Button.AutoSize = True
        Me.French_Button.Image = Global.AquaLink.My.Resources.Resources.FLGFRAN
        Me.French_Button.Location = New System.Drawing.Point(753, 92)
        Me.French_Button.Name = "French_Button"
        Me.French_Button.Size = New System.Drawing.Size(46, 32)
        Me.French_Button.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.French_Button, "Basculer sur la langue française")
        Me.French_Button.UseVisualStyleBackColor = True
        '
        'German_Button
        '
        Me.German_Button.AutoSize = True
        Me.German_Button.Image = Global.AquaLink.My.Resources.Resources.FLGGERM
        Me.German_Button.Location = New System.Drawing.Point(811, 92)
        Me.German_Button.Name = "German_Button"
        Me.German_Button.Size = New System.Drawing.Size(46, 32)
        Me.German_Button.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.German_Button, "Sprache auf Deutsch umschalten")
        Me.German_Button.UseVisualStyleBackColor = True
        '
        'English_Button
        '
        Me.English_Button.AutoSize = True
        Me.English_Button.Checked = True
        Me.English_Button.Image = Global.AquaLink.My.Resources.Resources.FLGUK
        Me.English_Button.Location = New System.Drawing.Point(696, 92)
        Me.English_Button.Name = "English_Button"
        Me.English_Button.Size = New System.Drawing.Size(46, 32)
        Me.English_Button.TabIndex = 45
        Me.English_Button.TabStop = True
        Me.ToolTip1.SetToolTip(Me.English_Button, "Switch to English language")
        Me.English_Button.UseVisualStyleBackColor = True
        '
        'Ammonia_Checkbox
        '
        Me.Ammonia_Checkbox.AutoSize = True
        Me.Ammonia_Checkbox.Location = New System.Drawing.Point(194, 72)
        Me.Ammonia_Checkbox.Name = "Ammonia_Checkbox"
        Me.Ammonia_Checkbox.Size = New System.Drawing.Size(15, 14)
        Me.Ammonia_Checkbox.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Ammonia_Checkbox, resources.GetString("Ammonia_Checkbox.ToolTip"))
        Me.Ammonia_Checkbox.UseVisualStyleBackColor = True
        '
        'Equipment_box
        '
        Me.Equipment_box.BackColor = System.Drawing.SystemColors.Control
        Me.Equipment_box.Controls.Add(Me.Probe_type_box)
        Me.Equipment_box.Controls.Add(Me.Label72)
        Me.Equipment_box.Controls.Add(Me.Probe_details_box)
        Me.Equipment_box.Controls.Add(Me.Meter_details_box)
        Me.Equipment_box.Controls.Add(Me.Label63)
        Me.Equipment_box.Controls.Add(Me.Label64)
        Me.Equipment_box.Enabled = False
        Me.Equipment_box.Location = New System.Drawing.Point(12, 410)
        Me.Equipment_box.Name = "Equipment_box"
        Me.Equipment_box.Size = New System.Drawing.Size(201, 78)
        Me.Equipment_box.TabIndex = 56
        Me.Equipment_box.TabStop = False
        Me.Equipment_box.Text = "Equipment"
        Me.ToolTip1.SetToolTip(Me.Equipment_box, resources.GetString("Equipment_box.ToolTip"))
        '
        'Probe_type_box
        '
        Me.Probe_type_box.BackColor = System.Drawing.SystemColors.Info
        Me.Probe_type_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Probe_type_box.CausesValidation = False
        Me.Probe_type_box.Location = New System.Drawing.Point(74, 60)
        Me.Probe_type_box.Name = "Probe_type_box"
        Me.Probe_type_box.ReadOnly = True
        Me.Probe_type_box.Size = New System.Drawing.Size(116, 13)
        Me.Probe_type_box.TabIndex = 37
        Me.ToolTip9.SetToolTip(Me.Probe_type_box, "Aquaprobe model / type")
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(9, 60)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(65, 13)
        Me.Label72.TabIndex = 36
        Me.Label72.Text = "Probe Type:"
        '
        'Probe_details_box
        '
        Me.Probe_details_box.BackColor = System.Drawing.SystemColors.Info
        Me.Probe_details_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Probe_details_box.CausesValidation = False
        Me.Probe_details_box.Location = New System.Drawing.Point(53, 39)
        Me.Probe_details_box.Name = "Probe_details_box"
        Me.Probe_details_box.ReadOnly = True
        Me.Probe_details_box.Size = New System.Drawing.Size(137, 13)
        Me.Probe_details_box.TabIndex = 35
        Me.ToolTip9.SetToolTip(Me.Probe_details_box, "Aquaprobe serial number and software revision")
        '
        'Meter_details_box
        '
        Me.Meter_details_box.BackColor = System.Drawing.SystemColors.Info
        Me.Meter_details_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Meter_details_box.CausesValidation = False
        Me.Meter_details_box.Location = New System.Drawing.Point(53, 18)
        Me.Meter_details_box.Name = "Meter_details_box"
        Me.Meter_details_box.ReadOnly = True
        Me.Meter_details_box.Size = New System.Drawing.Size(137, 13)
        Me.Meter_details_box.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.Meter_details_box, "Aquameter serial number and software revision")
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(15, 39)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(38, 13)
        Me.Label63.TabIndex = 4
        Me.Label63.Text = "Probe:"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(13, 18)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 13)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = " Meter:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(170, 125)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 48
        Me.Button1.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Button1, "Cancel the upload")
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 57600
        Me.SerialPort1.ReadBufferSize = 2048000
        Me.SerialPort1.ReadTimeout = 5000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ToolTip8
        '
        Me.ToolTip8.AutomaticDelay = 1000
        Me.ToolTip8.AutoPopDelay = 15000
        Me.ToolTip8.InitialDelay = 1000
        Me.ToolTip8.IsBalloon = True
        Me.ToolTip8.ReshowDelay = 200
        Me.ToolTip8.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip8.ToolTipTitle = "Uploaded Data / Données téléversées / Hochgeladene Daten / Datos cargados"
        '
        'ToolTip9
        '
        Me.ToolTip9.AutomaticDelay = 1000
        Me.ToolTip9.IsBalloon = True
        Me.ToolTip9.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'FILE_NAME_BOX
        '
        Me.FILE_NAME_BOX.BackColor = System.Drawing.SystemColors.Control
        Me.FILE_NAME_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FILE_NAME_BOX.CausesValidation = False
        Me.FILE_NAME_BOX.Location = New System.Drawing.Point(12, 591)
        Me.FILE_NAME_BOX.Name = "FILE_NAME_BOX"
        Me.FILE_NAME_BOX.ReadOnly = True
        Me.FILE_NAME_BOX.Size = New System.Drawing.Size(650, 13)
        Me.FILE_NAME_BOX.TabIndex = 31
        Me.ToolTip9.SetToolTip(Me.FILE_NAME_BOX, "Name of current raw data file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nom du" & _
                " fichier de données brutes actuel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name der augenblicklichen Rohdaten-Datei" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nombre del a" & _
                "rchivo de datos brutos actual")
        '
        'TURB_RANGE_CAL_DATE_BOX
        '
        Me.TURB_RANGE_CAL_DATE_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TURB_RANGE_CAL_DATE_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TURB_RANGE_CAL_DATE_BOX.CausesValidation = False
        Me.TURB_RANGE_CAL_DATE_BOX.Location = New System.Drawing.Point(125, 52)
        Me.TURB_RANGE_CAL_DATE_BOX.Name = "TURB_RANGE_CAL_DATE_BOX"
        Me.TURB_RANGE_CAL_DATE_BOX.ReadOnly = True
        Me.TURB_RANGE_CAL_DATE_BOX.Size = New System.Drawing.Size(95, 13)
        Me.TURB_RANGE_CAL_DATE_BOX.TabIndex = 25
        Me.ToolTip9.SetToolTip(Me.TURB_RANGE_CAL_DATE_BOX, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'TURB_ZERO_CAL_DATE_BOX
        '
        Me.TURB_ZERO_CAL_DATE_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TURB_ZERO_CAL_DATE_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TURB_ZERO_CAL_DATE_BOX.CausesValidation = False
        Me.TURB_ZERO_CAL_DATE_BOX.Location = New System.Drawing.Point(125, 33)
        Me.TURB_ZERO_CAL_DATE_BOX.Name = "TURB_ZERO_CAL_DATE_BOX"
        Me.TURB_ZERO_CAL_DATE_BOX.ReadOnly = True
        Me.TURB_ZERO_CAL_DATE_BOX.Size = New System.Drawing.Size(95, 13)
        Me.TURB_ZERO_CAL_DATE_BOX.TabIndex = 24
        Me.ToolTip9.SetToolTip(Me.TURB_ZERO_CAL_DATE_BOX, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'PH4_CAL_BOX
        '
        Me.PH4_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.PH4_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PH4_CAL_BOX.CausesValidation = False
        Me.PH4_CAL_BOX.Location = New System.Drawing.Point(87, 80)
        Me.PH4_CAL_BOX.Name = "PH4_CAL_BOX"
        Me.PH4_CAL_BOX.ReadOnly = True
        Me.PH4_CAL_BOX.Size = New System.Drawing.Size(133, 13)
        Me.PH4_CAL_BOX.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.PH4_CAL_BOX, "Date and calibration report of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du" & _
                " dernier étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últi" & _
                "ma calibración satisfactoria")
        '
        'DO_CAL_100_BOX
        '
        Me.DO_CAL_100_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DO_CAL_100_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DO_CAL_100_BOX.CausesValidation = False
        Me.DO_CAL_100_BOX.Location = New System.Drawing.Point(77, 54)
        Me.DO_CAL_100_BOX.Name = "DO_CAL_100_BOX"
        Me.DO_CAL_100_BOX.ReadOnly = True
        Me.DO_CAL_100_BOX.Size = New System.Drawing.Size(143, 13)
        Me.DO_CAL_100_BOX.TabIndex = 25
        Me.ToolTip9.SetToolTip(Me.DO_CAL_100_BOX, "Date and calibration report of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du" & _
                " dernier étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últi" & _
                "ma calibración satisfactoria")
        '
        'DO_ZERO_CAL_BOX
        '
        Me.DO_ZERO_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DO_ZERO_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DO_ZERO_CAL_BOX.CausesValidation = False
        Me.DO_ZERO_CAL_BOX.Location = New System.Drawing.Point(77, 35)
        Me.DO_ZERO_CAL_BOX.Name = "DO_ZERO_CAL_BOX"
        Me.DO_ZERO_CAL_BOX.ReadOnly = True
        Me.DO_ZERO_CAL_BOX.Size = New System.Drawing.Size(143, 13)
        Me.DO_ZERO_CAL_BOX.TabIndex = 24
        Me.ToolTip9.SetToolTip(Me.DO_ZERO_CAL_BOX, "Date and calibration report of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du" & _
                " dernier étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últi" & _
                "ma calibración satisfactoria")
        '
        'EC_NOTE_BOX
        '
        Me.EC_NOTE_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.EC_NOTE_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_NOTE_BOX.CausesValidation = False
        Me.EC_NOTE_BOX.Location = New System.Drawing.Point(104, 78)
        Me.EC_NOTE_BOX.Name = "EC_NOTE_BOX"
        Me.EC_NOTE_BOX.ReadOnly = True
        Me.EC_NOTE_BOX.Size = New System.Drawing.Size(83, 13)
        Me.EC_NOTE_BOX.TabIndex = 33
        Me.ToolTip9.SetToolTip(Me.EC_NOTE_BOX, resources.GetString("EC_NOTE_BOX.ToolTip"))
        '
        'EC_CAL_BOX
        '
        Me.EC_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.EC_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_CAL_BOX.CausesValidation = False
        Me.EC_CAL_BOX.Location = New System.Drawing.Point(104, 56)
        Me.EC_CAL_BOX.Name = "EC_CAL_BOX"
        Me.EC_CAL_BOX.ReadOnly = True
        Me.EC_CAL_BOX.Size = New System.Drawing.Size(116, 13)
        Me.EC_CAL_BOX.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.EC_CAL_BOX, "Date and calibration report of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du" & _
                " dernier étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últi" & _
                "ma calibración satisfactoria")
        '
        'OSGB_BOX
        '
        Me.OSGB_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.OSGB_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.OSGB_BOX.CausesValidation = False
        Me.OSGB_BOX.Location = New System.Drawing.Point(90, 80)
        Me.OSGB_BOX.Name = "OSGB_BOX"
        Me.OSGB_BOX.ReadOnly = True
        Me.OSGB_BOX.Size = New System.Drawing.Size(92, 13)
        Me.OSGB_BOX.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.OSGB_BOX, "Ordnance Survey Great Britain Grid Reference")
        '
        'PH7_CAL_BOX
        '
        Me.PH7_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.PH7_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PH7_CAL_BOX.CausesValidation = False
        Me.PH7_CAL_BOX.Location = New System.Drawing.Point(87, 64)
        Me.PH7_CAL_BOX.Name = "PH7_CAL_BOX"
        Me.PH7_CAL_BOX.ReadOnly = True
        Me.PH7_CAL_BOX.Size = New System.Drawing.Size(133, 13)
        Me.PH7_CAL_BOX.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.PH7_CAL_BOX, "Date and calibration report of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du" & _
                " dernier étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últi" & _
                "ma calibración satisfactoria")
        '
        'DD_DD_BUTTON
        '
        Me.DD_DD_BUTTON.AutoSize = True
        Me.DD_DD_BUTTON.Location = New System.Drawing.Point(121, 117)
        Me.DD_DD_BUTTON.Name = "DD_DD_BUTTON"
        Me.DD_DD_BUTTON.Size = New System.Drawing.Size(84, 17)
        Me.DD_DD_BUTTON.TabIndex = 46
        Me.DD_DD_BUTTON.Text = "DD.DDDDD"
        Me.ToolTip9.SetToolTip(Me.DD_DD_BUTTON, "Display Lat and Lon in Degrees only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Affichage Lat et Long uniquement" & _
                " en degrés" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anzeige von Breiten- und Längengrad nur in Grad" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mostrar Lat y Lon e" & _
                "n grados únicamente")
        Me.DD_DD_BUTTON.UseVisualStyleBackColor = True
        '
        'DD_MM_BUTTON
        '
        Me.DD_MM_BUTTON.AutoSize = True
        Me.DD_MM_BUTTON.Checked = True
        Me.DD_MM_BUTTON.Location = New System.Drawing.Point(11, 117)
        Me.DD_MM_BUTTON.Name = "DD_MM_BUTTON"
        Me.DD_MM_BUTTON.Size = New System.Drawing.Size(101, 17)
        Me.DD_MM_BUTTON.TabIndex = 45
        Me.DD_MM_BUTTON.TabStop = True
        Me.DD_MM_BUTTON.Text = "DD MM.MMMM"
        Me.ToolTip9.SetToolTip(Me.DD_MM_BUTTON, "Display Lat and Lon in Degrees and Minutes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Affichage Lat et Lo" & _
                "ng en degrés et minutes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Anzeige von Breiten- und Längengrad in Grad und Minuten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mostrar" & _
                " Lat y Lon en grados y minutos")
        Me.DD_MM_BUTTON.UseVisualStyleBackColor = True
        '
        'ORP_CAL_BOX
        '
        Me.ORP_CAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.ORP_CAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ORP_CAL_BOX.CausesValidation = False
        Me.ORP_CAL_BOX.Location = New System.Drawing.Point(87, 112)
        Me.ORP_CAL_BOX.Name = "ORP_CAL_BOX"
        Me.ORP_CAL_BOX.ReadOnly = True
        Me.ORP_CAL_BOX.Size = New System.Drawing.Size(133, 13)
        Me.ORP_CAL_BOX.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.ORP_CAL_BOX, "Date and calibration report of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du" & _
                " dernier étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últi" & _
                "ma calibración satisfactoria")
        '
        'UTM_BOX
        '
        Me.UTM_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.UTM_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UTM_BOX.CausesValidation = False
        Me.UTM_BOX.Location = New System.Drawing.Point(70, 101)
        Me.UTM_BOX.Name = "UTM_BOX"
        Me.UTM_BOX.ReadOnly = True
        Me.UTM_BOX.Size = New System.Drawing.Size(112, 13)
        Me.UTM_BOX.TabIndex = 48
        Me.ToolTip9.SetToolTip(Me.UTM_BOX, "Universal Transverse Mercator Position")
        '
        'AUX1_P1
        '
        Me.AUX1_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_P1.CausesValidation = False
        Me.AUX1_P1.Location = New System.Drawing.Point(85, 46)
        Me.AUX1_P1.Name = "AUX1_P1"
        Me.AUX1_P1.ReadOnly = True
        Me.AUX1_P1.Size = New System.Drawing.Size(133, 13)
        Me.AUX1_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX1_P1, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX1_P2
        '
        Me.AUX1_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_P2.CausesValidation = False
        Me.AUX1_P2.Location = New System.Drawing.Point(85, 62)
        Me.AUX1_P2.Name = "AUX1_P2"
        Me.AUX1_P2.ReadOnly = True
        Me.AUX1_P2.Size = New System.Drawing.Size(133, 13)
        Me.AUX1_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX1_P2, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX2_P3
        '
        Me.AUX2_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_P3.CausesValidation = False
        Me.AUX2_P3.Location = New System.Drawing.Point(85, 78)
        Me.AUX2_P3.Name = "AUX2_P3"
        Me.AUX2_P3.ReadOnly = True
        Me.AUX2_P3.Size = New System.Drawing.Size(133, 13)
        Me.AUX2_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX2_P3, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX2_P1
        '
        Me.AUX2_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_P1.CausesValidation = False
        Me.AUX2_P1.Location = New System.Drawing.Point(85, 46)
        Me.AUX2_P1.Name = "AUX2_P1"
        Me.AUX2_P1.ReadOnly = True
        Me.AUX2_P1.Size = New System.Drawing.Size(133, 13)
        Me.AUX2_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX2_P1, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX2_P2
        '
        Me.AUX2_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_P2.CausesValidation = False
        Me.AUX2_P2.Location = New System.Drawing.Point(85, 62)
        Me.AUX2_P2.Name = "AUX2_P2"
        Me.AUX2_P2.ReadOnly = True
        Me.AUX2_P2.Size = New System.Drawing.Size(133, 13)
        Me.AUX2_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX2_P2, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX3_P3
        '
        Me.AUX3_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_P3.CausesValidation = False
        Me.AUX3_P3.Location = New System.Drawing.Point(85, 78)
        Me.AUX3_P3.Name = "AUX3_P3"
        Me.AUX3_P3.ReadOnly = True
        Me.AUX3_P3.Size = New System.Drawing.Size(133, 13)
        Me.AUX3_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX3_P3, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX3_P1
        '
        Me.AUX3_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_P1.CausesValidation = False
        Me.AUX3_P1.Location = New System.Drawing.Point(85, 46)
        Me.AUX3_P1.Name = "AUX3_P1"
        Me.AUX3_P1.ReadOnly = True
        Me.AUX3_P1.Size = New System.Drawing.Size(133, 13)
        Me.AUX3_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX3_P1, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX3_P2
        '
        Me.AUX3_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_P2.CausesValidation = False
        Me.AUX3_P2.Location = New System.Drawing.Point(85, 62)
        Me.AUX3_P2.Name = "AUX3_P2"
        Me.AUX3_P2.ReadOnly = True
        Me.AUX3_P2.Size = New System.Drawing.Size(133, 13)
        Me.AUX3_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX3_P2, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX4_P3
        '
        Me.AUX4_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_P3.CausesValidation = False
        Me.AUX4_P3.Location = New System.Drawing.Point(85, 78)
        Me.AUX4_P3.Name = "AUX4_P3"
        Me.AUX4_P3.ReadOnly = True
        Me.AUX4_P3.Size = New System.Drawing.Size(133, 13)
        Me.AUX4_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX4_P3, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX4_P1
        '
        Me.AUX4_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_P1.CausesValidation = False
        Me.AUX4_P1.Location = New System.Drawing.Point(85, 46)
        Me.AUX4_P1.Name = "AUX4_P1"
        Me.AUX4_P1.ReadOnly = True
        Me.AUX4_P1.Size = New System.Drawing.Size(133, 13)
        Me.AUX4_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX4_P1, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX4_P2
        '
        Me.AUX4_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_P2.CausesValidation = False
        Me.AUX4_P2.Location = New System.Drawing.Point(85, 62)
        Me.AUX4_P2.Name = "AUX4_P2"
        Me.AUX4_P2.ReadOnly = True
        Me.AUX4_P2.Size = New System.Drawing.Size(133, 13)
        Me.AUX4_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX4_P2, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX5_P3
        '
        Me.AUX5_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_P3.CausesValidation = False
        Me.AUX5_P3.Location = New System.Drawing.Point(85, 78)
        Me.AUX5_P3.Name = "AUX5_P3"
        Me.AUX5_P3.ReadOnly = True
        Me.AUX5_P3.Size = New System.Drawing.Size(133, 13)
        Me.AUX5_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX5_P3, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX5_P1
        '
        Me.AUX5_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_P1.CausesValidation = False
        Me.AUX5_P1.Location = New System.Drawing.Point(85, 46)
        Me.AUX5_P1.Name = "AUX5_P1"
        Me.AUX5_P1.ReadOnly = True
        Me.AUX5_P1.Size = New System.Drawing.Size(133, 13)
        Me.AUX5_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX5_P1, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX5_P2
        '
        Me.AUX5_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_P2.CausesValidation = False
        Me.AUX5_P2.Location = New System.Drawing.Point(85, 62)
        Me.AUX5_P2.Name = "AUX5_P2"
        Me.AUX5_P2.ReadOnly = True
        Me.AUX5_P2.Size = New System.Drawing.Size(133, 13)
        Me.AUX5_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX5_P2, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX6_P3
        '
        Me.AUX6_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_P3.CausesValidation = False
        Me.AUX6_P3.Location = New System.Drawing.Point(85, 78)
        Me.AUX6_P3.Name = "AUX6_P3"
        Me.AUX6_P3.ReadOnly = True
        Me.AUX6_P3.Size = New System.Drawing.Size(133, 13)
        Me.AUX6_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX6_P3, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX6_P1
        '
        Me.AUX6_P1.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_P1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_P1.CausesValidation = False
        Me.AUX6_P1.Location = New System.Drawing.Point(85, 46)
        Me.AUX6_P1.Name = "AUX6_P1"
        Me.AUX6_P1.ReadOnly = True
        Me.AUX6_P1.Size = New System.Drawing.Size(133, 13)
        Me.AUX6_P1.TabIndex = 34
        Me.ToolTip9.SetToolTip(Me.AUX6_P1, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX6_P2
        '
        Me.AUX6_P2.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_P2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_P2.CausesValidation = False
        Me.AUX6_P2.Location = New System.Drawing.Point(85, 62)
        Me.AUX6_P2.Name = "AUX6_P2"
        Me.AUX6_P2.ReadOnly = True
        Me.AUX6_P2.Size = New System.Drawing.Size(133, 13)
        Me.AUX6_P2.TabIndex = 28
        Me.ToolTip9.SetToolTip(Me.AUX6_P2, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'pH10_cal_box
        '
        Me.pH10_cal_box.BackColor = System.Drawing.SystemColors.Info
        Me.pH10_cal_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pH10_cal_box.CausesValidation = False
        Me.pH10_cal_box.Location = New System.Drawing.Point(87, 96)
        Me.pH10_cal_box.Name = "pH10_cal_box"
        Me.pH10_cal_box.ReadOnly = True
        Me.pH10_cal_box.Size = New System.Drawing.Size(133, 13)
        Me.pH10_cal_box.TabIndex = 44
        Me.ToolTip9.SetToolTip(Me.pH10_cal_box, "Date and calibration report of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du" & _
                " dernier étalonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últi" & _
                "ma calibración satisfactoria")
        '
        'EC_cal_value_box
        '
        Me.EC_cal_value_box.BackColor = System.Drawing.SystemColors.Info
        Me.EC_cal_value_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_cal_value_box.CausesValidation = False
        Me.EC_cal_value_box.Location = New System.Drawing.Point(104, 63)
        Me.EC_cal_value_box.Name = "EC_cal_value_box"
        Me.EC_cal_value_box.ReadOnly = True
        Me.EC_cal_value_box.Size = New System.Drawing.Size(82, 13)
        Me.EC_cal_value_box.TabIndex = 36
        Me.ToolTip9.SetToolTip(Me.EC_cal_value_box, "Value at which the last successful calibration was made")
        Me.EC_cal_value_box.Visible = False
        '
        'AUX1_P3
        '
        Me.AUX1_P3.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_P3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_P3.CausesValidation = False
        Me.AUX1_P3.Location = New System.Drawing.Point(85, 78)
        Me.AUX1_P3.Name = "AUX1_P3"
        Me.AUX1_P3.ReadOnly = True
        Me.AUX1_P3.Size = New System.Drawing.Size(133, 13)
        Me.AUX1_P3.TabIndex = 39
        Me.ToolTip9.SetToolTip(Me.AUX1_P3, "Date of last successful calibration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date du dernier éta" & _
                "lonnage réussi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Datum der letzten erfolgreichen Kalibrierung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fecha de la últim" & _
                "a calibración satisfactoria")
        '
        'AUX1_GS_BOX
        '
        Me.AUX1_GS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_GS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_GS_BOX.CausesValidation = False
        Me.AUX1_GS_BOX.Location = New System.Drawing.Point(85, 94)
        Me.AUX1_GS_BOX.Name = "AUX1_GS_BOX"
        Me.AUX1_GS_BOX.ReadOnly = True
        Me.AUX1_GS_BOX.Size = New System.Drawing.Size(133, 13)
        Me.AUX1_GS_BOX.TabIndex = 41
        Me.ToolTip9.SetToolTip(Me.AUX1_GS_BOX, "Grab sample multiplication factor ")
        '
        'AUX2_GS_BOX
        '
        Me.AUX2_GS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_GS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_GS_BOX.CausesValidation = False
        Me.AUX2_GS_BOX.Location = New System.Drawing.Point(85, 94)
        Me.AUX2_GS_BOX.Name = "AUX2_GS_BOX"
        Me.AUX2_GS_BOX.ReadOnly = True
        Me.AUX2_GS_BOX.Size = New System.Drawing.Size(133, 13)
        Me.AUX2_GS_BOX.TabIndex = 43
        Me.ToolTip9.SetToolTip(Me.AUX2_GS_BOX, "Grab sample multiplication factor ")
        '
        'AUX3_GS_BOX
        '
        Me.AUX3_GS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_GS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_GS_BOX.CausesValidation = False
        Me.AUX3_GS_BOX.Location = New System.Drawing.Point(85, 94)
        Me.AUX3_GS_BOX.Name = "AUX3_GS_BOX"
        Me.AUX3_GS_BOX.ReadOnly = True
        Me.AUX3_GS_BOX.Size = New System.Drawing.Size(133, 13)
        Me.AUX3_GS_BOX.TabIndex = 43
        Me.ToolTip9.SetToolTip(Me.AUX3_GS_BOX, "Grab sample multiplication factor ")
        '
        'AUX4_GS_BOX
        '
        Me.AUX4_GS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_GS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_GS_BOX.CausesValidation = False
        Me.AUX4_GS_BOX.Location = New System.Drawing.Point(85, 94)
        Me.AUX4_GS_BOX.Name = "AUX4_GS_BOX"
        Me.AUX4_GS_BOX.ReadOnly = True
        Me.AUX4_GS_BOX.Size = New System.Drawing.Size(133, 13)
        Me.AUX4_GS_BOX.TabIndex = 43
        Me.ToolTip9.SetToolTip(Me.AUX4_GS_BOX, "Grab sample multiplication factor ")
        '
        'AUX5_GS_BOX
        '
        Me.AUX5_GS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_GS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_GS_BOX.CausesValidation = False
        Me.AUX5_GS_BOX.Location = New System.Drawing.Point(85, 94)
        Me.AUX5_GS_BOX.Name = "AUX5_GS_BOX"
        Me.AUX5_GS_BOX.ReadOnly = True
        Me.AUX5_GS_BOX.Size = New System.Drawing.Size(133, 13)
        Me.AUX5_GS_BOX.TabIndex = 43
        Me.ToolTip9.SetToolTip(Me.AUX5_GS_BOX, "Grab sample multiplication factor ")
        '
        'AUX6_GS_BOX
        '
        Me.AUX6_GS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_GS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_GS_BOX.CausesValidation = False
        Me.AUX6_GS_BOX.Location = New System.Drawing.Point(85, 94)
        Me.AUX6_GS_BOX.Name = "AUX6_GS_BOX"
        Me.AUX6_GS_BOX.ReadOnly = True
        Me.AUX6_GS_BOX.Size = New System.Drawing.Size(133, 13)
        Me.AUX6_GS_BOX.TabIndex = 43
        Me.ToolTip9.SetToolTip(Me.AUX6_GS_BOX, "Grab sample multiplication factor ")
        '
        'MV_BOX
        '
        Me.MV_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.MV_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MV_BOX.CausesValidation = False
        Me.MV_BOX.Location = New System.Drawing.Point(125, 30)
        Me.MV_BOX.Name = "MV_BOX"
        Me.MV_BOX.ReadOnly = True
        Me.MV_BOX.Size = New System.Drawing.Size(62, 13)
        Me.MV_BOX.TabIndex = 36
        '
        'ToolTip2
        '
        Me.ToolTip2.IsBalloon = True
        Me.ToolTip2.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip2.ToolTipTitle = "Contact us / Nous contacter / Wenden Sie sich an uns / Póngase en contacto con no" & _
            "sotros"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(692, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(226, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        Me.ToolTip2.SetToolTip(Me.PictureBox1, "                                                                  www.vendor.example")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Depth_CheckBox)
        Me.GroupBox1.Controls.Add(Me.DEPTH_BOX)
        Me.GroupBox1.Controls.Add(Me.Depth_Label)
        Me.GroupBox1.Controls.Add(Me.BARO_CheckBox)
        Me.GroupBox1.Controls.Add(Me.BARO_BOX)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TEMP_CheckBox)
        Me.GroupBox1.Controls.Add(Me.TEMP_BOX)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.GroupBox1.Location = New System.Drawing.Point(227, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(226, 73)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Environment Sensors"
        '
        'DEPTH_BOX
        '
        Me.DEPTH_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DEPTH_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DEPTH_BOX.CausesValidation = False
        Me.DEPTH_BOX.Location = New System.Drawing.Point(126, 52)
        Me.DEPTH_BOX.Name = "DEPTH_BOX"
        Me.DEPTH_BOX.ReadOnly = True
        Me.DEPTH_BOX.Size = New System.Drawing.Size(60, 13)
        Me.DEPTH_BOX.TabIndex = 36
        '
        'Depth_Label
        '
        Me.Depth_Label.AutoSize = True
        Me.Depth_Label.Location = New System.Drawing.Point(62, 52)
        Me.Depth_Label.Name = "Depth_Label"
        Me.Depth_Label.Size = New System.Drawing.Size(62, 13)
        Me.Depth_Label.TabIndex = 35
        Me.Depth_Label.Text = "     DEPTH:"
        Me.Depth_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BARO_BOX
        '
        Me.BARO_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.BARO_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BARO_BOX.CausesValidation = False
        Me.BARO_BOX.Location = New System.Drawing.Point(126, 32)
        Me.BARO_BOX.Name = "BARO_BOX"
        Me.BARO_BOX.ReadOnly = True
        Me.BARO_BOX.Size = New System.Drawing.Size(60, 13)
        Me.BARO_BOX.TabIndex = 33
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(84, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "BARO:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TEMP_BOX
        '
        Me.TEMP_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TEMP_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TEMP_BOX.CausesValidation = False
        Me.TEMP_BOX.Location = New System.Drawing.Point(125, 13)
        Me.TEMP_BOX.Name = "TEMP_BOX"
        Me.TEMP_BOX.ReadOnly = True
        Me.TEMP_BOX.Size = New System.Drawing.Size(62, 13)
        Me.TEMP_BOX.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(84, 14)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "TEMP:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.TURB_CHECKBOX)
        Me.GroupBox2.Controls.Add(Me.TURB_RANGE_CAL_DATE_BOX)
        Me.GroupBox2.Controls.Add(Me.TURB_ZERO_CAL_DATE_BOX)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TURB_BOX)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(227, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(226, 73)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Turb Electrode"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "TURB 1000 Cal:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "TURB Zero Cal:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TURB_BOX
        '
        Me.TURB_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TURB_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TURB_BOX.CausesValidation = False
        Me.TURB_BOX.Location = New System.Drawing.Point(125, 14)
        Me.TURB_BOX.Name = "TURB_BOX"
        Me.TURB_BOX.ReadOnly = True
        Me.TURB_BOX.Size = New System.Drawing.Size(61, 13)
        Me.TURB_BOX.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(84, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "TURB:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(102, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "pH:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PH_BOX
        '
        Me.PH_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.PH_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PH_BOX.CausesValidation = False
        Me.PH_BOX.Location = New System.Drawing.Point(125, 14)
        Me.PH_BOX.Name = "PH_BOX"
        Me.PH_BOX.ReadOnly = True
        Me.PH_BOX.Size = New System.Drawing.Size(62, 13)
        Me.PH_BOX.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "pH 4.01 Cal:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.pH10_cal_box)
        Me.GroupBox3.Controls.Add(Me.Label62)
        Me.GroupBox3.Controls.Add(Me.ORP_CheckBox)
        Me.GroupBox3.Controls.Add(Me.ORP_BOX)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.ORP_CAL_BOX)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.MV_CheckBox)
        Me.GroupBox3.Controls.Add(Me.MV_BOX)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.PH7_CAL_BOX)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.PH_CheckBox)
        Me.GroupBox3.Controls.Add(Me.PH4_CAL_BOX)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.PH_BOX)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(227, 174)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(226, 131)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "pH / ORP (REDOX) Electrode"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(19, 96)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(66, 13)
        Me.Label62.TabIndex = 43
        Me.Label62.Text = "pH 10.0 Cal:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ORP_BOX
        '
        Me.ORP_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.ORP_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ORP_BOX.CausesValidation = False
        Me.ORP_BOX.Location = New System.Drawing.Point(125, 46)
        Me.ORP_BOX.Name = "ORP_BOX"
        Me.ORP_BOX.ReadOnly = True
        Me.ORP_BOX.Size = New System.Drawing.Size(62, 13)
        Me.ORP_BOX.TabIndex = 41
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(44, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "ORP (REDOX):"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(34, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 13)
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "ORP Cal:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(87, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "pHmV:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(19, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "pH 7.00 Cal:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.DO_Checkbox)
        Me.GroupBox4.Controls.Add(Me.DO_CAL_100_BOX)
        Me.GroupBox4.Controls.Add(Me.DO_ZERO_CAL_BOX)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.DO_BOX)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Location = New System.Drawing.Point(227, 309)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(226, 75)
        Me.GroupBox4.TabIndex = 36
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "DO Electrode"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "100% Cal:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Zero Cal:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DO_BOX
        '
        Me.DO_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.DO_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DO_BOX.CausesValidation = False
        Me.DO_BOX.Location = New System.Drawing.Point(77, 16)
        Me.DO_BOX.Name = "DO_BOX"
        Me.DO_BOX.ReadOnly = True
        Me.DO_BOX.Size = New System.Drawing.Size(110, 13)
        Me.DO_BOX.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(52, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "DO:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.EC_cal_value_box)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.EC_NOTE_BOX)
        Me.GroupBox5.Controls.Add(Me.RES_CheckBox)
        Me.GroupBox5.Controls.Add(Me.RES_BOX)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.EC_CheckBox)
        Me.GroupBox5.Controls.Add(Me.EC_CAL_BOX)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.EC_BOX)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Location = New System.Drawing.Point(227, 390)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(226, 98)
        Me.GroupBox5.TabIndex = 37
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "EC Electrode"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(31, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "EC Ref Temp:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RES_BOX
        '
        Me.RES_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.RES_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RES_BOX.CausesValidation = False
        Me.RES_BOX.Location = New System.Drawing.Point(104, 34)
        Me.RES_BOX.Name = "RES_BOX"
        Me.RES_BOX.ReadOnly = True
        Me.RES_BOX.Size = New System.Drawing.Size(83, 13)
        Me.RES_BOX.TabIndex = 31
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(73, 35)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "RES:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(45, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Cal Report:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'EC_BOX
        '
        Me.EC_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.EC_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EC_BOX.CausesValidation = False
        Me.EC_BOX.Location = New System.Drawing.Point(104, 12)
        Me.EC_BOX.Name = "EC_BOX"
        Me.EC_BOX.ReadOnly = True
        Me.EC_BOX.Size = New System.Drawing.Size(83, 13)
        Me.EC_BOX.TabIndex = 26
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(81, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 13)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "EC:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox6.Controls.Add(Me.Ammonia_Checkbox)
        Me.GroupBox6.Controls.Add(Me.AUX7_OUT)
        Me.GroupBox6.Controls.Add(Me.Label61)
        Me.GroupBox6.Controls.Add(Me.SSG_CheckBox)
        Me.GroupBox6.Controls.Add(Me.SSG_BOX)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.SAL_CheckBox)
        Me.GroupBox6.Controls.Add(Me.SAL_BOX)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.TDS_CheckBox)
        Me.GroupBox6.Controls.Add(Me.TDS_BOX)
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Location = New System.Drawing.Point(227, 494)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(226, 91)
        Me.GroupBox6.TabIndex = 38
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Calculated"
        '
        'AUX7_OUT
        '
        Me.AUX7_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX7_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX7_OUT.CausesValidation = False
        Me.AUX7_OUT.Location = New System.Drawing.Point(128, 70)
        Me.AUX7_OUT.Name = "AUX7_OUT"
        Me.AUX7_OUT.ReadOnly = True
        Me.AUX7_OUT.Size = New System.Drawing.Size(60, 13)
        Me.AUX7_OUT.TabIndex = 36
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(71, 72)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(53, 13)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "Ammonia:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SSG_BOX
        '
        Me.SSG_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.SSG_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SSG_BOX.CausesValidation = False
        Me.SSG_BOX.Location = New System.Drawing.Point(128, 51)
        Me.SSG_BOX.Name = "SSG_BOX"
        Me.SSG_BOX.ReadOnly = True
        Me.SSG_BOX.Size = New System.Drawing.Size(60, 13)
        Me.SSG_BOX.TabIndex = 33
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(94, 51)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 13)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "SSG:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SAL_BOX
        '
        Me.SAL_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.SAL_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SAL_BOX.CausesValidation = False
        Me.SAL_BOX.Location = New System.Drawing.Point(128, 32)
        Me.SAL_BOX.Name = "SAL_BOX"
        Me.SAL_BOX.ReadOnly = True
        Me.SAL_BOX.Size = New System.Drawing.Size(60, 13)
        Me.SAL_BOX.TabIndex = 30
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(95, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(30, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "SAL:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TDS_BOX
        '
        Me.TDS_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.TDS_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TDS_BOX.CausesValidation = False
        Me.TDS_BOX.Location = New System.Drawing.Point(96, 13)
        Me.TDS_BOX.Name = "TDS_BOX"
        Me.TDS_BOX.ReadOnly = True
        Me.TDS_BOX.Size = New System.Drawing.Size(92, 13)
        Me.TDS_BOX.TabIndex = 27
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(60, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "TDS:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.UTM_CheckBox)
        Me.GroupBox7.Controls.Add(Me.UTM_BOX)
        Me.GroupBox7.Controls.Add(Me.Label31)
        Me.GroupBox7.Controls.Add(Me.DD_DD_BUTTON)
        Me.GroupBox7.Controls.Add(Me.OSGB_CheckBox)
        Me.GroupBox7.Controls.Add(Me.DD_MM_BUTTON)
        Me.GroupBox7.Controls.Add(Me.OSGB_BOX)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.ALT_CheckBox)
        Me.GroupBox7.Controls.Add(Me.ALT_BOX)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.LON_CheckBox)
        Me.GroupBox7.Controls.Add(Me.LON_BOX)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.LAT_CheckBox)
        Me.GroupBox7.Controls.Add(Me.LAT_BOX)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Location = New System.Drawing.Point(692, 250)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(218, 143)
        Me.GroupBox7.TabIndex = 39
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "GPS"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(30, 101)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 13)
        Me.Label31.TabIndex = 47
        Me.Label31.Text = "UTM:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "OS GRID REF:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ALT_BOX
        '
        Me.ALT_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.ALT_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ALT_BOX.CausesValidation = False
        Me.ALT_BOX.Location = New System.Drawing.Point(90, 61)
        Me.ALT_BOX.Name = "ALT_BOX"
        Me.ALT_BOX.ReadOnly = True
        Me.ALT_BOX.Size = New System.Drawing.Size(92, 13)
        Me.ALT_BOX.TabIndex = 36
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(23, 61)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 13)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "ALTITUDE:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LON_BOX
        '
        Me.LON_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.LON_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LON_BOX.CausesValidation = False
        Me.LON_BOX.Location = New System.Drawing.Point(91, 42)
        Me.LON_BOX.Name = "LON_BOX"
        Me.LON_BOX.ReadOnly = True
        Me.LON_BOX.Size = New System.Drawing.Size(91, 13)
        Me.LON_BOX.TabIndex = 33
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 42)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "LONGITUDE:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LAT_BOX
        '
        Me.LAT_BOX.BackColor = System.Drawing.SystemColors.Info
        Me.LAT_BOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LAT_BOX.CausesValidation = False
        Me.LAT_BOX.Location = New System.Drawing.Point(91, 23)
        Me.LAT_BOX.Name = "LAT_BOX"
        Me.LAT_BOX.ReadOnly = True
        Me.LAT_BOX.Size = New System.Drawing.Size(91, 13)
        Me.LAT_BOX.TabIndex = 30
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(24, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 13)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "LATITUDE:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox8.Controls.Add(Me.Label29)
        Me.GroupBox8.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox8.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(201, 380)
        Me.GroupBox8.TabIndex = 44
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Uploaded Data"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(24, 13)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(123, 13)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "Tag         Date        Time"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox10.Controls.Add(Me.AUX1_GS_BOX)
        Me.GroupBox10.Controls.Add(Me.AUX1_GS_BOX_Label)
        Me.GroupBox10.Controls.Add(Me.AUX1_P3)
        Me.GroupBox10.Controls.Add(Me.AUX1_P3_Label)
        Me.GroupBox10.Controls.Add(Me.AUX1_OUT)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.AUX1_P1)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.AUX1_CheckBox)
        Me.GroupBox10.Controls.Add(Me.AUX1_P2)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.AUX1_TYPE)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Location = New System.Drawing.Point(459, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox10.TabIndex = 49
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "AUX 1 Electrode"
        '
        'AUX1_GS_BOX_Label
        '
        Me.AUX1_GS_BOX_Label.AutoSize = True
        Me.AUX1_GS_BOX_Label.Location = New System.Drawing.Point(37, 94)
        Me.AUX1_GS_BOX_Label.Name = "AUX1_GS_BOX_Label"
        Me.AUX1_GS_BOX_Label.Size = New System.Drawing.Size(49, 13)
        Me.AUX1_GS_BOX_Label.TabIndex = 40
        Me.AUX1_GS_BOX_Label.Text = "GS Fact:"
        Me.AUX1_GS_BOX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX1_P3_Label
        '
        Me.AUX1_P3_Label.AutoSize = True
        Me.AUX1_P3_Label.Location = New System.Drawing.Point(25, 78)
        Me.AUX1_P3_Label.Name = "AUX1_P3_Label"
        Me.AUX1_P3_Label.Size = New System.Drawing.Size(61, 13)
        Me.AUX1_P3_Label.TabIndex = 38
        Me.AUX1_P3_Label.Text = "Point 3 Cal:"
        Me.AUX1_P3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX1_OUT
        '
        Me.AUX1_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_OUT.CausesValidation = False
        Me.AUX1_OUT.Location = New System.Drawing.Point(122, 29)
        Me.AUX1_OUT.Name = "AUX1_OUT"
        Me.AUX1_OUT.ReadOnly = True
        Me.AUX1_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX1_OUT.TabIndex = 36
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(74, 29)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 13)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "Output:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(25, 46)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 13)
        Me.Label34.TabIndex = 33
        Me.Label34.Text = "Point 1 Cal:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(25, 62)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 13)
        Me.Label35.TabIndex = 26
        Me.Label35.Text = "Point 2 Cal:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX1_TYPE
        '
        Me.AUX1_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX1_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX1_TYPE.CausesValidation = False
        Me.AUX1_TYPE.Location = New System.Drawing.Point(122, 12)
        Me.AUX1_TYPE.Name = "AUX1_TYPE"
        Me.AUX1_TYPE.ReadOnly = True
        Me.AUX1_TYPE.Size = New System.Drawing.Size(65, 13)
        Me.AUX1_TYPE.TabIndex = 24
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(82, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(34, 13)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "Type:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.AUX2_GS_BOX)
        Me.GroupBox11.Controls.Add(Me.AUX2_GS_BOX_Label)
        Me.GroupBox11.Controls.Add(Me.AUX2_P3)
        Me.GroupBox11.Controls.Add(Me.AUX2_P3_Label)
        Me.GroupBox11.Controls.Add(Me.AUX2_OUT)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.AUX2_P1)
        Me.GroupBox11.Controls.Add(Me.Label38)
        Me.GroupBox11.Controls.Add(Me.AUX2_CheckBox)
        Me.GroupBox11.Controls.Add(Me.AUX2_P2)
        Me.GroupBox11.Controls.Add(Me.Label39)
        Me.GroupBox11.Controls.Add(Me.AUX2_TYPE)
        Me.GroupBox11.Controls.Add(Me.Label40)
        Me.GroupBox11.Location = New System.Drawing.Point(459, 136)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox11.TabIndex = 50
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "AUX 2 Electrode"
        '
        'AUX2_GS_BOX_Label
        '
        Me.AUX2_GS_BOX_Label.AutoSize = True
        Me.AUX2_GS_BOX_Label.Location = New System.Drawing.Point(37, 94)
        Me.AUX2_GS_BOX_Label.Name = "AUX2_GS_BOX_Label"
        Me.AUX2_GS_BOX_Label.Size = New System.Drawing.Size(49, 13)
        Me.AUX2_GS_BOX_Label.TabIndex = 42
        Me.AUX2_GS_BOX_Label.Text = "GS Fact:"
        Me.AUX2_GS_BOX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX2_P3_Label
        '
        Me.AUX2_P3_Label.AutoSize = True
        Me.AUX2_P3_Label.Location = New System.Drawing.Point(25, 78)
        Me.AUX2_P3_Label.Name = "AUX2_P3_Label"
        Me.AUX2_P3_Label.Size = New System.Drawing.Size(61, 13)
        Me.AUX2_P3_Label.TabIndex = 38
        Me.AUX2_P3_Label.Text = "Point 3 Cal:"
        Me.AUX2_P3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX2_OUT
        '
        Me.AUX2_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_OUT.CausesValidation = False
        Me.AUX2_OUT.Location = New System.Drawing.Point(122, 29)
        Me.AUX2_OUT.Name = "AUX2_OUT"
        Me.AUX2_OUT.ReadOnly = True
        Me.AUX2_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX2_OUT.TabIndex = 36
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(74, 29)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(42, 13)
        Me.Label37.TabIndex = 35
        Me.Label37.Text = "Output:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(25, 46)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(61, 13)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "Point 1 Cal:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(25, 62)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(61, 13)
        Me.Label39.TabIndex = 26
        Me.Label39.Text = "Point 2 Cal:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX2_TYPE
        '
        Me.AUX2_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX2_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX2_TYPE.CausesValidation = False
        Me.AUX2_TYPE.Location = New System.Drawing.Point(122, 12)
        Me.AUX2_TYPE.Name = "AUX2_TYPE"
        Me.AUX2_TYPE.ReadOnly = True
        Me.AUX2_TYPE.Size = New System.Drawing.Size(65, 13)
        Me.AUX2_TYPE.TabIndex = 24
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(82, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "Type:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.Controls.Add(Me.AUX3_GS_BOX)
        Me.GroupBox12.Controls.Add(Me.AUX3_GS_BOX_Label)
        Me.GroupBox12.Controls.Add(Me.AUX3_P3)
        Me.GroupBox12.Controls.Add(Me.AUX3_P3_Label)
        Me.GroupBox12.Controls.Add(Me.AUX3_OUT)
        Me.GroupBox12.Controls.Add(Me.Label42)
        Me.GroupBox12.Controls.Add(Me.AUX3_P1)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.AUX3_CheckBox)
        Me.GroupBox12.Controls.Add(Me.AUX3_P2)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.AUX3_TYPE)
        Me.GroupBox12.Controls.Add(Me.Label45)
        Me.GroupBox12.Location = New System.Drawing.Point(459, 250)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox12.TabIndex = 51
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "AUX 3 Electrode"
        '
        'AUX3_GS_BOX_Label
        '
        Me.AUX3_GS_BOX_Label.AutoSize = True
        Me.AUX3_GS_BOX_Label.Location = New System.Drawing.Point(37, 94)
        Me.AUX3_GS_BOX_Label.Name = "AUX3_GS_BOX_Label"
        Me.AUX3_GS_BOX_Label.Size = New System.Drawing.Size(49, 13)
        Me.AUX3_GS_BOX_Label.TabIndex = 42
        Me.AUX3_GS_BOX_Label.Text = "GS Fact:"
        Me.AUX3_GS_BOX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX3_P3_Label
        '
        Me.AUX3_P3_Label.AutoSize = True
        Me.AUX3_P3_Label.Location = New System.Drawing.Point(25, 78)
        Me.AUX3_P3_Label.Name = "AUX3_P3_Label"
        Me.AUX3_P3_Label.Size = New System.Drawing.Size(61, 13)
        Me.AUX3_P3_Label.TabIndex = 38
        Me.AUX3_P3_Label.Text = "Point 3 Cal:"
        Me.AUX3_P3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX3_OUT
        '
        Me.AUX3_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_OUT.CausesValidation = False
        Me.AUX3_OUT.Location = New System.Drawing.Point(122, 29)
        Me.AUX3_OUT.Name = "AUX3_OUT"
        Me.AUX3_OUT.ReadOnly = True
        Me.AUX3_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX3_OUT.TabIndex = 36
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(74, 29)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 13)
        Me.Label42.TabIndex = 35
        Me.Label42.Text = "Output:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(25, 46)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(61, 13)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "Point 1 Cal:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(25, 62)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(61, 13)
        Me.Label44.TabIndex = 26
        Me.Label44.Text = "Point 2 Cal:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX3_TYPE
        '
        Me.AUX3_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX3_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX3_TYPE.CausesValidation = False
        Me.AUX3_TYPE.Location = New System.Drawing.Point(122, 12)
        Me.AUX3_TYPE.Name = "AUX3_TYPE"
        Me.AUX3_TYPE.ReadOnly = True
        Me.AUX3_TYPE.Size = New System.Drawing.Size(65, 13)
        Me.AUX3_TYPE.TabIndex = 24
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(82, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 13)
        Me.Label45.TabIndex = 23
        Me.Label45.Text = "Type:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox13.Controls.Add(Me.AUX4_GS_BOX)
        Me.GroupBox13.Controls.Add(Me.AUX4_GS_BOX_Label)
        Me.GroupBox13.Controls.Add(Me.AUX4_P3)
        Me.GroupBox13.Controls.Add(Me.AUX4_P3_Label)
        Me.GroupBox13.Controls.Add(Me.AUX4_OUT)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.AUX4_P1)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.AUX4_CheckBox)
        Me.GroupBox13.Controls.Add(Me.AUX4_P2)
        Me.GroupBox13.Controls.Add(Me.Label49)
        Me.GroupBox13.Controls.Add(Me.AUX4_TYPE)
        Me.GroupBox13.Controls.Add(Me.Label50)
        Me.GroupBox13.Location = New System.Drawing.Point(459, 362)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox13.TabIndex = 52
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "AUX 4 Electrode"
        '
        'AUX4_GS_BOX_Label
        '
        Me.AUX4_GS_BOX_Label.AutoSize = True
        Me.AUX4_GS_BOX_Label.Location = New System.Drawing.Point(37, 94)
        Me.AUX4_GS_BOX_Label.Name = "AUX4_GS_BOX_Label"
        Me.AUX4_GS_BOX_Label.Size = New System.Drawing.Size(49, 13)
        Me.AUX4_GS_BOX_Label.TabIndex = 42
        Me.AUX4_GS_BOX_Label.Text = "GS Fact:"
        Me.AUX4_GS_BOX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX4_P3_Label
        '
        Me.AUX4_P3_Label.AutoSize = True
        Me.AUX4_P3_Label.Location = New System.Drawing.Point(25, 78)
        Me.AUX4_P3_Label.Name = "AUX4_P3_Label"
        Me.AUX4_P3_Label.Size = New System.Drawing.Size(61, 13)
        Me.AUX4_P3_Label.TabIndex = 38
        Me.AUX4_P3_Label.Text = "Point 3 Cal:"
        Me.AUX4_P3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX4_OUT
        '
        Me.AUX4_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_OUT.CausesValidation = False
        Me.AUX4_OUT.Location = New System.Drawing.Point(122, 29)
        Me.AUX4_OUT.Name = "AUX4_OUT"
        Me.AUX4_OUT.ReadOnly = True
        Me.AUX4_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX4_OUT.TabIndex = 36
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(74, 29)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(42, 13)
        Me.Label47.TabIndex = 35
        Me.Label47.Text = "Output:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(25, 46)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 13)
        Me.Label48.TabIndex = 33
        Me.Label48.Text = "Point 1 Cal:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(25, 62)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 13)
        Me.Label49.TabIndex = 26
        Me.Label49.Text = "Point 2 Cal:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX4_TYPE
        '
        Me.AUX4_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX4_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX4_TYPE.CausesValidation = False
        Me.AUX4_TYPE.Location = New System.Drawing.Point(122, 12)
        Me.AUX4_TYPE.Name = "AUX4_TYPE"
        Me.AUX4_TYPE.ReadOnly = True
        Me.AUX4_TYPE.Size = New System.Drawing.Size(65, 13)
        Me.AUX4_TYPE.TabIndex = 24
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(82, 12)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(34, 13)
        Me.Label50.TabIndex = 23
        Me.Label50.Text = "Type:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox14.Controls.Add(Me.AUX5_GS_BOX)
        Me.GroupBox14.Controls.Add(Me.AUX5_GS_BOX_Label)
        Me.GroupBox14.Controls.Add(Me.AUX5_P3)
        Me.GroupBox14.Controls.Add(Me.AUX5_P3_Label)
        Me.GroupBox14.Controls.Add(Me.AUX5_OUT)
        Me.GroupBox14.Controls.Add(Me.Label52)
        Me.GroupBox14.Controls.Add(Me.AUX5_P1)
        Me.GroupBox14.Controls.Add(Me.Label53)
        Me.GroupBox14.Controls.Add(Me.AUX5_CheckBox)
        Me.GroupBox14.Controls.Add(Me.AUX5_P2)
        Me.GroupBox14.Controls.Add(Me.Label54)
        Me.GroupBox14.Controls.Add(Me.AUX5_TYPE)
        Me.GroupBox14.Controls.Add(Me.Label55)
        Me.GroupBox14.Location = New System.Drawing.Point(459, 474)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox14.TabIndex = 53
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "AUX 5 Electrode"
        '
        'AUX5_GS_BOX_Label
        '
        Me.AUX5_GS_BOX_Label.AutoSize = True
        Me.AUX5_GS_BOX_Label.Location = New System.Drawing.Point(37, 94)
        Me.AUX5_GS_BOX_Label.Name = "AUX5_GS_BOX_Label"
        Me.AUX5_GS_BOX_Label.Size = New System.Drawing.Size(49, 13)
        Me.AUX5_GS_BOX_Label.TabIndex = 42
        Me.AUX5_GS_BOX_Label.Text = "GS Fact:"
        Me.AUX5_GS_BOX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX5_P3_Label
        '
        Me.AUX5_P3_Label.AutoSize = True
        Me.AUX5_P3_Label.Location = New System.Drawing.Point(25, 78)
        Me.AUX5_P3_Label.Name = "AUX5_P3_Label"
        Me.AUX5_P3_Label.Size = New System.Drawing.Size(61, 13)
        Me.AUX5_P3_Label.TabIndex = 38
        Me.AUX5_P3_Label.Text = "Point 3 Cal:"
        Me.AUX5_P3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX5_OUT
        '
        Me.AUX5_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_OUT.CausesValidation = False
        Me.AUX5_OUT.Location = New System.Drawing.Point(122, 29)
        Me.AUX5_OUT.Name = "AUX5_OUT"
        Me.AUX5_OUT.ReadOnly = True
        Me.AUX5_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX5_OUT.TabIndex = 36
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(74, 29)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(42, 13)
        Me.Label52.TabIndex = 35
        Me.Label52.Text = "Output:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(25, 46)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(61, 13)
        Me.Label53.TabIndex = 33
        Me.Label53.Text = "Point 1 Cal:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(25, 62)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(61, 13)
        Me.Label54.TabIndex = 26
        Me.Label54.Text = "Point 2 Cal:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX5_TYPE
        '
        Me.AUX5_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX5_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX5_TYPE.CausesValidation = False
        Me.AUX5_TYPE.Location = New System.Drawing.Point(122, 12)
        Me.AUX5_TYPE.Name = "AUX5_TYPE"
        Me.AUX5_TYPE.ReadOnly = True
        Me.AUX5_TYPE.Size = New System.Drawing.Size(65, 13)
        Me.AUX5_TYPE.TabIndex = 24
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(82, 12)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(34, 13)
        Me.Label55.TabIndex = 23
        Me.Label55.Text = "Type:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox15.Controls.Add(Me.AUX6_GS_BOX)
        Me.GroupBox15.Controls.Add(Me.AUX6_GS_BOX_Label)
        Me.GroupBox15.Controls.Add(Me.AUX6_P3)
        Me.GroupBox15.Controls.Add(Me.AUX6_P3_Label)
        Me.GroupBox15.Controls.Add(Me.AUX6_OUT)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.AUX6_P1)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.AUX6_CheckBox)
        Me.GroupBox15.Controls.Add(Me.AUX6_P2)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.AUX6_TYPE)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Location = New System.Drawing.Point(691, 136)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(226, 111)
        Me.GroupBox15.TabIndex = 54
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "AUX 6 Electrode"
        '
        'AUX6_GS_BOX_Label
        '
        Me.AUX6_GS_BOX_Label.AutoSize = True
        Me.AUX6_GS_BOX_Label.Location = New System.Drawing.Point(37, 94)
        Me.AUX6_GS_BOX_Label.Name = "AUX6_GS_BOX_Label"
        Me.AUX6_GS_BOX_Label.Size = New System.Drawing.Size(49, 13)
        Me.AUX6_GS_BOX_Label.TabIndex = 42
        Me.AUX6_GS_BOX_Label.Text = "GS Fact:"
        Me.AUX6_GS_BOX_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX6_P3_Label
        '
        Me.AUX6_P3_Label.AutoSize = True
        Me.AUX6_P3_Label.Location = New System.Drawing.Point(25, 78)
        Me.AUX6_P3_Label.Name = "AUX6_P3_Label"
        Me.AUX6_P3_Label.Size = New System.Drawing.Size(61, 13)
        Me.AUX6_P3_Label.TabIndex = 38
        Me.AUX6_P3_Label.Text = "Point 3 Cal:"
        Me.AUX6_P3_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX6_OUT
        '
        Me.AUX6_OUT.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_OUT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_OUT.CausesValidation = False
        Me.AUX6_OUT.Location = New System.Drawing.Point(122, 29)
        Me.AUX6_OUT.Name = "AUX6_OUT"
        Me.AUX6_OUT.ReadOnly = True
        Me.AUX6_OUT.Size = New System.Drawing.Size(84, 13)
        Me.AUX6_OUT.TabIndex = 36
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(74, 29)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(42, 13)
        Me.Label57.TabIndex = 35
        Me.Label57.Text = "Output:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(25, 46)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(61, 13)
        Me.Label58.TabIndex = 33
        Me.Label58.Text = "Point 1 Cal:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(25, 62)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(61, 13)
        Me.Label59.TabIndex = 26
        Me.Label59.Text = "Point 2 Cal:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AUX6_TYPE
        '
        Me.AUX6_TYPE.BackColor = System.Drawing.SystemColors.Info
        Me.AUX6_TYPE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AUX6_TYPE.CausesValidation = False
        Me.AUX6_TYPE.Location = New System.Drawing.Point(122, 12)
        Me.AUX6_TYPE.Name = "AUX6_TYPE"
        Me.AUX6_TYPE.ReadOnly = True
        Me.AUX6_TYPE.Size = New System.Drawing.Size(65, 13)
        Me.AUX6_TYPE.TabIndex = 24
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(82, 12)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 13)
        Me.Label60.TabIndex = 23
        Me.Label60.Text = "Type:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox16
        '
        Me.GroupBox16.AccessibleRole = System.Windows.Forms.AccessibleRole.Dialog
        Me.GroupBox16.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox16.Controls.Add(Me.Button1)
        Me.GroupBox16.Controls.Add(Me.ProgressBar1)
        Me.GroupBox16.Controls.Add(Me.TextBox1)
        Me.GroupBox16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox16.Location = New System.Drawing.Point(251, 187)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(420, 170)
        Me.GroupBox16.TabIndex = 59
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "System Busy"
        Me.GroupBox16.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(20, 79)
        Me.ProgressBar1.MarqueeAnimationSpeed = 1000
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(374, 24)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 47
        Me.ProgressBar1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(10, 29)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(394, 84)
        Me.TextBox1.TabIndex = 46
        Me.TextBox1.Text = "Uploading ---- Records"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Timer1
        '
        Me.Timer1.Interval = 180
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(922, 606)
        Me.Controls.Add(Me.GroupBox16)
        Me.Controls.Add(Me.Equipment_box)
        Me.Controls.Add(Me.Spanish_Button)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.French_Button)
        Me.Controls.Add(Me.German_Button)
        Me.Controls.Add(Me.English_Button)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.FILE_NAME_BOX)
        Me.Controls.Add(Me.CheckAllBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.OPEN_FILE)
        Me.Controls.Add(Me.SAVE_AS_TEXT)
        Me.Controls.Add(Me.SAVE_RAW_DATA)
        Me.Controls.Add(Me.SAVE_EXCEL)
        Me.Controls.Add(Me.SAVE_GOOGLE)
        Me.Controls.Add(Me.UPLOAD)
        Me.Controls.Add(Me.GroupBox8)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "AquaLink - Aquameter Data Utility V 5.03"
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Equipment_box.ResumeLayout(False)
        Me.Equipment_box.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
