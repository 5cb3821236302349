''' <summary>
''' Drives Form4, opened with Form1's Button3. Register types an English and a Japanese text and
''' clicks Button5, answering its dialogs in turn. The tests check rows added to or replaced in
''' sinDatas, the level file written when Button14 closes the form, and a site list that keeps its
''' changes between openings.
''' </summary>
Public Class RegistrationTests
    Public Sub New()
        Fresh()
    End Sub

    Private Function OpenForm4() As Form4
        Main().Button3.PerformClick()
        Return English_Onsei.My.MyProject.Forms.Form4
    End Function

    Private Function Register(form As Form4, english As String, japanese As String, ParamArray answers As DialogResult()) As Integer
        form.TextBox3.Text = english
        form.TextBox1.Text = japanese
        Return Answer(Sub() form.Button5.PerformClick(), answers)
    End Function

    <Fact>
    Public Sub Register_AddsNew_UpdatesOrAddsAgainAKnownEnglish_RefusesEmptyBoxes()
        Choose("単語作成")
        Dim form As Form4 = OpenForm4()
        ' A new English word shows two dialogs and is appended after the three existing entries,
        ' at index 3; the English box is then cleared.
        Assert.Equal(2, Register(form, "bird", "鳥", DialogResult.Yes))
        Assert.Equal({"bird", "鳥"}, {sinDatas(1, 3), sinDatas(4, 3)})
        Assert.Equal("", form.TextBox3.Text)
        ' cat already sits at row 0: answering Yes replaces its Japanese in place and leaves
        ' UBound at 3, while No below appends a second cat row.
        Register(form, "cat", "ねこ", DialogResult.Yes)
        Assert.Equal({"cat", "ねこ"}, {sinDatas(1, 0), sinDatas(4, 0)})
        Assert.Equal(3, UBound(sinDatas, 2))
        Register(form, "cat", "猫", DialogResult.No)
        Assert.Equal({"cat", "猫"}, {sinDatas(1, 4), sinDatas(4, 4)})
        ' Empty boxes show one dialog and add nothing.
        Assert.Equal(1, Register(form, "", ""))
        Assert.Equal(4, UBound(sinDatas, 2))
        form.Close()
    End Sub

    <Fact>
    Public Sub Closing_SavesTheLevelFileThatLoadsBack_AndReselectsTheRow()
        Settings.K1 = "2"
        Choose("短文レベル")
        Main().ListView1.Items(1).Selected = True
        Dim form As Form4 = OpenForm4()
        Assert.Equal({"How are you?", "お元気ですか。", "短文レベル"}, {form.TextBox3.Text, form.TextBox1.Text, form.TextBox2.Text})
        Register(form, "Nice to meet you.", "はじめまして。", DialogResult.Yes)
        form.Button14.PerformClick()
        Assert.Equal("Nice to meet you.", Main().ListView1.Items(4).Text)
        Assert.True(Main().ListView1.Items(2).Selected)
        ' The file is read as Shift_JIS, one entry per line, with English and Japanese joined by
        ' ###.
        Assert.Contains("Nice to meet you.###はじめまして。",
                        File.ReadAllLines(Path.Combine("data", "sentence_1.txt"), Text.Encoding.GetEncoding("shift_jis")))
        sinDatas = Nothing
        Choose("短文レベル")
        Assert.Equal("はじめまして。", Main().ListView1.Items(4).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub SiteList_AddAndDelete_SurviveCloseAndReopen()
        Choose("初級レベル")
        Dim form As Form4 = OpenForm4()
        Assert.Equal("https://translate.google.co.jp/", form.TextBox4.Text)
        form.TextBox5.Text = "https://example.org/"
        form.Button12.PerformClick()
        form.ListBox1.SelectedIndex = 0
        form.Button13.PerformClick()
        form.Close()
        form = OpenForm4()
        Assert.Equal({"https://www.deepl.com/translator", "https://ejje.weblio.jp/", "https://example.org/"}, form.ListBox1.Items.Cast(Of String))
        form.Close()
    End Sub
End Class
