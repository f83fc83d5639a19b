''' <summary>
''' Document window for one JavaScript file: the code tab of doc_Editeur_Code alone.
''' </summary>
Public Class doc_Editeur_JavaScript

    Public Overrides ReadOnly Property TypeFichier() As String
        Get
            Return "JavaScript"
        End Get
    End Property
    Protected Overrides Function FichierSyntaxe() As String
        Return "javascript.syn"
    End Function
    Protected Overrides Sub Appliquer_Langue()
        Class_Language.Doc_Editeur_JavaScript_Langue(Me)
    End Sub
    ''' <summary>
    ''' The JAVASCRIPT_ options go in the same seven-argument order the other editors use.
    ''' </summary>
    Public Overrides Sub AppliquerOption()
        Appliquer_Options(Option_WebzDitor.JAVASCRIPT_4Edit, Option_WebzDitor.JAVASCRIPT_Line, Option_WebzDitor.JAVASCRIPT_NumberLine, Option_WebzDitor.JAVASCRIPT_Police, _
                          Option_WebzDitor.JAVASCRIPT_PoliceSize, Option_WebzDitor.JAVASCRIPT_Space, Option_WebzDitor.JAVASCRIPT_Sur)
    End Sub
    ''' <summary>
    ''' The text and XML editors empty the toolbox here, but this one hands it to
    ''' Class_ToolBox_Item.JavaScript. Intellisense and tab size are not overridden, so the
    ''' inherited ones apply.
    ''' </summary>
    Protected Overrides Sub Activer_Outils(ByVal sender As Object, ByVal e As System.EventArgs)
        Class_ToolBox_Item.JavaScript()
    End Sub

End Class
