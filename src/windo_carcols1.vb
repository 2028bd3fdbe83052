<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class windo_carcols1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Untyped, so Object. The field initializer runs in the constructor before
    ''' InitializeComponent, so it is the executable's folder and not the working directory.
    ''' </summary>
    Dim ProgramHome = Application.StartupPath
    ''' <summary>
    ''' Untyped field, so it is Object holding a String. Comparisons and concatenations with it are
    ''' late-bound at run time.
    ''' </summary>
    Dim CarcolChart_Selected = "VC"
    ''' <summary>
    ''' The bound is the upper index, so this holds 17 strings, indices 0 to 16. Slot numbers 1 to
    ''' 16 can index it directly, and index 0 is left over.
    ''' </summary>
    Dim DisplayedColours(16) As String
    ''' <summary>
    ''' A class field declared without As is Object, because Option Infer applies only to locals.
    ''' This is an Object array of 17 elements, each Nothing until assigned.
    ''' </summary>
    Dim DisplayedColEnable(16)
    ''' <summary>
    ''' Also an untyped Object array, indices 0 to 16. Its elements stay Nothing until set.
    ''' </summary>
    Dim DisplayedColType(16)
    ''' <summary>
    ''' The sixteen uppercase hexadecimal digits in value order, so a digit's index equals its
    ''' value: "0" is at 0, "A" at 10 and "F" at 15. Lowercase letters are not in the string and
    ''' would not be found in it.
    ''' </summary>
    Dim EExtraFlagLimiter As String = "0123456789ABCDEF"
    ''' <summary>
    ''' Object and Nothing until first assigned. Any code reading it must allow for Nothing.
    ''' </summary>
    Dim LastCheckedBox

    ''' <summary>
    ''' InitializeComponent creates every control above. Until it returns, those fields are Nothing,
    ''' so no control may be used before it.
    ''' </summary>
    Public Sub New()
        'This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Form is disposed even if disposing the container throws.
        Try
            ' components stays Nothing when the designer created no component that needs a
            ' container. When disposing is False the call comes from finalization, and managed
            ' objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
