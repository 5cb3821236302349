''' <summary>
''' Drives two independent SAPI text-to-speech voices through late-bound COM objects: sapi, cat and
''' their settings serve Japanese, while sapi2, cat2 and the _eng fields serve every voice whose
''' description does not mention Japan. sapi_start or sapi_start_eng must run before any other
''' routine that touches the matching pair, because those routines create the objects that all later
''' calls use. A voice is chosen by its Name attribute, either from the Form3 lists or from the
''' first suitable token found. Each speaking routine sets rate and volume, speaks asynchronously
''' and pumps window messages until SAPI reports completion. The letter-by-letter routines also echo
''' each character into Form1 and stop when Form1.endFlug is set.
''' </summary>
Module Module2
    '--------発語の構え ここから--------------
    Public sapi As Object
    Public cat As Object
    ''' <summary>
    ''' SAPI speak flag that discards speech still queued on the voice; every Speak call here ORs it
    ''' with 1, the asynchronous flag.
    ''' </summary>
    Private Const SVSFPurgeBeforeSpeak = 2
    ''' <summary>
    ''' Copied into sapi.Rate before each Japanese utterance; SAPI accepts -10 to 10, and 0 is the
    ''' normal speed.
    ''' </summary>
    Public Speed_N As Int16 = 0
    ''' <summary>
    ''' Copied into sapi.Volume; SAPI accepts 0 to 100. sapi_start resets it to 100, but it leaves
    ''' Speed_N unchanged.
    ''' </summary>
    Public myVolume As Int16 = 100
    Public sapi_koe_Name As String
    Public set_sapi_koe_name As String 'Form3から来たとき覚えて消す用----
    Public myKoe_name As String
    '--------発語の構え Englishここから--------------
    Public sapi2 As Object
    Public cat2 As Object
    Public Speed_N_Eng As Int16 = 0
    Public myVolume_eng As Int16 = 100
    Public sapi_koe_Name_eng As String
    Public set_sapi_koe_name_eng As String 'Form3から来たとき覚えて消す用----
    Public myKoe_name_Eng As String
    '--------発語の構える終わり--------------
    '  TTS終了時の開放----------
    Public Sub sapi_end()
        '--------発語の構える開放終わり--------------
        sapi = Nothing
        sapi2 = Nothing
    End Sub
    'TTS開始時の指定 ここから--------
    Public Sub sapi_start()
        sapi = CreateObject("SAPI.SpVoice")
        ' The category is pointed at the OneCore voices registry key, not the default SAPI voice
        ' list. The False argument tells SetID not to create the key if it is absent.
        cat = CreateObject("SAPI.SpObjectTokenCategory")
        cat.SetID("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Speech_OneCore\Voices", False) 'ID
        myVolume = 100
    End Sub
    '   English音声TTS開始時の指定 ここから--------
    Public Sub sapi_start_eng()
        sapi2 = CreateObject("SAPI.SpVoice")
        cat2 = CreateObject("SAPI.SpObjectTokenCategory")
        cat2.SetID("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Speech_OneCore\Voices", False) 'ID
        myVolume_eng = 100
    End Sub
    '   日本語音声　TTSの指定（オブジェクト（アンドロイドタブレット用とdeskTop用）の準備確認）
    '＊＊Oneアンドロイドタブレット用へはconfig/settingsで。トークンの指定 ここから--------
    Public Sub sapi_set(tokenname As String)
        Dim token
        ' Blocks the calling thread for 100 ms before the token list is read.
        System.Threading.Thread.Sleep(100)
        ' Takes the first token whose Name matches exactly. If none matches, the voice and both
        ' name fields keep their previous values and nothing is reported.
        For Each token In cat.EnumerateTokens
            If token.GetAttribute("Name") = tokenname Then
                sapi.Voice = token
                sapi_koe_Name = tokenname
                myKoe_name = tokenname
                Exit For
            End If
        Next
    End Sub
    '　English音声TTS開始　ここから--------
    Public Sub sapi_set_eng(tokenname As String)
        Dim token
        ' Works like sapi_set but on the second category and voice, without the 100 ms pause.
        For Each token In cat2.EnumerateTokens
            If token.GetAttribute("Name") = tokenname Then
                sapi2.Voice = token
                sapi_koe_Name_eng = tokenname
                myKoe_name_Eng = tokenname
                Exit For
            End If
        Next
    End Sub
    '*　声表示　ここから****　一時押している声名を表示し振られてある言語名も記録保持する*************
    '発語準備
    Public Sub spi_hasei(onsei As String, kubun As Integer) 'kubun=0 はセリフonseiは漢字の読み仮名で、　　kubun=1　は「漢字」「のぶんしょう」を追加 で読みながら平文で読む
        ' On any COM error, including a voice that cannot be used, the user only sees a message
        ' box; nothing is rethrown.
        Try
            sapi.rate = Speed_N
            sapi.volume = myVolume
            ' Flag 1 makes Speak return at once, after SVSFPurgeBeforeSpeak has dropped any speech still
            ' queued on this voice; the loop below pumps window messages and polls
            ' WaitUntilDone every 10 ms, so the form stays responsive until the speech ends.
            sapi.Speak(onsei, 1 Or SVSFPurgeBeforeSpeak)
            Do
                Application.DoEvents()
            Loop While Not sapi.WaitUntilDone(10)
        Catch ex As Exception
            MessageBox.Show(ex.Message & "  使用できない話者ですので設定確認してください")
        End Try
    End Sub
    '発語準備　Englsh
    Public Sub spi_hasei_eng(onsei As String, kubun As Integer) 'kubun=0 はセリフonseiは漢字の読み仮名で、　　kubun=1　は「漢字」「のぶんしょう」を追加 で読みながら平文で読む
        Try
            sapi2.rate = Speed_N_Eng
            sapi2.volume = myVolume_eng
            sapi2.Speak(onsei, 1 Or SVSFPurgeBeforeSpeak)
            Do
                Application.DoEvents()
            Loop While Not sapi2.WaitUntilDone(10)
        Catch ex As Exception
            MessageBox.Show(ex.Message & "  使用できない話者ですので設定変更してください")
        End Try
    End Sub
    Public Sub s_Koe_Hyoji()  '日本語の名前を表示
        Dim voiceDescription As String
        With My.Forms.Form3
            ' Clear removes the columns as well as the items, so both columns are added again each
            ' time.
            .ListView1.Clear()
            .ListView1.Columns.Add("声名", 200, HorizontalAlignment.Left)
            .ListView1.Columns.Add("言語", 180, HorizontalAlignment.Left)
        End With
        ' cnt follows the index of the row just added, so SubItems can be added to that row; it
        ' starts at 0 because the list was just cleared.
        Dim cnt As Int16 = 0
        Dim token
        For Each token In cat.EnumerateTokens  '' EnumerateTokens method with 1 or 2 parameter(s)
            voiceDescription = token.GetDescription
            If voiceDescription.Contains("Japanese") Or voiceDescription.Contains("Japan") Then
                ' The language column is the text after the first hyphen with its spaces removed.
                ' For example, "Voice A - Japanese (Japan)" splits into "Voice A " and " Japanese
                ' (Japan)", and the column shows "Japanese(Japan)".
                Dim tmpHantei As String() = Split(voiceDescription, "-")
                tmpHantei(1) = Replace(tmpHantei(1), " ", "")
                My.Forms.Form3.ListView1.Items.Add(token.GetAttribute("Name")) 'と解釈して名前登録
                My.Forms.Form3.ListView1.Items(cnt).SubItems.Add(tmpHantei(1)) 'と解釈して名前登録
                cnt = cnt + 1
            End If
        Next
    End Sub
    '音声モジュールの検出ここから -------------------
    Public Sub start_Koe() 'うっかり　何もないとき
        Dim voiceDescription As String
        Dim token
        ' Fallback when no voice is configured: the first token whose description mentions Japan
        ' becomes the chosen name and is written to My.Settings. The voice object itself is not
        ' switched here; sapi_set must still be called with that name.
        For Each token In cat.EnumerateTokens  '' EnumerateTokens method with 1 or 2 parameter(s)
            voiceDescription = token.GetDescription
            If voiceDescription.Contains("Japanese") Or voiceDescription.Contains("Japan") Then
                myKoe_name = token.GetAttribute("Name")
                My.Settings.myKoeSet = token.GetAttribute("Name")
                ' Exit Sub skips the failure message, which is reached only when no Japanese token
                ' exists.
                Exit Sub
            End If
        Next
        MessageBox.Show("日本語音声モジュールの検出ができなく、本ソフトの利用はできません。" & vbCrLf & "＊本ソフトを「管理者として実行」で起動実行を試してください。" & vbCrLf & "（これでも起動できない場合は、本PCでのご利用はできません）")
    End Sub
    'english-------------------------------
    Public Sub start_koe_eng() 'うっかり　何もないとき　音声の何もないときは　おおざっぱに探すしかないか
        Dim voiceDescription As String
        Dim token
        For Each token In cat2.EnumerateTokens  '' EnumerateTokens method with 1 or 2 parameter(s)
            voiceDescription = token.GetDescription
            ' Any token whose description does not mention Japan counts as foreign, so the first
            ' such token in enumeration order is chosen.
            If Not (voiceDescription.Contains("Japanese") Or voiceDescription.Contains("Japan")) Then
                myKoe_name_Eng = token.GetAttribute("Name")
                My.Settings.mykoeSet_Eng = token.GetAttribute("Name")
                Exit Sub
            End If
        Next
        MessageBox.Show("外国語音声モジュールの検出ができなく、本ソフトの利用はできません。" & vbCrLf & "＊本ソフトを「管理者として実行」で起動実行を試してください。" & vbCrLf & "（これでも起動できない場合は、本PCでのご利用はできません）")
    End Sub
    ' 英語--name表示
    Public Sub spi_koe_hyoji_eng()  '外国語の名前を表示
        Dim voiceDescription As String
        With My.Forms.Form3
            .ListView2.Clear()
            .ListView2.Columns.Add("声名", 200, HorizontalAlignment.Left)
            .ListView2.Columns.Add("言語", 180, HorizontalAlignment.Left)
        End With
        ' ListView2 has just been cleared, so this count is 0 and cnt begins at the first row.
        Dim cnt As Integer = My.Forms.Form3.ListView2.Items.Count
        Dim token
        For Each token In cat2.EnumerateTokens  '' EnumerateTokens method with 1 or 2 parameter(s)
            voiceDescription = token.GetDescription
            If Not (voiceDescription.Contains("Japanese") Or voiceDescription.Contains("Japan")) Then
                Dim tmpHantei As String() = Split(voiceDescription, "-")
                tmpHantei(1) = Replace(tmpHantei(1), " ", "")
                My.Forms.Form3.ListView2.Items.Add(token.GetAttribute("Name")) 'と解釈して名前登録
                My.Forms.Form3.ListView2.Items(cnt).SubItems.Add(tmpHantei(1)) 'と解釈して名前登録
                cnt = cnt + 1
            End If
        Next
    End Sub
    '1発声平文発語（漢字は読み仮名混じり） *************************************************
    Public Sub s_Hatusei(onsei As String) '各句略 平文の発語   kubun=0 はセリフonseiは漢字の読み仮名で、　　kubun=1　は「漢字」「のぶんしょう」を追加 で読みながら平文で読む
        ' These replacements fix the readings before speaking: 私 is given in romaji so the engine
        ' says watashi, ～ is read as なになに, and the 形 endings are forced to the けい reading. None of
        ' the patterns overlap, so their order does not matter.
        onsei = onsei.Replace("私", "watashi")
        onsei = onsei.Replace("～", "なになに")
        onsei = onsei.Replace("過去形", "過去けい")
        onsei = onsei.Replace("短縮形", "短縮けい")
        onsei = onsei.Replace("複数形", "複数けい")
        Try
            sapi.rate = Speed_N
            sapi.volume = myVolume
            sapi.Speak(onsei, 1 Or SVSFPurgeBeforeSpeak)
            Do
                Application.DoEvents()
            Loop While Not sapi.WaitUntilDone(10)
        Catch ex As Exception
            MessageBox.Show(ex.Message & "  使用できない話者ですので設定確認してください")
        End Try
    End Sub
    'Englsh
    Public Sub s_Hatusei_eng(onsei As String) '各句略 平文の発語   kubun=0 はセリフonseiは漢字の読み仮名で、　　kubun=1　は「漢字」「のぶんしょう」を追加 で読みながら平文で読む
        ' Unlike s_Hatusei, the text is spoken without any replacements.
        Try
            sapi2.rate = Speed_N_Eng
            sapi2.volume = myVolume_eng
            sapi2.Speak(onsei, 1 Or SVSFPurgeBeforeSpeak)
            Do
                Application.DoEvents()
            Loop While Not sapi2.WaitUntilDone(10)
        Catch ex As Exception
            MessageBox.Show(ex.Message & "  使用できない話者ですので設定変更してください")
        End Try
    End Sub

    Public Sub s_Oneenglish(strEnglish As String, N As Integer) 'ワードを一語ずつ発声させていくだけ

        Dim i As Integer  '音声用　一字を読み上げるスピードは速い
        Dim strHatsuen As String = ""
        ' Mid is 1-based, so i runs from 1 to the length. An empty string makes zero passes.
        For i = 1 To Len(strEnglish)

            strHatsuen = Mid(strEnglish, i, 1)
            ' A space is spoken as the word "Space", but the real space character is still
            ' appended to the text box.
            If strHatsuen = " " Then strHatsuen = "Space"

            ' Rate and volume are not set here, so whatever values sapi2 last received remain in
            ' effect.
            sapi2.Speak(strHatsuen, 1 Or SVSFPurgeBeforeSpeak)
            Do
                Application.DoEvents()
            Loop While Not sapi2.WaitUntilDone(10)
            ' N = 1 sends the echo to TextBox1; any other value sends it to TextBox2. Each
            ' character appears only after it has been spoken.
            If N = 1 Then
                Form1.TextBox1.Text = Form1.TextBox1.Text & Mid(strEnglish, i, 1)
            Else
                Form1.TextBox2.Text = Form1.TextBox2.Text & Mid(strEnglish, i, 1)
            End If
            ' The stop flag is checked only after the current character has been spoken and shown,
            ' so a stop request always lets that character finish.
            If Form1.endFlug Then Exit For
            Application.DoEvents()
        Next i
    End Sub

    Public Sub s_OneNhonjin(strEnglish As String, N As Integer) '一字ずつ発声させるのは、日本語で

        Dim i As Integer
        Dim hatuon As String
        ' Any exception ends the loop silently; characters already spoken stay in the text box.
        Try
            For i = 1 To Len(strEnglish)  ' 一字ずつ発語

                ' Each character is converted to a Japanese letter name. A character that oneNihon
                ' does not map becomes an empty string, so nothing is heard, yet the character is
                ' still appended below.
                hatuon = oneNihon(Mid(strEnglish, i, 1))
                sapi.Speak(hatuon, 1 Or SVSFPurgeBeforeSpeak)
                Do
                    Application.DoEvents()
                Loop While Not sapi.WaitUntilDone(10)
                If N = 1 Then
                    Form1.TextBox1.Text = Form1.TextBox1.Text & Mid(strEnglish, i, 1)
                Else
                    Form1.TextBox2.Text = Form1.TextBox2.Text & Mid(strEnglish, i, 1)
                End If
                If Form1.endFlug Then Exit For  ' もし、ぎぶあっぷしていたら脱出

                Application.DoEvents()
            Next i

        Catch ex As Exception
        End Try
    End Sub
    'アルファベットtoString------------
    Public Function oneNihon(strNihonjinn As String) '一字ずつ発声させるための関数
        ' With no As clause the function returns Object, which here is always a String. Only
        ' lowercase a–z and space have entries; uppercase letters, digits and punctuation match no
        ' case under the default binary comparison and return "".
        Dim strOneNihon As Object = ""
        Select Case strNihonjinn
            Case "a"
                strOneNihon = "えー"
            Case "b"
                strOneNihon = "びー"
            Case "c"
                strOneNihon = "しー"
            Case "d"
                strOneNihon = "でー"
            Case "e"
                strOneNihon = "いー"
            Case "f"
                strOneNihon = "えふ"
            Case "g"
                strOneNihon = "じー"
            Case "h"
                strOneNihon = "えっち"
            Case "i"
                strOneNihon = "あい"
            Case "j"
                strOneNihon = "じぇい"
            Case "k"
                strOneNihon = "けい"
            Case "l"
                strOneNihon = "える"
            Case "m"
                strOneNihon = "えむ"
            Case "n"
                strOneNihon = "えぬ"
            Case "o"
                strOneNihon = "おー"
            Case "p"
                strOneNihon = "ぴー"
            Case "q"
                strOneNihon = "きゅう"
            Case "r"
                strOneNihon = "あーる"
            Case "s"
                strOneNihon = "えす"
            Case "t"
                strOneNihon = "てい"
            Case "u"
                strOneNihon = "ゆー"
            Case "v"
                strOneNihon = "ぶい"
            Case "w"
                strOneNihon = "だぶりゅ"
            Case "x"
                strOneNihon = "えっくす"
            Case "y"
                strOneNihon = "わい"
            Case "z"
                strOneNihon = "ぜっと"
            Case " "
                strOneNihon = "すぺーす"
        End Select
        Return strOneNihon
    End Function
End Module
