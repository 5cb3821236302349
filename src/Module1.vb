' Loads a level's question list from a Shift-JIS text file into the shared array sinDatas and runs
' the timed prompt-and-answer sequence for one entry, either English first or the other text
' first. s_Datain sets blnSent_F along with the data. Both sequence routines read blnSent_F to
' decide whether the two-argument helpers run. The sequences block the UI thread with Thread.Sleep
' and call Application.DoEvents between steps so the form stays responsive. They return early
' whenever Form1.endFlug becomes True. Errors in any routine are shown in a message box instead of
' propagating.
Imports System.IO

Module Module1

    ''' <summary>
    ''' Laid out as (field, row), because ReDim Preserve can only grow the last dimension. Index 0
    ''' holds the row number as text, and indexes 1 to 4 hold the first four '#'-separated fields of
    ''' that line.
    ''' </summary>
    Public sinDatas As String(,)
    Public saisei_D As String(,)
    ''' <summary>
    ''' True for the two sentence files and False for the three others. It suppresses the
    ''' s_Oneenglish/s_OneNhonjin step and makes TextBox1 show the English text immediately.
    ''' </summary>
    Public blnSent_F As Boolean
    ''' <summary>
    ''' Maps the level name in myFile to a file under the data folder of the current directory, sets
    ''' TextBox3 from the matching setting, and appends every line of the file to sinDatas. Nothing
    ''' is loaded while Form1.startFlug is True.
    ''' </summary>
    Public Sub s_Datain(ByVal myFile As String)
        Dim sr As StreamReader = Nothing
        Try

            If Form1.startFlug = True Then
                Exit Sub
            End If
            Dim l_sDataP As String
            l_sDataP = ""

            Select Case myFile
                Case "初級レベル"
                    l_sDataP = "level_1.txt"
                    Form1.TextBox3.Text = My.Settings.C1
                    blnSent_F = False
                Case "上級レベル"
                    l_sDataP = "level_2.txt"
                    Form1.TextBox3.Text = My.Settings.C2
                    blnSent_F = False
                Case "単語作成"
                    l_sDataP = "level_3.txt"
                    Form1.TextBox3.Text = My.Settings.C3
                    blnSent_F = False
                Case "短文レベル"
                    l_sDataP = "sentence_1.txt"
                    Form1.TextBox3.Text = My.Settings.K1
                    blnSent_F = True
                Case "文章作成"
                    l_sDataP = "sentence_2.txt"
                    Form1.TextBox3.Text = My.Settings.K2
                    blnSent_F = True
            End Select

            Dim l_sFolderP As String
            Dim sadata() As String
            ' The path is relative to the current working directory, not necessarily the
            ' executable's folder.
            l_sFolderP = Directory.GetCurrentDirectory

            If My.Computer.FileSystem.FileExists(l_sFolderP & "\data\" & l_sDataP) = False Then
                MessageBox.Show("データファイルが存在しません。確認ください")
                Exit Sub
            End If
            Dim FilePath As String
            FilePath = l_sFolderP & "\data\" & l_sDataP

            Dim Data As String
            Dim i As Integer = 0

            '1行読み込んでは追加する処理を繰り返す 
            sr = New StreamReader(FilePath, System.Text.Encoding.GetEncoding("shift_jis"))

            ' Each line must have at least four '#'-separated fields; fields beyond the fourth are
            ' ignored. For example, "a#b#c#d" read as the first line gives sinDatas(0,0)="0" and
            ' sinDatas(1,0)="a" through sinDatas(4,0)="d".
            Do Until sr.EndOfStream = True
                Data = sr.ReadLine()

                sadata = Data.Split({"#"c})
                'データを配列に追加する 
                ReDim Preserve sinDatas(4, i)
                sinDatas(0, i) = i
                sinDatas(1, i) = sadata(0)
                sinDatas(2, i) = sadata(1)
                sinDatas(3, i) = sadata(2)
                sinDatas(4, i) = sadata(3)
                i += 1
            Loop 'データの数だけループする

            'データがなくなったら閉じる 
            If sr Is Nothing = False Then
                sr.Close()
                sr.Dispose()
            End If
            ' Shows the total row count after a slash. For example, three lines read gives an
            ' upper bound of 2, so TextBox4 shows "/3".
            Form1.TextBox4.Text = "/" & (UBound(sinDatas, 2) + 1)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' A line with fewer than four fields jumps to the Catch above, so the reader is closed here too.
            If sr Is Nothing = False Then sr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' English-first sequence. It plays myE, waits, optionally runs the mode-1 helper, then shows
    ''' and plays myK as the answer; myN is not read.
    ''' </summary>
    Public Sub s_English_Nihon(ByVal myE As String, myN As String, myK As String)

        Try
            If Form1.endFlug = True Then
                Exit Sub
            End If

            ' DoEvents lets pending clicks run, which is how endFlug can change between the steps
            ' of this blocking routine.
            Application.DoEvents()
            If Form1.CheckBox5.Checked = False Then
                s_Hatusei_eng("The question is,")
                Threading.Thread.Sleep(300)
            End If

            If Form1.endFlug = True Then
                Exit Sub
            End If

            Application.DoEvents()
            Call s_Hatusei_eng(myE)

            ' With CheckBox1 on for a non-sentence level, the English text stays hidden until
            ' after the pause and helper step below.
            If Form1.CheckBox1.Checked = True And blnSent_F = False Then

            Else
                Form1.TextBox1.Text = myE
            End If

            Application.DoEvents()
            If Form1.endFlug = True Then
                Exit Sub
            End If

            If Form1.CheckBox2.Checked = True Then
                Threading.Thread.Sleep(500)
                If Form1.endFlug = True Then
                    Exit Sub
                End If
                Application.DoEvents()
                s_Hatusei_eng(myE)
            End If

            Dim l_Slp As Integer
            Application.DoEvents()
            ' NumericUpDown1 is read in seconds. A value of 3 gives a 3000 ms pause, followed by a
            ' fixed 500 ms.
            l_Slp = Form1.NumericUpDown1.Value * 1000
            Threading.Thread.Sleep(l_Slp)

            Threading.Thread.Sleep(500)
            If Form1.endFlug = True Then
                Exit Sub
            End If

            Application.DoEvents()
            ' RadioButton3 selects s_Oneenglish and otherwise s_OneNhonjin is used; both are
            ' passed mode 1 here and mode 2 in s_Nihongo_Eng.
            If Form1.CheckBox1.Checked = True And blnSent_F = False Then
                If Form1.RadioButton3.Checked = True Then
                    Call s_Oneenglish(myE, 1)
                Else
                    Call s_OneNhonjin(myE, 1)
                End If
            End If

            Form1.TextBox1.Text = myE
            If Form1.endFlug = True Then
                Exit Sub
            End If
            Application.DoEvents()
            ' CheckBox4 ends the sequence before the answer is shown or played.
            If Form1.CheckBox4.Checked = True Then
                Exit Sub
            End If
            If Form1.CheckBox5.Checked = False Then
                s_Hatusei("こたえわ")
            End If

            Form1.TextBox2.Text = myK

            If Form1.endFlug = True Then
                Exit Sub
            End If

            Application.DoEvents()
            Threading.Thread.Sleep(300)
            s_Hatusei(myK)
            If Form1.CheckBox3.Checked = True Then
                Threading.Thread.Sleep(500)
                If Form1.endFlug = True Then
                    Exit Sub
                End If

                Application.DoEvents()
                s_Hatusei(myK)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Reverse sequence: shows and plays myK as the question, waits, then plays myE and finally
    ''' shows it in TextBox2.
    ''' </summary>
    Public Sub s_Nihongo_Eng(ByVal myE As String, myN As String, myK As String)

        Try

            If Form1.endFlug = True Then
                Exit Sub
            End If

            Application.DoEvents()
            If Form1.CheckBox5.Checked = False Then
                s_Hatusei("もんだい")
                Threading.Thread.Sleep(300)
            End If
            Form1.TextBox1.Text = myK
            If Form1.endFlug = True Then
                Exit Sub
            End If

            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            Application.DoEvents()
            s_Hatusei(myK)

            If Form1.CheckBox3.Checked = True Then
                Threading.Thread.Sleep(500)
                If Form1.endFlug = True Then
                    Exit Sub
                End If

                Application.DoEvents()
                s_Hatusei(myK)
            End If
            Application.DoEvents()
            Dim l_Slp As Integer
            ' The same seconds-to-milliseconds pause as in s_English_Nihon, but without the extra
            ' 500 ms.
            l_Slp = Form1.NumericUpDown1.Value * 1000
            Threading.Thread.Sleep(l_Slp)

            If Form1.endFlug = True Then
                Exit Sub
            End If

            Application.DoEvents()
            ' As in the other direction, CheckBox4 stops before the English answer is played or
            ' shown.
            If Form1.CheckBox4.Checked = True Then
                Exit Sub
            End If

            If Form1.CheckBox5.Checked = False Then
                Threading.Thread.Sleep(200)
            End If

            Call s_Hatusei_eng(myE)

            If Form1.endFlug = True Then
                Exit Sub
            End If

            If Form1.CheckBox2.Checked = True Then
                Threading.Thread.Sleep(500)
                If Form1.endFlug = True Then
                    Exit Sub
                End If

                Application.DoEvents()
                s_Hatusei_eng(myE)
            End If
            Application.DoEvents()
            Threading.Thread.Sleep(500)
            ' The helper runs after the English has been played but before it appears in TextBox2.
            If Form1.CheckBox1.Checked = True And blnSent_F = False Then
                If Form1.RadioButton3.Checked = True Then
                    Call s_Oneenglish(myE, 2)
                Else
                    Call s_OneNhonjin(myE, 2)
                End If
            End If

            Form1.TextBox2.Text = myE

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Module
