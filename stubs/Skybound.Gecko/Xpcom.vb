' Stand-in for Skybound.Gecko.Xpcom of the outside library Skybound.Gecko, which starts the
' XULRunner engine. The stand-in browser (GeckoWebBrowser.vb) needs no engine, so the folder given
' is not read and may be missing.
Namespace Skybound.Gecko

    Public NotInheritable Class Xpcom

        Private Sub New()
        End Sub

        Public Shared Sub Initialize(ByVal binDirectory As String)
        End Sub
    End Class

End Namespace
