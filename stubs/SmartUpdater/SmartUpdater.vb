' Plain stand-in for the maker's SmartUpdater program (not available here), which Check Updates
' starts with the program command. It writes the command line it got to SmartUpdater.log beside
' itself and shows it in a small window.
Module SmartUpdater
    Sub Main(ByVal args() As String)
        Dim command As String = String.Join(" ", args)
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SmartUpdater.log"), command & Environment.NewLine)
        Dim window As New Form With {.Text = "SmartUpdater", .Width = 600, .Height = 120}
        window.Controls.Add(New Label With {.Text = command, .Dock = DockStyle.Fill})
        Application.Run(window)
    End Sub
End Module
