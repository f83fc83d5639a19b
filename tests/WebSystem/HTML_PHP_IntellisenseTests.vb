Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class HTML_PHP_IntellisenseTests

        ''' <summary>Takes what the editor's completion list is given.</summary>
        Public Class Liste
            ''' <summary>
            ''' Keeps each entry as "text=insertion". The tip and image index are dropped.
            ''' </summary>
            Public ReadOnly Entrees As New List(Of String)
            Public Sub AutoListAdd(ByVal Texte As String, ByVal Insertion As String, ByVal Astuce As String, ByVal Image As Integer)
                Entrees.Add(Texte & "=" & Insertion)
            End Sub
        End Class

        <Fact>
        Public Sub Creer_Intellisense_Balise_remplit_la_liste_des_balises()
            Dim Editeur As New Liste
            HTML_PHP_Intellisense.Creer_Intellisense_Balise(Editeur)
            ' 89 tag entries. The comment comes first, a is inserted with its closing tag, and br
            ' is inserted self-closed.
            Assert.Equal(89, Editeur.Entrees.Count)
            Assert.Equal("<!-- -->=!-- -->", Editeur.Entrees(0))
            Assert.Contains("<a>=a></a>", Editeur.Entrees)
            Assert.Contains("<br>=br/>", Editeur.Entrees)
        End Sub

    End Class

End Namespace
