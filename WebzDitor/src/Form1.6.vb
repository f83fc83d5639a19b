' Handles the menu items that insert fixed HTML markup into the editor window that currently has
' focus. Each Click handler tests the active MDI child against three editor types in the same
' order, casts it to the first type that matches, and hands a literal markup string to that
' editor's Ecrire method. When no child is open, or the active child is of another type, no branch
' matches and the click does nothing. Any exception raised during the cast or the write is stored
' in Deboguer.Err and shown through Deboguer's modal dialog, so a failure never leaves the
' handler. The handlers share no state of their own and read only ActiveMdiChild and Deboguer.
Imports CyvoLio.XLTab
Imports CyvoLio.Windows.Forms
Imports WeifenLuo.WinFormsUI.Docking
Imports System.Xml.XPath
Imports Skybound.Gecko
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes an empty pre element pair to the active editor. A pre block keeps its spaces and line
    ''' breaks when the page is rendered. The three branches differ only in the cast target, because
    ''' Ecrire is reached through the concrete type of each editor.
    ''' </summary>
    Private Sub TextePréformatéToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextePréformatéToolStripMenuItem1.Click
        Try
            ' TypeOf ... Is yields False when ActiveMdiChild is Nothing, so with no open child
            ' none of the branches runs and no cast is attempted. The first test that succeeds
            ' wins, and the later ElseIf tests are not evaluated.
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                ' The cast cannot fail on type here, because the TypeOf test just above has
                ' already confirmed it. Any exception that reaches the Catch therefore comes from
                ' Ecrire itself or from what it calls.
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<pre></pre>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<pre></pre>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<pre></pre>")
            End If
        Catch ex As Exception
            ' Err is assigned before ShowDialog so the dialog already holds the exception when it
            ' opens. ShowDialog is modal, so the handler returns only after the user closes the
            ' dialog, and the exception is not rethrown to the menu.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a blockquote pair, the HTML element for an indented quoted passage. The dispatch and
    ''' the error path are the same as in the pre handler above.
    ''' </summary>
    Private Sub CitationDeParagrapheToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CitationDeParagrapheToolStripMenuItem.Click
        Try
            ' A child of some form type other than the three editors falls through every test and
            ' is ignored, with no message.
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<blockquote></blockquote>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<blockquote></blockquote>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<blockquote></blockquote>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Heading handlers for levels 1 to 6 follow, and each differs only in the digit of the tag it
    ''' writes. For example, with a JSP editor active, the HTML test fails and the JSP test
    ''' succeeds, so Ecrire receives "&lt;h1&gt;&lt;/h1&gt;", and the PHP test is never evaluated.
    ''' </summary>
    Private Sub H1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H1ToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h1></h1>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h1></h1>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h1></h1>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a level-2 heading pair. Every branch passes the same string, so adding a fourth
    ''' editor type would mean adding the same branch here and in every other handler.
    ''' </summary>
    Private Sub H2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H2ToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h2></h2>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h2></h2>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h2></h2>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a level-3 heading pair through the same three-way type dispatch.
    ''' </summary>
    Private Sub H3ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H3ToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h3></h3>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h3></h3>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h3></h3>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a level-4 heading pair through the same three-way type dispatch.
    ''' </summary>
    Private Sub H4ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H4ToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h4></h4>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h4></h4>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h4></h4>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a level-5 heading pair through the same three-way type dispatch.
    ''' </summary>
    Private Sub H5ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H5ToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h5></h5>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h5></h5>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h5></h5>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a level-6 heading pair, the smallest HTML heading level.
    ''' </summary>
    Private Sub H6ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H6ToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<h6></h6>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<h6></h6>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<h6></h6>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The alignment handlers follow. A doubled quote inside a VB string literal yields one quote
    ''' character, so the text written here is &lt;div align="left"&gt;. Only the opening tag is
    ''' part of the string.
    ''' </summary>
    Private Sub GaucheToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GaucheToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                ' The literal is repeated in each branch. Changing the attribute means editing all
                ' three copies, or the editors will write different markup.
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<div align=""left"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<div align=""left"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<div align=""left"">")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an opening div with align="center", using the same doubled-quote escaping as the
    ''' left-alignment handler.
    ''' </summary>
    Private Sub CentréToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentréToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<div align=""center"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<div align=""center"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<div align=""center"">")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an opening div with align="right". The dispatch order is HTML, then JSP, then PHP, as
    ''' in every handler here.
    ''' </summary>
    Private Sub DroiteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DroiteToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<div align=""right"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<div align=""right"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<div align=""right"">")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an opening div with align="justify", which stretches each full line of text to both
    ''' margins.
    ''' </summary>
    Private Sub JustifiéToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustifiéToolStripMenuItem1.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<div align=""justify"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<div align=""justify"">")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<div align=""justify"">")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an ordered list pair, which browsers show with numbered items. No li items are
    ''' included, so the list starts empty.
    ''' </summary>
    Private Sub ListeNumérotéToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeNumérotéToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<ol></ol>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<ol></ol>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<ol></ol>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a definition list pair. Its terms and descriptions go in dt and dd elements, and none
    ''' are included here.
    ''' </summary>
    Private Sub ListeDeDéfinitionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeDeDéfinitionToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<dl></dl>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<dl></dl>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<dl></dl>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an unordered list pair, which browsers show with bullet markers. Like the other list
    ''' handlers, it includes no items.
    ''' </summary>
    Private Sub ListeSimpleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListeSimpleToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<ul></ul>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<ul></ul>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<ul></ul>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a font element whose face attribute holds the literal exactly as it stands. The other
    ''' font handlers below write a comma-separated list of families instead.
    ''' </summary>
    Private Sub ParDéfautToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParDéfautToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font face=""0Font""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font face=""0Font""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font face=""0Font""></font>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' In a comma-separated face list, the browser uses the first family it has installed and falls
    ''' back in order to the generic family at the end. Here, Arial is tried, then Helvetica, then
    ''' any sans-serif font.
    ''' </summary>
    Private Sub ArialHelveticaSansserifToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArialHelveticaSansserifToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                ' Element content is empty, so the tag pair changes no existing text. Only what is
                ' later typed between the tags takes the font.
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font face=""Arial, Helvetica, sans-serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font face=""Arial, Helvetica, sans-serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font face=""Arial, Helvetica, sans-serif""></font>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a font pair that tries Times New Roman, then Times, then the generic serif family.
    ''' </summary>
    Private Sub TimesNewRomanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimesNewRomanToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font face=""Times New Roman, Times, serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font face=""Times New Roman, Times, serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font face=""Times New Roman, Times, serif""></font>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a font pair that tries Courier New, then Courier, then the generic monospace family,
    ''' where every character has the same width.
    ''' </summary>
    Private Sub CourierNewCourierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CourierNewCourierToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font face=""Courier New, Courier, monospace""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font face=""Courier New, Courier, monospace""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font face=""Courier New, Courier, monospace""></font>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a font pair with four entries, starting with Georgia and ending with the generic
    ''' serif family. The handler name spells the first family differently from the literal, but
    ''' only the literal reaches the editor.
    ''' </summary>
    Private Sub GeoriaTimesNewRomanSerifToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeoriaTimesNewRomanSerifToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font face=""Georgia, Times New Roman, Times, serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font face=""Georgia, Times New Roman, Times, serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font face=""Georgia, Times New Roman, Times, serif""></font>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a font pair that tries Verdana first and then follows the same Arial, Helvetica and
    ''' sans-serif fallback as the Arial handler.
    ''' </summary>
    Private Sub VerdanaArialHelveticaSansserifToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerdanaArialHelveticaSansserifToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font face=""Verdana, Arial, Helvetica, sans-serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font face=""Verdana, Arial, Helvetica, sans-serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font face=""Verdana, Arial, Helvetica, sans-serif""></font>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a font pair that tries Geneva first and then follows the Arial, Helvetica and
    ''' sans-serif fallback.
    ''' </summary>
    Private Sub GenevaArialHelveticaSansserifToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenevaArialHelveticaSansserifToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<font face=""Geneva, Arial, Helvetica, sans-serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<font face=""Geneva, Arial, Helvetica, sans-serif""></font>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<font face=""Geneva, Arial, Helvetica, sans-serif""></font>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a strong pair, which browsers render in bold by default. The strong-emphasis handler
    ''' at the end of the class passes this same string.
    ''' </summary>
    Private Sub GrasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrasToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                ' Each handler holds its own copy of the literal. Editing this string does not
                ' change the matching handler further down.
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<strong></strong>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<strong></strong>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<strong></strong>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an em pair, which browsers render in italics by default. The emphasis handler further
    ''' down passes this same string.
    ''' </summary>
    Private Sub ItaliqueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItaliqueToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<em></em>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<em></em>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<em></em>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes a u pair, which browsers render as underlined text.
    ''' </summary>
    Private Sub SoulignéToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoulignéToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<u></u>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<u></u>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<u></u>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes an s pair, which browsers render with a line through the text.
    ''' </summary>
    Private Sub BarréToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarréToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<s></s>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<s></s>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<s></s>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes "&lt;em&gt;&lt;/em&gt;", the same string as the italic handler. Two menu items
    ''' therefore produce identical markup through separate handlers.
    ''' </summary>
    Private Sub AccentuéToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccentuéToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                ' As in every handler, when the active child is not one of the three editors,
                ' nothing is written and no error is shown.
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<em></em>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<em></em>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<em></em>")
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Writes "&lt;strong&gt;&lt;/strong&gt;", the same string as the bold handler. Any change to
    ''' the markup must be made in both handlers to keep the two menu items in step.
    ''' </summary>
    Private Sub FotreAccentuationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FotreAccentuationToolStripMenuItem.Click
        Try
            If TypeOf ActiveMdiChild Is doc_Editeur_HTML Then
                CType(ActiveMdiChild, doc_Editeur_HTML).Ecrire("<strong></strong>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_JSP Then
                CType(ActiveMdiChild, doc_Editeur_JSP).Ecrire("<strong></strong>")
            ElseIf TypeOf ActiveMdiChild Is doc_Editeur_PHP Then
                CType(ActiveMdiChild, doc_Editeur_PHP).Ecrire("<strong></strong>")
            End If
        Catch ex As Exception
            ' The exception goes through the same modal Deboguer dialog as in every other handler.
            ' The menu click completes once the dialog is closed.
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

End Class
