Imports System.IO
Imports System.Threading

' Writes the device file that the PACNET stand-in reads, and opens the programs' forms.
Module Device

    Public ReadOnly FilePath As String = Path.Combine(Path.GetTempPath(), "pac-device-tests.txt")

    Sub Write(ParamArray lines() As String)
        File.WriteAllLines(FilePath, lines)
        Environment.SetEnvironmentVariable("PACNET_DEVICE", FilePath)
    End Sub

    ' The value of key in the device file, or "" where it has none. A program's thread may be
    ' writing the file: it is read again while it is found empty.
    Function Read(key As String) As String
        Dim text = ""
        For tries = 1 To 50
            Using reader As New StreamReader(New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                text = reader.ReadToEnd()
            End Using
            If text <> "" Then Exit For
            Thread.Sleep(10)
        Next
        For Each line In text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
        Next
        Return ""
    End Function

    Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ' Shows the form, so that Load runs, and lets it handle its messages.
    Sub Open(form As Form)
        form.Show()
        Pump(100)
    End Sub

    Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

End Module
