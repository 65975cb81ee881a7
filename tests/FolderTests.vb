Imports System.IO
Imports Xunit

Public Class FolderTests

    <Fact>
    Sub ChangeToRootGoesBackToTheRoot()
        ' A file only at the root shows that the listing after Button7 comes from the root, not
        ' from pub.
        File.WriteAllText(Path.Combine(FtpRoot, "rootfile.txt"), "root")
        Using form = LogOn()
            form.Controls("TextBox6").Text = "pub"
            Assert.Contains("250", Click(form, "Button8"))
            Assert.Contains("250", Click(form, "Button7"))
            Click(form, "Button6")
            WaitFor(form, "rootfile.txt", 10)
        End Using
    End Sub

    <Fact>
    Sub MakeAndRemoveFolder()
        Dim made = Path.Combine(FtpRoot, "pub", "made")
        Using form = LogOn()
            ' The path is relative to the root, so made lands under pub; 257 means created and 250
            ' means removed.
            form.Controls("TextBox6").Text = "pub/made"
            Assert.Contains("257", Click(form, "Button11"))
            Assert.True(Directory.Exists(made))
            Assert.Contains("250", Click(form, "Button12"))
            Assert.False(Directory.Exists(made))
        End Using
    End Sub

End Class
