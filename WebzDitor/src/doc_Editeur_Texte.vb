''' <summary>
''' Document window for one text file (any extension no other editor takes): the code tab of
''' doc_Editeur_Code alone.
''' </summary>
Public Class doc_Editeur_Texte

    Public Overrides ReadOnly Property TypeFichier() As String
        Get
            Return "Texte"
        End Get
    End Property
    Protected Overrides Function FichierSyntaxe() As String
        Return "texte.syn"
    End Function
    Protected Overrides Sub Appliquer_Langue()
        Class_Language.Doc_Editeur_Texte_Langue(Me)
    End Sub
    Public Overrides Sub AppliquerOption()
        Appliquer_Options(Option_WebzDitor.TEXTE_4Edit, Option_WebzDitor.TEXTE_Line, Option_WebzDitor.TEXTE_NumberLine, Option_WebzDitor.TEXTE_Police, _
                          Option_WebzDitor.TEXTE_PoliceSize, Option_WebzDitor.TEXTE_Space, Option_WebzDitor.TEXTE_Sur)
    End Sub
    Protected Overrides Sub Activer_Outils(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The toolbox has nothing to insert into a text file.
        Form1.Insertions.ToolBox1.Nodes.Clear()
    End Sub

End Class
