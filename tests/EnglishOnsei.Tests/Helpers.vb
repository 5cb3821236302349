' What the tests share: the program's own Form1 and settings, a data folder of their own, the
' stand-in's spoken lines, and answers to the program's dialogs.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

Module Helpers
    Public ReadOnly Property Settings As English_Onsei.My.MySettings
        Get
            Return English_Onsei.My.MySettings.Default
        End Get
    End Property

    ' Form1 as the program shows it, loaded once.
    Public Function Main() As Form1
        Dim f As Form1 = English_Onsei.My.MyProject.Forms.Form1
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ' Each test starts in a new current folder holding a copy of the shipped data files, with the
    ' stand-in's first voices and the drill's default options.
    Public Sub Fresh()
        UseTempData()
        With Main()
            .NumericUpDown1.Value = 0
            .CheckBox1.Checked = False
            .CheckBox5.Checked = False
            .RadioButton1.Checked = True
            .RadioButton3.Checked = True
        End With
        sapi_set("Haruka")
        sapi_set_eng("Zira")
    End Sub

    Private Sub UseTempData()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "data"))
        For Each file As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            IO.File.Copy(file, Path.Combine(folder, "data", Path.GetFileName(file)))
        Next
        Directory.SetCurrentDirectory(folder)
    End Sub

    Public Sub Choose(level As String)
        Dim i As Integer = Main().ComboBox1.Items.IndexOf(level)
        If Main().ComboBox1.SelectedIndex = i Then Main().ComboBox1.SelectedIndex = (i + 1) Mod 5
        Main().ComboBox1.SelectedIndex = i
    End Sub

    ' The lines the stand-in speaks while action runs; a line equal to stopAt clicks Stop.
    Public Function Spoken(action As Action, Optional stopAt As String = Nothing) As String()
        Dim writer As New StopWriter With {.StopAt = stopAt}
        Dim old As TextWriter = Console.Out
        Console.SetOut(writer)
        Try
            action()
        Finally
            Console.SetOut(old)
        End Try
        Return writer.ToString().Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Class StopWriter
        Inherits StringWriter
        Public StopAt As String

        Public Overrides Sub WriteLine(value As String)
            MyBase.WriteLine(value)
            If value = StopAt Then Main().Button2.PerformClick()
        End Sub
    End Class

    ' Runs action, answering each dialog it shows with the next of answers (OK once they run
    ' out); returns how many dialogs were shown.
    Public Function Answer(action As Action, ParamArray answers As DialogResult()) As Integer
        Dim queue As New Queue(Of DialogResult)(answers)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.Modal AndAlso answered.Add(f) Then
                                           f.DialogResult = If(queue.Count > 0, queue.Dequeue(), DialogResult.OK)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return answered.Count
    End Function
End Module
