' Stand-in for Windows' SAPI speech engine (SAPI.SpVoice, SAPI.SpObjectTokenCategory), found by the
' program's CreateObject calls off Windows. It speaks nothing: each Speak writes one line to standard
' output, "[voice name] text". Its voices are read from voices.txt beside this assembly.
<ProgId("SAPI.SpVoice")>
Public Class SpVoice
    Public Property Rate As Integer
    Public Property Volume As Integer = 100
    Public Property Voice As SpObjectToken

    Public Sub Speak(text As String, flags As Integer)
        Console.WriteLine("[" & If(Voice Is Nothing, "", Voice.GetAttribute("Name")) & "] " & text)
    End Sub

    Public Function WaitUntilDone(ms As Integer) As Boolean
        Return True
    End Function
End Class

<ProgId("SAPI.SpObjectTokenCategory")>
Public Class SpObjectTokenCategory
    Public Sub SetID(id As String, create As Boolean)
    End Sub

    Public Function EnumerateTokens() As List(Of SpObjectToken)
        Dim tokens As New List(Of SpObjectToken)
        Dim file As String = Path.Combine(Path.GetDirectoryName(GetType(SpObjectTokenCategory).Assembly.Location), "voices.txt")
        For Each line As String In System.IO.File.ReadAllLines(file)
            Dim parts As String() = line.Split(ControlChars.Tab)
            If parts.Length = 2 Then tokens.Add(New SpObjectToken With {.Name = parts(0), .Description = parts(1)})
        Next
        Return tokens
    End Function
End Class

Public Class SpObjectToken
    Public Name As String
    Public Description As String

    Public Function GetAttribute(attribute As String) As String
        Return If(attribute = "Name", Name, "")
    End Function

    Public Function GetDescription() As String
        Return Description
    End Function
End Class
