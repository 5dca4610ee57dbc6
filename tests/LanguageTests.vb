''' <summary>The four language buttons (job 7).</summary>
Public Class LanguageTests
    Inherits FormTest

    ''' <summary>Clicks a language button, then UPLOAD, and reads Upload_Box before cancelling it.</summary>
    Private Function Choose(button As String) As String()
        ' OnClick ticks the radio button before Click runs, so the form's language handler sees
        ' the new choice.
        Run(Sub() Click(Child(Of RadioButton)(form, button)))
        ' BeginClick returns at once because UPLOAD_Click shows Upload_Box modally, and a plain
        ' Run would block until the dialog closed.
        Dim started = BeginClick(form, "UPLOAD")
        WaitFor(Function() OpenWindow("Upload_Box") IsNot Nothing)
        ' The dialog's three texts are read on the UI thread while it is still open, before Cancel
        ' closes it.
        Dim upload = Run(Function()
                             Dim dialog = OpenWindow("Upload_Box")
                             Return {dialog.Text, dialog.Controls("OK_Button").Text, dialog.Controls("Cancel_Button").Text}
                         End Function)
        Answer("Upload_Box", "Cancel_Button")
        Finish(started)
        ' Only one name may come back, so this also checks that each choice unticks the language
        ' chosen before it.
        Dim checkedButtons = Run(Function() String.Join(",", {"English_Button", "French_Button", "German_Button", "Spanish_Button"}.Where(Function(name) Child(Of RadioButton)(form, name).Checked)))
        Return {checkedButtons, Text("UPLOAD"), Text("SAVE_AS_TEXT"), Text("GroupBox8"), Trim(Text("Depth_Label"))}.Concat(upload).ToArray()
    End Function

    <Fact>
    Public Sub EachLanguageButtonSetsTheFormAndDialogTextsAndTheLastChosenWins()
        ' Each Choose starts from the language the one before it left, so ending on English also
        ' shows that switching back restores the start texts.
        Assert.Equal({"Spanish_Button", "Cargar datos del Aquameter", "Exportar como informe de texto", "Datos cargados", "Profundidad:",
                      "Cargar datos del Aquameter", "Continuar", "Cancelar"}, Choose("Spanish_Button"))
        Assert.Equal({"French_Button", "Télécharger les données de l'Aquameter", "Exporter en rapport texte", "Données téléversées", "Profondeur:",
                      "Télécharger les données de l'Aquameter", "Continuer", "Annuler"}, Choose("French_Button"))
        Assert.Equal({"German_Button", "Daten vom Aquameter hochladen", "Als Text-Report exportieren", "Hochgeladene Daten", "TIEFE:",
                      "Daten vom Aquameter hochladen", "Fortfahren", "Abbrechen"}, Choose("German_Button"))
        Assert.Equal({"English_Button", "Upload Data From Aquameter", "Export as Text Report", "Uploaded Data", "DEPTH:",
                      "Upload Data From Aquameter", "Continue", "Cancel"}, Choose("English_Button"))
    End Sub
End Class
