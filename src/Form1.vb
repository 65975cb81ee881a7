Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.IO

''' <summary>
''' Drives an FTP session from a Windows form: a control connection on port 21 carries text commands
''' and replies, and a passive-mode data connection carries directory listings, downloads and
''' uploads. sendrecv writes one command, and recvdisplay blocks until the whole reply is read,
''' leaving its three-digit code in responsecode. The button handlers check that code to choose the
''' next command. Each transfer button sends PASV, has connecttransfer open the data socket from the
''' 227 reply, and then hands reading to a timer that drains the data stream and closes it. The
''' waiting flag keeps the idle poller in Timer2 off the control stream while a command sequence or
''' transfer is using it, and the shared data buffer is resized by whichever routine reads next.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Control connection; connect replaces it with a fresh TcpClient each time the user connects.
    ''' </summary>
    Dim Client As New TcpClient
    Dim Stream As NetworkStream
    ''' <summary>
    ''' Data connection for one passive transfer; connecttransfer replaces it for each transfer, and
    ''' it is closed once the listing, download or upload ends.
    ''' </summary>
    Dim TransferClient As New TcpClient
    Dim TransferStream As NetworkStream
    Dim TransferEndpoint As IPEndPoint
    Dim IP As String
    Dim Port As Integer
    ''' <summary>
    ''' Three-digit code of the last reply read by recvdisplay, such as 227 after PASV or 150 when a
    ''' transfer starts; handlers and timers branch on it.
    ''' </summary>
    Dim responsecode As String
    ''' <summary>
    ''' Shared receive buffer. recvdisplay resizes it to 257 bytes, so a caller that needs a larger
    ''' buffer resizes it again after its last sendrecv.
    ''' </summary>
    Dim data() As Byte
    Dim responseData As String = String.Empty
    ''' <summary>
    ''' Set only while no command sequence or transfer is using the control stream, so that Timer2
    ''' may read replies the server sends unprompted.
    ''' </summary>
    Dim waiting As Boolean = False
    Dim filepath As String
    ''' <summary>
    ''' Expected download length parsed from the 150 reply; subsize counts the bytes received so
    ''' far, and the download ends when the two match.
    ''' </summary>
    Dim filesize As Integer
    Dim subsize As Integer
    ''' <summary>
    ''' Name sent with STOR, taken as the last path segment of the chosen local file.
    ''' </summary>
    Dim filend As String
    Dim upsize As Integer
    ''' <summary>
    ''' Count of Timer7 ticks since the upload began, which the messages report as seconds.
    ''' </summary>
    Dim uptime As Integer

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RichTextBox1.Clear()
        RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "Client IPAddress  "
        Dim strHostName As String
        Dim strIPAddress As String
        strHostName = Dns.GetHostName
        ' Shows only the first address that the host entry lists for the local machine name.
        strIPAddress = System.Net.Dns.GetHostEntry(strHostName).AddressList(0).ToString
        RichTextBox1.SelectionColor = Color.Black
        RichTextBox1.SelectedText = strIPAddress & vbNewLine
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Client.Connected Then
            waiting = False
            ' Clearing waiting first stops Timer2 from consuming the replies this sequence waits
            ' for.
            sendrecv("PASV" & vbNewLine)
            If responsecode = "227" Then
                connecttransfer()
                ' ASCII type suits the listing, which is shown as text.
                sendrecv("TYPE A" & vbNewLine)
                sendrecv("LIST" & vbNewLine)
                If responsecode = "150" AndAlso TransferClient.Connected Then
                    TransferStream = TransferClient.GetStream()
                    ' The buffer is resized after the sendrecv calls because recvdisplay shrinks
                    ' the shared buffer; an upper bound of 4024 gives 4025 bytes per read.
                    ReDim data(4024)
                    Timer6.Enabled = True
                End If
            Else
                RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                RichTextBox1.SelectionColor = Color.Red
                RichTextBox1.SelectedText = "server not ready for transfere" & vbNewLine
            End If
        End If
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' Each tick shows whatever listing bytes have arrived, up to one buffer's worth.
        If TransferStream.DataAvailable Then
            Dim bytes As Integer = TransferStream.Read(data, 0, data.Length)
            responseData = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
            RichTextBox1.SelectionFont = New Font("verdana", 8, FontStyle.Regular)
            RichTextBox1.SelectedText = responseData
        End If
        If TransferClient.Client.Poll(0, SelectMode.SelectRead) AndAlso Not TransferStream.DataAvailable Then 'the server has sent all and closed
            TransferClient.Close()
            TransferStream.Close()
            ' The closing reply may already be waiting on the control stream; reading it here sets
            ' responsecode before waiting hands the stream back to Timer2.
            If Stream.DataAvailable Then
                recvdisplay()
            End If
            Timer6.Enabled = False
            waiting = True
        End If
    End Sub

    Private Sub connecttransfer()
        'changes the responseData in to an array
        Dim start As Integer = responseData.IndexOf("(")
        Dim finish As Integer = responseData.IndexOf(")")
        ' For a reply ending in (10,0,0,5,19,137), this takes the text between the brackets and
        ' splits it into six numbers.
        Dim IPstring As String = responseData.Substring(start + 1, finish - start - 1)
        Dim IPar() As String = IPstring.Split(",")
        IP = IPar(0) & "." & IPar(1) & "." & IPar(2) & "." & IPar(3)
        ' The last two numbers are the high and low bytes of the port: 19*256+137 gives 5001.
        Port = (Convert.ToInt32(IPar(4)) * 256) + Convert.ToInt32(IPar(5))
        RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
        RichTextBox1.SelectionColor = Color.Blue
        RichTextBox1.SelectedText = "Transfer IPAddress  "
        RichTextBox1.SelectionColor = Color.Black
        RichTextBox1.SelectedText = IP & "  Port  " & Port & vbNewLine

        RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
        RichTextBox1.SelectedText = "Connect to transfer socket  " & IP & vbNewLine
        ' A new TcpClient is created for each transfer because the previous one was closed when
        ' its transfer ended.
        TransferClient = New TcpClient
        TransferEndpoint = New IPEndPoint(IPAddress.Parse(IP), Port)
        ' A failed connect is only logged; callers detect it through TransferClient.Connected
        ' after the 150 reply.
        Try
            TransferClient.Connect(TransferEndpoint)
        Catch ex As Exception
            RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
            RichTextBox1.SelectionColor = Color.Red
            RichTextBox1.SelectedText = "cannot connect to transfer server" & vbNewLine
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Client.Connected Then
            waiting = False
            sendrecv("PASV" & vbNewLine)
            If responsecode = "227" Then
                connecttransfer()
                sendrecv("TYPE I" & vbNewLine)  'binary or image file transfere
                ' The remote name comes from TextBox4, which also names the local file that Timer5
                ' writes.
                sendrecv("RETR " & TextBox4.Text & vbNewLine)
                If responsecode = "150" AndAlso TransferClient.Connected Then
                    ' The size is read from a 150 reply containing (1234 bytes). The length is the
                    ' bracket span minus seven, which drops the opening bracket and " bytes": with
                    ' the opening bracket at p and the closing one at p+11, 11-7 gives 4
                    ' characters, 1234.
                    filesize = CInt(responseData.Substring(responseData.IndexOf("(") + 1, (responseData.IndexOf(")") - responseData.IndexOf("(") - 7)))
                    RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                    RichTextBox1.SelectionColor = Color.Green
                    RichTextBox1.SelectedText = "Downloading  " & TextBox4.Text & "  " & filesize & "  bytes" & vbNewLine
                    TransferStream = TransferClient.GetStream()
                    ' The buffer matches the file when the file is smaller than the socket receive
                    ' buffer and never drops below one element: a 500-byte file gives 500
                    ' elements, and a 0-byte file gives 1.
                    ReDim data(Math.Max(1, Math.Min(filesize, TransferClient.ReceiveBufferSize)) - 1)
                    subsize = 0
                    Timer5.Enabled = True
                End If
            Else
                RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                RichTextBox1.SelectionColor = Color.Red
                RichTextBox1.SelectedText = "server not ready for transfere" & vbNewLine
            End If
        End If
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        If TransferStream.DataAvailable Then
            Dim bytes As Integer = TransferStream.Read(data, 0, data.Length)
            subsize = subsize + bytes
            ' Percentage of the expected size; for example, 250 of 1000 bytes gives 25.
            Dim percent As Integer = CInt((subsize / filesize) * 100)
            RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
            RichTextBox1.SelectionColor = Color.Green
            RichTextBox1.SelectedText = "Downloaded  " & bytes & "  bytes per second      total so far  " & subsize & "  bytes    " & percent & "  % of file" & vbNewLine
            'add this data to the text file
            Dim adddata() As Byte
            ' Copies only the bytes read on this tick, since the buffer may still hold older data
            ' past that point.
            ReDim adddata(bytes - 1)
            For n As Integer = 0 To bytes - 1
                adddata(n) = data(n)
            Next
            'This writes all of the data to a text file specified in filepath
            filepath = Path.Combine(TextBox5.Text, TextBox4.Text)
            ' Appends only when earlier chunks exist. On the first read subsize equals bytes, so
            ' any existing local file is overwritten; after 100 and then 100 more bytes, 200 > 100
            ' and the chunk is appended.
            My.Computer.FileSystem.WriteAllBytes(filepath, adddata, subsize > bytes)
        End If
        ' The download is finished when the count reaches the size from the 150 reply, and the
        ' data socket is then closed from this side.
        If subsize = filesize Then
            TransferClient.Close()
            TransferStream.Close()
            If Stream.DataAvailable Then
                recvdisplay()
            End If
            Timer5.Enabled = False
            waiting = True
        End If
    End Sub

    Private Sub sendrecv(ByVal message As String)
        RichTextBox1.SelectionFont = New Font("verdana", 12, FontStyle.Bold)
        RichTextBox1.SelectionColor = Color.Blue
        ' Shows the first four characters as the command, such as "PASV" or "CWD ", with the rest
        ' after them in a smaller font.
        RichTextBox1.SelectedText = message.Substring(0, 4)
        RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
        RichTextBox1.SelectionColor = Color.Black
        RichTextBox1.SelectedText = "  " & message.Substring(4)
        ' This local array shadows the shared data field, so sending leaves the receive buffer
        ' alone.
        Dim data() As Byte = System.Text.Encoding.ASCII.GetBytes(message)
        Stream.Write(data, 0, data.Length)
        ' Blocks until the full reply arrives, so every command returns with responsecode already
        ' set.
        recvdisplay()
    End Sub

    Private Sub recvdisplay()
        ' Resizes the shared buffer to 257 bytes; any caller that reads transfer data through it
        ' resizes it afterwards.
        ReDim data(256)
        Dim bytes As Integer = Stream.Read(data, 0, data.Length)
        responseData = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
        ' Multi-line replies mark their continuation lines with the code and a hyphen, as in
        ' "230-". The loop keeps reading until a line starts with the first line's code and a
        ' space and ends in a newline, or until a read returns zero bytes.
        Do Until bytes = 0 OrElse RegularExpressions.Regex.IsMatch(responseData, "(?m)^" & Strings.Left(responseData, 3) & " .*\n") 'the last line of a reply
            bytes = Stream.Read(data, 0, data.Length)
            responseData = responseData & System.Text.Encoding.ASCII.GetString(data, 0, bytes)
        Loop
        RichTextBox1.SelectionFont = New Font("verdana", 12, FontStyle.Bold)
        RichTextBox1.SelectionColor = Color.Red
        ' The code is the first three characters, and the text from index 4 onward skips the
        ' separator after it.
        responsecode = responseData.Substring(0, 3)
        RichTextBox1.SelectedText = responsecode
        RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
        RichTextBox1.SelectionColor = Color.Black
        RichTextBox1.SelectedText = "  " & responseData.Substring(4)
    End Sub

    Private Sub connect()
        Client = New TcpClient
        RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
        RichTextBox1.SelectedText = "Connect to server  " & TextBox1.Text & vbNewLine
        Try
            ' The standard FTP control port is fixed here, and the server's greeting is read at
            ' once so that responsecode holds 220 when the server is ready.
            Client.Connect(TextBox1.Text, 21)
            Stream = Client.GetStream
            recvdisplay()
        Catch ex As Exception
            RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
            RichTextBox1.SelectionColor = Color.Red
            RichTextBox1.SelectedText = "cannot connect to server" & vbNewLine
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Client.Connected Then
            ' An open session is ended with QUIT before a new connection replaces Client.
            Button2_Click(Nothing, Nothing)
            Timer4_Tick(Nothing, Nothing) 'closes the old connection now, before connect replaces it
        End If
        connect()
        If Client.Connected Then
            ' Each step checks the code left by the previous reply: a 220 greeting, then 331
            ' asking for a password, then 230 for logged in.
            If responsecode = "220" Then
                sendrecv("USER " & TextBox2.Text & vbNewLine)
            Else
                RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                RichTextBox1.SelectionColor = Color.Red
                RichTextBox1.SelectedText = "server not ready" & vbNewLine
            End If
            If responsecode = "331" Then
                sendrecv("PASS " & TextBox3.Text & vbNewLine)
            Else
                RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                RichTextBox1.SelectionColor = Color.Red
                RichTextBox1.SelectedText = "user name incorrect" & vbNewLine
            End If
            If responsecode <> "230" Then
                RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                RichTextBox1.SelectionColor = Color.Red
                RichTextBox1.SelectedText = "could  not logon" & vbNewLine
            End If
            ' Timer3 picks up any extra text the server sends after login, then sets waiting so
            ' that Timer2 takes over.
            Timer3.Enabled = True
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Stream.DataAvailable Then
            ReDim data(1024)
            Dim bytes As Integer = Stream.Read(data, 0, data.Length)
            responseData = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
            RichTextBox1.SelectionFont = New Font("verdana", 8, FontStyle.Regular)
            RichTextBox1.SelectedText = responseData
        End If
        ' Runs once per connection, because it disables itself after a single tick.
        Timer3.Enabled = False
        waiting = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The labels follow the Connected property, which reflects the last socket operation
        ' rather than probing the link.
        If Client.Connected Then
            Label1.BackColor = Color.Green
            Label1.Text = "Server" & vbNewLine & "is" & vbNewLine & "connected"
        Else
            Label1.BackColor = Color.Red
            Label1.Text = "Server" & vbNewLine & "not" & vbNewLine & "connected"
        End If
        If TransferClient.Connected Then
            Label2.BackColor = Color.Green
            Label2.Text = "Transfer" & vbNewLine & "is" & vbNewLine & "connected"
        Else
            Label2.BackColor = Color.Red
            Label2.Text = "Tranfer" & vbNewLine & "not" & vbNewLine & "connected"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Client.Connected Then
            sendrecv("QUIT" & vbNewLine)
            ' sendrecv has already read the QUIT reply; Timer4 closes the sockets on its next
            ' tick.
            Timer4.Enabled = True
        End If
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Shows any text left on the control stream after the QUIT reply.
        If Stream.DataAvailable Then
            ReDim data(1024)
            Dim bytes As Integer = Stream.Read(data, 0, data.Length)
            responseData = System.Text.Encoding.ASCII.GetString(data, 0, bytes)
            RichTextBox1.SelectedText = responseData
        End If
        ' Closes only if the QUIT reply was 221, and clears waiting so that Timer2 stops reading
        ' the closed stream.
        If responsecode = "221" Then
            Client.Close()
            Stream.Close()
            waiting = False
        End If
        Timer4.Enabled = False
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Idle poller: while waiting is set, it reads replies the server sends on its own.
        If waiting And Client.Connected Then
            If Stream.DataAvailable Then
                recvdisplay()
            End If  'if its not available the connection is still there!!!!
            ' A 421 reply means the server is closing the control connection, so this side closes
            ' both objects and polling stops.
            If responsecode = "421" Then
                Client.Close()
                Stream.Close()
                waiting = False
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim fbd As New FolderBrowserDialog
        fbd.SelectedPath = "C:\"
        fbd.Description = "browse for a folder"
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox5.Text = fbd.SelectedPath
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Client.Connected Then
            ' Changes to the root directory.
            sendrecv("CWD /" & vbNewLine)
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If Client.Connected Then
            ' The name in TextBox6 is joined to "/", so it is given as a path from the root rather
            ' than from the current directory.
            sendrecv("CWD /" & TextBox6.Text & vbNewLine)
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim pagetext As String = My.Resources.pagehtm
        ' The suffix is appended to a fresh temporary file name, so the page is written to a
        ' second file beside the empty one that GetTempFileName creates.
        Dim temppath As String = Path.GetTempFileName & "pagehtm.htm"
        My.Computer.FileSystem.WriteAllText(temppath, pagetext, True)
        'open the webbriowser
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", temppath)
        Else
            System.Diagnostics.Process.Start(temppath)
        End If
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If Client.Connected Then
            Dim openfile As New OpenFileDialog
            openfile.Title = "Select file for immediate upload to server"
            If openfile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                waiting = False
                ' The upload name is the last segment of the local path.
                Dim ulfile() As String = openfile.FileName.Split(Path.DirectorySeparatorChar)
                filend = ulfile.Last
                ' The whole file is read into memory so it can be written to the data stream in
                ' one call.
                Dim ulread() As Byte = My.Computer.FileSystem.ReadAllBytes(openfile.FileName)
                upsize = ulread.Length
                RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                RichTextBox1.SelectionColor = Color.Green
                RichTextBox1.SelectedText = "Uploading  " & vbNewLine & openfile.FileName & vbNewLine & ulread.Length & "  total  bytes" & vbNewLine
                sendrecv("PASV" & vbNewLine)
                If responsecode = "227" Then
                    connecttransfer()
                    sendrecv("TYPE I" & vbNewLine)  'binary or image file transfere
                    sendrecv("STOR " & filend & vbNewLine)
                    If responsecode = "150" AndAlso TransferClient.Connected Then
                        TransferStream = TransferClient.GetStream()
                        ' Writes the entire file in one blocking call; closing the data connection
                        ' below marks the end of the file for the server.
                        TransferStream.Write(ulread, 0, ulread.Length)
                        uptime = 0
                        ' Timer7 reports progress until responsecode becomes 226, a code set
                        ' either by the recvdisplay call here or later by Timer2.
                        Timer7.Enabled = True
                        If Stream.DataAvailable Then
                            recvdisplay()
                        End If
                        TransferClient.Close()
                        TransferStream.Close()
                        ' Handing the control stream back to Timer2 lets it read the
                        ' transfer-complete reply.
                        waiting = True
                    End If
                Else
                    RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                    RichTextBox1.SelectionColor = Color.Red
                    RichTextBox1.SelectedText = "server not ready for transfere" & vbNewLine
                End If
            Else
                RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
                RichTextBox1.SelectionColor = Color.Red
                RichTextBox1.SelectedText = "Upload file cancelled" & vbNewLine
            End If
        End If
    End Sub

    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        uptime = uptime + 1
        RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
        RichTextBox1.SelectionColor = Color.Green
        RichTextBox1.SelectedText = "uploading data to  " & filend & vbNewLine
        ' Stops once responsecode is 226. The rate is upsize over the tick count; for example,
        ' 10000 bytes in 4 ticks reports 2500.
        If responsecode = "226" Then
            RichTextBox1.SelectionFont = New Font("verdana", 10, FontStyle.Bold)
            RichTextBox1.SelectionColor = Color.Green
            RichTextBox1.SelectedText = "uploaded  " & upsize & "  bytes in  " & uptime & " seconds   " & Math.Round(upsize / uptime) & "  bytes per second " & vbNewLine
            Timer7.Enabled = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Client.Connected Then
            ' Deletes the remote file named in TextBox4, the same box used for downloads.
            sendrecv("DELE " & TextBox4.Text & vbNewLine)
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If Client.Connected Then
            ' Creates a remote directory with the name given in TextBox6.
            sendrecv("MKD " & TextBox6.Text & vbNewLine)
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If Client.Connected Then
            ' Removes the remote directory named in TextBox6.
            sendrecv("RMD " & TextBox6.Text & vbNewLine)
        End If
    End Sub
End Class
