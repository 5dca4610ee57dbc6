' Moves the current record to the entry picked in the checked list, then clears the boxes or
' refills them from that record's row of Data.
Imports System.Drawing.Printing


Partial Public Class Form1
    Inherits Form

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        If Maxrecord < 0 Then Exit Sub
        If Record < 0 Then Exit Sub
        Record = CheckedListBox1.SelectedIndex
        If Record < 0 Then Record = 0
        ' A "-" in column 19 of the row means the boxes are cleared instead of filled.
        If Data(Record, 19) = "-" Then
            Clear_all_boxes()
        Else
            Call fillboxes()
        End If
    End Sub
End Class
