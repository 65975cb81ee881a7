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

    'Pumps messages until the log holds the text.
    Sub WaitFor(form As Form, text As String, seconds As Integer)
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While Not Log(form).Contains(text) AndAlso DateTime.Now < limit
            Pump(50)
        End While
        Assert.Contains(text, Log(form))
    End Sub

    Sub Pump(milliseconds As Integer)
        Dim limit = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < limit
    End Sub

    'Answers the next modal dialog that a click opens: a timer finds its form while it is shown.
    Sub WhenDialog(answer As Action(Of Form))
        Dim timer As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.GetType().Name = "DialogForm" Then
                        timer.Dispose()
                        answer(open)
                        Return
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Function Descendants(parent As Control) As List(Of Control)
        Dim found As New List(Of Control)
        For Each child As Control In parent.Controls
            found.Add(child)
            found.AddRange(Descendants(child))
        Next
        Return found
    End Function

    'Types a path into the file dialog's "File name:" box and presses its accept button.
    Sub ChooseFile(dialog As Form, file As String)
        Dim label = Descendants(dialog).First(Function(c) TypeOf c Is Label AndAlso c.Text = "File name:")
        Descendants(dialog).OfType(Of ComboBox).First(Function(c) c.Top = label.Top).Text = file
        dialog.AcceptButton.PerformClick()
    End Sub

    Function Status(form As Form) As String
        Pump(2000) 'Timer1 sets Label1 each second, after the timers that close the connection
        Return form.Controls("Label1").Text.Replace(vbNewLine, " ")
    End Function

End Module
