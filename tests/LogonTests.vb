Imports System.Net
Imports Xunit

Public Class LogonTests

    <Fact>
    Sub StartShowsTheClientAddress()
        Using form = Start()
            ' Splitting on the line feed alone can leave a carriage return on the line, which Trim
            ' removes before the address is parsed.
            Dim line = Log(form).Split({vbLf}, StringSplitOptions.None)(0)
            Assert.StartsWith("Client IPAddress  ", line)
            ' 18 is the length of "Client IPAddress  " with its two spaces.
            Assert.True(IPAddress.TryParse(line.Substring(18).Trim(), Nothing), line)
        End Using
    End Sub

    <Fact>
    Sub AnonymousLogsOn()
        Using form = LogOn()
            Dim text = Log(form)
            ' 220 greeting, 331 asking for a password and 230 logged on, each checked separately.
            Assert.Contains("220", text)
            Assert.Contains("331", text)
            Assert.Contains("230", text)
            Assert.Equal("Server is connected", Status(form))
        End Using
    End Sub

    <Fact>
    Sub NoServerCannotConnect()
        Using form = LogOn("127.0.0.2")
            Assert.Contains("cannot connect to server", Log(form))
            Assert.Equal("Server not connected", Status(form))
        End Using
    End Sub

    <Fact>
    Sub RefusedUserCannotLogOn()
        ' The server refuses this user with 530.
        Using form = LogOn(user:="someone")
            Dim text = Log(form)
            Assert.Contains("530", text)
            Assert.Contains("user name incorrect", text)
            Assert.Contains("could  not logon", text)
        End Using
    End Sub

    <Fact>
    Sub DisconnectQuits()
        Using form = LogOn()
            Assert.Contains("221", Click(form, "Button2"))
            Assert.Equal("Server not connected", Status(form))
        End Using
    End Sub

    <Fact>
    Sub IdleSessionTimesOut()
        Using form = LogOn()
            ' 421 is the server closing the idle control connection.
            WaitFor(form, "421", 40) 'idle_session_timeout in tests/vsftpd.conf, then Timer2
            Assert.Equal("Server not connected", Status(form))
        End Using
    End Sub

End Class
