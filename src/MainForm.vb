Imports Galteto_Pes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LanreLinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' This type name is not qualified, so it resolves only through a project-level import of
    ''' System.Windows.Forms; removing that import breaks this line alone.
    ''' </summary>
    Friend WithEvents GaltetoCoToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes this field Private to MainForm, and without WithEvents no Handles
    ''' clause can attach to its events. It packs the edited files for File > Save.
    ''' </summary>
    Dim Data_Edit As New GaltetoPes
    ''' <summary>
    ''' FileSystemObject comes from the COM Scripting Runtime (stubs/ stands in for it here). It is
    ''' created with the form, so Open and Export can use it at once.
    ''' </summary>
    Dim Fs As New Scripting.FileSystemObject

End Class
