Imports CyvoLio.WebSystem
Imports CyvoLio.Syntax

''' <summary>
''' What the page editors (HTML, PHP, JSP) add to doc_Editeur_Code: while active, the Inspector on
''' Form1 shows the attributes of the tag at the caret and writes them back; "&lt;" opens the tag
''' list, a space in a tag the list of its attributes; smart indentation. Each page editor gives
''' its IntellisenseIn, IntellisenseOut and Tabulation options.
''' </summary>
Public MustInherit Class doc_Editeur_Balise
    Inherits doc_Editeur_Code

    ''' <summary>The editor's X_IntellisenseIn option: whether "&lt;" opens the tag list.</summary>
    Protected MustOverride Function Intellisense() As Boolean
    ''' <summary>The editor's X_IntellisenseOut option: whether a space in a tag lists its attributes.</summary>
    Protected MustOverride Function Intellisense_Attribut() As Boolean
    ''' <summary>The editor's X_Tabulation option, the width of one indentation step.</summary>
    Protected MustOverride Function Taille_Tabulation() As String

    ''' <summary>
    ''' The Inspector shows the tag at the caret, and the toolbox the HTML elements.
    ''' </summary>
    Protected Overrides Sub Activer_Outils(ByVal sender As Object, ByVal e As System.EventArgs)
        CodeEditorControl1_CaretChange(sender, e)
        Class_ToolBox_Item.HTML()
    End Sub
    ''' <summary>
    ''' The error list, and the page, format and insertion menus and smart indentation of the HTML
    ''' editor.
    ''' </summary>
    Protected Overrides Sub Activer_Menus()
        Form1.Liste_Erreurs.Enabled = True
        Form1.PageToolStripMenuItem.Visible = True
        Form1.TexteToolStripMenuItem.Visible = True
        Form1.ToolStripMenuItem1.Visible = True
        Form1.ToolStripSeparator12.Visible = True
        Form1.ToolStripSeparator13.Visible = True
        Form1.ToolStripSeparator32.Visible = True
        Form1.ToolStripMenuItem17.Visible = True
        Form1.ImageToolStripMenuItem.Visible = True
        Form1.MediaToolStripMenuItem.Visible = True
        Form1.HyperlienToolStripMenuItem.Visible = True
        Form1.AncreToolStripMenuItem.Visible = True
        Form1.LienDeMessagerieToolStripMenuItem.Visible = True
        Form1.CommentaireToolStripMenuItem.Visible = True
        Form1.TableauToolStripMenuItem.Visible = True
        Form1.FormulaireToolStripMenuItem.Visible = True
        Form1.AutreToolStripMenuItem.Visible = True
        Form1.RègleToolStripMenuItem.Visible = False
        Form1.AppliquerLaTabulationIntelligenteToolStripMenuItem.Enabled = True
    End Sub
    Private Sub CodeEditorControl1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CodeEditorControl1.KeyPress
        Try
            ' A ">" or a space ends the tag name, so the tag list is closed.
            If (e.KeyChar = ">" OrElse e.KeyChar = " ") AndAlso FinishLoad = True Then
                Me.CodeEditorControl1.AutoListVisible = False
            End If
            ' A "<" starts a tag, so the tag list opens, unless it is already shown or the
            ' editor's IntellisenseIn option is off. Each entry inserts the rest of the tag after
            ' the "<" being typed.
            If e.KeyChar = "<" AndAlso FinishLoad = True Then
                If Me.CodeEditorControl1.AutoListVisible = False Then
                    If Intellisense() = True Then
                        Ouvrir_Liste(Sub() HTML_PHP_Intellisense.Creer_Intellisense_Balise(Me.CodeEditorControl1))
                    End If
                End If
            End If
            ' A space after the last "<", with no ">" since and outside quotes, is in a tag: the
            ' list of that tag's attributes opens, unless the editor's IntellisenseOut option is
            ' off or the tag is unknown (a closing tag, "<?php"...). Each entry inserts its
            ' attribute after the space being typed.
            If e.KeyChar = " " AndAlso FinishLoad = True AndAlso Intellisense_Attribut() = True Then
                Dim Avant As String = Me.CodeEditorControl1.Document.Text.Substring(0, Me.CodeEditorControl1.Selection.SelStart)
                If InStrRev(Avant, "<") > InStrRev(Avant, ">") Then
                    Dim Balise As String = Mid(Avant, InStrRev(Avant, "<"))
                    Dim Nom_Balise As String = HTML_PHP_Lecture.Identifier_Balise(Balise)
                    If Nom_Balise <> Nothing AndAlso HTML_PHP_Lecture.Determiner_Si_On_Est_Dans_Une_Citation(Balise, Balise.Length, False) = False Then
                        Ouvrir_Liste(Sub() HTML_PHP_Intellisense.Creer_Intellisense_Attribut(Me.CodeEditorControl1, Nom_Balise))
                    End If
                End If
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the completion list through Remplir and opens it after the character being typed.
    ''' </summary>
    Private Sub Ouvrir_Liste(ByVal Remplir As Action)
        Me.CodeEditorControl1.AutoListBeginLoad()
        Me.CodeEditorControl1.AutoListClear()
        Remplir()
        Me.CodeEditorControl1.AutoListAutoSelect = True
        Me.CodeEditorControl1.AutoListEndLoad()
        Me.CodeEditorControl1.AutoListPosition = New TextPoint(CodeEditorControl1.Caret.Position.X + 1, CodeEditorControl1.Caret.Position.Y)
        Me.CodeEditorControl1.AutoListVisible = True
    End Sub
    Private Sub CodeEditorControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CodeEditorControl1.MouseDown
        Try
            Me.CodeEditorControl1.AutoListVisible = False
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' The Inspector's "Actualiser" button also calls this, with its own sender and arguments.
    ''' </summary>
    Public Sub CodeEditorControl1_CaretChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodeEditorControl1.CaretChange
        Try
            If FinishLoad = True Then
                ' Kept so that Modifier_Balise writes the grid back into this same tag.
                Position_Balise = Me.CodeEditorControl1.Selection.SelStart
                Class_Balise.Inspecter_Balise(Me.CodeEditorControl1.Document.Text, Position_Balise)
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the tag the Inspector shows from the grid, then puts the caret back in it.
    ''' HTML_PHP_Ecriture looks for the tag's "&lt;" from one character past the index it is
    ''' given, so it gets the index of the character before the caret. The position is kept
    ''' aside first, since the new text moves the caret and so runs CaretChange.
    ''' </summary>
    Public Sub Modifier_Balise()
        Try
            If FinishLoad = True Then
                Dim Position As Integer = Position_Balise
                Me.CodeEditorControl1.Document.Text = HTML_PHP_Ecriture.Modifier_Balise(Position - 1, Me.CodeEditorControl1.Document.Text, Form1.Inspecteurs.PropertyGrids1)
                Me.CodeEditorControl1.Selection.SelStart = Position
            End If
            Me.CodeEditorControl1.Update()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
    Public Sub Tabulation()
        Try
            Me.CodeEditorControl1.Document.Text = HTML_Tabulation_intelligente_Formatage.Tabluation(Me.CodeEditorControl1.Document.Lines, CInt(Taille_Tabulation()))
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The caret offset at the last CaretChange, that is, the tag the Inspector shows.
    ''' </summary>
    Private Position_Balise As Integer

End Class
