''' <summary>
''' Drives Form1 through the drill: each test starts from Fresh(), picks a level with Choose, and
''' checks the list, the position boxes, the saved settings and the voice-tagged lines captured by
''' Spoken.
''' </summary>
Public Class MainWindowTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub ChoosingLevel_ListsItsEntriesFromTheSavedPosition()
        ' The saved position 2 should show in TextBox3 and the five-entry count in TextBox4 once
        ' the level loads.
        Settings.C1 = "2"
        Choose("初級レベル")
        Assert.Equal("/5", Main().TextBox4.Text)
        Assert.Equal("2", Main().TextBox3.Text)
        Assert.Equal({"Hello", "apple", "book", "water", "dog"}, Main().ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
        Assert.Equal("こんにちは", Main().ListView1.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub ChoosingLevel_WithMissingDataFile_ShowsMessageAndLoadsNothing()
        File.Delete(Path.Combine("data", "level_2.txt"))
        Main().ComboBox1.SelectedIndex = 0
        ' Clearing sinDatas after the first level loads lets the assertions show that the failed
        ' load left it empty; Answer counts the one message shown.
        sinDatas = Nothing
        Assert.Equal(1, Answer(Sub() Choose("上級レベル")))
        Assert.Null(sinDatas)
        Assert.Empty(Main().ListView1.Items)
    End Sub

    <Fact>
    Public Sub EnglishToJapanese_SpeaksAndShowsQuestionThenAnswer_AndStartsOverAfterTheLast()
        ' Starting at 3 of five entries, water and dog are drilled, the loop ends past the last
        ' index, and both the position and C1 go back to 0.
        Settings.C1 = "3"
        Choose("初級レベル")
        Assert.Equal({"[Zira] The question is,", "[Zira] water", "[Haruka] こたえわ", "[Haruka] 水",
                      "[Zira] The question is,", "[Zira] dog", "[Haruka] こたえわ", "[Haruka] 犬"},
                     Spoken(Sub() Main().Button1.PerformClick()))
        Assert.Equal("dog", Main().TextBox1.Text)
        Assert.Equal("犬", Main().TextBox2.Text)
        Assert.Equal("0", Main().TextBox3.Text)
        Assert.Equal("0", Settings.C1)
    End Sub

    <Fact>
    Public Sub SpellingAWord_InEnglishVoiceOrJapaneseLetterNames()
        Main().CheckBox1.Checked = True
        Main().CheckBox5.Checked = True
        Settings.C1 = "4"
        Choose("初級レベル")
        Assert.Equal({"[Zira] dog", "[Zira] d", "[Zira] o", "[Zira] g", "[Haruka] 犬"}, Spoken(Sub() Main().Button1.PerformClick()))
        Assert.Equal("dog", Main().TextBox1.Text)
        Main().RadioButton4.Checked = True
        ' The previous run ended past the last entry and reset the position to 0, so it is set
        ' back to dog.
        Main().TextBox3.Text = "4"
        Assert.Equal({"[Zira] dog", "[Haruka] でー", "[Haruka] おー", "[Haruka] じー", "[Haruka] 犬"}, Spoken(Sub() Main().Button1.PerformClick()))
        Assert.Equal("dog", Main().TextBox1.Text)
    End Sub

    <Fact>
    Public Sub JapaneseToEnglish_AsksInJapaneseAndAnswersInEnglish()
        Main().RadioButton2.Checked = True
        Settings.C1 = "4"
        Choose("初級レベル")
        Assert.Equal({"[Haruka] もんだい", "[Haruka] 犬", "[Zira] dog"}, Spoken(Sub() Main().Button1.PerformClick()))
        Assert.Equal("犬", Main().TextBox1.Text)
        Assert.Equal("dog", Main().TextBox2.Text)
    End Sub

    <Fact>
    Public Sub Stop_EndsTheRunAndTheNextStartResumesThere()
        Settings.C1 = "0"
        Choose("初級レベル")
        Dim toApple As String() = {"[Zira] The question is,", "[Zira] Hello", "[Haruka] こたえわ", "[Haruka] こんにちは", "[Zira] The question is,", "[Zira] apple"}
        ' Stop is clicked while entry 1 is spoken, so the position stays 1 and is saved to C1.
        Assert.Equal(toApple, Spoken(Sub() Main().Button1.PerformClick(), "[Zira] apple"))
        Assert.Equal("1", Main().TextBox3.Text)
        Assert.Equal("1", Settings.C1)
        ' Resuming at 1 drills apple from its start, which matches the last two lines of the first
        ' run.
        Assert.Equal(toApple.Skip(4), Spoken(Sub() Main().Button1.PerformClick(), "[Zira] apple"))
    End Sub
End Class
