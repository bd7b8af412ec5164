' Stand-in for HM2GO.EXE, the help server that the program's Help buttons start. It takes the
' topic after "?" in its /PRJ: argument (the help index when there is none) and shows that page
' from the help folder beside it in a window, with the HTML tags left out; a missing page says so.
Module HM2GO

    Public Sub Main(ByVal Args() As String)
        Dim Topic As String = "index.html"
        For Each Arg As String In Args
            If Arg.StartsWith("/PRJ:", StringComparison.OrdinalIgnoreCase) AndAlso Arg.Contains("?") Then Topic = Arg.Substring(Arg.IndexOf("?"c) + 1)
        Next
        Dim Page As String = IO.Path.Combine(Application.StartupPath, "help", Topic)
        Dim Shown As String = "Help page not found: " & Topic
        If IO.File.Exists(Page) Then Shown = Regex.Replace(IO.File.ReadAllText(Page), "<[^>]*>", "").Trim
        Dim Frm As New Form With {.Text = " Help - " & Topic, .Size = New Size(640, 480)}
        Frm.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .Text = Shown.Replace(vbLf, vbCrLf)})
        Application.Run(Frm)
    End Sub

End Module
