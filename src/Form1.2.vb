#Region "Imports"
Imports System.IO.Ports
Imports System.Threading
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Menu Stuff "
    ''' <summary>
    ''' Only Filesaved = 0 raises the unsaved-data warning; any other value counts as saved. This
    ''' handler never sets e.Cancel, so the warning itself does not stop the form from closing.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        If Filesaved = 0 Then
            Call DATA_NOT_SAVED()
        End If
        On Error Resume Next

    End Sub

#End Region

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Starting at 1 keeps the form from warning about unsaved data when it is closed before
        ' any data has been loaded or changed.
        Filesaved = 1
        ' The F suffix makes -1.0F a Single literal. Both counters start at -1 rather than 0.
        Maxrecord = -1.0F
        Filecount = -1
        On Error Resume Next

    End Sub


End Class
