''' <summary>
''' Document window for one PHP page: doc_Editeur_HTML without the preview tab.
''' </summary>
Public Class doc_Editeur_PHP

    Public Overrides ReadOnly Property TypeFichier() As String
        Get
            Return "PHP"
        End Get
    End Property
    Protected Overrides Function FichierSyntaxe() As String
        Return "php.syn"
    End Function
    Protected Overrides Sub Appliquer_Langue()
        Class_Language.Doc_Editeur_PHP_Langue(Me)
    End Sub
    ''' <summary>
    ''' The seven PHP_ options are passed in the same order the HTML and JSP editors use, so each
    ''' reaches the matching parameter of Appliquer_Options.
    ''' </summary>
    Public Overrides Sub AppliquerOption()
        Appliquer_Options(Option_WebzDitor.PHP_4Edit, Option_WebzDitor.PHP_Line, Option_WebzDitor.PHP_NumberLine, Option_WebzDitor.PHP_Police, _
                          Option_WebzDitor.PHP_PoliceSize, Option_WebzDitor.PHP_Space, Option_WebzDitor.PHP_Sur)
    End Sub
    ''' <summary>
    ''' Intellisense follows PHP_IntellisenseIn and Intellisense_Attribut follows
    ''' PHP_IntellisenseOut, as in the HTML and JSP editors.
    ''' </summary>
    Protected Overrides Function Intellisense() As Boolean
        Return Option_WebzDitor.PHP_IntellisenseIn
    End Function
    Protected Overrides Function Intellisense_Attribut() As Boolean
        Return Option_WebzDitor.PHP_IntellisenseOut
    End Function
    ''' <summary>
    ''' The JavaScript editor inherits its tab size, but this one takes it from PHP_Tabulation.
    ''' </summary>
    Protected Overrides Function Taille_Tabulation() As String
        Return Option_WebzDitor.PHP_Tabulation
    End Function

End Class
