''' <summary>A test on the main form as the program's start makes it, ended after the test.</summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly form As Form = StartProgram()

    Public Sub Dispose() Implements IDisposable.Dispose
        EndProgram(form)
    End Sub

    ''' <summary>The text of the form's control of this name.</summary>
    Protected Function Text(name As String) As String
        Return Run(Function() Child(Of Control)(form, name).Text)
    End Function

    ''' <summary>How many records CheckedListBox1 lists.</summary>
    Protected Function Listed() As Integer
        Return Run(Function() Child(Of CheckedListBox)(form, "CheckedListBox1").Items.Count)
    End Function
End Class
