<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_extraflags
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_extraflags))
        Me.vehbeh2 = New System.Windows.Forms.CheckBox
        Me.vehbeh1 = New System.Windows.Forms.CheckBox
        Me.specFl3 = New System.Windows.Forms.CheckBox
        Me.cbAddition1 = New System.Windows.Forms.CheckBox
        Me.specFl2 = New System.Windows.Forms.CheckBox
        Me.specFl1 = New System.Windows.Forms.CheckBox
        Me.cbAddition6 = New System.Windows.Forms.CheckBox
        Me.cbAddition5 = New System.Windows.Forms.CheckBox
        Me.cbAddition4 = New System.Windows.Forms.CheckBox
        Me.cbAddition3 = New System.Windows.Forms.CheckBox
        Me.cbAddition2 = New System.Windows.Forms.CheckBox
        Me.extraflags_txtbx = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbAI_11 = New System.Windows.Forms.RadioButton
        Me.rbAI_10 = New System.Windows.Forms.RadioButton
        Me.rbAI_9 = New System.Windows.Forms.RadioButton
        Me.rbAI_8 = New System.Windows.Forms.RadioButton
        Me.rbAI_7 = New System.Windows.Forms.RadioButton
        Me.rbAI_6 = New System.Windows.Forms.RadioButton
        Me.rbAI_5 = New System.Windows.Forms.RadioButton
        Me.rbAI_4 = New System.Windows.Forms.RadioButton
        Me.rbAI_3 = New System.Windows.Forms.RadioButton
        Me.rbAI_2 = New System.Windows.Forms.RadioButton
        Me.rbAI_1 = New System.Windows.Forms.RadioButton
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.hornsett2 = New System.Windows.Forms.CheckBox
        Me.hornsett1 = New System.Windows.Forms.CheckBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btn_extraflagupd = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'vehbeh2
        '
        Me.vehbeh2.AutoSize = True
        Me.vehbeh2.Location = New System.Drawing.Point(6, 42)
        Me.vehbeh2.Name = "vehbeh2"
        Me.vehbeh2.Size = New System.Drawing.Size(105, 17)
        Me.vehbeh2.TabIndex = 52
        Me.vehbeh2.Text = "Is Firetruck - 80h"
        Me.vehbeh2.UseVisualStyleBackColor = True
        '
        'vehbeh1
        '
        Me.vehbeh1.AutoSize = True
        Me.vehbeh1.Location = New System.Drawing.Point(6, 19)
        Me.vehbeh1.Name = "vehbeh1"
        Me.vehbeh1.Size = New System.Drawing.Size(89, 17)
        Me.vehbeh1.TabIndex = 51
        Me.vehbeh1.Text = "Is Tank - 40h"
        Me.vehbeh1.UseVisualStyleBackColor = True
        '
        'specFl3
        '
        Me.specFl3.AutoSize = True
        Me.specFl3.Location = New System.Drawing.Point(6, 65)
        Me.specFl3.Name = "specFl3"
        Me.specFl3.Size = New System.Drawing.Size(145, 17)
        Me.specFl3.TabIndex = 50
        Me.specFl3.Text = "Opening Carburator - 20h"
        Me.specFl3.UseVisualStyleBackColor = True
        '
        'cbAddition1
        '
        Me.cbAddition1.AutoSize = True
        Me.cbAddition1.Location = New System.Drawing.Point(6, 19)
        Me.cbAddition1.Name = "cbAddition1"
        Me.cbAddition1.Size = New System.Drawing.Size(156, 17)
        Me.cbAddition1.TabIndex = 49
        Me.cbAddition1.Text = "Cuban Flame Exhaust - 10h"
        Me.cbAddition1.UseVisualStyleBackColor = True
        '
        'specFl2
        '
        Me.specFl2.AutoSize = True
        Me.specFl2.Location = New System.Drawing.Point(6, 42)
        Me.specFl2.Name = "specFl2"
        Me.specFl2.Size = New System.Drawing.Size(148, 17)
        Me.specFl2.TabIndex = 48
        Me.specFl2.Text = "Engine Pully Rotating - 8h"
        Me.specFl2.UseVisualStyleBackColor = True
        '
        'specFl1
        '
        Me.specFl1.AutoSize = True
        Me.specFl1.Location = New System.Drawing.Point(6, 19)
        Me.specFl1.Name = "specFl1"
        Me.specFl1.Size = New System.Drawing.Size(139, 17)
        Me.specFl1.TabIndex = 47
        Me.specFl1.Text = "Plane Moving Parts - 4h"
        Me.specFl1.UseVisualStyleBackColor = True
        '
        'cbAddition6
        '
        Me.cbAddition6.AutoSize = True
        Me.cbAddition6.Location = New System.Drawing.Point(6, 134)
        Me.cbAddition6.Name = "cbAddition6"
        Me.cbAddition6.Size = New System.Drawing.Size(150, 17)
        Me.cbAddition6.TabIndex = 68
        Me.cbAddition6.Text = "Towing Vehicle - 400000h"
        Me.cbAddition6.UseVisualStyleBackColor = True
        '
        'cbAddition5
        '
        Me.cbAddition5.AutoSize = True
        Me.cbAddition5.Location = New System.Drawing.Point(6, 111)
        Me.cbAddition5.Name = "cbAddition5"
        Me.cbAddition5.Size = New System.Drawing.Size(152, 17)
        Me.cbAddition5.TabIndex = 67
        Me.cbAddition5.Text = "No Max Altitude - 200000h"
        Me.cbAddition5.UseVisualStyleBackColor = True
        '
        'cbAddition4
        '
        Me.cbAddition4.AutoSize = True
        Me.cbAddition4.Location = New System.Drawing.Point(6, 88)
        Me.cbAddition4.Name = "cbAddition4"
        Me.cbAddition4.Size = New System.Drawing.Size(162, 17)
        Me.cbAddition4.TabIndex = 66
        Me.cbAddition4.Text = "Air Brakes Woosh - 100000h"
        Me.cbAddition4.UseVisualStyleBackColor = True
        '
        'cbAddition3
        '
        Me.cbAddition3.AutoSize = True
        Me.cbAddition3.Location = New System.Drawing.Point(6, 65)
        Me.cbAddition3.Name = "cbAddition3"
        Me.cbAddition3.Size = New System.Drawing.Size(153, 17)
        Me.cbAddition3.TabIndex = 65
        Me.cbAddition3.Text = "Reverse Beepers - 80000h"
        Me.cbAddition3.UseVisualStyleBackColor = True
        '
        'cbAddition2
        '
        Me.cbAddition2.AutoSize = True
        Me.cbAddition2.Location = New System.Drawing.Point(6, 42)
        Me.cbAddition2.Name = "cbAddition2"
        Me.cbAddition2.Size = New System.Drawing.Size(154, 17)
        Me.cbAddition2.TabIndex = 64
        Me.cbAddition2.Text = "RC Vehicle Audio - 40000h"
        Me.cbAddition2.UseVisualStyleBackColor = True
        '
        'extraflags_txtbx
        '
        Me.extraflags_txtbx.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.extraflags_txtbx.Location = New System.Drawing.Point(201, 257)
        Me.extraflags_txtbx.MaxLength = 6
        Me.extraflags_txtbx.Name = "extraflags_txtbx"
        Me.extraflags_txtbx.Size = New System.Drawing.Size(183, 20)
        Me.extraflags_txtbx.TabIndex = 71
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbAI_11)
        Me.GroupBox1.Controls.Add(Me.rbAI_10)
        Me.GroupBox1.Controls.Add(Me.rbAI_9)
        Me.GroupBox1.Controls.Add(Me.rbAI_8)
        Me.GroupBox1.Controls.Add(Me.rbAI_7)
        Me.GroupBox1.Controls.Add(Me.rbAI_6)
        Me.GroupBox1.Controls.Add(Me.rbAI_5)
        Me.GroupBox1.Controls.Add(Me.rbAI_4)
        Me.GroupBox1.Controls.Add(Me.rbAI_3)
        Me.GroupBox1.Controls.Add(Me.rbAI_2)
        Me.GroupBox1.Controls.Add(Me.rbAI_1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(183, 275)
        Me.GroupBox1.TabIndex = 80
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "AI Setting"
        '
        'rbAI_11
        '
        Me.rbAI_11.AutoSize = True
        Me.rbAI_11.Location = New System.Drawing.Point(6, 248)
        Me.rbAI_11.Name = "rbAI_11"
        Me.rbAI_11.Size = New System.Drawing.Size(90, 17)
        Me.rbAI_11.TabIndex = 97
        Me.rbAI_11.Text = "Taxi - 20000h"
        Me.rbAI_11.UseVisualStyleBackColor = True
        '
        'rbAI_10
        '
        Me.rbAI_10.AutoSize = True
        Me.rbAI_10.Location = New System.Drawing.Point(6, 225)
        Me.rbAI_10.Name = "rbAI_10"
        Me.rbAI_10.Size = New System.Drawing.Size(123, 17)
        Me.rbAI_10.TabIndex = 96
        Me.rbAI_10.Text = "Ambulance - 10000h"
        Me.rbAI_10.UseVisualStyleBackColor = True
        '
        'rbAI_9
        '
        Me.rbAI_9.AutoSize = True
        Me.rbAI_9.Location = New System.Drawing.Point(6, 202)
        Me.rbAI_9.Name = "rbAI_9"
        Me.rbAI_9.Size = New System.Drawing.Size(105, 17)
        Me.rbAI_9.TabIndex = 95
        Me.rbAI_9.Text = "Firetruck - 8000h"
        Me.rbAI_9.UseVisualStyleBackColor = True
        '
        'rbAI_8
        '
        Me.rbAI_8.AutoSize = True
        Me.rbAI_8.Location = New System.Drawing.Point(6, 179)
        Me.rbAI_8.Name = "rbAI_8"
        Me.rbAI_8.Size = New System.Drawing.Size(119, 17)
        Me.rbAI_8.TabIndex = 94
        Me.rbAI_8.Text = "Vice Squad - 4000h"
        Me.rbAI_8.UseVisualStyleBackColor = True
        '
        'rbAI_7
        '
        Me.rbAI_7.AutoSize = True
        Me.rbAI_7.Location = New System.Drawing.Point(6, 156)
        Me.rbAI_7.Name = "rbAI_7"
        Me.rbAI_7.Size = New System.Drawing.Size(80, 17)
        Me.rbAI_7.TabIndex = 93
        Me.rbAI_7.Text = "FBI - 2000h"
        Me.rbAI_7.UseVisualStyleBackColor = True
        '
        'rbAI_6
        '
        Me.rbAI_6.AutoSize = True
        Me.rbAI_6.Location = New System.Drawing.Point(6, 133)
        Me.rbAI_6.Name = "rbAI_6"
        Me.rbAI_6.Size = New System.Drawing.Size(106, 17)
        Me.rbAI_6.TabIndex = 92
        Me.rbAI_6.Text = "Barracks - 1000h"
        Me.rbAI_6.UseVisualStyleBackColor = True
        '
        'rbAI_5
        '
        Me.rbAI_5.AutoSize = True
        Me.rbAI_5.Location = New System.Drawing.Point(6, 110)
        Me.rbAI_5.Name = "rbAI_5"
        Me.rbAI_5.Size = New System.Drawing.Size(83, 17)
        Me.rbAI_5.TabIndex = 91
        Me.rbAI_5.Text = "Tank - 800h"
        Me.rbAI_5.UseVisualStyleBackColor = True
        '
        'rbAI_4
        '
        Me.rbAI_4.AutoSize = True
        Me.rbAI_4.Location = New System.Drawing.Point(6, 87)
        Me.rbAI_4.Name = "rbAI_4"
        Me.rbAI_4.Size = New System.Drawing.Size(98, 17)
        Me.rbAI_4.TabIndex = 90
        Me.rbAI_4.Text = "Predator - 400h"
        Me.rbAI_4.UseVisualStyleBackColor = True
        '
        'rbAI_3
        '
        Me.rbAI_3.AutoSize = True
        Me.rbAI_3.Location = New System.Drawing.Point(6, 64)
        Me.rbAI_3.Name = "rbAI_3"
        Me.rbAI_3.Size = New System.Drawing.Size(90, 17)
        Me.rbAI_3.TabIndex = 89
        Me.rbAI_3.Text = "SWAT - 200h"
        Me.rbAI_3.UseVisualStyleBackColor = True
        '
        'rbAI_2
        '
        Me.rbAI_2.AutoSize = True
        Me.rbAI_2.Location = New System.Drawing.Point(6, 41)
        Me.rbAI_2.Name = "rbAI_2"
        Me.rbAI_2.Size = New System.Drawing.Size(87, 17)
        Me.rbAI_2.TabIndex = 88
        Me.rbAI_2.Text = "Police - 100h"
        Me.rbAI_2.UseVisualStyleBackColor = True
        '
        'rbAI_1
        '
        Me.rbAI_1.AutoSize = True
        Me.rbAI_1.Checked = True
        Me.rbAI_1.Location = New System.Drawing.Point(6, 19)
        Me.rbAI_1.Name = "rbAI_1"
        Me.rbAI_1.Size = New System.Drawing.Size(72, 17)
        Me.rbAI_1.TabIndex = 87
        Me.rbAI_1.TabStop = True
        Me.rbAI_1.Text = "None - 0h"
        Me.rbAI_1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(155, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(22, 23)
        Me.Button4.TabIndex = 86
        Me.Button4.Text = "?"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.hornsett2)
        Me.GroupBox2.Controls.Add(Me.hornsett1)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Location = New System.Drawing.Point(202, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(183, 65)
        Me.GroupBox2.TabIndex = 81
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Horn Key Setting"
        '
        'hornsett2
        '
        Me.hornsett2.AutoSize = True
        Me.hornsett2.Location = New System.Drawing.Point(6, 42)
        Me.hornsett2.Name = "hornsett2"
        Me.hornsett2.Size = New System.Drawing.Size(96, 17)
        Me.hornsett2.TabIndex = 87
        Me.hornsett2.Text = "Hydraulics - 2h"
        Me.hornsett2.UseVisualStyleBackColor = True
        '
        'hornsett1
        '
        Me.hornsett1.AutoSize = True
        Me.hornsett1.Location = New System.Drawing.Point(6, 19)
        Me.hornsett1.Name = "hornsett1"
        Me.hornsett1.Size = New System.Drawing.Size(71, 17)
        Me.hornsett1.TabIndex = 86
        Me.hornsett1.Text = "Siren - 1h"
        Me.hornsett1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(155, 13)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 23)
        Me.Button3.TabIndex = 85
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.vehbeh1)
        Me.GroupBox3.Controls.Add(Me.vehbeh2)
        Me.GroupBox3.Location = New System.Drawing.Point(202, 83)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(183, 70)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Vehicle Behaviour"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(155, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 23)
        Me.Button2.TabIndex = 85
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.specFl3)
        Me.GroupBox4.Controls.Add(Me.specFl1)
        Me.GroupBox4.Controls.Add(Me.specFl2)
        Me.GroupBox4.Location = New System.Drawing.Point(201, 159)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(183, 87)
        Me.GroupBox4.TabIndex = 83
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Specific Part Behaviour"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(156, 13)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 23)
        Me.Button1.TabIndex = 51
        Me.Button1.Text = "?"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbAddition1)
        Me.GroupBox5.Controls.Add(Me.cbAddition2)
        Me.GroupBox5.Controls.Add(Me.cbAddition3)
        Me.GroupBox5.Controls.Add(Me.cbAddition4)
        Me.GroupBox5.Controls.Add(Me.cbAddition5)
        Me.GroupBox5.Controls.Add(Me.cbAddition6)
        Me.GroupBox5.Location = New System.Drawing.Point(391, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(183, 168)
        Me.GroupBox5.TabIndex = 84
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Additional Settings"
        '
        'btn_extraflagupd
        '
        Me.btn_extraflagupd.Location = New System.Drawing.Point(397, 257)
        Me.btn_extraflagupd.Name = "btn_extraflagupd"
        Me.btn_extraflagupd.Size = New System.Drawing.Size(75, 23)
        Me.btn_extraflagupd.TabIndex = 85
        Me.btn_extraflagupd.Text = "Update"
        Me.btn_extraflagupd.UseVisualStyleBackColor = True
        '
        'windo_extraflags
        '
        Me.AcceptButton = Me.btn_extraflagupd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 298)
        Me.Controls.Add(Me.btn_extraflagupd)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.extraflags_txtbx)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_extraflags"
        Me.Text = "Extra Vehicle Flags"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents vehbeh2 As System.Windows.Forms.CheckBox
    Friend WithEvents vehbeh1 As System.Windows.Forms.CheckBox
    Friend WithEvents specFl3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbAddition1 As System.Windows.Forms.CheckBox
    Friend WithEvents specFl2 As System.Windows.Forms.CheckBox
    Friend WithEvents specFl1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbAddition6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbAddition5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbAddition4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbAddition3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbAddition2 As System.Windows.Forms.CheckBox
    Friend WithEvents extraflags_txtbx As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rbAI_11 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_9 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_8 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAI_1 As System.Windows.Forms.RadioButton
    Friend WithEvents hornsett2 As System.Windows.Forms.CheckBox
    Friend WithEvents hornsett1 As System.Windows.Forms.CheckBox
    Friend WithEvents btn_extraflagupd As System.Windows.Forms.Button
End Class
