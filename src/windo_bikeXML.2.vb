' Declares the form's per-instance state: sixteen paired colour output and type slots, a specials
' XML buffer, two character-set strings and several em fields, all starting empty or zero; the
' constructor builds the designer controls and Dispose releases them.
Partial Public Class windo_bikeXML
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim Omaxpassen As String = ""
    Dim Owhlsclcorrec As String = ""
    Dim Ogangid As String = ""

    '?STD?COLOUTPUTS?START?
    Dim colour1output = ""
    ''' <summary>
    ''' Declared without As, so like the other untyped fields this is an Object holding an empty
    ''' string; Visual Basic infers types only for locals.
    ''' </summary>
    Dim colour2output = ""
    Dim colour3output = ""
    Dim colour4output = ""
    Dim colour5output = ""
    Dim colour6output = ""
    Dim colour7output = ""
    Dim colour8output = ""
    Dim colour9output = ""
    Dim colour10output = ""
    Dim colour11output = ""
    Dim colour12output = ""
    Dim colour13output = ""
    Dim colour14output = ""
    Dim colour15output = ""
    Dim colour16output = ""
    '?STD?COLOUTPUTS?END?



    '?SPACIALS?OUPUT?START?
    Dim specials_output_xml = ""
    '?SPACIALS?OUPUT?END?


    Dim NumberConstraint As String = "1234567890"

    '?STD?COLTYPES?START?
    Dim colour1type = ""
    Dim colour2type = ""
    Dim colour3type = ""
    Dim colour4type = ""
    Dim colour5type = ""
    Dim colour6type = ""
    Dim colour7type = ""
    Dim colour8type = ""
    Dim colour9type = ""
    Dim colour10type = ""
    Dim colour11type = ""
    Dim colour12type = ""
    Dim colour13type = ""
    Dim colour14type = ""
    Dim colour15type = ""
    Dim colour16type = ""
    '?STD?COLTYPES?END?

    Dim EExtraFlagLimiter As String = "abcdef1234567890"
    Dim emlighttype = ""
    Dim emcolour = ""
    Dim emposition = ""

    ''' <summary>
    ''' Also an Object, holding a boxed Integer zero.
    ''' </summary>
    Dim VehicleTypeVariable = 0
    Dim CarcolDisplayTextOrColour = 0

    ''' <summary>
    ''' InitializeComponent must run before any control is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, where managed components
            ' must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so base cleanup runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
