Imports System.Windows.Forms
Imports Xunit

''' <summary>The About tab's links, through main and the Process stand-in.</summary>
Public Class AboutTabTests

    <Fact>
    Sub WebAndMailLinksGoToTheOpenerAndMainStaysOpen()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' An xdg-open in the working folder is found first; this one notes each address it was given.
                   IO.File.WriteAllText("xdg-open", "#!/bin/sh" & vbLf & "echo ""$@"" >> opened.txt" & vbLf)
                   Process.Start("chmod", "+x xdg-open").WaitForExit()
                   Dim onLinkClicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   Dim count = 0
                   For Each link In {form.lnkabouttwc, form.lnkaboutcontact}
                       onLinkClicked.Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                       ' Each opener is waited for before the next click, so the lines keep the clicks' order.
                       count += 1
                       Assert.True(WaitFor(Function() IO.File.Exists("opened.txt") AndAlso IO.File.ReadAllLines("opened.txt").Length = count, 10))
                   Next
                   Assert.Equal({"http://www.publisher.example/", "mailto:developer@mail.example"}, IO.File.ReadAllLines("opened.txt"))
                   Assert.True(form.Visible)
               End Sub)
    End Sub

End Class
