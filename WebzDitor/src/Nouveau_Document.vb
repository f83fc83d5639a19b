''' <summary>
''' Fichier › Nouveau › Document. Label1 to Label7 pick the kind of document and show its page;
''' Button1 (OK) opens a new untitled editor of that kind holding the text the page gives.
''' </summary>
Public Class Nouveau_Document

    ' The kinds in the order of Label1 to Label7 and of the pages: HTML, PHP, JSP, CSS, JavaScript,
    ' text, XML.
    Private ReadOnly Extensions() As String = {".html", ".php", ".jsp", ".css", ".js", ".txt", ".xml"}
    Private Choix As Integer = 0
    ' Untitled documents are numbered from 1 in each session: "Sans titre1.html", "Sans titre2.css".
    Private Numero As Integer = 0

    Private Function Etiquettes() As Label()
        Return New Label() {Label1, Label2, Label3, Label4, Label5, Label6, Label7}
    End Function

    Private Function Pages() As UserControl()
        Return New UserControl() {Nouveau_Document_HTML1, Nouveau_Document_PHP1, Nouveau_Document_JSP1, Nouveau_Document_CSS1, Nouveau_Document_JavaScript1, Nouveau_Document_Texte1, Nouveau_Document_XML1}
    End Function

    ''' <summary>
    ''' The editor of the chosen kind, holding Texte.
    ''' </summary>
    Private Function Editeur(ByVal Texte As String) As WeifenLuo.WinFormsUI.DockContent
        Select Case Choix
            Case 0 : Dim doc As New doc_Editeur_HTML : doc.CodeEditorControl1.Document.Text = Texte : Return doc
            Case 1 : Dim doc As New doc_Editeur_PHP : doc.CodeEditorControl1.Document.Text = Texte : Return doc
            Case 2 : Dim doc As New doc_Editeur_JSP : doc.CodeEditorControl1.Document.Text = Texte : Return doc
            Case 3 : Dim doc As New doc_Editeur_CSS : doc.CodeEditorControl1.Document.Text = Texte : Return doc
            Case 4 : Dim doc As New doc_Editeur_JavaScript : doc.CodeEditorControl1.Document.Text = Texte : Return doc
            Case 5 : Dim doc As New doc_Editeur_Texte : doc.CodeEditorControl1.Document.Text = Texte : Return doc
            Case Else : Dim doc As New doc_Editeur_XML : doc.CodeEditorControl1.Document.Text = Texte : Return doc
        End Select
    End Function

    Private Sub Nouveau_Document_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Class_Language.Nouveau_Document_Langue()
            Options.Afficher_Page(Etiquettes(), Pages(), Choix)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click, Label2.Click, Label3.Click, Label4.Click, Label5.Click, Label6.Click, Label7.Click
        Try
            Choix = Array.IndexOf(Etiquettes(), sender)
            Options.Afficher_Page(Etiquettes(), Pages(), Choix)
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The editor is set up as Recuperer_fichier_non_enregistrer sets up one without a file: no
    ''' folder and no full path, so its first save asks where to write it (EnregistrerFichier). Its
    ''' undo and redo files go to a folder of their own under temp\edit, as for an opened file.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Numero += 1
            ' The shared members of the editors are set late bound, as in Class_Fichier.
            Dim doc As Object = Editeur(CObj(Pages()(Choix)).Code())
            doc.DossierFichier = ""
            doc.NomFichier = LANGUAGEs.Val27 & Numero & Extensions(Choix)
            doc.NomCompletFichier = ""
            doc.NomCompletTemporaireFichier = "_tmp"
            doc.NomDossierTemporaireFichier = Guid.NewGuid.ToString
            doc.Modifier = False
            doc.Annuler = False
            doc.Retablir = False
            doc.TabText = doc.NomFichier
            doc.Text = doc.NomFichier
            CType(doc, WeifenLuo.WinFormsUI.DockContent).Show(Form1.DockPanel)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex : Deboguer.ShowDialog()
        End Try
    End Sub

End Class
