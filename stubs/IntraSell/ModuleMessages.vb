' Stand-in for the maker's IntraSell_Net_Base.ModuleMessages, which can't be had: errors and log
' lines are appended to IntraSell.log in the working folder.
Namespace Global.IntraSell_Net_Base
    Public Module ModuleMessages
        Public Sub HandleAppError(ex As Exception, Sender As Object, ShowMessage As Boolean)
            WriteLog(ex.ToString())
        End Sub

        Public Sub WriteLog(Text As String)
            IO.File.AppendAllText("IntraSell.log", Now & " " & Text & Environment.NewLine)
        End Sub
    End Module
End Namespace
