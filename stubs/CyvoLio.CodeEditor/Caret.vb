' Stand-in for the outside code editor library: the caret and selection objects that
' CodeEditorControl.Caret and CodeEditorControl.Selection return (the callers never name their
' types). Namespace CyvoLio.CodeEditor. See README.md, "Stand-ins (stubs/)".
Imports CyvoLio.Syntax

Namespace CyvoLio.CodeEditor

    ''' <summary>
    ''' The caret of a CodeEditorControl. Position and LogicalPosition are the same: X the
    ''' character index in the line, Y the 0-based line.
    ''' </summary>
    Public Class Caret
        Private ReadOnly Editeur As Global.CyvoLio.Windows.Forms.CodeEditorControl

        Friend Sub New(ByVal editeur As Global.CyvoLio.Windows.Forms.CodeEditorControl)
            Me.Editeur = editeur
        End Sub

        Public ReadOnly Property Position() As TextPoint
            Get
                Return Editeur.Document.OffsetVersPosition(Editeur.OffsetCaret)
            End Get
        End Property

        Public ReadOnly Property LogicalPosition() As TextPoint
            Get
                Return Position
            End Get
        End Property

        ''' <summary>
        ''' Moves the caret to the end of the document; shift True selects up to there.
        ''' </summary>
        Public Sub MoveAbsoluteEnd(ByVal shift As Boolean)
            Editeur.DeplacerCaret(Editeur.Document.Longueur, shift, True)
        End Sub
    End Class

    ''' <summary>
    ''' The selection of a CodeEditorControl, as offsets into Document.Text.
    ''' </summary>
    Public Class Selection
        Private ReadOnly Editeur As Global.CyvoLio.Windows.Forms.CodeEditorControl

        Friend Sub New(ByVal editeur As Global.CyvoLio.Windows.Forms.CodeEditorControl)
            Me.Editeur = editeur
        End Sub

        ''' <summary>
        ''' The start of the selection, or the caret's offset when nothing is selected. Setting it
        ''' keeps the length.
        ''' </summary>
        Public Property SelStart() As Integer
            Get
                Return Math.Min(Editeur.OffsetAncre, Editeur.OffsetCaret)
            End Get
            Set(ByVal value As Integer)
                Editeur.Selectionner(value, SelLength)
            End Set
        End Property

        Public Property SelLength() As Integer
            Get
                Return Math.Abs(Editeur.OffsetCaret - Editeur.OffsetAncre)
            End Get
            Set(ByVal value As Integer)
                Editeur.Selectionner(SelStart, value)
            End Set
        End Property

        ''' <summary>
        ''' The selected text; setting it replaces the selection and leaves the caret after it.
        ''' </summary>
        Public Property Text() As String
            Get
                Return Editeur.Document.Text.Substring(SelStart, SelLength)
            End Get
            Set(ByVal value As String)
                Editeur.RemplacerSelection(value)
            End Set
        End Property

        Public Sub SelectAll()
            Editeur.Selectionner(0, Editeur.Document.Longueur)
        End Sub

        ''' <summary>
        ''' Nothing stays selected; the caret stays where it is.
        ''' </summary>
        Public Sub ClearSelection()
            Editeur.DeplacerCaret(Editeur.OffsetCaret, False, False)
        End Sub
    End Class

End Namespace
