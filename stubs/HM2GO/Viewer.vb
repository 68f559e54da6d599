' Stand-in for the outside help viewer HM2GO.EXE. It reads the /PRJ: argument, which names the
' help index and, after a ?, the page: "<program folder, spaces as %20>\help\index.html?page".
' Mono's Process.Start drops the backslashes of the arguments it passes on, so the help folder is
' taken as help beside HM2GO.EXE itself, which lies in that same program folder. It opens a window
' titled with the page's own title that shows the page's text, or says which page is missing.
' /P and /T are accepted and not used.
Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Module Viewer

    Sub Main(ByVal args() As String)
        Dim Prj As String = ""
        For Each Arg As String In args
            If Arg.StartsWith("/PRJ:", StringComparison.OrdinalIgnoreCase) Then Prj = Arg.Substring(5)
        Next
        Dim Parts() As String = Prj.Split(New Char() {"?"c}, 2)
        Dim Name As String = "index.html"
        If Parts.Length = 2 AndAlso Parts(1) <> "" Then Name = Parts(1).Replace("%20", " ")
        Dim Folder As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location.Replace("\", Path.DirectorySeparatorChar))
        Dim Page As String = Path.Combine(Folder, "help", Name)

        Dim Window As New Form()
        Dim Text As New TextBox()
        Text.Multiline = True
        Text.ReadOnly = True
        Text.ScrollBars = ScrollBars.Vertical
        Text.Dock = DockStyle.Fill
        Window.Controls.Add(Text)
        Window.ClientSize = New Drawing.Size(640, 480)
        Window.Text = Path.GetFileName(Page)
        If File.Exists(Page) Then
            Dim Html As String = File.ReadAllText(Page)
            Dim Title As Match = Regex.Match(Html, "<title>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Title.Success Then Window.Text = WebUtility.HtmlDecode(Title.Groups(1).Value.Trim())
            Text.Text = WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(Html, "<title>.*?</title>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline), "<[^>]*>", "")).Trim()
        Else
            Text.Text = "The help page " & Page & " is missing."
        End If
        Application.Run(Window)
    End Sub
End Module
