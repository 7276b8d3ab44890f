' Stand-in for Windows' net.exe, which this machine lacks. It answers only the "net use" forms
' that DriveMapper sends, and keeps the connections it made in a state file, one per line
' (device, remote, account, separated by tabs), so that what the form asked for can be checked.
' Settings: NET_STUB_STATE, the state file (default net-stub-state.txt in the temporary folder);
' NET_STUB_SERVERS, when set, the servers that answer, separated by spaces.
' Mono drops single backslashes from the arguments it passes, so the remote is recorded as it is
' received and a server is matched with the backslashes left out.
Module Net

    Function Main(args As String()) As Integer
        Dim statePath As String = Environment.GetEnvironmentVariable("NET_STUB_STATE")
        If String.IsNullOrEmpty(statePath) Then
            statePath = Path.Combine(Path.GetTempPath(), "net-stub-state.txt")
        End If
        Dim connections As New List(Of String)
        If File.Exists(statePath) Then
            connections.AddRange(File.ReadAllLines(statePath))
        End If

        If args.Length = 0 OrElse args(0).ToLower() <> "use" Then
            Console.Error.WriteLine("The syntax of this command is:" & vbCrLf & vbCrLf & "NET USE")
            Return 1
        End If

        Dim device As String = ""
        Dim remote As String = ""
        Dim account As String = ""
        Dim delete As Boolean = False
        For Each arg As String In args.Skip(1)
            If arg.ToLower() = "/delete" Then
                delete = True
            ElseIf arg.ToLower().StartsWith("/user:") Then
                account = arg.Substring(6)
            ElseIf arg.StartsWith("/") Then
                ' /persistent:no and /y change nothing here.
            ElseIf device = "" AndAlso remote = "" AndAlso (arg = "*" OrElse (arg.Length = 2 AndAlso arg.EndsWith(":"))) Then
                device = arg.ToUpper()
            ElseIf remote = "" Then
                remote = arg
            End If
            ' Any later word is the password, which is not kept.
        Next
        Dim index As Integer = connections.FindIndex(Function(c) c.StartsWith(device & vbTab))

        If delete Then
            If device = "*" Then
                connections.Clear()
            Else
                If index < 0 Then
                    Console.Error.WriteLine("The network connection could not be found." & vbCrLf & vbCrLf & "More help is available by typing NET HELPMSG 2250.")
                    Return 2
                End If
                connections.RemoveAt(index)
                Console.WriteLine(device & " was deleted successfully.")
            End If
        ElseIf remote = "" Then
            For Each connection As String In connections
                Console.WriteLine("OK" & vbTab & connection)
            Next
        Else
            Dim servers As String = Environment.GetEnvironmentVariable("NET_STUB_SERVERS")
            Dim target As String = remote.Replace("\", "").ToLower()
            If servers IsNot Nothing AndAlso Not servers.ToLower().Split(" "c).Any(Function(s) s <> "" AndAlso target.StartsWith(s)) Then
                Console.Error.WriteLine("System error 53 has occurred." & vbCrLf & vbCrLf & "The network path was not found.")
                Return 2
            End If
            If device <> "" AndAlso index >= 0 Then
                Console.Error.WriteLine("System error 85 has occurred." & vbCrLf & vbCrLf & "The local device name is already in use.")
                Return 2
            End If
            connections.Add(device & vbTab & remote & vbTab & account)
        End If

        File.WriteAllLines(statePath, connections)
        Console.WriteLine("The command completed successfully.")
        Return 0
    End Function

End Module
