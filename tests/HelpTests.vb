''' <summary>
''' The Help buttons start the help viewer, HM2GO.EXE beside the program, on their own page.
''' </summary>
Public Class HelpTests

    <Fact>
    Sub AHelpClickOpensTheViewerOnItsPage()
        Ui.Run(Sub()
                   ' App_Path is the test's base folder without a trailing separator, where the
                   ' program expects to find HM2GO.EXE.
                   App_Path = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
                   Answer(" Project Selection ...", Sub(D)
                                                        Click(D, "Help")
                                                        Click(D, "Cancel")
                                                    End Sub)
                   Global.BRANOVO.My.MyProject.Forms.BRANOVO_ProjSel.ShowDialog()
                   ' The viewer's window bears the title of the page it shows.
                   Dim Found As String = ""
                   ' Polls for up to 40 × 0.5 s = 20 s, because the viewer runs as a separate
                   ' process and its window appears later.
                   For Wait As Integer = 1 To 40
                       Found = Shell("xdotool", "search --name ""^Project Selection$""")
                       If Found <> "" Then Exit For
                       Threading.Thread.Sleep(500)
                   Next
                   ' Stops the viewer before the assert, so a failing test does not leave its
                   ' window open.
                   Shell("pkill", "-f HM2GO.EXE")
                   Assert.NotEqual("", Found)
               End Sub)
    End Sub

    ''' <summary>
    ''' Returns the trimmed standard output; reading it to the end before WaitForExit keeps a full
    ''' output pipe from stalling the child.
    ''' </summary>
    Private Function Shell(ByVal command As String, ByVal arguments As String) As String
        Dim Run As Process = Process.Start(New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Output As String = Run.StandardOutput.ReadToEnd()
        Run.WaitForExit()
        Return Output.Trim()
    End Function
End Class
