Imports System.IO

''' <summary>Opening raw data files and showing their records (jobs 4, 5, 6 and 9).</summary>
Public Class RecordTests
    Inherits FormTest

    ''' <summary>
    ''' Setting SelectedIndex raises the list's selection handling as a user's pick does, which
    ''' fills the boxes from that record.
    ''' </summary>
    Private Sub SelectRecord(index As Integer)
        Run(Sub() Child(Of CheckedListBox)(form, "CheckedListBox1").SelectedIndex = index)
    End Sub

    ''' <summary>
    ''' Each file is opened, saved back and reopened; count is the number of records the file holds.
    ''' </summary>
    <Theory>
    <InlineData("records.amf", 3)>
    <InlineData("records4.amf", 2)>
    Public Sub SavedRawDataOpensBackToTheSameRecords(name As String, count As Integer)
        OpenRawData(form, DataFile(name))
        Assert.Equal(count, Listed())
        Assert.Equal("Raw Data File: " & DataFile(name), Text("FILE_NAME_BOX"))
        Dim saved = NewPath(".amf")
        SaveRawData(form, saved)
        ' Byte equality shows that saving writes every field back exactly as it was read.
        Assert.Equal(File.ReadAllBytes(DataFile(name)), File.ReadAllBytes(saved))
        OpenRawData(form, saved)
        ' Maxrecord holds the last record's index as a Single, one below the count: three records
        ' give 2.
        Assert.Equal(CSng(count - 1), Field(form, "Maxrecord"))
        Assert.Equal("0001    15/01/23    12:34:56", Run(Function() Child(Of CheckedListBox)(form, "CheckedListBox1").Items(0).ToString()))
        File.Delete(saved)
    End Sub

    <Fact>
    Public Sub DamagedFileShowsFileCorruptBoxAndKeepsTheRecordsBeforeTheDamage()
        Dim whole = File.ReadAllText(DataFile("records.amf"))
        Dim truncated = NewPath(".amf")
        ' Cutting 500 characters past the first line break keeps the whole first line, which holds
        ' the first record, and breaks the record after it.
        File.WriteAllText(truncated, whole.Substring(0, whole.IndexOf(vbCrLf) + 500))
        Dim started = BeginClick(form, "OPEN_FILE")
        AnswerFile(form, "OpenFileDialog1", truncated)
        Assert.StartsWith("The file you are trying to open is either corrupted", Answer("File_Corrupt_Box", "OK_Button"))
        Finish(started)
        ' Only the record before the damage stays: index 0, one listed entry, and its temperature
        ' shown.
        Assert.Equal(0.0F, Field(form, "Maxrecord"))
        Assert.Equal(1, Listed())
        Assert.Equal("23.52°C", Text("TEMP_BOX"))

        ' A header with an unknown version code is damaged before any record.
        Dim unknown = NewPath(".amf")
        ' Replacing the first three characters gives the header a code the reader does not know,
        ' so no record is complete.
        File.WriteAllText(unknown, "$,Q" & whole.Substring(3))
        started = BeginClick(form, "OPEN_FILE")
        AnswerFile(form, "OpenFileDialog1", unknown)
        Answer("File_Corrupt_Box", "OK_Button")
        Finish(started)
        ' With nothing read, Maxrecord is -1 again, as at start, and the list is empty.
        Assert.Equal(-1.0F, Field(form, "Maxrecord"))
        Assert.Equal(0, Listed())
        File.Delete(truncated)
        File.Delete(unknown)
    End Sub

    <Fact>
    Public Sub ShowingARecordFillsItsBoxesAndPositions()
        OpenRawData(form, DataFile("records.amf"))
        Assert.Equal("23.52°C", Text("TEMP_BOX"))
        Assert.Equal("17-Feb-2023  1126.5 mV", Text("ORP_CAL_BOX"))
        Assert.Equal("11-Jan-2023  0 mV", Text("PH7_CAL_BOX"))
        Assert.Equal("12.34 mg/L", Text("AUX1_OUT"))
        Assert.Equal("S/N:123456789 S/W:5.03", Text("Meter_details_box"))
        ' Positions show first as degrees and decimal minutes, with the OSGB and UTM grid
        ' references worked out from the same point.
        Assert.Equal("N 51°30.1234'", Text("LAT_BOX"))
        Assert.Equal("W 000°06.0000'", Text("LON_BOX"))
        Assert.Equal("TQ 318 799", Text("OSGB_BOX"))
        Assert.Equal("30U 701269 5709646", Text("UTM_BOX"))

        ' The format switch redraws the shown record: 30.1234' / 60 = 0.50206°, so N 51°30.1234'
        ' becomes N 51.50206°, and 6.0000' gives 0.10000°.
        Run(Sub() Click(Child(Of RadioButton)(form, "DD_DD_BUTTON")))
        Assert.Equal("N 51.50206°", Text("LAT_BOX"))
        Assert.Equal("W 0.10000°", Text("LON_BOX"))

        SelectRecord(2)
        Assert.Equal("S 33.86667°", Text("LAT_BOX"))
        Assert.Equal("E 151.20000°", Text("LON_BOX"))
        ' The third record lies in the southern hemisphere, off the OSGB grid, so that box says
        ' Out of Area while UTM still gives zone 56H.
        Assert.Equal("Out of Area", Text("OSGB_BOX"))
        Assert.Equal("56H 333504 6251170", Text("UTM_BOX"))

        Run(Sub() Click(Child(Of RadioButton)(form, "DD_MM_BUTTON")))
        ' Back in minutes: 0.86667° × 60 = 52.0000'.
        Assert.Equal("S 33°52.0000'", Text("LAT_BOX"))
    End Sub

    <Fact>
    Public Sub RecordWithoutPositionOrORPShowsWithoutError()
        OpenRawData(form, DataFile("records.amf"))
        ' The second record has no position and no ORP reading.
        SelectRecord(1)
        Assert.Equal("23.52°C", Text("TEMP_BOX"))
        ' The first record's ORP and its calibration do not stay.
        Assert.Equal("", Text("ORP_BOX"))
        Assert.Equal("", Text("ORP_CAL_BOX"))
        ' Without a position the minutes format shows dashes, while the decimal format further
        ' down shows empty boxes.
        Assert.Equal("- --°--.----'", Text("LAT_BOX"))
        Assert.Equal("", Text("OSGB_BOX"))
        Assert.Equal("", Text("UTM_BOX"))
        Run(Sub() Click(Child(Of RadioButton)(form, "DD_DD_BUTTON")))
        Assert.Equal("", Text("LAT_BOX"))
        Assert.Equal("", Text("LON_BOX"))
    End Sub

    <Fact>
    Public Sub CheckAllTicksEveryRecordButTheExcludedOnesAndUnticksAll()
        OpenRawData(form, DataFile("records.amf"))
        ' A lambda, so each call reads the ticks as they are at that moment.
        Dim ticked = Function() Run(Function() String.Join(",", Child(Of CheckedListBox)(form, "CheckedListBox1").CheckedIndices.Cast(Of Integer)()))
        ' After opening, the first two records are ticked and the third is left out.
        Assert.Equal("0,1", ticked())
        Dim checkAll = Child(Of CheckBox)(form, "CheckAllBox")
        Run(Sub() Click(checkAll))
        ' The second click unticks CheckAllBox and must clear every tick, and the third ticks it
        ' again without the excluded record.
        Run(Sub() Click(checkAll))
        Assert.Equal("", ticked())
        Run(Sub() Click(checkAll))
        Assert.Equal("0,1", ticked())
    End Sub
End Class
