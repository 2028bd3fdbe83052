' Declares the form's shared field state (sixteen colour output slots, sixteen colour type slots,
' frame name strings and allowed-character strings), builds the designer controls in the
' constructor, and releases the designer's component container when the form is disposed.
Imports AxWMPLib

Partial Public Class windo_carXML
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    'max passange*  2.4.144
    Dim Omaxpassen As String = ""
    'whlsclcorrec*  2.4.146
    Dim Owhlsclcorrec As String = ""
    'gangid  2.4.147
    Dim Ogangid As String = ""

    ''' <summary>
    ''' Each colourNoutput slot is typed Object and starts as an empty string rather than Nothing.
    ''' </summary>
    Dim colour1output As Object = ""
    Dim colour2output As Object = ""
    Dim colour3output As Object = ""
    Dim colour4output As Object = ""
    Dim colour5output As Object = ""
    Dim colour6output As Object = ""
    Dim colour7output As Object = ""
    Dim colour8output As Object = ""
    Dim colour9output As Object = ""
    Dim colour10output As Object = ""

    Dim colour11output As Object = ""
    Dim colour12output As Object = ""
    Dim colour13output As Object = ""
    Dim colour14output As Object = ""
    Dim colour15output As Object = ""
    Dim colour16output As Object = ""

    Dim specials_output_xml As Object = ""
    ''' <summary>
    ''' Lists exactly the ten decimal digits as a character set.
    ''' </summary>
    Dim NumberConstraint As String = "1234567890"
    Dim carcol2frame As Object = "carcol"
    Dim carcol4frame As Object = "carcol4"
    Dim rgbcol2frame As Object = "rgbcol"
    Dim rgbcol4frame As Object = "rgbcol4"


    Dim colour1type As Object = ""
    Dim colour2type As Object = ""
    Dim colour3type As Object = ""
    Dim colour4type As Object = ""
    Dim colour5type As Object = ""
    Dim colour6type As Object = ""
    Dim colour7type As Object = ""
    Dim colour8type As Object = ""
    Dim colour9type As Object = ""
    Dim colour10type As Object = ""
    Dim colour11type As Object = ""
    Dim colour12type As Object = ""
    Dim colour13type As Object = ""
    Dim colour14type As Object = ""
    Dim colour15type As Object = ""
    Dim colour16type As Object = ""

    'EEFlagTextField
    Dim EExtraFlagLimiter As String = "abcdef1234567890"

    Dim emlighttype As Object = ""

    Dim emcolour As Object = ""

    Dim emposition As Object = ""

    Dim CarcolDisplayTextOrColour As Object = 0
    ''' <summary>
    ''' Starts at -1, a value outside the range of any zero-based index.
    ''' </summary>
    Dim Changed_colcombo As Object = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The attribute lets the debugger step over this method as non-user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True and the designer created a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
