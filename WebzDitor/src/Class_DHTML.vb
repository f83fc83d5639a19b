''' <summary>
''' Pastes an HTML string over the editor document's current selection through late-bound range
''' calls, warning with a message box if pasteHTML fails, then returns Nothing.
''' </summary>
Public Class Class_DHTML

    Public Shared Function PasteCode(ByVal editeur As mshtml.IHTMLDocument, ByVal code As String)
        Dim ITxtRange
        With CType(editeur, Object)
            Dim IControlRange = .selection
            ITxtRange = IControlRange.createrange
            On Error Resume Next
            ITxtRange.pasteHTMl(code)

            If Err.Number <> 0 Then
                MsgBox(LANGUAGEs.Val31, MsgBoxStyle.Exclamation)
            End If

        End With
        Return Nothing
    End Function
End Class
