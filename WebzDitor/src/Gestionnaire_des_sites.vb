Imports System.Xml
''' <summary>
''' The site manager: lists the Site entries of config\site.xml in file order and creates
''' (Nouveau_Site), edits (Modifier_Site), deletes or opens one. Each change is written to the file
''' at once, and the list and the explorer's Sites list are then read again from it.
''' </summary>
Public Class Gestionnaire_des_sites

    ''' <summary>
    ''' Fills ListBox1 with the title of every Site of config\site.xml, in file order, so that an
    ''' entry's index is also its Site's index in the file.
    ''' </summary>
    Public Sub Lister_Sites()
        Try
            ListBox1.Items.Clear()
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\config\site.xml") = True Then
                Dim xmlr As New XmlTextReader(Application.StartupPath & "\config\site.xml")
                xmlr.XmlResolver = Nothing
                Try
                Do While xmlr.Read()
                    If xmlr.NodeType = XmlNodeType.Element AndAlso xmlr.Name = "Site" Then
                        ListBox1.Items.Add(xmlr.GetAttribute("title"))
                    End If
                Loop
                Finally
                xmlr.Close()
                End Try
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Nouveau_Site.ShowDialog()
            Lister_Sites()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Modifier_Site reads the selected index when it loads, so it opens only when a site is
            ' selected.
            If ListBox1.SelectedIndex >= 0 Then
                Modifier_Site.ShowDialog()
                Lister_Sites()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If ListBox1.SelectedIndex >= 0 Then
                Dim Document As New XmlDocument()
                Document.Load(Application.StartupPath & "\config\site.xml")
                Dim Site As XmlNode = Document.GetElementsByTagName("Site")(ListBox1.SelectedIndex)
                Site.ParentNode.RemoveChild(Site)
                Document.Save(Application.StartupPath & "\config\site.xml")
                Lister_Sites()
                Form1.Explorateur_de_Fichiers.Lister_Sites()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' The explorer's Sites list is read again after every change, so it holds the same
            ' titles in the same order; choosing the entry there makes the site the current one
            ' and shows its folder.
            If ListBox1.SelectedIndex >= 0 Then
                Form1.Explorateur_de_Fichiers.ComboBox1.SelectedIndex = ListBox1.SelectedIndex
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub

    Private Sub Gestionnaire_des_sites_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call Class_Language.Gestionnaire_des_sites_Langue()
            Lister_Sites()
        Catch ex As Exception
            Deboguer.Err = ex
            Deboguer.ShowDialog()
        End Try
    End Sub
End Class
