''' <summary>
''' Test helper: starts the program in a process of its own, as a user does, and answers its windows
''' through xdotool, for the paths that end or restart the program's process.
''' </summary>
Module Desktop
    Public Function Start() As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & DataDirectory & "MyTaxFriend4.exe""") With {.UseShellExecute = False})
    End Function

    Private Function XDo(arguments As String) As String
        Using tool As Process = Process.Start(New ProcessStartInfo("timeout", "30 xdotool " & arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>Waits for the window with this title, focuses it and returns its id.</summary>
    Public Function WaitWindow(title As String) As String
        For attempt As Integer = 1 To 150
            For Each window As String In XDo("search --onlyvisible --name .").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                If XDo("getwindowname " & window).Trim() = title Then
                    XDo("windowfocus --sync " & window)
                    Return window
                End If
            Next
            Threading.Thread.Sleep(200)
        Next
        Throw New TimeoutException(title)
    End Function

    ''' <summary>Types text (Latin letters) into the window with this title and presses Enter.</summary>
    Public Sub Answer(title As String, typed As String)
        WaitWindow(title)
        If typed <> "" Then XDo("type --delay 30 " & typed)
        XDo("key Return")
    End Sub

    Public Sub ClickAt(title As String, x As Integer, y As Integer)
        Dim window As String = WaitWindow(title)
        Threading.Thread.Sleep(1000)
        XDo("mousemove --window " & window & " " & x & " " & y & " click 1")
    End Sub
End Module
