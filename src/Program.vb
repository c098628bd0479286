''' <summary>
''' Enables visual styles and default text rendering, then runs an inc00000 instance as the main
''' form.
''' </summary>
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        Application.Run(New inc00000())
    End Sub

End Module
