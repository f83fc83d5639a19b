Imports CyvoLio.WebSystem
Imports Xunit

Namespace WebSystem

    Public Class CSS_ApercuTests

        <Fact>
        Public Sub Créer_Aperçu_ecrit_une_page_avec_un_exemple_par_selecteur()
            Const CSS As String = "body { margin:0 } h1 { color:red } .note { color:blue } #menu { top:0 }"
            ' A unique temp name, which is deleted in Finally even when an assertion fails.
            Dim Fichier As String = IO.Path.Combine(IO.Path.GetTempPath(), "apercu " & Guid.NewGuid.ToString & ".html")
            Try
                CSS_Apercu.Créer_Aperçu(CSS, Fichier)
                Dim Page As String = IO.File.ReadAllText(Fichier)
                ' The stylesheet is embedded verbatim inside a commented STYLE block, between line
                ' breaks.
                Assert.Contains("<STYLE TYPE=""text/css""><!--" & NL & CSS & NL & "--></STYLE>", Page)
                ' One sample per selector, with names uppercased: h1 as an element, .note as a DIV
                ' class and #menu as a DIV id. The expected body holds no sample for the body
                ' selector.
                Assert.Contains("</HEAD><BODY>" & NL & "<H1>Element H1</H1><BR />" & NL & "<DIV CLASS=""NOTE"">Class .NOTE</DIV><BR />" & NL & "<DIV ID=""MENU"">Id #MENU</DIV><BR />" & NL & "</BODY></HTML>", Page)
            Finally
                IO.File.Delete(Fichier)
            End Try
        End Sub

    End Class

End Namespace
