Imports System.Reflection
Imports System.Threading

' One main form and one UI thread serve every test, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's UI thread for the tests. The main form is made on it as the start makes it
''' (My.MyApplication.OnCreateMainForm), and every call to the form runs there, while the test
''' thread waits for the dialogs the form shows and answers them.
''' </summary>
Public Module UI
    Private ReadOnly ready As New ManualResetEvent(False)
    Private host As Control
    Private ReadOnly all As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Starts the UI thread, once.</summary>
    Private Sub Launch()
        If host IsNot Nothing Then Exit Sub
        Dim thread As New Thread(Sub()
                                     host = New Control()
                                     Dim handle = host.Handle
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
    End Sub

    Public Function Run(Of T)(work As Func(Of T)) As T
        Return DirectCast(host.Invoke(work), T)
    End Function

    Public Sub Run(work As Action)
        host.Invoke(work)
    End Sub

    ''' <summary>Starts work on the UI thread and returns at once, for a click that shows a dialog.</summary>
    Public Function Begin(work As Action) As IAsyncResult
        Return host.BeginInvoke(work)
    End Function

    ''' <summary>Waits until the condition, tested on the UI thread, holds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit = Date.Now.AddSeconds(seconds)
        Do Until Run(condition)
            If Date.Now > limit Then Throw New TimeoutException("condition not met in " & seconds & " s")
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Waits for a Begin to finish.</summary>
    Public Sub Finish(started As IAsyncResult)
        If Not started.AsyncWaitHandle.WaitOne(60000) Then Throw New TimeoutException("handler did not return")
        host.EndInvoke(started)
    End Sub

    ''' <summary>The main form, created as the program's start creates it, and shown.</summary>
    Public Function StartProgram() As Form
        Launch()
        Return Run(Function()
                       Dim type = GetType(AquaLink.Form1).Assembly.GetType("AquaLink.My.MyApplication")
                       Dim application = Activator.CreateInstance(type, True)
                       type.GetMethod("OnCreateMainForm", all).Invoke(application, Nothing)
                       Dim form = DirectCast(type.GetProperty("MainForm", all).GetValue(application), Form)
                       form.Show()
                       Return form
                   End Function)
    End Function

    ''' <summary>
    ''' Closes every open window but the form's own (a dialog left open by a failed test) and
    ''' disposes the form, with its records counted as saved so that nothing asks to save them.
    ''' </summary>
    Public Sub EndProgram(form As Form)
        SetField(form, "Filesaved", 1)
        Run(Sub()
                For Each open In Application.OpenForms.Cast(Of Form)().ToList()
                    If open IsNot form Then open.Close()
                Next
                form.Dispose()
            End Sub)
    End Sub

    ''' <summary>A private field of the form, or a control by its WithEvents name (read on the UI thread).</summary>
    Public Function Field(form As Form, name As String) As Object
        Return Run(Function()
                       Dim member = form.GetType().GetField(name, all)
                       If member IsNot Nothing Then Return member.GetValue(form)
                       Return form.GetType().GetProperty(name, all).GetValue(form)
                   End Function)
    End Function

    Public Sub SetField(form As Form, name As String, value As Object)
        Run(Sub() form.GetType().GetField(name, all).SetValue(form, value))
    End Sub

    ''' <summary>A control of the form by its field name.</summary>
    Public Function Child(Of T)(form As Form, name As String) As T
        Return DirectCast(Field(form, name), T)
    End Function

    ''' <summary>Clicks a control as a user does: OnClick raises its Click, and ticks a check box or radio button first.</summary>
    Public Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", all).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks the form's control of this name on the UI thread, and returns at once.</summary>
    Public Function BeginClick(form As Form, name As String) As IAsyncResult
        Dim control = Child(Of Control)(form, name)
        Return Begin(Sub() Click(control))
    End Function

    ''' <summary>Opens an .amf file through OPEN_FILE and its dialog.</summary>
    Public Sub OpenRawData(form As Form, path As String)
        Dim started = BeginClick(form, "OPEN_FILE")
        AnswerFile(form, "OpenFileDialog1", path)
        Finish(started)
    End Sub

    ''' <summary>Saves the records through SAVE_RAW_DATA and its dialog.</summary>
    Public Sub SaveRawData(form As Form, path As String)
        Dim started = BeginClick(form, "SAVE_RAW_DATA")
        AnswerFile(form, "SaveFileDialog1", path)
        Finish(started)
    End Sub

    ''' <summary>A test data file in tests/data.</summary>
    Public Function DataFile(name As String) As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name)
    End Function

    ''' <summary>
    ''' A copy of records.amf with count records: its first record, then its record number
    ''' repeated (0 for the first, 1 for the second, which has no position).
    ''' </summary>
    Public Function ManyRecords(count As Integer, repeated As Integer) As String
        ' The lines: the header with the first record, the second and third records, the firmware
        ' and serial number line, "$$".
        Dim lines = IO.File.ReadAllText(DataFile("records.amf")).Split({vbCrLf}, StringSplitOptions.None)
        Dim text = "$,Z," & String.Join(",", CStr(9998 - (count - 1)).Select(Function(digit) CStr(digit))) & "," & lines(0).Substring(12)
        For record = 2 To count
            text &= vbCrLf & If(repeated = 0, lines(0).Substring(12), lines(repeated))
        Next
        Dim path = NewPath(".amf")
        IO.File.WriteAllText(path, text & vbCrLf & lines(3) & vbCrLf & lines(4) & vbCrLf)
        Return path
    End Function

    ''' <summary>A new path in the temporary folder that no file has yet.</summary>
    Public Function NewPath(extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "aqualink-" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>The open window with this Name, or Nothing.</summary>
    Public Function OpenWindow(name As String) As Form
        Return Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = name AndAlso f.Visible))
    End Function

    ''' <summary>Waits for the dialog with this Name, reads its Label1 and clicks the named button.</summary>
    Public Function Answer(name As String, button As String) As String
        WaitFor(Function() OpenWindow(name) IsNot Nothing)
        Return Run(Function()
                       Dim dialog = OpenWindow(name)
                       Dim text = dialog.Controls("Label1").Text
                       DirectCast(dialog.Controls(button), Button).PerformClick()
                       Return text
                   End Function)
    End Function

    ''' <summary>
    ''' Waits for the form's file dialog (SaveFileDialog1 or OpenFileDialog1) and answers it with
    ''' path, or with Cancel when path is Nothing. Returns the dialog's title.
    ''' </summary>
    Public Function AnswerFile(form As Form, dialogName As String, path As String) As String
        Dim dialog = DirectCast(Field(form, dialogName), FileDialog)
        Dim window = DirectCast(GetType(FileDialog).GetField("form", all).GetValue(dialog), Form)
        WaitFor(Function() window.Visible)
        Return Run(Function()
                       If path Is Nothing Then
                           DirectCast(GetType(FileDialog).GetField("cancelButton", all).GetValue(dialog), Button).PerformClick()
                       Else
                           DirectCast(GetType(FileDialog).GetField("fileNameComboBox", all).GetValue(dialog), ComboBox).Text = path
                           DirectCast(GetType(FileDialog).GetField("openSaveButton", all).GetValue(dialog), Button).PerformClick()
                       End If
                       Return dialog.Title
                   End Function)
    End Function
End Module
