' Checks every list item from 0 to Maxrecord except those whose Data column 17 is "-", or unchecks
' them all; File_Corrupt shows the corrupt-file dialog and then resets Maxrecord.
Imports System.Threading
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub CheckAllBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllBox.Click
        ' Nothing changes while Timer1 runs, or while either index is negative.
        If Timer1.Enabled = True Then
            Exit Sub
        End If
        If Maxrecord < 0 Then
            Exit Sub
        End If
        If Record < 0 Then
            Exit Sub
        End If
        If CheckAllBox.Checked = True Then
            For xx = 0 To Maxrecord
                CheckedListBox1.SetItemChecked(xx, True)
                ' Rows marked "-" are set checked and then immediately unchecked.
                If Data(xx, 17) = "-" Then CheckedListBox1.SetItemChecked(xx, False)
            Next
        End If
        If CheckAllBox.Checked = False Then
            For xx = 0 To Maxrecord
                CheckedListBox1.SetItemChecked(xx, False)
            Next
        End If
    End Sub

    Private Sub File_Corrupt()
        FileClose(1)
        Cursor = System.Windows.Forms.Cursors.Arrow
        Beep()
        File_Corrupt_Box.ShowDialog()
        ' This runs only after the modal dialog closes.
        Maxrecord = Filecount
    End Sub
End Class
