' Stand-in for the maker's IntraSell_DLL.FunctionsVars, which can't be had: the vars live in
' vars.txt in the working folder, one Name=Value a line, read on each call.
Namespace Global.IntraSell_DLL
    Public Module FunctionsVars
        Const VARSFILE As String = "vars.txt"

        Public Function VarValue_Default(Name As String, DefaultValue As String) As String
            If IO.File.Exists(VARSFILE) Then
                For Each Line In IO.File.ReadAllLines(VARSFILE)
                    If Line.StartsWith(Name & "=") Then Return Line.Substring(Name.Length + 1)
                Next
            End If
            Return DefaultValue
        End Function

        Public Sub SetVarValue(Name As String, Value As String)
            Dim Lines As New List(Of String)
            If IO.File.Exists(VARSFILE) Then Lines.AddRange(IO.File.ReadAllLines(VARSFILE))
            Lines.RemoveAll(Function(Line) Line.StartsWith(Name & "="))
            Lines.Add(Name & "=" & Value)
            IO.File.WriteAllLines(VARSFILE, Lines)
        End Sub
    End Module
End Namespace
