' Stand-in for the maker's IntraSell_DLL.LizenzCheck, which can't be had: the licence state that
' UserControlLizenzCheck reads from lizenz.lic.
Namespace Global.IntraSell_DLL
    Public Class LizenzCheck
        Public Property Ergebnis As String
        Public Property Gueltig As Boolean
        Public Property GueltigBis As Date
        Public Property GueltigSeit As Date
    End Class
End Namespace
