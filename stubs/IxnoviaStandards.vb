' Stand-in for the maker's library GUI.WinControls (not to be had): the house look of a form.
' A plain stand-in: the form keeps the look its designer gave it.
Namespace GUI.WinControls.Controls

    Public Class IxnoviaStandards

        Public Shared Sub SetIxnoviaStandards(ByVal form As Form, ByVal isMainForm As Boolean)
        End Sub

    End Class

End Namespace
