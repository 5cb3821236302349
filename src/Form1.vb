''' <summary>
''' Main drill window. On load it calls sapi_start and sapi_start_eng, falls back to start_Koe or
''' start_koe_eng when a saved voice name is empty, then applies the saved names. Choosing a level
''' fills the shared sinDatas table through s_Datain and lists column 1 beside column 4. Button1
''' walks sinDatas from the index in TextBox3, hands columns 1, 2 and 4 of each entry to
''' s_Nihongo_Eng or s_English_Nihon, and saves the index it reached for that level. Setting
''' endFlug, by Button2 or by closing, ends the walk.
''' </summary>
Public Class Form1
    Public startFlug As Boolean
    ''' <summary>
    ''' Checked after each entry of the Button1 loop; it is cleared at each start, so an earlier
    ''' Stop does not end the new run at once.
    ''' </summary>
    Public endFlug As Boolean

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sapi_start()
        sapi_start_eng()
        If My.Settings.myKoeSet = "" Then
            start_Koe()
        End If
        sapi_set(My.Settings.myKoeSet)
        If My.Settings.mykoeSet_Eng = "" Then
            start_koe_eng()
        End If
        sapi_set_eng(My.Settings.mykoeSet_Eng)
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        endFlug = True
        sapi_end()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        s_Datain(ComboBox1.Text)
        s_List_tenkai()
    End Sub

    Public Sub s_List_tenkai()
        ListView1.Items.Clear()
        If sinDatas Is Nothing Then
            Exit Sub
        End If
        ' The second dimension indexes entries, so each ListView row i matches sinDatas entry i,
        ' which Button1 relies on when it selects rows.
        For i As Integer = 0 To UBound(sinDatas, 2)
            ListView1.Items.Add(sinDatas(1, i)).SubItems.Add(sinDatas(4, i))
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If sinDatas Is Nothing Then
            Exit Sub
        End If
        startFlug = True
        endFlug = False
        Dim i As Integer
        ' Val gives 0 for empty or non-numeric text. With UBound 4 and a start of 3, entries 3 and
        ' 4 run and i ends at 5; a start past UBound runs nothing.
        For i = Val(TextBox3.Text) To UBound(sinDatas, 2)
            TextBox3.Text = i
            ListView1.Items(i).Selected = True
            ListView1.EnsureVisible(i)
            TextBox1.Text = ""
            TextBox2.Text = ""
            If RadioButton2.Checked = True Then
                s_Nihongo_Eng(sinDatas(1, i), sinDatas(2, i), sinDatas(4, i))
            Else
                s_English_Nihon(sinDatas(1, i), sinDatas(2, i), sinDatas(4, i))
            End If
            ' On a stop, i stays at the current entry, so the next start drills that entry again.
            If endFlug = True Then
                Exit For
            End If
        Next
        startFlug = False
        ' The whole list was drilled, so the next drill of this level starts from the top.
        If i > UBound(sinDatas, 2) Then
            TextBox3.Text = 0
        End If
        ' Each level keeps its own saved position; any other combo text saves nothing.
        Select Case ComboBox1.Text
            Case "初級レベル"
                My.Settings.C1 = TextBox3.Text
            Case "上級レベル"
                My.Settings.C2 = TextBox3.Text
            Case "単語作成"
                My.Settings.C3 = TextBox3.Text
            Case "短文レベル"
                My.Settings.K1 = TextBox3.Text
            Case "文章作成"
                My.Settings.K2 = TextBox3.Text
        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        endFlug = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form4.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form3.Show()
    End Sub
End Class
