''' <summary>
''' Runs the licence check form as the main window until it is closed.
''' </summary>
Module Program
    Sub Main()
        Application.Run(New FormLizenzCheck())
    End Sub
End Module
