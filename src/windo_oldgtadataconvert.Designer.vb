<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class windo_oldgtadataconvert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(windo_oldgtadataconvert))
        Me.txt_defaultide = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_defaultclear = New System.Windows.Forms.Button
        Me.btn_defaultide = New System.Windows.Forms.Button
        Me.rb_def_sa = New System.Windows.Forms.RadioButton
        Me.rb_def_vc = New System.Windows.Forms.RadioButton
        Me.rb_def_iii = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_handlingclear = New System.Windows.Forms.Button
        Me.btn_handlingcfg = New System.Windows.Forms.Button
        Me.rb_han_sa = New System.Windows.Forms.RadioButton
        Me.rb_han_vc = New System.Windows.Forms.RadioButton
        Me.rb_han_iii = New System.Windows.Forms.RadioButton
        Me.txt_handlingcfg = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.rb_VCcolTyp_CC = New System.Windows.Forms.RadioButton
        Me.rb_VCcolTyp_RGB = New System.Windows.Forms.RadioButton
        Me.btn_carcolclear = New System.Windows.Forms.Button
        Me.btn_carcolsdat = New System.Windows.Forms.Button
        Me.rb_col_sa = New System.Windows.Forms.RadioButton
        Me.rb_col_vc = New System.Windows.Forms.RadioButton
        Me.rb_col_iii = New System.Windows.Forms.RadioButton
        Me.txt_carcolsdat = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_defaultide
        '
        Me.txt_defaultide.Location = New System.Drawing.Point(6, 19)
        Me.txt_defaultide.Name = "txt_defaultide"
        Me.txt_defaultide.Size = New System.Drawing.Size(439, 20)
        Me.txt_defaultide.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_defaultclear)
        Me.GroupBox1.Controls.Add(Me.btn_defaultide)
        Me.GroupBox1.Controls.Add(Me.rb_def_sa)
        Me.GroupBox1.Controls.Add(Me.rb_def_vc)
        Me.GroupBox1.Controls.Add(Me.rb_def_iii)
        Me.GroupBox1.Controls.Add(Me.txt_defaultide)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(532, 71)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Default IDE Data"
        '
        'btn_defaultclear
        '
        Me.btn_defaultclear.Location = New System.Drawing.Point(451, 17)
        Me.btn_defaultclear.Name = "btn_defaultclear"
        Me.btn_defaultclear.Size = New System.Drawing.Size(75, 23)
        Me.btn_defaultclear.TabIndex = 6
        Me.btn_defaultclear.Text = "Clear"
        Me.btn_defaultclear.UseVisualStyleBackColor = True
        '
        'btn_defaultide
        '
        Me.btn_defaultide.Location = New System.Drawing.Point(451, 42)
        Me.btn_defaultide.Name = "btn_defaultide"
        Me.btn_defaultide.Size = New System.Drawing.Size(75, 23)
        Me.btn_defaultide.TabIndex = 5
        Me.btn_defaultide.Text = "Convert"
        Me.btn_defaultide.UseVisualStyleBackColor = True
        '
        'rb_def_sa
        '
        Me.rb_def_sa.AutoSize = True
        Me.rb_def_sa.Enabled = False
        Me.rb_def_sa.Location = New System.Drawing.Point(213, 45)
        Me.rb_def_sa.Name = "rb_def_sa"
        Me.rb_def_sa.Size = New System.Drawing.Size(121, 17)
        Me.rb_def_sa.TabIndex = 4
        Me.rb_def_sa.Text = "San Andreas Format"
        Me.rb_def_sa.UseVisualStyleBackColor = True
        '
        'rb_def_vc
        '
        Me.rb_def_vc.AutoSize = True
        Me.rb_def_vc.Location = New System.Drawing.Point(94, 45)
        Me.rb_def_vc.Name = "rb_def_vc"
        Me.rb_def_vc.Size = New System.Drawing.Size(101, 17)
        Me.rb_def_vc.TabIndex = 3
        Me.rb_def_vc.Text = "Vice City Format"
        Me.rb_def_vc.UseVisualStyleBackColor = True
        '
        'rb_def_iii
        '
        Me.rb_def_iii.AutoSize = True
        Me.rb_def_iii.Location = New System.Drawing.Point(6, 45)
        Me.rb_def_iii.Name = "rb_def_iii"
        Me.rb_def_iii.Size = New System.Drawing.Size(69, 17)
        Me.rb_def_iii.TabIndex = 2
        Me.rb_def_iii.Text = "III Format"
        Me.rb_def_iii.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_handlingclear)
        Me.GroupBox2.Controls.Add(Me.btn_handlingcfg)
        Me.GroupBox2.Controls.Add(Me.rb_han_sa)
        Me.GroupBox2.Controls.Add(Me.rb_han_vc)
        Me.GroupBox2.Controls.Add(Me.rb_han_iii)
        Me.GroupBox2.Controls.Add(Me.txt_handlingcfg)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(532, 71)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Handling CFG Data"
        '
        'btn_handlingclear
        '
        Me.btn_handlingclear.Location = New System.Drawing.Point(451, 17)
        Me.btn_handlingclear.Name = "btn_handlingclear"
        Me.btn_handlingclear.Size = New System.Drawing.Size(75, 23)
        Me.btn_handlingclear.TabIndex = 6
        Me.btn_handlingclear.Text = "Clear"
        Me.btn_handlingclear.UseVisualStyleBackColor = True
        '
        'btn_handlingcfg
        '
        Me.btn_handlingcfg.Location = New System.Drawing.Point(451, 42)
        Me.btn_handlingcfg.Name = "btn_handlingcfg"
        Me.btn_handlingcfg.Size = New System.Drawing.Size(75, 23)
        Me.btn_handlingcfg.TabIndex = 5
        Me.btn_handlingcfg.Text = "Convert"
        Me.btn_handlingcfg.UseVisualStyleBackColor = True
        '
        'rb_han_sa
        '
        Me.rb_han_sa.AutoSize = True
        Me.rb_han_sa.Enabled = False
        Me.rb_han_sa.Location = New System.Drawing.Point(213, 45)
        Me.rb_han_sa.Name = "rb_han_sa"
        Me.rb_han_sa.Size = New System.Drawing.Size(121, 17)
        Me.rb_han_sa.TabIndex = 4
        Me.rb_han_sa.Text = "San Andreas Format"
        Me.rb_han_sa.UseVisualStyleBackColor = True
        '
        'rb_han_vc
        '
        Me.rb_han_vc.AutoSize = True
        Me.rb_han_vc.Location = New System.Drawing.Point(94, 45)
        Me.rb_han_vc.Name = "rb_han_vc"
        Me.rb_han_vc.Size = New System.Drawing.Size(101, 17)
        Me.rb_han_vc.TabIndex = 3
        Me.rb_han_vc.Text = "Vice City Format"
        Me.rb_han_vc.UseVisualStyleBackColor = True
        '
        'rb_han_iii
        '
        Me.rb_han_iii.AutoSize = True
        Me.rb_han_iii.Location = New System.Drawing.Point(6, 45)
        Me.rb_han_iii.Name = "rb_han_iii"
        Me.rb_han_iii.Size = New System.Drawing.Size(69, 17)
        Me.rb_han_iii.TabIndex = 2
        Me.rb_han_iii.Text = "III Format"
        Me.rb_han_iii.UseVisualStyleBackColor = True
        '
        'txt_handlingcfg
        '
        Me.txt_handlingcfg.Location = New System.Drawing.Point(6, 19)
        Me.txt_handlingcfg.Name = "txt_handlingcfg"
        Me.txt_handlingcfg.Size = New System.Drawing.Size(439, 20)
        Me.txt_handlingcfg.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.btn_carcolclear)
        Me.GroupBox3.Controls.Add(Me.btn_carcolsdat)
        Me.GroupBox3.Controls.Add(Me.rb_col_sa)
        Me.GroupBox3.Controls.Add(Me.rb_col_vc)
        Me.GroupBox3.Controls.Add(Me.rb_col_iii)
        Me.GroupBox3.Controls.Add(Me.txt_carcolsdat)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 214)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(532, 157)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Carcols DAT Data"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.RadioButton10)
        Me.GroupBox6.Controls.Add(Me.RadioButton11)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(276, 76)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(250, 75)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "San Andreas Carcols"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(106, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(115, 26)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Choose if the Carcol is " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a 2 or 4 Carcol Type"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Carcol 2"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(6, 45)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.Text = "Carcol 4"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.rb_VCcolTyp_CC)
        Me.GroupBox5.Controls.Add(Me.rb_VCcolTyp_RGB)
        Me.GroupBox5.Enabled = False
        Me.GroupBox5.Location = New System.Drawing.Point(6, 76)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(250, 75)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Vice City Carcols"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(85, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 39)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Choose if you want to convert" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the data as a Carcol or " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RGBColour" & _
            " Type"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rb_VCcolTyp_CC
        '
        Me.rb_VCcolTyp_CC.AutoSize = True
        Me.rb_VCcolTyp_CC.Checked = True
        Me.rb_VCcolTyp_CC.Location = New System.Drawing.Point(6, 22)
        Me.rb_VCcolTyp_CC.Name = "rb_VCcolTyp_CC"
        Me.rb_VCcolTyp_CC.Size = New System.Drawing.Size(55, 17)
        Me.rb_VCcolTyp_CC.TabIndex = 2
        Me.rb_VCcolTyp_CC.TabStop = True
        Me.rb_VCcolTyp_CC.Text = "Carcol"
        Me.rb_VCcolTyp_CC.UseVisualStyleBackColor = True
        '
        'rb_VCcolTyp_RGB
        '
        Me.rb_VCcolTyp_RGB.AutoSize = True
        Me.rb_VCcolTyp_RGB.Location = New System.Drawing.Point(6, 45)
        Me.rb_VCcolTyp_RGB.Name = "rb_VCcolTyp_RGB"
        Me.rb_VCcolTyp_RGB.Size = New System.Drawing.Size(63, 17)
        Me.rb_VCcolTyp_RGB.TabIndex = 3
        Me.rb_VCcolTyp_RGB.Text = "RGBCol"
        Me.rb_VCcolTyp_RGB.UseVisualStyleBackColor = True
        '
        'btn_carcolclear
        '
        Me.btn_carcolclear.Location = New System.Drawing.Point(451, 17)
        Me.btn_carcolclear.Name = "btn_carcolclear"
        Me.btn_carcolclear.Size = New System.Drawing.Size(75, 23)
        Me.btn_carcolclear.TabIndex = 6
        Me.btn_carcolclear.Text = "Clear"
        Me.btn_carcolclear.UseVisualStyleBackColor = True
        '
        'btn_carcolsdat
        '
        Me.btn_carcolsdat.Location = New System.Drawing.Point(451, 42)
        Me.btn_carcolsdat.Name = "btn_carcolsdat"
        Me.btn_carcolsdat.Size = New System.Drawing.Size(75, 23)
        Me.btn_carcolsdat.TabIndex = 5
        Me.btn_carcolsdat.Text = "Convert"
        Me.btn_carcolsdat.UseVisualStyleBackColor = True
        '
        'rb_col_sa
        '
        Me.rb_col_sa.AutoSize = True
        Me.rb_col_sa.Enabled = False
        Me.rb_col_sa.Location = New System.Drawing.Point(213, 45)
        Me.rb_col_sa.Name = "rb_col_sa"
        Me.rb_col_sa.Size = New System.Drawing.Size(121, 17)
        Me.rb_col_sa.TabIndex = 4
        Me.rb_col_sa.Text = "San Andreas Format"
        Me.rb_col_sa.UseVisualStyleBackColor = True
        '
        'rb_col_vc
        '
        Me.rb_col_vc.AutoSize = True
        Me.rb_col_vc.Location = New System.Drawing.Point(94, 45)
        Me.rb_col_vc.Name = "rb_col_vc"
        Me.rb_col_vc.Size = New System.Drawing.Size(101, 17)
        Me.rb_col_vc.TabIndex = 3
        Me.rb_col_vc.Text = "Vice City Format"
        Me.rb_col_vc.UseVisualStyleBackColor = True
        '
        'rb_col_iii
        '
        Me.rb_col_iii.AutoSize = True
        Me.rb_col_iii.Location = New System.Drawing.Point(6, 45)
        Me.rb_col_iii.Name = "rb_col_iii"
        Me.rb_col_iii.Size = New System.Drawing.Size(69, 17)
        Me.rb_col_iii.TabIndex = 2
        Me.rb_col_iii.Text = "III Format"
        Me.rb_col_iii.UseVisualStyleBackColor = True
        '
        'txt_carcolsdat
        '
        Me.txt_carcolsdat.Location = New System.Drawing.Point(6, 19)
        Me.txt_carcolsdat.Name = "txt_carcolsdat"
        Me.txt_carcolsdat.Size = New System.Drawing.Size(439, 20)
        Me.txt_carcolsdat.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(15, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Label2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(15, 185)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Label3"
        '
        'windo_oldgtadataconvert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 386)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "windo_oldgtadataconvert"
        Me.Text = "GTA Data Conversion"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_defaultide As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_defaultide As System.Windows.Forms.Button
    Friend WithEvents rb_def_sa As System.Windows.Forms.RadioButton
    Friend WithEvents rb_def_vc As System.Windows.Forms.RadioButton
    Friend WithEvents rb_def_iii As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_handlingcfg As System.Windows.Forms.Button
    Friend WithEvents rb_han_sa As System.Windows.Forms.RadioButton
    Friend WithEvents rb_han_vc As System.Windows.Forms.RadioButton
    Friend WithEvents rb_han_iii As System.Windows.Forms.RadioButton
    Friend WithEvents txt_handlingcfg As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_carcolsdat As System.Windows.Forms.Button
    Friend WithEvents rb_col_sa As System.Windows.Forms.RadioButton
    Friend WithEvents rb_col_vc As System.Windows.Forms.RadioButton
    Friend WithEvents rb_col_iii As System.Windows.Forms.RadioButton
    Friend WithEvents txt_carcolsdat As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_defaultclear As System.Windows.Forms.Button
    Friend WithEvents btn_handlingclear As System.Windows.Forms.Button
    Friend WithEvents btn_carcolclear As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_VCcolTyp_CC As System.Windows.Forms.RadioButton
    Friend WithEvents rb_VCcolTyp_RGB As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
