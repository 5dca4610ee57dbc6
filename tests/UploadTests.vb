Imports System.Diagnostics
Imports System.IO

''' <summary>Uploads from the stand-in meter, the upload's Cancel button and the unsaved-data prompt (jobs 2, 3 and 13).</summary>
Public Class UploadTests
    Inherits FormTest

    ''' <summary>Clicks UPLOAD and Continue; UPLOAD_Click returns once the transfer has started.</summary>
    Private Sub Upload()
        ' UPLOAD_Click stays inside Upload_Box until it is answered, so the click is begun,
        ' Continue is pressed, and Finish waits for the handler to return.
        Dim started = BeginClick(form, "UPLOAD")
        Answer("Upload_Box", "OK_Button")
        Finish(started)
    End Sub

    ''' <summary>Waits for the end of a transfer, which lists the records.</summary>
    Private Sub WaitForTheRecords()
        ' The transfer runs on after UPLOAD_Click returns, and this label is set only once its
        ' records are listed, so it marks the end.
        WaitFor(Function() Child(Of Control)(form, "FILE_NAME_BOX").Text = "Raw Data File: Not Saved")
    End Sub

    <Fact>
    Public Sub UploadListsTheMetersRecordsAndSaveRawDataWritesTheSameRecords()
        ' Leaving the Using ends the meter process only after the records have arrived.
        Using New StandInMeter(DataFile("records.amf"))
            Upload()
            WaitForTheRecords()
        End Using
        Assert.Equal(3, Listed())
        Assert.Equal("23.52°C", Text("TEMP_BOX"))
        Assert.Equal("S/N:123456789 S/W:5.03", Text("Meter_details_box"))
        Dim saved = NewPath(".amf")
        SaveRawData(form, saved)
        ' The uploaded records save byte for byte as the file the meter served.
        Assert.Equal(File.ReadAllBytes(DataFile("records.amf")), File.ReadAllBytes(saved))
        File.Delete(saved)
    End Sub

    <Fact>
    Public Sub BrokenTransferShowsTheErrorAndKeepsTheCompleteRecords()
        ' With --stop-after 1 the transfer breaks, so Error_box must be answered before the
        ' records are listed.
        Using New StandInMeter(DataFile("records.amf"), "--stop-after 1")
            Upload()
            Assert.Contains("There was a problem with the data transfer", Answer("Error_box", "OK_Button"))
            WaitForTheRecords()
        End Using
        ' Only the one complete record stays, at index 0.
        Assert.Equal(1, Listed())
        Assert.Equal(0.0F, Field(form, "Maxrecord"))
    End Sub

    <Fact>
    Public Sub CancelEndsTheUploadAndKeepsTheCompleteRecords()
        ' Sixty records, each after the first a copy of the second, make a transfer long enough to
        ' cancel partway.
        Dim file = ManyRecords(60, 1)
        Using New StandInMeter(file)
            Upload()
            ' Waiting until Filecount reaches 1 makes sure records are arriving before Button1
            ' cancels.
            WaitFor(Function() CInt(Field(form, "Filecount")) >= 1)
            ' Button1 is the upload's Cancel; clicking it shows the same transfer error as a
            ' broken line.
            Run(Sub() Click(Child(Of Button)(form, "Button1")))
            Assert.Contains("There was a problem with the data transfer", Answer("Error_box", "OK_Button"))
            WaitForTheRecords()
        End Using
        Dim kept = Listed()
        ' How many records arrive before Cancel depends on timing, so only a range is checked.
        Assert.InRange(kept, 2, 59)
        ' Whatever was kept, Maxrecord stays one below the listed count.
        Assert.Equal(CSng(kept - 1), Field(form, "Maxrecord"))
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub NoMeterAnsweringGivesCouldNotFindAndCancelReturns()
        Dim started = BeginClick(form, "UPLOAD")
        Answer("Upload_Box", "Cancel_Button")
        Finish(started)
        ' Cancel on Upload_Box returns without starting the transfer, so Timer1 stays off.
        Assert.False(Run(Function() Child(Of Timer)(form, "Timer1").Enabled))

        ' A broken transfer first: its message must not stay for the next failure.
        Using New StandInMeter(DataFile("records.amf"), "--stop-after 1")
            Upload()
            Answer("Error_box", "OK_Button")
            WaitForTheRecords()
        End Using
        ' With no file the line is open but nothing answers.
        Using New StandInMeter()
            started = BeginClick(form, "UPLOAD")
            ' The earlier upload left Filesaved at 0, so UPLOAD first offers to save; Nothing
            ' answers that dialog with Cancel before Upload_Box appears.
            AnswerFile(form, "SaveFileDialog1", Nothing)
            Answer("Upload_Box", "OK_Button")
            ' The message must be the one for this failure, not the broken transfer's text.
            Assert.StartsWith("Could not find Aquameter", Answer("Error_box", "OK_Button"))
            Finish(started)
        End Using
    End Sub

    <Fact>
    Public Sub UnsavedUploadIsOfferedForSavingOnANewUploadAndOnClosing()
        Using New StandInMeter(DataFile("records.amf"))
            Upload()
            WaitForTheRecords()
        End Using
        ' An upload leaves its records counted as unsaved.
        Assert.Equal(0, Field(form, "Filesaved"))

        Dim started = BeginClick(form, "UPLOAD")
        ' The save offer carries its question in the dialog title.
        Assert.Equal("Raw data is not saved! Save to Disk now?", AnswerFile(form, "SaveFileDialog1", Nothing))
        Answer("Upload_Box", "Cancel_Button")
        Finish(started)

        ' A field that holds a comma is saved as a dot, as Save Raw Data saves it.
        DirectCast(Field(form, "Data"), String(,))(0, 12) = ","
        Dim saved = NewPath(".amf")
        ' form.Close is begun rather than run because closing shows SaveFileDialog1 modally.
        started = Begin(Sub() form.Close())
        AnswerFile(form, "SaveFileDialog1", saved)
        Finish(started)
        Dim expected = File.ReadAllBytes(DataFile("records.amf"))
        ' Index 12 + 2 * 12 = 36 is where the expected file holds field 12 of the first record;
        ' the comma put there in Data must come out as a dot.
        expected(12 + 2 * 12) = AscW(".")
        Assert.Equal(expected, File.ReadAllBytes(saved))
        File.Delete(saved)
    End Sub

    <Fact>
    Public Sub AFullDiskShowsFileOpenErrorKeepsTheRecordsUnsavedAndALaterSaveWorks()
        ' Two records are enough to be offered for saving.
        Dim records = ManyRecords(2, 1)
        Using New StandInMeter(records)
            Upload()
            WaitForTheRecords()
        End Using
        Assert.Equal(0, Field(form, "Filesaved"))

        ' A small file system, filled up.
        Dim full = NewPath("")
        Directory.CreateDirectory(full)
        Process.Start("mount", "-t tmpfs -o size=16k tmpfs " & full).WaitForExit()
        Try
            Try
                ' 32768 bytes cannot fit in 16 KB, so the write fails partway and the IOException
                ' is expected, leaving the file system full.
                File.WriteAllBytes(Path.Combine(full, "filler"), New Byte(32767) {})
            Catch diskFull As IOException
            End Try
            Dim started = BeginClick(form, "UPLOAD")
            ' The save offered by UPLOAD fails with file_open_error, and Upload_Box still follows
            ' it.
            AnswerFile(form, "SaveFileDialog1", Path.Combine(full, "prompted.amf"))
            Answer("file_open_error", "OK_Button")
            Answer("Upload_Box", "Cancel_Button")
            Finish(started)
            ' A direct save to the full disk must fail in the same way.
            started = BeginClick(form, "SAVE_RAW_DATA")
            AnswerFile(form, "SaveFileDialog1", Path.Combine(full, "saved.amf"))
            Answer("file_open_error", "OK_Button")
            Finish(started)
        Finally
            ' Finally unmounts even when a dialog wait has timed out.
            Process.Start("umount", full).WaitForExit()
        End Try
        ' Failed saves leave the records unsaved and the label unchanged.
        Assert.Equal(0, Field(form, "Filesaved"))
        Assert.Equal("Raw Data File: Not Saved", Text("FILE_NAME_BOX"))

        Dim saved = NewPath(".amf")
        SaveRawData(form, saved)
        ' A later save to a disk with room writes exactly the file the meter served.
        Assert.Equal(File.ReadAllBytes(records), File.ReadAllBytes(saved))
        File.Delete(saved)
        File.Delete(records)
    End Sub
End Class
