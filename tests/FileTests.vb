Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test writes files straight into the server's root, drives the form by its text boxes and
''' buttons, then checks the log or the files.
''' </summary>
Public Class FileTests

    'The client's own folder, removed with the server's root by tests/run.sh.
    Private ReadOnly Local As String = Directory.CreateDirectory(Path.Combine(FtpRoot, "client")).FullName

    <Fact>
    Sub ListShowsTheFiles()
        File.WriteAllText(Path.Combine(FtpRoot, "listed.txt"), "listed")
        ' Sixty names of 44 or 45 characters make a listing of thousands of bytes.
        Dim names = Enumerable.Range(1, 60).Select(Function(n) "file-" & n & "-of-a-listing-longer-than-one-read.txt").ToList()
        Dim folder = Directory.CreateDirectory(Path.Combine(FtpRoot, "long")).FullName
        names.ForEach(Sub(name) File.WriteAllText(Path.Combine(folder, name), name))
        Using form = LogOn()
            Dim text = Click(form, "Button6")
            ' (?s) lets .* cross line breaks, so this checks the order the click wrote: passive
            ' reply 227, type A accepted with 200, LIST, then 150.
            Assert.Matches("(?s)227.*TYPE   A.*200.*LIST.*150", text)
            ' The listing and its 226 completion reply arrive later, while the pump runs, so they
            ' are waited for.
            WaitFor(form, "listed.txt", 10)
            WaitFor(form, "226", 10)
            form.Controls("TextBox6").Text = "long"
            Click(form, "Button8")
            Click(form, "Button6")
            WaitFor(form, names.Last(), 20)
            ' Each name must end in a line break, so a name cut where one piece of the listing
            ' ended fails.
            Assert.All(names, Sub(name) Assert.Contains(name & vbNewLine, Log(form)))
        End Using
    End Sub

    <Fact>
    Sub DownloadCopiesTheFile()
        Dim bytes(150000 - 1) As Byte
        ' The fixed seed gives the same 150,000 bytes on every run.
        Call New Random(1).NextBytes(bytes)
        File.WriteAllBytes(Path.Combine(FtpRoot, "big.bin"), bytes)
        ' An older file of the same name checks that the download replaces it entirely.
        File.WriteAllText(Path.Combine(Local, "big.bin"), "an older file of the same name")
        Using form = LogOn()
            form.Controls("TextBox4").Text = "big.bin"
            form.Controls("TextBox5").Text = Local
            Assert.Contains("Downloading  big.bin  150000  bytes", Click(form, "Button4"))
            WaitFor(form, "100  % of file", 20)
            Assert.Equal(bytes, File.ReadAllBytes(Path.Combine(Local, "big.bin")))
        End Using
    End Sub

    <Fact>
    Sub BrowseSetsTheDownloadFolder()
        Using form = Start()
            ' The answer is set up before the click, since the click stays inside the modal dialog
            ' until it is answered.
            WhenDialog(
                Sub(dialog)
                    Dim tree = Descendants(dialog).OfType(Of TreeView).First()
                    ' The first child of the first root node is expected to be the Personal
                    ' folder.
                    tree.SelectedNode = tree.Nodes(0).Nodes(0)
                    dialog.AcceptButton.PerformClick()
                End Sub)
            Click(form, "Button5")
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), form.Controls("TextBox5").Text)
        End Using
    End Sub

    <Fact>
    Sub DeleteRemovesTheFile()
        Dim doomed = Path.Combine(FtpRoot, "pub", "doomed.txt")
        File.WriteAllText(doomed, "doomed")
        Using form = LogOn()
            form.Controls("TextBox4").Text = "pub/doomed.txt"
            Assert.Contains("250", Click(form, "Button3"))
            Assert.False(File.Exists(doomed))
            ' Deleting the now missing file again must fail with 550.
            Assert.Contains("550", Click(form, "Button3"))
        End Using
    End Sub

    <Fact>
    Sub UploadStoresTheFile()
        Dim bytes = Text.Encoding.ASCII.GetBytes(String.Join(vbNewLine, Enumerable.Range(1, 300)))
        Dim upload = Path.Combine(Local, "up.txt")
        File.WriteAllBytes(upload, bytes)
        Using form = LogOn()
            ' Changing into pub first makes the upload land there.
            form.Controls("TextBox6").Text = "pub"
            Click(form, "Button8")
            WhenDialog(Sub(dialog) ChooseFile(dialog, upload))
            Click(form, "Button10")
            WaitFor(form, "uploaded  " & bytes.Length & "  bytes", 20)
            Assert.Equal(bytes, File.ReadAllBytes(Path.Combine(FtpRoot, "pub", "up.txt")))
        End Using
    End Sub

    <Fact>
    Sub CancelledUploadSaysSo()
        Using form = LogOn()
            WhenDialog(Sub(dialog) dialog.CancelButton.PerformClick())
            Assert.Contains("Upload file cancelled", Click(form, "Button10"))
        End Using
    End Sub

    <Fact>
    Sub CommandsPageOpensInTheBrowser()
        Dim page = Path.Combine(Local, "page.htm")
        ' The form is expected to open the page through the command in BROWSER, with %s for the
        ' page, so cp copies it into page.htm instead.
        Environment.SetEnvironmentVariable("BROWSER", "cp %s " & page)
        Using form = Start()
            Click(form, "Button9")
            Dim limit = DateTime.Now.AddSeconds(10)
            While Not File.Exists(page) AndAlso DateTime.Now < limit
                Pump(100)
            End While
            Assert.True(form.Visible)
            Dim resources As New Resources.ResourceManager("kiss_ftp2.Resources", GetType(kiss_ftp2.Form1).Assembly)
            Assert.Equal(resources.GetString("pagehtm"), File.ReadAllText(page))
        End Using
    End Sub

End Class
