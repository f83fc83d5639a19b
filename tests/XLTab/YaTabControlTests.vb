Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports CyvoLio.XLTab.UI.Controls
Imports Xunit

Namespace XLTab

    ''' <summary>
    ''' The tab control of the CSS editor and the validation panel (003): switching pages, by code and
    ''' by a click on the tab strip, as doc_Editeur_CSS sets it up (strip at the bottom, CODE and CREATION).
    ''' </summary>
    Public Class YaTabControlTests

        Private Fenetre As Form
        Private YaTabControl1 As YaTabControl
        Private tabPage1 As YaTabPage
        Private tabPage2 As YaTabPage

        ''' <summary>Builds and shows the control the way doc_Editeur_CSS.Designer.vb does, on tabPage2.</summary>
        Private Sub Creer_Fenetre()
            Fenetre = New Form With {.ClientSize = New Size(491, 316)}
            YaTabControl1 = New YaTabControl
            tabPage1 = New YaTabPage
            tabPage2 = New YaTabPage
            YaTabControl1.SuspendLayout()
            YaTabControl1.Controls.Add(tabPage1)
            YaTabControl1.Controls.Add(tabPage2)
            YaTabControl1.Dock = DockStyle.Fill
            YaTabControl1.ScrollButtonStyle = YaScrollButtonStyle.VisualStudio2005
            YaTabControl1.SelectedIndex = 1
            YaTabControl1.SelectedTab = tabPage2
            YaTabControl1.TabDock = DockStyle.Bottom
            YaTabControl1.TabDrawer = New XlTabDrawer
            YaTabControl1.TabFont = New Font("Microsoft Sans Serif", 8.25!)
            tabPage1.Dock = DockStyle.Fill
            tabPage1.Text = "CODE"
            tabPage2.Dock = DockStyle.Fill
            tabPage2.Text = "CREATION"
            Fenetre.Controls.Add(YaTabControl1)
            YaTabControl1.ResumeLayout(False)
            Fenetre.Show()
            Application.DoEvents()
        End Sub

        <Fact>
        Public Sub Selecting_a_page_raises_TabChanging_on_the_old_page_then_shows_the_new_one()
            Creer_Fenetre()
            Try
                Dim PageQuittee As YaTabPage = Nothing
                AddHandler YaTabControl1.TabChanging, Sub(sender As Object, tcea As TabChangingEventArgs) PageQuittee = YaTabControl1.SelectedTab

                YaTabControl1.SelectedTab = tabPage1
                Application.DoEvents()

                Assert.Same(tabPage2, PageQuittee)
                Assert.Same(tabPage1, YaTabControl1.SelectedTab)
                Assert.Equal(0, YaTabControl1.SelectedIndex)
                Assert.True(tabPage1.Visible)
                Assert.False(tabPage2.Visible)
                ' The shown page fills the control above the tab strip.
                Assert.True(tabPage1.Width > 400 AndAlso tabPage1.Height > 250 AndAlso tabPage1.Bottom < YaTabControl1.Height - 15)
            Finally
                Fenetre.Close()
            End Try
        End Sub

        <Fact>
        Public Sub A_click_on_a_tab_selects_its_page()
            Creer_Fenetre()
            Try
                ' The left button pressed and released on the first tab, at the left end of the bottom strip.
                Dim WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim Position As IntPtr = New IntPtr(((YaTabControl1.Height - 10) << 16) Or 10)
                WndProc.Invoke(YaTabControl1, New Object() {Message.Create(YaTabControl1.Handle, &H201, New IntPtr(1), Position)})
                WndProc.Invoke(YaTabControl1, New Object() {Message.Create(YaTabControl1.Handle, &H202, IntPtr.Zero, Position)})
                Application.DoEvents()

                Assert.Same(tabPage1, YaTabControl1.SelectedTab)
                Assert.True(tabPage1.Visible)
                Assert.False(tabPage2.Visible)
            Finally
                Fenetre.Close()
            End Try
        End Sub

    End Class

End Namespace
