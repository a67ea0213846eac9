' Stand-in for the maker's IntraSell_Net_Base.AbstractForm, which can't be had: a form with a
' 39 px strip on top whose "Verlassen" button raises Verlassen.
Namespace Global.IntraSell_Net_Base
    Public Class AbstractForm
        Inherits Form

        Public Event Verlassen()

        Public Sub New()
            Dim Strip As New Panel With {.Dock = DockStyle.Top, .Height = 39, .BackColor = System.Drawing.SystemColors.Control}
            Dim ButtonVerlassen As New Button With {.Name = "ButtonVerlassen", .Text = "Verlassen", .Dock = DockStyle.Right, .Width = 120}
            AddHandler ButtonVerlassen.Click, Sub() RaiseEvent Verlassen()
            Strip.Controls.Add(ButtonVerlassen)
            Controls.Add(Strip)
        End Sub
    End Class
End Namespace
