Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Drives the real Form1 as a user would: text boxes, PerformClick, and a message pump for its timers.
Module Harness

    'The anonymous root of the vsftpd that tests/run.sh starts on 127.0.0.1:21.
    Public ReadOnly FtpRoot As String = Environment.GetEnvironmentVariable("FTP_ROOT")

    Function Start() As kiss_ftp2.Form1
        Dim form As New kiss_ftp2.Form1
        form.Show()
        Pump(100)
        Return form
    End Function

    Function LogOn(Optional server As String = "127.0.0.1", Optional user As String = "anonymous") As kiss_ftp2.Form1
        Dim form = Start()
        form.Controls("TextBox1").Text = server
        form.Controls("TextBox2").Text = user
        Click(form, "Button1")
        Pump(1700) 'Timer3 reads what is left of the logon
        Return form
    End Function

    Function Log(form As Form) As String
        Return form.Controls("RichTextBox1").Text
    End Function

    'Clicks a button and returns what the click wrote to the log.
    Function Click(form As Form, button As String) As String
        Dim before = Log(form).Length
        CType(form.Controls(button), Button).PerformClick()
        Return Log(form).Substring(before)
    End Function

    'Pumps messages until the log holds the text, and returns the log.
    Function WaitFor(form As Form, text As String, seconds As Integer) As String
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While Not Log(form).Contains(text) AndAlso DateTime.Now < limit
            Pump(50)
        End While
        Assert.Contains(text, Log(form))
        Return Log(form)
    End Function

    Sub Pump(milliseconds As Integer)
        Dim limit = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < limit
    End Sub

    Function Status(form As Form) As String
        Pump(1100) 'Timer1 sets Label1 each second
        Return form.Controls("Label1").Text.Replace(vbNewLine, " ")
    End Function

End Module
