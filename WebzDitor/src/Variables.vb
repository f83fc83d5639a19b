Module Variables

    ''' <summary>
    ''' Module members are shared by the whole program, so one options value, one text table and
    ''' one current site exist per process.
    ''' </summary>
    Public Option_WebzDitor As OPTIONSS
    ''' <summary>
    ''' The options of config\options.xml, read by Class_Option.Lire_Option and written by
    ''' Class_Option.Enregistrer_Option. A structure is a value type: assign back to the module field.
    ''' </summary>
    Public Structure OPTIONSS
        Dim StartPage As Boolean
        Dim RecentFile As Boolean
        Dim OpenWebSite As Boolean
        Dim WebSite As String
        Dim Update As Boolean
        Dim Language As String
        Dim HTML_Police As String
        Dim HTML_PoliceSize As String
        Dim HTML_Tabulation As String
        Dim HTML_4Edit As Boolean
        Dim HTML_Space As Boolean
        Dim HTML_Line As Boolean
        Dim HTML_NumberLine As Boolean
        Dim HTML_Sur As Boolean
        Dim HTML_IntellisenseIn As Boolean
        Dim HTML_IntellisenseOut As Boolean
        Dim HTML_Border As Boolean
        Dim HTML_Det As Boolean
        Dim PHP_Police As String
        Dim PHP_PoliceSize As String
        Dim PHP_Tabulation As String
        Dim PHP_4Edit As Boolean
        Dim PHP_Space As Boolean
        Dim PHP_Line As Boolean
        Dim PHP_NumberLine As Boolean
        Dim PHP_Sur As Boolean
        Dim PHP_IntellisenseIn As Boolean
        Dim PHP_IntellisenseOut As Boolean
        Dim JSP_Police As String
        Dim JSP_PoliceSize As String
        Dim JSP_Tabulation As String
        Dim JSP_4Edit As Boolean
        Dim JSP_Space As Boolean
        Dim JSP_Line As Boolean
        Dim JSP_NumberLine As Boolean
        Dim JSP_Sur As Boolean
        Dim JSP_IntellisenseIn As Boolean
        Dim JSP_IntellisenseOut As Boolean
        Dim CSS_Police As String
        Dim CSS_PoliceSize As String
        Dim CSS_Tabulation As String
        Dim CSS_4Edit As Boolean
        Dim CSS_Space As Boolean
        Dim CSS_Line As Boolean
        Dim CSS_NumberLine As Boolean
        Dim CSS_Sur As Boolean
        Dim CSS_Intellisense As Boolean
        Dim JAVASCRIPT_Police As String
        Dim JAVASCRIPT_PoliceSize As String
        Dim JAVASCRIPT_4Edit As Boolean
        Dim JAVASCRIPT_Space As Boolean
        Dim JAVASCRIPT_Line As Boolean
        Dim JAVASCRIPT_NumberLine As Boolean
        Dim JAVASCRIPT_Sur As Boolean
        Dim TEXTE_Police As String
        Dim TEXTE_PoliceSize As String
        Dim TEXTE_4Edit As Boolean
        Dim TEXTE_Space As Boolean
        Dim TEXTE_Line As Boolean
        Dim TEXTE_NumberLine As Boolean
        Dim TEXTE_Sur As Boolean
        Dim XML_Police As String
        Dim XML_PoliceSize As String
        Dim XML_4Edit As Boolean
        Dim XML_Space As Boolean
        Dim XML_Line As Boolean
        Dim XML_NumberLine As Boolean
        Dim XML_Sur As Boolean
    End Structure
    ''' <summary>
    ''' Every field starts as Nothing and stays so until the text is loaded, so code reading a
    ''' caption before that gets Nothing rather than an empty string.
    ''' </summary>
    Public LANGUAGEs As LANGUAGE
    ''' <summary>
    ''' Assigning LANGUAGEs to another variable copies all its strings; changes to that copy do not
    ''' reach the shared table.
    ''' </summary>
    Structure LANGUAGE
        Dim Val1 As String
        Dim Val2 As String
        Dim Val3 As String
        Dim Val4 As String
        Dim Val5 As String
        Dim Val6 As String
        Dim Val7 As String
        Dim Val8 As String
        Dim Val9 As String
        Dim Val10 As String
        Dim Val11 As String
        Dim Val12 As String
        Dim Val13 As String
        Dim Val14 As String
        Dim Val15 As String
        Dim Val16 As String
        Dim Val17 As String
        Dim Val18 As String
        Dim Val19 As String
        Dim Val20 As String
        Dim Val21 As String
        Dim Val22 As String
        Dim Val23 As String
        Dim Val24 As String
        Dim Val25 As String
        Dim Val26 As String
        Dim Val27 As String
        Dim Val28 As String
        Dim Val29 As String
        Dim Val30 As String
        Dim Val31 As String
        Dim Val32 As String
        Dim Val33 As String
        Dim Val34 As String
        Dim Val35 As String
        Dim Val36 As String
        Dim Val37 As String
        Dim ToolBox1 As String
        Dim ToolBox2 As String
        Dim ToolBox3 As String
        Dim ToolBox4 As String
        Dim ToolBox5 As String
        Dim ToolBox6 As String
        Dim ToolBox7 As String
        Dim ToolBox8 As String
        Dim ToolBox9 As String
        Dim ToolBox10 As String
        Dim ToolBox11 As String
        Dim ToolBox12 As String
        Dim ToolBox13 As String
        Dim ToolBox14 As String
        Dim ToolBox15 As String
        Dim ToolBox16 As String
        Dim ToolBox17 As String
        Dim ToolBox18 As String
        Dim ToolBox19 As String
        Dim ToolBox20 As String
        Dim ToolBox21 As String
        Dim ToolBox22 As String
        Dim ToolBox23 As String
        Dim ToolBox24 As String
        Dim ToolBox25 As String
        Dim ToolBox26 As String
        Dim ToolBox27 As String
        Dim ToolBox28 As String
        Dim ToolBox29 As String
        Dim ToolBox30 As String
        Dim ToolBox31 As String
        Dim ToolBox32 As String
        Dim ToolBox33 As String
        Dim ToolBox34 As String
        Dim ToolBox35 As String
        Dim ToolBox36 As String
        Dim ToolBox37 As String
        Dim ToolBox38 As String
        Dim ToolBox39 As String
        Dim ToolBox40 As String
        Dim ToolBox41 As String
        Dim ToolBox42 As String
        Dim ToolBox43 As String
        Dim ToolBoX44 As String
        Dim ToolBox45 As String
        Dim ToolBox46 As String
        Dim ToolBox47 As String
        Dim ToolBox48 As String
        Dim ToolBox49 As String
        Dim ToolBox50 As String
        Dim ToolBox51 As String
        Dim ToolBox52 As String
        Dim ToolBox53 As String
        Dim ToolBox54 As String
        Dim ToolBox55 As String
        Dim ToolBox56 As String
        Dim ToolBox57 As String
        Dim ToolBox58 As String
        Dim ToolBox59 As String
        Dim ToolBox60 As String
        Dim ToolBox61 As String
        Dim ToolBox62 As String
        Dim ToolBox63 As String
        Dim ToolBox64 As String
        Dim ToolBox65 As String
    End Structure
    ''' <summary>
    ''' The current web site, one Site entry of config\site.xml (title, path, adress, host, user,
    ''' pass), chosen at start-up from the WebSite option or in the file explorer's Sites list.
    ''' </summary>
    Public Site_Actuel As SITE_WEB
    Structure SITE_WEB
        Dim Titre As String
        Dim Dossier As String
        Dim Adresse As String
        Dim Hote As String
        Dim NomUtilisateur As String
        Dim Password As String
    End Structure
    ''' <summary>
    ''' True when this start is the program's first one (no firststart marker yet): the window is then
    ''' not restored from config\window.xml.
    ''' </summary>
    Public Premier_Demarrage As Boolean
End Module
