''' <summary>
''' Program start: App_Path is the program's own folder, where every data, report and help file
''' lies, and the main screen runs until it closes.
''' </summary>
Module IXNERIX_Main

    Public Sub Main()
        App_Path = Application.StartupPath
        Application.EnableVisualStyles()
        Application.Run(IXNERIX_Lease)
    End Sub

End Module
