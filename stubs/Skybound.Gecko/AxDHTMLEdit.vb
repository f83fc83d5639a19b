' Stand-in for the Windows ActiveX control AxDHTMLEDLib.AxDHTMLEdit (the DHTML edit control), which
' cannot be had here: a multi-line text box in which DocumentHTML is the page's HTML as plain text.
Imports System.Windows.Forms

Namespace AxDHTMLEDLib

    Public Class AxDHTMLEdit
        Inherits TextBox

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Both
        End Sub

        Public Property DocumentHTML() As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

End Namespace
