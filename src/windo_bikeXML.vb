<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class windo_bikeXML
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This ColorDialog is declared beside the file dialogs and is not tied to either pol_colour
    ''' panel by anything in these declarations.
    ''' </summary>
    Friend WithEvents coplight_coldialog As System.Windows.Forms.ColorDialog
    Friend WithEvents SaveFileDialogBike As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialogBike As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Ewheelmodel is declared last, apart from the other Basics fields. Declaration order does not
    ''' set tab order or layout, so moving this line changes nothing on screen.
    ''' </summary>
    Friend WithEvents Ewheelmodel As System.Windows.Forms.TextBox

#Region "GENERAL VARIABLES: MAIN FORM"
    ''' <summary>
    ''' Being Shared, this one value belongs to the class, not to a form instance. It outlives
    ''' closing and reopening the form, and every open instance of windo_bikeXML reads and
    ''' overwrites the same string.
    ''' </summary>
    Public Shared Eimmuneinput As String 'This variable can be read/write from the windo_particles form.
    'COLOUR VARIABLES
#End Region

End Class
