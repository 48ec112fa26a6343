' Stand-in for the maker's library ixnoviaUniversal (not to be had): file name helpers.
Namespace ixnoviaUniversal

    Public Class Files

        Public Class SplitFileNameResult
            ''' <summary>The file's folder.</summary>
            Public Path As String
        End Class

        Public Shared Function SplitFileName(ByVal fullName As String) As SplitFileNameResult
            Return New SplitFileNameResult With {.Path = IO.Path.GetDirectoryName(fullName)}
        End Function

    End Class

End Namespace
