' Stand-in for the COM interface mshtml.IHTMLDocument (the Windows HTML document interop), which
' cannot be had here. Callers take it as a parameter type only and reach its members late-bound.
Namespace mshtml

    Public Interface IHTMLDocument
    End Interface

End Namespace
