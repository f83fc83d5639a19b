''' <summary>
''' Document window for one XML file: the code tab of doc_Editeur_Code alone.
''' </summary>
Public Class doc_Editeur_XML

    Public Overrides ReadOnly Property TypeFichier() As String
        Get
            Return "XML"
        End Get
    End Property
    Protected Overrides Function FichierSyntaxe() As String
        Return "xml.syn"
    End Function
    Protected Overrides Sub Appliquer_Langue()
        Class_Language.Doc_Editeur_XML_Langue(Me)
    End Sub
    Public Overrides Sub AppliquerOption()
        Appliquer_Options(Option_WebzDitor.XML_4Edit, Option_WebzDitor.XML_Line, Option_WebzDitor.XML_NumberLine, Option_WebzDitor.XML_Police, _
                          Option_WebzDitor.XML_PoliceSize, Option_WebzDitor.XML_Space, Option_WebzDitor.XML_Sur)
    End Sub
    Protected Overrides Sub Activer_Outils(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The toolbox has nothing to insert into an XML file.
        Form1.Insertions.ToolBox1.Nodes.Clear()
    End Sub

End Class
