Imports FSTutor.My.MyProject

''' <summary>
''' Checks what the home screen loads at start: the window title read from the timing file, the
''' legal characters, the category labels, the fifth category's word count and the first My First
''' Fingerspeller word.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub HomeOpensTitledFromTheTimingFileWithTheVocabularyLoaded()
        GoHome()
        Assert.Equal("2013-11-05 Tape DX50 Fingerspelling Demo by the Contoso Signing Lab", OnUi(Function() Forms.formHome.Text))
        Assert.Equal("abcdefghijklmnopqrstuvwxyz_", FSTutor.glbLegalCharacters)
        Assert.Equal({"animals", "food", "colors", "family", "mega list"}, FSTutor.glbCategoryLabels.Take(5))
        Assert.Equal(40, FSTutor.glbCategoryWordListCount(4))
        Assert.Equal("cat", FSTutor.glbMyFirstFingerSpellerList(0))
    End Sub
End Class
