' Main form of the program, which builds one instance of each tool panel as fields, runs the
' designer setup in its constructor, and releases designer components before the base form's own
' cleanup.
Partial Public Class Form1

    Inherits Form

    #Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' These initializers run before the constructor body, so every panel already exists when
    ''' InitializeComponent executes.
    ''' </summary>
    Public Explorateur_de_Fichiers As New box_Explorateur_Fichier
    Public Insertions As New box_Insertion
    Public Inspecteurs As New box_Inspecteur
    Public CSSs As New box_CSS
    Public Liste_Erreurs As New box_Validation
    Public Presse_Papier As New box_PressePapier
    Public Rechercher_Remplacer As New box_Rechercher_Remplacer

    Private oDefaultRenderer As New ToolStripProfessionalRenderer(New CyvoLio.PropertyGrids.PropertyGrids.CustomColorScheme)

    <DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components can be Nothing when the designer created no components, hence the check;
            ' the Finally still runs base disposal if this throws.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
