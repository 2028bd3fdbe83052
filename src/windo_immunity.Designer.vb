<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_immunity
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_immunity))
        Me.cb_Imune_8 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_7 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_6 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_5 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_4 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_3 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_2 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_1 = New System.Windows.Forms.CheckBox()
        Me.cb_Imune_9 = New System.Windows.Forms.CheckBox()
        Me.windo_immun_calc_txtbx = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cb_Imune_8
        '
        Me.cb_Imune_8.AutoSize = True
        Me.cb_Imune_8.Location = New System.Drawing.Point(12, 173)
        Me.cb_Imune_8.Name = "cb_Imune_8"
        Me.cb_Imune_8.Size = New System.Drawing.Size(173, 17)
        Me.cb_Imune_8.TabIndex = 41
        Me.cb_Imune_8.Text = "Flipped Combustion Proof - 128"
        Me.cb_Imune_8.UseVisualStyleBackColor = True
        '
        'cb_Imune_7
        '
        Me.cb_Imune_7.AutoSize = True
        Me.cb_Imune_7.Location = New System.Drawing.Point(12, 150)
        Me.cb_Imune_7.Name = "cb_Imune_7"
        Me.cb_Imune_7.Size = New System.Drawing.Size(140, 17)
        Me.cb_Imune_7.TabIndex = 40
        Me.cb_Imune_7.Text = "Indestructable Tires - 64"
        Me.cb_Imune_7.UseVisualStyleBackColor = True
        '
        'cb_Imune_6
        '
        Me.cb_Imune_6.AutoSize = True
        Me.cb_Imune_6.Enabled = False
        Me.cb_Imune_6.Location = New System.Drawing.Point(12, 127)
        Me.cb_Imune_6.Name = "cb_Imune_6"
        Me.cb_Imune_6.Size = New System.Drawing.Size(84, 17)
        Me.cb_Imune_6.TabIndex = 39
        Me.cb_Imune_6.Text = "Unused - 32"
        Me.cb_Imune_6.UseVisualStyleBackColor = True
        '
        'cb_Imune_5
        '
        Me.cb_Imune_5.AutoSize = True
        Me.cb_Imune_5.Location = New System.Drawing.Point(12, 104)
        Me.cb_Imune_5.Name = "cb_Imune_5"
        Me.cb_Imune_5.Size = New System.Drawing.Size(104, 17)
        Me.cb_Imune_5.TabIndex = 38
        Me.cb_Imune_5.Text = "Melee Proof - 16"
        Me.cb_Imune_5.UseVisualStyleBackColor = True
        '
        'cb_Imune_4
        '
        Me.cb_Imune_4.AutoSize = True
        Me.cb_Imune_4.Location = New System.Drawing.Point(12, 81)
        Me.cb_Imune_4.Name = "cb_Imune_4"
        Me.cb_Imune_4.Size = New System.Drawing.Size(107, 17)
        Me.cb_Imune_4.TabIndex = 37
        Me.cb_Imune_4.Text = "Collision Proof - 8"
        Me.cb_Imune_4.UseVisualStyleBackColor = True
        '
        'cb_Imune_3
        '
        Me.cb_Imune_3.AutoSize = True
        Me.cb_Imune_3.Location = New System.Drawing.Point(12, 58)
        Me.cb_Imune_3.Name = "cb_Imune_3"
        Me.cb_Imune_3.Size = New System.Drawing.Size(114, 17)
        Me.cb_Imune_3.TabIndex = 36
        Me.cb_Imune_3.Text = "Explosion Proof - 4"
        Me.cb_Imune_3.UseVisualStyleBackColor = True
        '
        'cb_Imune_2
        '
        Me.cb_Imune_2.AutoSize = True
        Me.cb_Imune_2.Location = New System.Drawing.Point(12, 35)
        Me.cb_Imune_2.Name = "cb_Imune_2"
        Me.cb_Imune_2.Size = New System.Drawing.Size(86, 17)
        Me.cb_Imune_2.TabIndex = 35
        Me.cb_Imune_2.Text = "Fire Proof - 2"
        Me.cb_Imune_2.UseVisualStyleBackColor = True
        '
        'cb_Imune_1
        '
        Me.cb_Imune_1.AutoSize = True
        Me.cb_Imune_1.Location = New System.Drawing.Point(12, 12)
        Me.cb_Imune_1.Name = "cb_Imune_1"
        Me.cb_Imune_1.Size = New System.Drawing.Size(95, 17)
        Me.cb_Imune_1.TabIndex = 34
        Me.cb_Imune_1.Text = "Bullet Proof - 1"
        Me.cb_Imune_1.UseVisualStyleBackColor = True
        '
        'cb_Imune_9
        '
        Me.cb_Imune_9.AutoSize = True
        Me.cb_Imune_9.Location = New System.Drawing.Point(12, 196)
        Me.cb_Imune_9.Name = "cb_Imune_9"
        Me.cb_Imune_9.Size = New System.Drawing.Size(97, 17)
        Me.cb_Imune_9.TabIndex = 42
        Me.cb_Imune_9.Text = "Select All - 223"
        Me.cb_Imune_9.UseVisualStyleBackColor = True
        '
        'windo_immun_calc_txtbx
        '
        Me.windo_immun_calc_txtbx.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.windo_immun_calc_txtbx.Location = New System.Drawing.Point(12, 219)
        Me.windo_immun_calc_txtbx.MaxLength = 3
        Me.windo_immun_calc_txtbx.Name = "windo_immun_calc_txtbx"
        Me.windo_immun_calc_txtbx.Size = New System.Drawing.Size(95, 20)
        Me.windo_immun_calc_txtbx.TabIndex = 44
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(113, 217)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 23)
        Me.Button1.TabIndex = 45
        Me.Button1.Text = "Update"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'windo_immunity
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(188, 252)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.windo_immun_calc_txtbx)
        Me.Controls.Add(Me.cb_Imune_9)
        Me.Controls.Add(Me.cb_Imune_8)
        Me.Controls.Add(Me.cb_Imune_7)
        Me.Controls.Add(Me.cb_Imune_6)
        Me.Controls.Add(Me.cb_Imune_5)
        Me.Controls.Add(Me.cb_Imune_4)
        Me.Controls.Add(Me.cb_Imune_3)
        Me.Controls.Add(Me.cb_Imune_2)
        Me.Controls.Add(Me.cb_Imune_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_immunity"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Immunity Flags"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cb_Imune_8 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_1 As System.Windows.Forms.CheckBox
    Friend WithEvents cb_Imune_9 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents windo_immun_calc_txtbx As System.Windows.Forms.TextBox


End Class
