' Partial form class, marked designer-generated, that inherits Form and declares its menu items
' and text boxes as WithEvents fields so Handles clauses can bind to their events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MVLResourcesWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Carcol3Colour_4 As System.Windows.Forms.TextBox
    Friend WithEvents Carcol3Colour_3 As System.Windows.Forms.TextBox
    Friend WithEvents Carcol3Colour_2 As System.Windows.Forms.TextBox
    Friend WithEvents Carcol3Colour_1 As System.Windows.Forms.TextBox
    Friend WithEvents SaveAs7zToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLbuilderMainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents XMLBikweToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Shared, so one value belongs to the class itself and any code can read or set it without a
    ''' form instance.
    ''' </summary>
    Public Shared Eimmuneinput As String
    Private gangIDnum As Object
End Class
