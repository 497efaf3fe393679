<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private components As System.ComponentModel.IContainer

#Region "su?asti formu"
    ' su?asti formu
    Friend WithEvents KryptonPanel10 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonContextMenuHeading5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiJUMP1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP5 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiJUMP7 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ButtonSpecAny4 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents panNeaktivováno As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents KryptonContextMenu3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuItems6 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmivyjmout As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiKopírovat As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiVložit As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents KryptonBorderEdge9 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
    Friend WithEvents KryptonButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonPanel11 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonBorderEdge10 As ComponentFactory.Krypton.Toolkit.KryptonBorderEdge
#End Region

    Public netverze As String
    ''' <summary>
    ''' Taskbar jump lists exist only on Windows 7 and later. Code that builds or refreshes this
    ''' list must not run on older systems.
    ''' </summary>
    Public MYjumplist As Microsoft.WindowsAPICodePack.Taskbar.JumpList
    Public InternCommand As String
    ''' <summary>
    ''' Point is a value type, so this starts as (0, 0). Reading it before it has been set gives the
    ''' form's top-left corner rather than a missing value.
    ''' </summary>
    Private MovePoint As System.Drawing.Point
    Private zobrazeníVelikosti As Boolean
    ''' <summary>
    ''' Starts at 0.
    ''' </summary>
    Private checkPrint As Integer
    Public BackupColor As String
End Class
