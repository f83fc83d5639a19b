' Designer-managed partial half of the main form that holds its component container, declares the
' native shell32 icon-extraction import, and lists the menu items and separator whose events the
' form can handle.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Alias binds to the ANSI export ExtractIconA, so the file name is passed as an ANSI
    ''' string; the returned IntPtr is a native icon handle.
    ''' </summary>
    Public Declare Function ExtractIcon Lib "shell32.dll" Alias "ExtractIconA" (ByVal hInst As IntPtr, ByVal lpszExeFileName As String, ByVal nIconIndex As Integer) As IntPtr
    ''' <summary>
    ''' WithEvents lets methods declared with Handles on this and the following fields receive their
    ''' events.
    ''' </summary>
    Friend WithEvents WebzFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WebzFileToolStripMenuItem1 As ToolStripMenuItem

End Class
