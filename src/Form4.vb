' Edits one sentence pair and a list of reference entries, then writes both back to Shift_JIS text
' files under the data folder of the current directory. On load, the form copies the row selected
' in Form1's list into its English and Japanese boxes and reads hpdata.txt into the list box. On
' closing, the reference data is saved first, then Form1's list is redrawn, then the shared
' sinDatas array is written to the file for the current level, and finally Form1's row is
' reselected. sinDatas is shared with the rest of the program and holds one record per
' second-dimension index.
Imports System.IO

Public Class Form4
    ''' <summary>
    ''' This order is kept on purpose: Form1's list is redrawn before the level file is written. The
    ''' row index in Form1.TextBox3 is applied only after the redraw, so it points into the rebuilt
    ''' list.
    ''' </summary>
    Private Sub Form4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        hoZon()

        '文章データ再表示
        Form1.s_List_tenkai()
        '要素データー保存
        s_yousodatahozon()


        ' Val gives 0 for empty or non-numeric text, so that text never reaches CInt. Index 0 is
        ' also skipped, so only rows from 1 upward are reselected.
        If Val(Form1.TextBox3.Text) > 0 Then


            Form1.ListView1.Items(CInt(Form1.TextBox3.Text)).Selected = True
            '該当行を表示
            Form1.ListView1.EnsureVisible(CInt(Form1.TextBox3.Text))

        End If
    End Sub
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Screen_h As Integer = Screen.PrimaryScreen.Bounds.Height '画面の高さ
        Dim Screen_w As Integer = Screen.PrimaryScreen.Bounds.Width '画面の幅
        'フォームの位置を調整(画面中央）
        Me.Left = (Screen_w - Me.Width) / 2
        ' Centres the form horizontally and puts it near the bottom of the screen. For example, a
        ' 1920x1080 screen and an 800x400 form give Left 560 and Top (1080-400)*0.95 = 646.
        Me.Top = (Screen_h - Me.Height) * 0.95
        s_In_Toroku()
        hp_data_Load()
        TextBox2.Text = Form1.ComboBox1.Text
    End Sub

    ''' <summary>
    ''' The file's first line fills TextBox4 and every later line becomes a ListBox1 item. For
    ''' example, a three-line file yields one TextBox4 value and two list entries; hoZon writes the
    ''' same layout back.
    ''' </summary>
    Public Sub hp_data_Load()

        Try

            Dim folder As String = Directory.GetCurrentDirectory()
            Dim File_Exist As Boolean = My.Computer.FileSystem.FileExists(folder + "\data\hpdata.txt")
            ' When the file is missing, ListBox1 and TextBox4 keep their current contents.
            If File_Exist = False Then
                MessageBox.Show("データファイルが存在しません。確認ください")
                Exit Sub
            End If

            Dim datafile As String = folder + "\data\hpdata.txt"
            Dim sr As StreamReader = Nothing
            Dim i As Integer
            i = 0
            ListBox1.Items.Clear()
            sr = New StreamReader(datafile, System.Text.Encoding.GetEncoding("shift_jis"))

            While sr.EndOfStream() = False
                Dim datas As String = sr.ReadLine()
                If i = 0 Then
                    TextBox4.Text = datas
                Else
                    ListBox1.Items.Add(datas)
                End If
                i = i + 1
            End While
            If Not sr Is Nothing Then
                sr.Close()
                sr.Dispose()
            End If

        Catch ex As Exception

            MessageBox.Show("データエラー")


        End Try

    End Sub

    ''' <summary>
    ''' Rewrites hpdata.txt from scratch (append is False): TextBox4 first, then each ListBox1 item,
    ''' one per line. This matches what hp_data_Load expects to read.
    ''' </summary>
    Public Sub hoZon()

        Try
            '現在のカレントディレクトリを取得する
            Dim folder As String = Directory.GetCurrentDirectory()

            'HPデータファイルの保存
            Dim datafile As String = folder + "\data\hpdata.txt"
            Dim sw As StreamWriter = Nothing
            Dim st As String = ""
            sw = New StreamWriter(datafile, False, System.Text.Encoding.GetEncoding("shift_jis"))
            st = TextBox4.Text + System.Environment.NewLine
            For i As Int16 = 0 To ListBox1.Items.Count - 1
                st = st + ListBox1.Items.Item(i).ToString & System.Environment.NewLine
            Next

            sw.Write(st)

            If Not sw Is Nothing Then
                sw.Close()
                sw.Dispose()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message())

        End Try

    End Sub

    ''' <summary>
    ''' Matching is done on the English text only: TextBox3 is compared with record field 1, and
    ''' field 4 holds the Japanese, as the dialog shows. Only the first matching record prompts the
    ''' user. Yes overwrites that record in place, No appends a new record, and Cancel returns
    ''' without clearing the boxes.
    ''' </summary>
    Private Sub s_touroku()

        Try
            ' Returns only when both boxes are empty, so a record with just one side filled can
            ' still be registered.
            If TextBox1.Text = "" And TextBox3.Text = "" Then
                MessageBox.Show("登録文章がありません")
                Exit Sub
            End If

            For n As Integer = 0 To UBound(sinDatas, 2)

                If TextBox3.Text = sinDatas(1, n) Then

                    Dim rst As DialogResult = MessageBox.Show("登録済み文章があります。登録文章を変更する場合は⇒「はい」" &
                                                                                vbCrLf & "新しい文章として登録する場合は⇒「いいえ」のボタンを押してください" &
                                                                                vbCrLf & "<登録済み文書>" &
                                                                                vbCrLf & "英語：" & sinDatas(1, n) &
                                                                                 vbCrLf & "日本語：" & sinDatas(4, n), "登録・変更",
                       MessageBoxButtons.YesNoCancel)
                    If rst = DialogResult.Yes Then
                        sinDatas(4, n) = TextBox1.Text
                        sinDatas(1, n) = TextBox3.Text

                        GoTo Touroku_Kanryou

                    ElseIf rst = DialogResult.No Then

                        ' ReDim Preserve may grow only the last dimension, which is why records
                        ' sit along dimension 2. The new record's fields 2 and 3 stay Nothing, so
                        ' s_yousodatahozon later writes it as "english##" followed by "#japanese".
                        ReDim Preserve sinDatas(4, UBound(sinDatas, 2) + 1)

                        sinDatas(4, UBound(sinDatas, 2)) = TextBox1.Text
                        sinDatas(1, UBound(sinDatas, 2)) = TextBox3.Text

                        GoTo Touroku_Kanryou

                    Else

                        Exit Sub

                    End If
                End If
            Next

            ' This point is reached only when no existing record has the same English text, so
            ' confirmation here always appends a new record.
            Dim rstd As DialogResult = MessageBox.Show("新しい文章として登録しますがよろしいでしょうか？", "登録・変更",
                                  MessageBoxButtons.YesNo)

            If rstd = DialogResult.Yes Then
                ReDim Preserve sinDatas(4, UBound(sinDatas, 2) + 1)

                sinDatas(4, UBound(sinDatas, 2)) = TextBox1.Text
                sinDatas(1, UBound(sinDatas, 2)) = TextBox3.Text

            Else
                Exit Sub
            End If

' Both the overwrite and the append paths jump here, so the boxes are cleared and success is
' reported only when something was actually stored.
Touroku_Kanryou:
            TextBox1.Text = ""
            TextBox3.Text = ""
            MessageBox.Show("<登録しました>")

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Chooses the file from the level text shown in Form1.ComboBox1 and rewrites it completely.
    ''' Each record becomes one line with fields 1 to 4 joined by "#".
    ''' </summary>
    Public Sub s_yousodatahozon()


        Try

            Dim filename As String = ""

            '文章データ区分設定
            Select Case Form1.ComboBox1.Text
                Case Is = "初級レベル"
                    filename = "level_1.txt"
                Case Is = "上級レベル"
                    filename = "level_2.txt"
                Case Is = "単語作成"
                    filename = "level_3.txt"
                Case Is = "短文レベル"
                    filename = "sentence_1.txt"
                Case Is = "文章作成"
                    filename = "sentence_2.txt"
            End Select

            '現在のカレントディレクトリを取得する
            Dim folder As String = Directory.GetCurrentDirectory()

            '要素データファイルの保存
            Dim datafile As String = folder + "\data\" + filename
            Dim sw As StreamWriter = Nothing
            Dim st As String = ""
            sw = New StreamWriter(datafile, False, System.Text.Encoding.GetEncoding("shift_jis"))

            For i As Int16 = 0 To UBound(sinDatas, 2)
                ' Fields are taken by index 1 to 4, so field 0 of each record is never written.
                st = st + sinDatas(1, i) & "#" & sinDatas(2, i) & "#" & sinDatas(3, i) & "#" & sinDatas(4, i) & System.Environment.NewLine
            Next
            sw.Write(st)

            If Not sw Is Nothing Then
                sw.Close()
                sw.Dispose()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message())

        End Try
    End Sub

    ''' <summary>
    ''' The first column of Form1's selected row goes to TextBox3 and the second column to TextBox1.
    ''' Those are the same boxes that s_touroku matches and stores, so editing starts from the
    ''' selected sentence.
    ''' </summary>
    Private Sub s_In_Toroku()
        If Form1.ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' ListView1において選択されている行のインデックスを取得.
        Dim Select_Index As Integer = Form1.ListView1.SelectedIndices(0)

        ' 選択されている行の列1と列2が持つテキストをTextBox3とTextBox1に出力.
        Dim t_data1 As String = Form1.ListView1.Items(Select_Index).Text
        Dim t_data2 As String = Form1.ListView1.Items(Select_Index).SubItems(1).Text
        TextBox3.Text = t_data1
        TextBox1.Text = t_data2

    End Sub

    Private Sub Button14_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button14.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TextBox3.Text = ""
        TextBox3.Focus()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If TextBox1.Text = "" Then
            Exit Sub
        End If

        Clipboard.SetText(TextBox1.Text)
        ' The status bar repeats the copied text so the user can confirm what went to the
        ' clipboard.
        ToolStripStatusLabel1.Text = "【Copyしました】" & " " & TextBox1.Text
        Beep()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If TextBox3.Text = "" Then
            Exit Sub
        End If

        Clipboard.SetText(TextBox3.Text)
        ToolStripStatusLabel1.Text = "【Copyしました】" & " " & TextBox3.Text
        Beep()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' The text format is checked before reading, so non-text clipboard contents leave TextBox1
        ' unchanged.
        Dim iData As IDataObject = Clipboard.GetDataObject()
        If iData IsNot Nothing Then
            If iData.GetDataPresent(DataFormats.Text) = True Then
                TextBox1.Text = Clipboard.GetText()
            End If
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim iData As IDataObject = Clipboard.GetDataObject()
        If iData IsNot Nothing Then
            If iData.GetDataPresent(DataFormats.Text) = True Then
                TextBox3.Text = Clipboard.GetText()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each time the pointer enters the form, the status bar shows a preview of any clipboard text,
    ''' and it is cleared otherwise.
    ''' </summary>
    Private Sub Form4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Dim iData As IDataObject = Clipboard.GetDataObject()
        If iData IsNot Nothing AndAlso iData.GetDataPresent(DataFormats.Text) = True Then
            ToolStripStatusLabel1.Text = "【Paste】" & " " & Clipboard.GetText()
        Else
            ToolStripStatusLabel1.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The button is disabled while s_Hatusei runs, so it cannot be clicked again until the
        ' call returns.
        Button1.Enabled = False
        Call s_Hatusei(TextBox1.Text)
        Button1.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Button2.Enabled = False
        ' Same guard as Button1, here for the English text in TextBox3.
        Call s_Hatusei_eng(TextBox3.Text)
        Button2.Enabled = True
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If TextBox5.Text <> "" Then
            ' Added entries exist only in ListBox1 until hoZon runs when the form closes.
            ListBox1.Items.Add(TextBox5.Text)
            TextBox5.Text = ""
        End If

    End Sub

    Private Sub ListBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseUp
        If ListBox1.SelectedItem IsNot Nothing Then
            ' Clicking an entry makes it the current reference in TextBox4, which Button11 then
            ' opens.
            TextBox4.Text = ListBox1.SelectedItem.ToString
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If TextBox4.Text <> "" Then
            ' Process.Start hands the text to the shell, so whatever program is associated with it
            ' opens it.
            System.Diagnostics.Process.Start(TextBox4.Text)
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If ListBox1.SelectedIndex <> -1 Then
            ' TextBox4 is cleared together with the removal, so it no longer shows the deleted
            ' entry.
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            TextBox4.Text = ""
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        s_touroku()
    End Sub

End Class
