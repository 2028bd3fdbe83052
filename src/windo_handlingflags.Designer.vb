<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_handlingflags
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_handlingflags))
        Me.cb_handfl27 = New System.Windows.Forms.CheckBox
        Me.cb_handfl26 = New System.Windows.Forms.CheckBox
        Me.cb_handfl25 = New System.Windows.Forms.CheckBox
        Me.cb_handfl24 = New System.Windows.Forms.CheckBox
        Me.cb_handfl23 = New System.Windows.Forms.CheckBox
        Me.cb_handfl22 = New System.Windows.Forms.CheckBox
        Me.cb_handfl21 = New System.Windows.Forms.CheckBox
        Me.cb_handfl20 = New System.Windows.Forms.CheckBox
        Me.cb_handfl19 = New System.Windows.Forms.CheckBox
        Me.cb_handfl18 = New System.Windows.Forms.CheckBox
        Me.cb_handfl17 = New System.Windows.Forms.CheckBox
        Me.cb_handfl16 = New System.Windows.Forms.CheckBox
        Me.cb_handfl15 = New System.Windows.Forms.CheckBox
        Me.cb_handfl14 = New System.Windows.Forms.CheckBox
        Me.cb_handfl13 = New System.Windows.Forms.CheckBox
        Me.cb_handfl12 = New System.Windows.Forms.CheckBox
        Me.cb_handfl11 = New System.Windows.Forms.CheckBox
        Me.cb_handfl10 = New System.Windows.Forms.CheckBox
        Me.cb_handfl9 = New System.Windows.Forms.CheckBox
        Me.cb_handfl8 = New System.Windows.Forms.CheckBox
        Me.cb_handfl7 = New System.Windows.Forms.CheckBox
        Me.cb_handfl6 = New System.Windows.Forms.CheckBox
        Me.cb_handfl5 = New System.Windows.Forms.CheckBox
        Me.cb_handfl4 = New System.Windows.Forms.CheckBox
        Me.cb_handfl3 = New System.Windows.Forms.CheckBox
        Me.cb_handfl2 = New System.Windows.Forms.CheckBox
        Me.cb_handfl1 = New System.Windows.Forms.CheckBox
        Me.btn_handflagupdate = New System.Windows.Forms.Button
        Me.txt_handflagenter = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cb_handfl27
        '
        Me.cb_handfl27.AutoSize = True
        Me.cb_handfl27.Location = New System.Drawing.Point(486, 58)
        Me.cb_handfl27.Name = "cb_handfl27"
        Me.cb_handfl27.Size = New System.Drawing.Size(149, 17)
        Me.cb_handfl27.TabIndex = 91
        Me.cb_handfl27.Text = "Good In Sand - 4000000h"
        Me.cb_handfl27.UseVisualStyleBackColor = True
        '
        'cb_handfl26
        '
        Me.cb_handfl26.AutoSize = True
        Me.cb_handfl26.Location = New System.Drawing.Point(486, 35)
        Me.cb_handfl26.Name = "cb_handfl26"
        Me.cb_handfl26.Size = New System.Drawing.Size(178, 17)
        Me.cb_handfl26.TabIndex = 90
        Me.cb_handfl26.Text = "Narrow Front Wheel - 2000000h"
        Me.cb_handfl26.UseVisualStyleBackColor = True
        '
        'cb_handfl25
        '
        Me.cb_handfl25.AutoSize = True
        Me.cb_handfl25.Location = New System.Drawing.Point(486, 12)
        Me.cb_handfl25.Name = "cb_handfl25"
        Me.cb_handfl25.Size = New System.Drawing.Size(158, 17)
        Me.cb_handfl25.TabIndex = 89
        Me.cb_handfl25.Text = "Fat Rear Wheel - 1000000h"
        Me.cb_handfl25.UseVisualStyleBackColor = True
        '
        'cb_handfl24
        '
        Me.cb_handfl24.AutoSize = True
        Me.cb_handfl24.Location = New System.Drawing.Point(325, 173)
        Me.cb_handfl24.Name = "cb_handfl24"
        Me.cb_handfl24.Size = New System.Drawing.Size(126, 17)
        Me.cb_handfl24.TabIndex = 88
        Me.cb_handfl24.Text = "Sit In Boat - 800000h"
        Me.cb_handfl24.UseVisualStyleBackColor = True
        '
        'cb_handfl23
        '
        Me.cb_handfl23.AutoSize = True
        Me.cb_handfl23.Location = New System.Drawing.Point(325, 150)
        Me.cb_handfl23.Name = "cb_handfl23"
        Me.cb_handfl23.Size = New System.Drawing.Size(154, 17)
        Me.cb_handfl23.TabIndex = 87
        Me.cb_handfl23.Text = "Handbrake Tyre - 400000h"
        Me.cb_handfl23.UseVisualStyleBackColor = True
        '
        'cb_handfl22
        '
        Me.cb_handfl22.AutoSize = True
        Me.cb_handfl22.Location = New System.Drawing.Point(325, 127)
        Me.cb_handfl22.Name = "cb_handfl22"
        Me.cb_handfl22.Size = New System.Drawing.Size(151, 17)
        Me.cb_handfl22.TabIndex = 86
        Me.cb_handfl22.Text = "Rear Wheel 1st - 200000h"
        Me.cb_handfl22.UseVisualStyleBackColor = True
        '
        'cb_handfl21
        '
        Me.cb_handfl21.AutoSize = True
        Me.cb_handfl21.Location = New System.Drawing.Point(325, 104)
        Me.cb_handfl21.Name = "cb_handfl21"
        Me.cb_handfl21.Size = New System.Drawing.Size(132, 17)
        Me.cb_handfl21.TabIndex = 85
        Me.cb_handfl21.Text = "No Exhaust - 100000h"
        Me.cb_handfl21.UseVisualStyleBackColor = True
        '
        'cb_handfl20
        '
        Me.cb_handfl20.AutoSize = True
        Me.cb_handfl20.Location = New System.Drawing.Point(325, 81)
        Me.cb_handfl20.Name = "cb_handfl20"
        Me.cb_handfl20.Size = New System.Drawing.Size(104, 17)
        Me.cb_handfl20.TabIndex = 84
        Me.cb_handfl20.Text = "Is Boat - 80000h"
        Me.cb_handfl20.UseVisualStyleBackColor = True
        '
        'cb_handfl19
        '
        Me.cb_handfl19.AutoSize = True
        Me.cb_handfl19.Location = New System.Drawing.Point(325, 58)
        Me.cb_handfl19.Name = "cb_handfl19"
        Me.cb_handfl19.Size = New System.Drawing.Size(109, 17)
        Me.cb_handfl19.TabIndex = 83
        Me.cb_handfl19.Text = "Is Plane - 40000h"
        Me.cb_handfl19.UseVisualStyleBackColor = True
        '
        'cb_handfl18
        '
        Me.cb_handfl18.AutoSize = True
        Me.cb_handfl18.Location = New System.Drawing.Point(325, 35)
        Me.cb_handfl18.Name = "cb_handfl18"
        Me.cb_handfl18.Size = New System.Drawing.Size(100, 17)
        Me.cb_handfl18.TabIndex = 82
        Me.cb_handfl18.Text = "Is Heli - 20000h"
        Me.cb_handfl18.UseVisualStyleBackColor = True
        '
        'cb_handfl17
        '
        Me.cb_handfl17.AutoSize = True
        Me.cb_handfl17.Location = New System.Drawing.Point(325, 12)
        Me.cb_handfl17.Name = "cb_handfl17"
        Me.cb_handfl17.Size = New System.Drawing.Size(103, 17)
        Me.cb_handfl17.TabIndex = 81
        Me.cb_handfl17.Text = "Is Bike - 10000h"
        Me.cb_handfl17.UseVisualStyleBackColor = True
        '
        'cb_handfl16
        '
        Me.cb_handfl16.AutoSize = True
        Me.cb_handfl16.Location = New System.Drawing.Point(151, 173)
        Me.cb_handfl16.Name = "cb_handfl16"
        Me.cb_handfl16.Size = New System.Drawing.Size(136, 17)
        Me.cb_handfl16.TabIndex = 80
        Me.cb_handfl16.Text = "Halogen Lights - 8000h"
        Me.cb_handfl16.UseVisualStyleBackColor = True
        '
        'cb_handfl15
        '
        Me.cb_handfl15.AutoSize = True
        Me.cb_handfl15.Location = New System.Drawing.Point(151, 150)
        Me.cb_handfl15.Name = "cb_handfl15"
        Me.cb_handfl15.Size = New System.Drawing.Size(91, 17)
        Me.cb_handfl15.TabIndex = 79
        Me.cb_handfl15.Text = "Is Big - 4000h"
        Me.cb_handfl15.UseVisualStyleBackColor = True
        '
        'cb_handfl14
        '
        Me.cb_handfl14.AutoSize = True
        Me.cb_handfl14.Location = New System.Drawing.Point(151, 127)
        Me.cb_handfl14.Name = "cb_handfl14"
        Me.cb_handfl14.Size = New System.Drawing.Size(105, 17)
        Me.cb_handfl14.TabIndex = 78
        Me.cb_handfl14.Text = "No Roof - 2000h"
        Me.cb_handfl14.UseVisualStyleBackColor = True
        '
        'cb_handfl13
        '
        Me.cb_handfl13.AutoSize = True
        Me.cb_handfl13.Location = New System.Drawing.Point(151, 104)
        Me.cb_handfl13.Name = "cb_handfl13"
        Me.cb_handfl13.Size = New System.Drawing.Size(144, 17)
        Me.cb_handfl13.TabIndex = 77
        Me.cb_handfl13.Text = "Neutral Handling - 1000h"
        Me.cb_handfl13.UseVisualStyleBackColor = True
        '
        'cb_handfl12
        '
        Me.cb_handfl12.AutoSize = True
        Me.cb_handfl12.Location = New System.Drawing.Point(151, 81)
        Me.cb_handfl12.Name = "cb_handfl12"
        Me.cb_handfl12.Size = New System.Drawing.Size(156, 17)
        Me.cb_handfl12.TabIndex = 76
        Me.cb_handfl12.Text = "Non Player Stabiliser - 800h"
        Me.cb_handfl12.UseVisualStyleBackColor = True
        '
        'cb_handfl11
        '
        Me.cb_handfl11.AutoSize = True
        Me.cb_handfl11.Location = New System.Drawing.Point(151, 58)
        Me.cb_handfl11.Name = "cb_handfl11"
        Me.cb_handfl11.Size = New System.Drawing.Size(130, 17)
        Me.cb_handfl11.TabIndex = 75
        Me.cb_handfl11.Text = "No Swing Boot - 400h"
        Me.cb_handfl11.UseVisualStyleBackColor = True
        '
        'cb_handfl10
        '
        Me.cb_handfl10.AutoSize = True
        Me.cb_handfl10.Location = New System.Drawing.Point(151, 35)
        Me.cb_handfl10.Name = "cb_handfl10"
        Me.cb_handfl10.Size = New System.Drawing.Size(122, 17)
        Me.cb_handfl10.TabIndex = 74
        Me.cb_handfl10.Text = "Tailgate Boot - 200h"
        Me.cb_handfl10.UseVisualStyleBackColor = True
        '
        'cb_handfl9
        '
        Me.cb_handfl9.AutoSize = True
        Me.cb_handfl9.Location = New System.Drawing.Point(151, 12)
        Me.cb_handfl9.Name = "cb_handfl9"
        Me.cb_handfl9.Size = New System.Drawing.Size(123, 17)
        Me.cb_handfl9.TabIndex = 73
        Me.cb_handfl9.Text = "Twin Exhaust - 100h"
        Me.cb_handfl9.UseVisualStyleBackColor = True
        '
        'cb_handfl8
        '
        Me.cb_handfl8.AutoSize = True
        Me.cb_handfl8.Location = New System.Drawing.Point(12, 173)
        Me.cb_handfl8.Name = "cb_handfl8"
        Me.cb_handfl8.Size = New System.Drawing.Size(84, 17)
        Me.cb_handfl8.TabIndex = 72
        Me.cb_handfl8.Text = "Is Low - 80h"
        Me.cb_handfl8.UseVisualStyleBackColor = True
        '
        'cb_handfl7
        '
        Me.cb_handfl7.AutoSize = True
        Me.cb_handfl7.Location = New System.Drawing.Point(12, 150)
        Me.cb_handfl7.Name = "cb_handfl7"
        Me.cb_handfl7.Size = New System.Drawing.Size(82, 17)
        Me.cb_handfl7.TabIndex = 71
        Me.cb_handfl7.Text = "Is Bus - 40h"
        Me.cb_handfl7.UseVisualStyleBackColor = True
        '
        'cb_handfl6
        '
        Me.cb_handfl6.AutoSize = True
        Me.cb_handfl6.Location = New System.Drawing.Point(12, 127)
        Me.cb_handfl6.Name = "cb_handfl6"
        Me.cb_handfl6.Size = New System.Drawing.Size(83, 17)
        Me.cb_handfl6.TabIndex = 70
        Me.cb_handfl6.Text = "Is Van - 20h"
        Me.cb_handfl6.UseVisualStyleBackColor = True
        '
        'cb_handfl5
        '
        Me.cb_handfl5.AutoSize = True
        Me.cb_handfl5.Location = New System.Drawing.Point(12, 104)
        Me.cb_handfl5.Name = "cb_handfl5"
        Me.cb_handfl5.Size = New System.Drawing.Size(98, 17)
        Me.cb_handfl5.TabIndex = 69
        Me.cb_handfl5.Text = "No Doors - 10h"
        Me.cb_handfl5.UseVisualStyleBackColor = True
        '
        'cb_handfl4
        '
        Me.cb_handfl4.AutoSize = True
        Me.cb_handfl4.Location = New System.Drawing.Point(12, 81)
        Me.cb_handfl4.Name = "cb_handfl4"
        Me.cb_handfl4.Size = New System.Drawing.Size(112, 17)
        Me.cb_handfl4.TabIndex = 68
        Me.cb_handfl4.Text = "Hanging Boot - 8h"
        Me.cb_handfl4.UseVisualStyleBackColor = True
        '
        'cb_handfl3
        '
        Me.cb_handfl3.AutoSize = True
        Me.cb_handfl3.Location = New System.Drawing.Point(12, 58)
        Me.cb_handfl3.Name = "cb_handfl3"
        Me.cb_handfl3.Size = New System.Drawing.Size(104, 17)
        Me.cb_handfl3.TabIndex = 67
        Me.cb_handfl3.Text = "Rev Bonnet - 4h"
        Me.cb_handfl3.UseVisualStyleBackColor = True
        '
        'cb_handfl2
        '
        Me.cb_handfl2.AutoSize = True
        Me.cb_handfl2.Location = New System.Drawing.Point(12, 35)
        Me.cb_handfl2.Name = "cb_handfl2"
        Me.cb_handfl2.Size = New System.Drawing.Size(91, 17)
        Me.cb_handfl2.TabIndex = 66
        Me.cb_handfl2.Text = "2G Boost - 2h"
        Me.cb_handfl2.UseVisualStyleBackColor = True
        '
        'cb_handfl1
        '
        Me.cb_handfl1.AutoSize = True
        Me.cb_handfl1.Location = New System.Drawing.Point(12, 12)
        Me.cb_handfl1.Name = "cb_handfl1"
        Me.cb_handfl1.Size = New System.Drawing.Size(91, 17)
        Me.cb_handfl1.TabIndex = 65
        Me.cb_handfl1.Text = "1G Boost - 1h"
        Me.cb_handfl1.UseVisualStyleBackColor = True
        '
        'btn_handflagupdate
        '
        Me.btn_handflagupdate.Location = New System.Drawing.Point(535, 142)
        Me.btn_handflagupdate.Name = "btn_handflagupdate"
        Me.btn_handflagupdate.Size = New System.Drawing.Size(75, 23)
        Me.btn_handflagupdate.TabIndex = 92
        Me.btn_handflagupdate.Text = "Update"
        Me.btn_handflagupdate.UseVisualStyleBackColor = True
        '
        'txt_handflagenter
        '
        Me.txt_handflagenter.Location = New System.Drawing.Point(486, 171)
        Me.txt_handflagenter.MaxLength = 7
        Me.txt_handflagenter.Name = "txt_handflagenter"
        Me.txt_handflagenter.Size = New System.Drawing.Size(166, 20)
        Me.txt_handflagenter.TabIndex = 93
        '
        'windo_handlingflags
        '
        Me.AcceptButton = Me.btn_handflagupdate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 208)
        Me.Controls.Add(Me.txt_handflagenter)
        Me.Controls.Add(Me.btn_handflagupdate)
        Me.Controls.Add(Me.cb_handfl27)
        Me.Controls.Add(Me.cb_handfl26)
        Me.Controls.Add(Me.cb_handfl25)
        Me.Controls.Add(Me.cb_handfl24)
        Me.Controls.Add(Me.cb_handfl23)
        Me.Controls.Add(Me.cb_handfl22)
        Me.Controls.Add(Me.cb_handfl21)
        Me.Controls.Add(Me.cb_handfl20)
        Me.Controls.Add(Me.cb_handfl19)
        Me.Controls.Add(Me.cb_handfl18)
        Me.Controls.Add(Me.cb_handfl17)
        Me.Controls.Add(Me.cb_handfl16)
        Me.Controls.Add(Me.cb_handfl15)
        Me.Controls.Add(Me.cb_handfl14)
        Me.Controls.Add(Me.cb_handfl13)
        Me.Controls.Add(Me.cb_handfl12)
        Me.Controls.Add(Me.cb_handfl11)
        Me.Controls.Add(Me.cb_handfl10)
        Me.Controls.Add(Me.cb_handfl9)
        Me.Controls.Add(Me.cb_handfl8)
        Me.Controls.Add(Me.cb_handfl7)
        Me.Controls.Add(Me.cb_handfl6)
        Me.Controls.Add(Me.cb_handfl5)
        Me.Controls.Add(Me.cb_handfl4)
        Me.Controls.Add(Me.cb_handfl3)
        Me.Controls.Add(Me.cb_handfl2)
        Me.Controls.Add(Me.cb_handfl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "windo_handlingflags"
        Me.Text = "Vehicle Handling Flags"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cb_handfl27 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl26 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl25 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl24 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl23 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl22 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl21 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl20 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl19 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl18 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl17 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl16 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl15 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl14 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl13 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl12 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl11 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl10 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl9 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl8 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_handfl1 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_handflagupdate As System.Windows.Forms.Button
    Friend WithEvents txt_handflagenter As System.Windows.Forms.TextBox
End Class
