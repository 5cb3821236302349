''' <summary>
''' Opens Form3 with Form1's Button4. It checks that the two lists show Japanese and English voices
''' with their descriptions, and that selecting a row applies and saves that voice so the next
''' speech in each language uses it.
''' </summary>
Public Class VoiceSettingsTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Public Sub Form3_ListsVoicesByLanguage_AndAChosenVoiceSpeaksNext()
        Main().Button4.PerformClick()
        Dim form As Form3 = English_Onsei.My.MyProject.Forms.Form3
        Assert.Equal({"Haruka Japanese(Japan)", "Ichiro Japanese(Japan)"}, form.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & " " & r.SubItems(1).Text))
        Assert.Equal({"Zira English(UnitedStates)", "George English(UnitedKingdom)"}, form.ListView2.Items.Cast(Of ListViewItem).Select(Function(r) r.Text & " " & r.SubItems(1).Text))
        ' Selecting a row fires SelectedIndexChanged, which does both the applying and the saving;
        ' no other step is needed.
        form.ListView1.Items(1).Selected = True
        form.ListView2.Items(1).Selected = True
        Assert.Equal({"Ichiro", "George"}, {Settings.myKoeSet, Settings.mykoeSet_Eng})
        Assert.Equal({"[Ichiro] はい", "[George] yes"}, Spoken(Sub()
                                                                s_Hatusei("はい")
                                                                s_Hatusei_eng("yes")
                                                            End Sub))
        form.Close()
    End Sub
End Class
