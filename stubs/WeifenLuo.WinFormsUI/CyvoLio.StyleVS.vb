' Stand-in for the outside library CyvoLio.StyleVS, which gives the docking panel the look of a
' Visual Studio version. The stand-in DockPanel (stubs/WeifenLuo.WinFormsUI) draws a single
' plain look, so choosing a schema changes nothing.
Namespace CyvoLio.StyleVS.CyvoLio.StyleVS

    Public Class Extender

        Public Enum Schema
            VS2005
        End Enum

        ''' <summary>Accepts the schema for the DockPanel; the stand-in keeps its one look.</summary>
        Public Shared Sub SetSchema(ByVal panneau As WeifenLuo.WinFormsUI.DockPanel, ByVal style As Schema)
        End Sub

    End Class

End Namespace
