' Stand-in for the maker's library GUI.Resources (not to be had): the 32x32 toolbar images, each a
' blank placeholder.
Namespace GUI.Resources

    Public Class Images32

        Private Shared Function Blank() As Bitmap
            Return New Bitmap(32, 32)
        End Function

        Public Shared ReadOnly Property Convert As Bitmap = Blank()
        Public Shared ReadOnly Property Close As Bitmap = Blank()
        Public Shared ReadOnly Property Delete As Bitmap = Blank()
        Public Shared ReadOnly Property Info As Bitmap = Blank()
        Public Shared ReadOnly Property Help As Bitmap = Blank()
        Public Shared ReadOnly Property RemoteMaintenance As Bitmap = Blank()

    End Class

End Namespace
