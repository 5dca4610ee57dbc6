''' <summary>
''' Checks the state the main form starts in: its title, English ticked with English button texts,
''' an image on Spanish_Button, Maxrecord and Filecount at -1, Filesaved at 1, and an empty record
''' list.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartOpensTheMainWindowInEnglishWithNothingLoaded()
        Assert.Equal("AquaLink - Aquameter Data Utility V 5.03", Run(Function() form.Text))
        Assert.True(Run(Function() Child(Of RadioButton)(form, "English_Button").Checked))
        Assert.Equal("Upload Data From Aquameter", Run(Function() Child(Of Button)(form, "UPLOAD").Text))
        Assert.NotNull(Run(Function() Child(Of RadioButton)(form, "Spanish_Button").Image))
        Assert.Equal(-1.0F, Field(form, "Maxrecord"))
        Assert.Equal(-1, Field(form, "Filecount"))
        Assert.Equal(1, Field(form, "Filesaved"))
        Assert.Equal(0, Listed())
    End Sub
End Class
