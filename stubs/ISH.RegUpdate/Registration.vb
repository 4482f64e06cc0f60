' Stand-in for the maker's licence library and its registration server, which cannot be had
' here. It always refuses: no product, key, date or setting makes it answer True.
Namespace ISH.RegUpdate.Registration

    Public Class Registration

        Public Shared Function ISH_isregistered(tProductName As String, tProductNumber As String, tVersion As String, tBuildDate As String,
                                                tFirstOption As Boolean, tSecondOption As Boolean, tKey As String, tThirdOption As Boolean) As Boolean
            Return False
        End Function

    End Class

End Namespace
