''' <summary>
''' Document window for one JSP page: doc_Editeur_HTML without the preview tab.
''' </summary>
Public Class doc_Editeur_JSP

    Public Overrides ReadOnly Property TypeFichier() As String
        Get
            Return "JSP"
        End Get
    End Property
    Protected Overrides Function FichierSyntaxe() As String
        Return "jsp.syn"
    End Function
    Protected Overrides Sub Appliquer_Langue()
        Class_Language.Doc_Editeur_JSP_Langue(Me)
    End Sub
    ''' <summary>
    ''' The seven JSP_ options are passed in the same order the HTML and PHP editors use for theirs,
    ''' so each reaches the matching parameter of Appliquer_Options.
    ''' </summary>
    Public Overrides Sub AppliquerOption()
        Appliquer_Options(Option_WebzDitor.JSP_4Edit, Option_WebzDitor.JSP_Line, Option_WebzDitor.JSP_NumberLine, Option_WebzDitor.JSP_Police, _
                          Option_WebzDitor.JSP_PoliceSize, Option_WebzDitor.JSP_Space, Option_WebzDitor.JSP_Sur)
    End Sub
    ''' <summary>
    ''' Intellisense follows JSP_IntellisenseIn and Intellisense_Attribut follows
    ''' JSP_IntellisenseOut, the same pairing the HTML and PHP editors use.
    ''' </summary>
    Protected Overrides Function Intellisense() As Boolean
        Return Option_WebzDitor.JSP_IntellisenseIn
    End Function
    Protected Overrides Function Intellisense_Attribut() As Boolean
        Return Option_WebzDitor.JSP_IntellisenseOut
    End Function
    Protected Overrides Function Taille_Tabulation() As String
        Return Option_WebzDitor.JSP_Tabulation
    End Function

End Class
