Imports System.IO

''' <summary>The Excel, Google and text report exports and a file that cannot be written (jobs 10, 11, 12 and 14).</summary>
Public Class ExportTests
    Inherits FormTest

    ''' <summary>
    ''' Sets each named check box to checked, going through Run like the other control changes in
    ''' these tests.
    ''' </summary>
    Private Sub Tick(ParamArray names() As String)
        For Each name In names
            Run(Sub() Child(Of CheckBox)(form, name).Checked = True)
        Next
    End Sub

    ''' <summary>Clicks an export button and saves to a new file; returns the file's lines.</summary>
    Private Function Export(button As String, extension As String) As String()
        ' The file is read and then deleted before returning, so a test can export twice without
        ' leaving files behind.
        Dim path = NewPath(extension)
        Dim started = BeginClick(form, button)
        ' The save dialog is answered between BeginClick and Finish, because the click shows it
        ' while it is still running.
        AnswerFile(form, "SaveFileDialog1", path)
        Finish(started)
        Dim lines = File.ReadAllLines(path)
        File.Delete(path)
        Return lines
    End Function

    <Fact>
    Public Sub ExcelHasTheHeaderAndARowPerTickedRecordWithTheTickedColumns()
        OpenRawData(form, DataFile("records.amf"))
        ' With the barometer box unticked, the header must lack the Baro column, as checked below.
        Run(Sub() Child(Of CheckBox)(form, "BARO_CheckBox").Checked = False)
        Tick("OSGB_CheckBox", "UTM_CheckBox")
        Dim lines = Export("SAVE_EXCEL", ".xls")
        ' Three lines are the header plus one row for each of the two ticked records.
        Assert.Equal(3, lines.Length)
        ' Cells are tab separated, and vbTab(0) is the tab character used as the Split separator.
        Dim header = lines(0).Split(vbTab(0))
        Assert.Equal({"Tag", "Date & Time", "Temp (C)", "Depth (m)"}, header.Take(4))
        Assert.DoesNotContain("Baro (mb)", header)
        Assert.Equal({"Lat", "Lon", "Alt (m)", "OSGB", "UTM"}, header.Skip(header.Length - 5))
        Dim first = lines(1).Split(vbTab(0))
        Assert.Equal(header.Length, first.Length)
        Assert.Equal({"0001", "15/Jan/2023 12:34:56", "23.52"}, first.Take(3))
        ' The default format shows the hemisphere, degrees and decimal minutes. In decimal degrees
        ' below, N 51°30.1234' becomes 51 + 30.1234 / 60 = 51.50206, and W 000°06.0000' becomes
        ' -0.10000.
        Assert.Equal({"N 51°30.1234'", "W 000°06.0000'", "00123", "TQ 318 799", "30U 701269 5709646"}, first.Skip(first.Length - 5))
        Assert.StartsWith("0002" & vbTab & "16/Feb/2023", lines(2))

        ' In decimal degrees a record without a position has empty position cells.
        Run(Sub() Click(Child(Of RadioButton)(form, "DD_DD_BUTTON")))
        lines = Export("SAVE_EXCEL", ".xls")
        first = lines(1).Split(vbTab(0))
        Assert.Equal({"51.50206", "-0.10000"}, first.Skip(first.Length - 5).Take(2))
        Dim second = lines(2).Split(vbTab(0))
        Assert.Equal({"", "", "00123", ""}, second.Skip(second.Length - 4))
    End Sub

    <Fact>
    Public Sub GoogleHasAPlacemarkPerTickedRecordWithAPositionAndWarnsOfTheOthers()
        OpenRawData(form, DataFile("records.amf"))
        Tick("OSGB_CheckBox", "UTM_CheckBox")
        Dim path = NewPath(".kml")
        Dim started = BeginClick(form, "SAVE_GOOGLE")
        ' The warning box appears before the save dialog, so it is answered first, and its text is
        ' checked.
        Assert.StartsWith("Some of the records you are trying to export", Answer("Google_warning_box", "OK_Button"))
        Assert.Equal("Export Data in Google Format", AnswerFile(form, "SaveFileDialog1", path))
        Finish(started)
        Dim kml = File.ReadAllText(path)
        File.Delete(path)
        ' Splitting on the opening tag gives one more piece than there are placemarks, so this
        ' asserts exactly one, for the only ticked record that has a position.
        Assert.Equal(1, kml.Split({"<Placemark>"}, StringSplitOptions.None).Length - 1)
        Assert.Contains("Tag 0001: 15-Jan-2023 12:34:56", kml)
        ' KML lists longitude before latitude, then altitude, which is 0 here.
        Assert.Contains("<coordinates>-0.1000000,51.5020567,0</coordinates>", kml)
        Assert.Contains("<b>OSGB Grid Ref: </b>TQ 318 799<br>", kml)
        Assert.Contains("<b>UTM: </b>30U 701269 5709646<br>", kml)
        Assert.DoesNotContain("Tag 0002", kml)
        Assert.DoesNotContain("Tag 0003", kml)
    End Sub

    <Fact>
    Public Sub GoogleMapsCancelForMoreThan200RecordsWritesNothing()
        ' 201 records is one more than the 200 the map box names as its limit.
        Dim many = ManyRecords(201, 0)
        OpenRawData(form, many)
        Dim started = BeginClick(form, "SAVE_GOOGLE")
        Assert.Contains("Google Maps can only display up to 200 records at a time", Answer("Google_Map_box", "Cancel_Button"))
        Finish(started)
        ' Cancelling the map box must end the export before the save dialog is used, so its
        ' FileName stays empty.
        Dim dialog = DirectCast(Field(form, "SaveFileDialog1"), FileDialog)
        Assert.Equal("", Run(Function() dialog.FileName))
        File.Delete(many)
    End Sub

    <Fact>
    Public Sub TextReportHasTheHeaderAndEachTickedRecordWithItsPositions()
        OpenRawData(form, DataFile("records.amf"))
        ' The operator, company and site boxes supply the first three lines of the report.
        Run(Sub()
                Child(Of TextBox)(form, "TextBox2").Text = "A. Smith"
                Child(Of TextBox)(form, "TextBox3").Text = "Water Co"
                Child(Of TextBox)(form, "TextBox4").Text = "River Test"
            End Sub)
        Tick("OSGB_CheckBox", "UTM_CheckBox")
        Dim lines = Export("SAVE_AS_TEXT", ".txt")
        Assert.Equal({"Operator: A. Smith", "Company: Water Co", "Site name: River Test"}, lines.Take(3))
        Dim report = String.Join(vbLf, lines)
        Assert.Contains("Tag 0001: 15-Jan-2023 12:34:56" & vbLf & "TEMP: 23.52°C" & vbLf & "BARO: 1013 mb", report)
        Assert.Contains("Ammonium: 12.34 mg/L", report)
        Assert.Contains("Lat: N 51°30.1234' Lon: W 000°06.0000' OSGB Grid Reference: TQ 318 799 UTM: 30U 701269 5709646", report)
        Assert.Contains("Tag 0002: 16-Feb-2023 08:09:10", report)
        ' A record without a position prints dashes in place of each digit.
        Assert.Contains("Lat: - --°--.----' Lon: - ---°--.----'", report)
        Assert.DoesNotContain("Tag 0003", report)
        ' The boxes show the selected record again.
        Assert.Equal("TQ 318 799", Text("OSGB_BOX"))
    End Sub

    <Theory>
    <InlineData("SAVE_EXCEL")>
    <InlineData("SAVE_AS_TEXT")>
    Public Sub AFileThatCannotBeWrittenShowsFileOpenError(button As String)
        OpenRawData(form, DataFile("records.amf"))
        Dim started = BeginClick(form, button)
        ' A 300-character file name exceeds the usual 255-character limit, so the export cannot
        ' open the file and shows file_open_error.
        AnswerFile(form, "SaveFileDialog1", Path.Combine(Path.GetTempPath(), New String("x"c, 300) & ".txt"))
        Assert.StartsWith("The file could not be opened or written.", Answer("file_open_error", "OK_Button"))
        Finish(started)
    End Sub
End Class
