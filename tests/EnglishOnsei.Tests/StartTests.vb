''' <summary>
''' Checks first-run voice choice: dropping the Form1 instance makes Main() load a new one. With
''' both saved voice names empty, loading stores the first Japanese and English voices, and later
''' speech uses them.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Load_WithNoVoiceSet_PicksFirstJapaneseVoiceAndSpeaksWithIt()
        English_Onsei.My.MyProject.Forms.Form1 = Nothing
        Settings.myKoeSet = ""
        Settings.mykoeSet_Eng = ""
        Main()
        Assert.Equal("Haruka", Settings.myKoeSet)
        Assert.Equal("Zira", Settings.mykoeSet_Eng)
        Assert.Equal({"[Haruka] テスト", "[Zira] test"}, Spoken(Sub()
                                                                 s_Hatusei("テスト")
                                                                 s_Hatusei_eng("test")
                                                             End Sub))
    End Sub
End Class
