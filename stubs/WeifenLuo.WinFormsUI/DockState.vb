' Stand-in for the enums DockState and DockAreas of the outside docking library (1.x namespace
' WeifenLuo.WinFormsUI). The numbers are the library's own: the panel layouts are saved to
' config\pane_*.xml as numbers and read back.
Namespace WeifenLuo.WinFormsUI

    ''' <summary>Where a DockContent is shown.</summary>
    Public Enum DockState
        Unknown = 0
        Float = 1
        DockTopAutoHide = 2
        DockLeftAutoHide = 3
        DockBottomAutoHide = 4
        DockRightAutoHide = 5
        Document = 6
        DockTop = 7
        DockLeft = 8
        DockBottom = 9
        DockRight = 10
        Hidden = 11
    End Enum

    ''' <summary>The places a DockContent may be shown in (DockContent.DockableAreas).</summary>
    <Flags()>
    Public Enum DockAreas
        Float = 1
        DockLeft = 2
        DockRight = 4
        DockTop = 8
        DockBottom = 16
        Document = 32
    End Enum

End Namespace
